' Fills the applicant list each time the form becomes visible, and stops its timer and disposes
' its sorter when the form is hidden. When the first SinyuTan slot holds a nonzero value, the
' handler makes five attempts to build an applicant. Each attempt draws an unused name, takes or
' rolls a race and accepts or rejects it against the player's country, then derives five stats and
' an extra value from that race's parameters, a talent type and a rank, and assigns up to three
' skills. Each accepted applicant becomes one Clist row written at index Ind, and its numeric
' values are also appended to LCC. The Clist.Items(Ind) lookups depend on Ind equalling the row
' count before each Add; that holds because Clist is cleared on show and Ind is reset to 0 on
' every visibility change.
Partial Public Class Kanyu
    Inherits System.Windows.Forms.Form

    Private Sub Kanyu_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim i As Integer
        Dim r As Random
        Dim S() As String
        Dim L As String
        Dim MeC, BoC, MajC, KiC, KjC, MaC, MjC, TaC As Long
        Dim KatiC As Integer
        Dim Rejected As Boolean
        Dim RandomNo As Integer
        Dim Taken As Boolean
        Dim Buki, Kuni, Skil As Integer
        Dim Glist As List(Of String)
        Dim Tyu, NS As Integer
        Dim Attempt As Integer
        Dim HeroNo As Integer
        Dim Row As Integer
        Dim Applicant As ArrayList


        ' Applicant holds one applicant at fixed slots: 0 name, 1 race, 2-6 the five stats, 7 the
        ' rank label, 8 an extra value drawn from MeC, and 9-11 the skills. Every index lookup
        ' below depends on the order of the Add calls.
        If Me.Visible Then
            ' S(0) holds the race, S(1) the talent type and S(2) the rank for the applicant being
            ' built, so only indexes 0 to 2 are used.
            ReDim S(3)
            Taken = False
            Applicant = New ArrayList
            ' The timer runs only while the form is visible; the hidden branch below turns it off
            ' again.
            MidiTimer.Enabled = True
            ' Resets the help label to the general instruction text, so any comment shown for a
            ' row from an earlier visit is replaced.
            help.Text = "" &
             "在下列菜单选择需要处理的勇者、" & vbCrLf &
             "关于他的评论会显示在这里。" & vbCrLf &
             "在菜单上还有勇者留存的情况下选择" & ChrW(8220) & "完成" & ChrW(8221) & "的话、" & vbCrLf &
             "留存的勇者将被视为不被你认可而处理。" & vbCrLf &
             "请注意"
            ' The slot count and its maximum are copied from the main form each time the form is
            ' shown, so they reflect the current values there.
            WM.Text = MainForm.WakuMax.Text
            W.Text = MainForm.Waku.Text
            ' Old rows must go before new ones are added, because each row is addressed by Ind
            ' starting from 0.
            Clist.Items.Clear()

            ' Applicants are generated only when the first SinyuTan slot is neither empty nor
            ' zero; otherwise the list stays empty and only the calls after this block run.
            If SinyuTan(0) <> "" AndAlso SinyuTan(0) <> 0 Then
                r = New Random
                Randomize()
                ' Zeroing the slot right away means a later show of the form skips generation
                ' until something sets the slot again.
                SinyuTan(0) = 0
                ' Five attempts are made, and each one can be rejected by the race check, so
                ' between zero and five rows are added.
                For Attempt = 0 To 4
                    Rejected = False
                    ' Redraws until the name matches neither a stored hero nor a row already added
                    ' on this visit; Taken is cleared at the start of each pass so one clash does
                    ' not carry over to the next draw.
                    Do
                        Taken = False
                        ' r.Next(0, 1000) returns 0 to 999, so every index of the first thousand
                        ' Cname entries can be chosen.
                        L = Cname(r.Next(0, 1000))

                        ' Hero records are checked from index 1 through SyukuLV * 20; with SyukuLV
                        ' = 3 that is records 1 to 60.
                        For HeroNo = 1 To SyukuLV * 20
                            If CData(HeroNo).Name = L Then Taken = True
                        Next

                        If Taken = False Then
                            ' The list is searched only when no stored hero already has the name,
                            ' because Taken is already True otherwise.
                            For Row = 0 To Clist.Items.Count - 1
                                If Clist.Items(Row).SubItems(0).Text = L Then Taken = True
                            Next
                        End If
                    Loop While Taken = True

                    ' A preset race in SinyuTan(2) applies to all five attempts; only when it is
                    ' empty is a race rolled, and then it is rolled again for each attempt.
                    S(0) = SinyuTan(2)
                    If S(0) = "" Then
                        ' r.Next(1, 6) yields 1 to 5, one value for each of the five race labels
                        ' below, so each race has a one-in-five chance.
                        S(0) = r.Next(1, 6)
                        Select Case S(0)
                            Case 1
                                S(0) = "人间"
                            Case 2
                                S(0) = "妖精"
                            Case 3
                                S(0) = "龙人"
                            Case 4
                                S(0) = "神龙"
                            Case 5
                                S(0) = "魔人"
                        End Select
                    End If
                    RandomNo = r.Next(1, 101) '1-100

                    ' A race matching the player's country in KuniL is always accepted. Any other
                    ' race is accepted only when RandomNo < that race's Yuko value, so YukoN = 30
                    ' accepts 29 rolls in 100. A rejected attempt sets Rejected and adds nothing, so
                    ' Applicant is still empty for the next attempt.
                    Select Case S(0)
                        Case "人间"
                            If MainForm.KuniL.Text = "人間国" Then
                                Applicant.Add(L)
                                Applicant.Add("人间")
                                MeC = MeiseiN
                                BoC = BusouhyouN
                                MajC = MajyutuhyouN
                                KiC = GKinriN
                                KjC = GKinjituN
                                MaC = GMariN
                                MjC = GMajituN
                                TaC = GTangakuN
                            Else
                                If RandomNo < YukoN Then
                                    Applicant.Add(L)
                                    Applicant.Add("人间")
                                    MeC = MeiseiN
                                    BoC = BusouhyouN
                                    MajC = MajyutuhyouN
                                    KiC = GKinriN
                                    KjC = GKinjituN
                                    MaC = GMariN
                                    MjC = GMajituN
                                    TaC = GTangakuN
                                Else
                                    Rejected = True
                                End If
                            End If
                        Case "妖精"
                            If MainForm.KuniL.Text = "妖精国" Then
                                Applicant.Add(L)
                                Applicant.Add("妖精")
                                MeC = MeiseiY
                                BoC = BusouhyouY
                                MajC = MajyutuhyouY
                                KiC = GKinriY
                                KjC = GKinjituY
                                MaC = GMariY
                                MjC = GMajituY
                                TaC = GTangakuY
                            Else
                                If RandomNo < YukoY Then
                                    Applicant.Add(L)
                                    Applicant.Add("妖精")
                                    MeC = MeiseiY
                                    BoC = BusouhyouY
                                    MajC = MajyutuhyouY
                                    KiC = GKinriY
                                    KjC = GKinjituY
                                    MaC = GMariY
                                    MjC = GMajituY
                                    TaC = GTangakuY
                                Else
                                    Rejected = True
                                End If
                            End If
                        Case "龙人"
                            If MainForm.KuniL.Text = "竜人国" Then
                                Applicant.Add(L)
                                Applicant.Add("龙人")
                                MeC = MeiseiR
                                BoC = BusouhyouR
                                MajC = MajyutuhyouR
                                KiC = GKinriR
                                KjC = GKinjituR
                                MaC = GMariR
                                MjC = GMajituR
                                TaC = GTangakuR
                            Else
                                If RandomNo < YukoR Then
                                    Applicant.Add(L)
                                    Applicant.Add("龙人")
                                    MeC = MeiseiR
                                    BoC = BusouhyouR
                                    MajC = MajyutuhyouR
                                    KiC = GKinriR
                                    KjC = GKinjituR
                                    MaC = GMariR
                                    MjC = GMajituR
                                    TaC = GTangakuR
                                Else
                                    Rejected = True
                                End If
                            End If
                        Case "神龙"
                            If MainForm.KuniL.Text = "神龙国" Then
                                Applicant.Add(L)
                                Applicant.Add("神龙")
                                MeC = MeiseiS
                                BoC = BusouhyouS
                                MajC = MajyutuhyouS
                                KiC = GKinriS
                                KjC = GKinjituS
                                MaC = GMariS
                                MjC = GMajituS
                                TaC = GTangakuS
                            Else
                                If RandomNo < YukoS Then
                                    Applicant.Add(L)
                                    Applicant.Add("神龙")
                                    MeC = MeiseiS
                                    BoC = BusouhyouS
                                    MajC = MajyutuhyouS
                                    KiC = GKinriS
                                    KjC = GKinjituS
                                    MaC = GMariS
                                    MjC = GMajituS
                                    TaC = GTangakuS
                                Else
                                    Rejected = True
                                End If
                            End If
                        Case "魔人"
                            If MainForm.KuniL.Text = "魔人国" Then
                                Applicant.Add(L)
                                Applicant.Add("魔人")
                                MeC = MeiseiM
                                BoC = BusouhyouM
                                MajC = MajyutuhyouM
                                KiC = GKinriM
                                KjC = GKinjituM
                                MaC = GMariM
                                MjC = GMajituM
                                TaC = GTangakuM
                            Else
                                If RandomNo < YukoM Then
                                    Applicant.Add(L)
                                    Applicant.Add("魔人")
                                    MeC = MeiseiM
                                    BoC = BusouhyouM
                                    MajC = MajyutuhyouM
                                    KiC = GKinriM
                                    KjC = GKinjituM
                                    MaC = GMariM
                                    MjC = GMajituM
                                    TaC = GTangakuM
                                Else
                                    Rejected = True
                                End If
                            End If
                    End Select
                    ' Rejected attempts skip everything below, so Applicant stays empty and Ind is
                    ' not advanced.
                    If Rejected = False Then
                        ' A preset talent type in SinyuTan(3) is used as given; when it is empty,
                        ' r.Next(1, 5) picks one of the four types with equal chance.
                        S(1) = SinyuTan(3)
                        If S(1) = "" Then
                            S(1) = r.Next(1, 5)
                            Select Case S(1)
                                Case 1
                                    S(1) = "总合能力"
                                Case 2
                                    S(1) = "近接能力"
                                Case 3
                                    S(1) = "探索能力"
                                Case 4
                                    S(1) = "魔术能力"
                            End Select
                        End If
                        'ここで初期成長率を量産品より幅広くして付与しやすくする
                        KatiC = r.Next(50, 100)
                        Randomize()
                        ' MeC becomes a random value between one fifth and one half of the race's
                        ' base; for a base of 1000 that is r.Next(200, 500), giving 200 to 499.
                        ' Every stat below and the extra value at slot 8 are built on this reduced
                        ' MeC.
                        MeC = r.Next(MeC / 5, MeC / 2)

                        ' Each of the five stats is MeC plus a race term divided by KatiC, minus a
                        ' roll from 1 up to about MeC plus half that term, plus a bonus. The
                        ' overall type gives all five stats Int(MeC / 5); the other types give
                        ' Int(MeC / 2) to two stats and no bonus to the rest: slots 2 and 3 for
                        ' close combat, slots 3 and 4 for exploration, and slots 5 and 6 for
                        ' magic.
                        Select Case S(1)
                            Case "总合能力"
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2 / 2)) + Int(MeC / 5))
                                Applicant.Add(MeC + Int((((KjC / KatiC) + (TaC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2 / 2))) + Int(MeC / 5))
                                Applicant.Add(MeC + TaC / KatiC - r.Next(1, MeC + Int(TaC / KatiC / 2)) + Int(MeC / 5))
                                ' Worked example with MeC = 300, MjC = 6000 and KatiC = 60: MjC /
                                ' KatiC = 100, the roll is r.Next(1, 350) so 1 to 349, and the
                                ' result is 300 + 100 - roll + 60, which lies between 111 and 459.
                                Applicant.Add(MeC + MjC / KatiC - r.Next(1, MeC + Int(MjC / KatiC / 2)) + Int(MeC / 5))
                                Applicant.Add(MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2) - r.Next(1, MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2 / 2)) + Int(MeC / 5))
                            Case "近接能力"
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2 / 2)) + Int(MeC / 2))
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2 / 2)) + Int(MeC / 2))
                                Applicant.Add(MeC + TaC / KatiC - r.Next(1, MeC + Int(TaC / KatiC / 2)))
                                Applicant.Add(MeC + MjC / KatiC - r.Next(1, MeC + Int(MjC / KatiC / 2)))
                                Applicant.Add(MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2) - r.Next(1, MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2 / 2)))
                            Case "探索能力"
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2 / 2)))
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2 / 2)) + Int(MeC / 2))
                                Applicant.Add(MeC + TaC / KatiC - r.Next(1, MeC + Int(TaC / KatiC / 2)) + Int(MeC / 2))
                                Applicant.Add(MeC + MjC / KatiC - r.Next(1, MeC + Int(MjC / KatiC / 2)))
                                Applicant.Add(MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2) - r.Next(1, MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2 / 2)))
                            Case "魔术能力"
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (BoC / KatiC)) / 2 / 2)))
                                Applicant.Add(MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2) - r.Next(1, MeC + Int(((KjC / KatiC) + (TaC / KatiC)) / 2 / 2)))
                                Applicant.Add(MeC + TaC / KatiC - r.Next(1, MeC + Int(TaC / KatiC / 2)))
                                Applicant.Add(MeC + MjC / KatiC - r.Next(1, MeC + Int(MjC / KatiC / 2)) + Int(MeC / 2))
                                Applicant.Add(MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2) - r.Next(1, MeC + Int(((MjC / KatiC) + (MajC / KatiC)) / 2 / 2)) + Int(MeC / 2))
                        End Select

                        ' The rank comes from SinyuTan(1) when set, otherwise from r.Next(1, 4),
                        ' giving one of three ranks with equal chance.
                        S(2) = SinyuTan(1)
                        If S(2) = "" Then
                            S(2) = r.Next(1, 4)
                            Select Case S(2)
                                Case 1
                                    S(2) = "勇者学生"
                                Case 2
                                    S(2) = "勇者新人"
                                Case 3
                                    S(2) = "勇者老将"
                            End Select
                        End If
                        ' The rank writes the label into slot 7, then scales the five stats
                        ' already in slots 2 to 6. A student divides them by 5, a newcomer by 3
                        ' and a veteran by 2, so a stat of 400 becomes 80, 133 or 200. Int floors
                        ' the quotient, which is why 400 / 3 gives 133.
                        Select Case S(2)
                            Case "勇者学生"
                                Applicant.Add("一年生")
                                For Tyu = 2 To 6
                                    Applicant(Tyu) = Int(Applicant(Tyu) / 5)
                                Next Tyu
                                ' Slot 8 is half of a draw from MeC / 2 up to MeC - 1; with MeC =
                                ' 300 the draw is 150 to 299 and the stored value is 75 to 149.
                                ' The veteran branch divides by 1.8 instead, giving a slightly
                                ' larger value.
                                Applicant.Add(Int((r.Next(MeC / 2, MeC)) / 2))
                            Case "勇者新人"
                                Applicant.Add("勇者新人")
                                For Tyu = 2 To 6
                                    Applicant(Tyu) = Int(Applicant(Tyu) / 3)
                                Next Tyu
                                Applicant.Add(Int((r.Next(MeC / 2, MeC)) / 2))
                            Case "勇者老将"
                                Applicant.Add("勇者老将")
                                For Tyu = 2 To 6
                                    Applicant(Tyu) = Int(Applicant(Tyu) / 2)
                                Next Tyu
                                Applicant.Add(Int((r.Next(MeC / 2, MeC)) / 1.8))
                        End Select

                        ' Three empty strings reserve slots 9 to 11 so the skill code can assign
                        ' them by index; an empty slot is how later code tells that no skill is
                        ' set there.
                        Applicant.Add("")
                        Applicant.Add("")
                        Applicant.Add("")

                        ' A preset second skill from SinyuTan(4) goes straight into slot 10, and
                        ' the group roll below then leaves slot 10 alone.
                        If SinyuTan(4) = "" Then
                        Else
                            Applicant(10) = SinyuTan(4)
                        End If

                        ' Slot 9 is drawn from one of three skill groups, chosen by which of slots
                        ' 2, 4 and 5 is largest. Ties go to slot 2 first, then to slot 4, and the
                        ' third group is used only when slot 5 is strictly the largest.
                        If Applicant(2) >= Applicant(4) AndAlso Applicant(2) >= Applicant(5) Then
                            Select Case r.Next(1, 4)
                                Case 1
                                    Applicant(9) = "乾坤一掷"
                                Case 2
                                    Applicant(9) = "连击"
                                Case 3
                                    Applicant(9) = "铁壁"
                            End Select
                            ' When no skill was preset, slot 10 is rolled from the same group as
                            ' slot 9, so it can repeat slot 9 one time in three.
                            If SinyuTan(4) = "" Then
                                Select Case r.Next(1, 4)
                                    Case 1
                                        Applicant(10) = "乾坤一掷"
                                    Case 2
                                        Applicant(10) = "连击"
                                    Case 3
                                        Applicant(10) = "铁壁"
                                End Select
                            End If

                            ' A second skill equal to the first is cleared, so the same skill
                            ' never appears twice in slots 9 and 10. This also clears a preset
                            ' skill that matches slot 9.
                            If Applicant(10) = Applicant(9) Then
                                Applicant(10) = ""
                            End If
                        Else
                            ' Reached only when slot 2 is not at least as large as both slots 4
                            ' and 5; here slot 4 must be at least as large as both others to pick
                            ' the second group.
                            If Applicant(4) >= Applicant(2) AndAlso Applicant(4) >= Applicant(5) Then
                                Select Case r.Next(1, 4)
                                    Case 1
                                        Applicant(9) = "隐身"
                                    Case 2
                                        Applicant(9) = "千里眼"
                                    Case 3
                                        Applicant(9) = "开锭"
                                End Select
                                If SinyuTan(4) = "" Then
                                    Select Case r.Next(1, 4)
                                        Case 1
                                            Applicant(10) = "隐身"
                                        Case 2
                                            Applicant(10) = "千里眼"
                                        Case 3
                                            Applicant(10) = "开锭"
                                    End Select
                                End If
                                If Applicant(10) = Applicant(9) Then
                                    Applicant(10) = ""
                                End If
                            Else
                                ' The remaining case, where neither of the earlier checks held,
                                ' draws from the third group.
                                Select Case r.Next(1, 4)
                                    Case 1
                                        Applicant(9) = "魔力觉醒"
                                    Case 2
                                        Applicant(9) = "精致咏唱"
                                    Case 3
                                        Applicant(9) = "魔术障壁"
                                End Select
                                If SinyuTan(4) = "" Then
                                    Select Case r.Next(1, 4)
                                        Case 1
                                            Applicant(10) = "魔力觉醒"
                                        Case 2
                                            Applicant(10) = "精致咏唱"
                                        Case 3
                                            Applicant(10) = "魔术障壁"
                                    End Select
                                End If
                                If Applicant(10) = Applicant(9) Then
                                    Applicant(10) = ""
                                End If
                            End If
                        End If


                        ' One extra skill is rolled from twelve choices, with Case Else covering
                        ' 12. It fills slot 10 if that slot is empty, or slot 11 otherwise, but is
                        ' skipped when it already sits in slot 9 or slot 10. For example, if slot
                        ' 9 already holds the rolled skill and slot 10 is empty, neither branch
                        ' runs and nothing is added.
                        Select Case r.Next(1, 13)
                            Case 1
                                '乾坤一掷
                                If Applicant(10) = "" AndAlso Applicant(9) <> "乾坤一掷" Then
                                    Applicant(10) = "乾坤一掷"
                                ElseIf Applicant(10) <> "乾坤一掷" AndAlso Applicant(9) <> "乾坤一掷" Then
                                    Applicant(11) = "乾坤一掷"
                                End If

                            Case 2
                                '蓄气の次は连击だろう、NSに準じてる
                                If Applicant(10) = "" AndAlso Applicant(9) <> "连击" Then
                                    Applicant(10) = "连击"
                                ElseIf Applicant(10) <> "连击" AndAlso Applicant(9) <> "连击" Then
                                    Applicant(11) = "连击"
                                End If
                            Case 3
                                If Applicant(10) = "" AndAlso Applicant(9) <> "铁壁" Then
                                    Applicant(10) = "铁壁"
                                ElseIf Applicant(10) <> "铁壁" AndAlso Applicant(9) <> "铁壁" Then
                                    Applicant(11) = "铁壁"
                                End If
                            Case 4
                                If Applicant(10) = "" AndAlso Applicant(9) <> "一闪" Then
                                    Applicant(10) = "一闪"
                                ElseIf Applicant(10) <> "一闪" AndAlso Applicant(9) <> "一闪" Then
                                    Applicant(11) = "一闪"
                                End If
                            Case 5
                                '隠れている間、浮遊に戻る=あるかどうか判らない=イライラ
                                '必要回避（必中の敵に無効）を活用すると、特にカラ等、物騒なモノを相手にする時
                                '驚異的な耐久力を魅せるので、まぁ採用
                                If Applicant(10) = "" AndAlso Applicant(9) <> "隐身" Then
                                    Applicant(10) = "隐身"
                                ElseIf Applicant(10) <> "隐身" AndAlso Applicant(9) <> "隐身" Then
                                    Applicant(11) = "隐身"
                                End If

                            Case 6
                                If Applicant(10) = "" AndAlso Applicant(9) <> "千里眼" Then
                                    Applicant(10) = "千里眼"
                                ElseIf Applicant(10) <> "千里眼" AndAlso Applicant(9) <> "千里眼" Then
                                    Applicant(11) = "千里眼"
                                End If
                            Case 7
                                If Applicant(10) = "" AndAlso Applicant(9) <> "开锭" Then
                                    Applicant(10) = "开锭"
                                ElseIf Applicant(10) <> "开锭" AndAlso Applicant(9) <> "开锭" Then
                                    Applicant(11) = "开锭"
                                End If
                            Case 8
                                If Applicant(10) = "" AndAlso Applicant(9) <> "魔力觉醒" Then
                                    Applicant(10) = "魔力觉醒"
                                ElseIf Applicant(10) <> "魔力觉醒" AndAlso Applicant(9) <> "魔力觉醒" Then
                                    Applicant(11) = "魔力觉醒"
                                End If
                            Case 9
                                If Applicant(10) = "" AndAlso Applicant(9) <> "精致咏唱" Then
                                    Applicant(10) = "精致咏唱"
                                ElseIf Applicant(10) <> "精致咏唱" AndAlso Applicant(9) <> "精致咏唱" Then
                                    Applicant(11) = "精致咏唱"
                                End If
                            Case 10
                                If Applicant(10) = "" AndAlso Applicant(9) <> "魔术障壁" Then
                                    Applicant(10) = "魔术障壁"
                                ElseIf Applicant(10) <> "魔术障壁" AndAlso Applicant(9) <> "魔术障壁" Then
                                    Applicant(11) = "魔术障壁"
                                End If
                            Case 11
                                If Applicant(10) = "" AndAlso Applicant(9) <> "勇者的本能" Then
                                    Applicant(10) = "勇者的本能"
                                ElseIf Applicant(10) <> "勇者的本能" AndAlso Applicant(9) <> "勇者的本能" Then
                                    Applicant(11) = "勇者的本能"
                                End If
                            Case Else
                                If Applicant(10) = "" AndAlso Applicant(9) <> "医療知識" Then
                                    Applicant(10) = "医療知識"
                                ElseIf Applicant(10) <> "医療知識" AndAlso Applicant(9) <> "医療知識" Then
                                    Applicant(11) = "医療知識"
                                End If
                        End Select

                        ' Slots 2 to 6 and slot 8 are processed while slot 7, the rank label, is
                        ' skipped. Any of these values below 300 is replaced by r.Next(150, 250),
                        ' a value from 150 to 249, so a student's stat of 80 becomes a fresh roll
                        ' in that range.
                        For NS = 2 To 8
                            If NS = 7 Then
                            Else
                                If Applicant(NS) < 300 Then Applicant(NS) = r.Next(150, 250)
                                ' Six values per applicant are appended to LCC in slot order 2, 3,
                                ' 4, 5, 6, 8, after the replacement above, so LCC receives the
                                ' same numbers that the row shows.
                                LCC.Add(Applicant(NS))
                            End If
                        Next NS

                        ' Glist gathers the same six values in the same order, so Glist(0) to
                        ' Glist(5) become the six stat columns of the row.
                        Glist = New List(Of String)
                        Tyu = 0
                        PH.AVG()
                        For Ylew = 2 To 8
                            If Ylew = 7 Then
                            Else
                                Glist.Add(Applicant(Ylew))
                                Tyu += 1
                            End If
                        Next
                        ' Row layout: name, rank label, race, the six values, then the three skill
                        ' slots; any code that reads these rows by column depends on this order.
                        Clist.Items.Add(Applicant(0))
                        ' Ind is the index of the row just added, which holds only because Ind
                        ' equals the row count before Add.
                        Clist.Items(Ind).SubItems.Add(Applicant(7))
                        Clist.Items(Ind).SubItems.Add(Applicant(1))
                        Clist.Items(Ind).SubItems.Add(Glist(0))
                        Clist.Items(Ind).SubItems.Add(Glist(1))
                        Clist.Items(Ind).SubItems.Add(Glist(2))
                        Clist.Items(Ind).SubItems.Add(Glist(3))
                        Clist.Items(Ind).SubItems.Add(Glist(4))
                        Clist.Items(Ind).SubItems.Add(Glist(5))
                        Clist.Items(Ind).SubItems.Add(Applicant(9))
                        Clist.Items(Ind).SubItems.Add(Applicant(10))
                        Clist.Items(Ind).SubItems.Add(Applicant(11))
                        ' Clearing the list lets the next attempt rebuild it from index 0, since
                        ' every slot above is set by position.
                        Applicant.Clear()
                        ' Advancing Ind here, only for accepted attempts, keeps it equal to the
                        ' row count for the next row.
                        Ind += 1
                    End If
                Next Attempt
            End If

            ' Sinnyu is called only when the main form's Tuki text reads as 2 and the first GG
            ' flag is set. It runs after generation, so it sees the rows added above.
            If Val(MainForm.Tuki.Text) = 2 AndAlso GG(0) = True Then Sinnyu()
            Ryuno()
            NKC()
            ' A fresh FileSorter is attached to Clist on every show, after all rows are in place;
            ' the hidden branch disposes it.
            Sorter = New FileSorter(Clist)
        Else
            ' Hiding the form stops the timer that was started when the form was shown.
            MidiTimer.Enabled = False
            Sorter.Dispose()
        End If
        ' Resetting Ind on both show and hide means the next generation starts writing rows at
        ' index 0, matching the cleared list.
        Ind = 0
    End Sub
End Class
