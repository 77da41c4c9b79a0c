' Generates incoming exchange students and adds each one as a row in the Clist list view. Ryuno
' walks five race slots flagged in Module1.UkeRyu. Each flagged slot gets a name drawn from
' Module1.Cname that matches no Module1.CData entry and no existing Clist row. Per-race base
' values from Module1 feed randomized stat formulas, and the largest of three stats chooses a
' skill pool, followed by one bonus skill roll over a wider list. The stats are pushed to LCC
' before PH.AVG() runs, the shared row counter Ind advances, and the slot flag is cleared so that
' slot produces no second student.
Partial Public Class Kanyu
    Inherits System.Windows.Forms.Form

#Region "字段"
#End Region

#Region "方法"


    ''' <summary>
    ''' Builds each student in nh with a fixed layout: 0 is the name, 1 the race label, 2 to 6 five
    ''' stats, 7 the label "受入留学", 8 one further value, and 9 to 11 up to three skills. Every later
    ''' step indexes into this layout, so inserting an entry shifts all positions after it.
    ''' </summary>
    Private Sub Ryuno()
        Dim Kserch As New Random
        Dim Syokuname As String
        Dim tame As Boolean
        Dim r, l As Integer
        Dim nh As ArrayList
        nh = New ArrayList
        Dim KK, dalists, Kinnow, nri, bSYS, gSYS, uSYS, a As Long
        Dim uk As Long
        Randomize()
        ' Slot r fixes the race: 0 to 4 map to the five Case branches below, and only slots whose
        ' UkeRyu flag is True produce a student.
        For r = 0 To 4
            Dim aa As Boolean
            aa = Module1.UkeRyu(r)
            If aa = True Then
                ' The loop ends only when a drawn name is in neither CData nor Clist, so at least
                ' one free name must exist among Cname(0) to Cname(999).
                Do
                    tame = False
                    Syokuname = Module1.Cname(Kserch.Next(0, 1000))
                    ' Only CData(1) to CData(SyukuLV * 20) are checked; index 0 and entries beyond
                    ' that bound are ignored.
                    For l = 1 To Module1.SyukuLV * 20
                        If Module1.CData(l).Name = Syokuname Then
                            tame = True
                        End If
                    Next
                    If tame = False Then
                        ' The first sub-item of a ListViewItem is its own text, so this compares
                        ' against the name column of each existing row.
                        For l = 0 To Clist.Items.Count - 1
                            If Clist.Items(l).SubItems(0).Text = Syokuname Then
                                tame = True
                            End If
                        Next
                    End If
                Loop Until tame = False
                ' Each branch stores the race label and copies that race's eight base values from
                ' Module1; the stat formulas below are identical for every race.
                Select Case r
                    Case 0
                        nh.Add(Syokuname)
                        nh.Add("人间")
                        uk = Module1.MeiseiN
                        gSYS = Module1.BusouhyouN
                        bSYS = Module1.MajyutuhyouN
                        Kinnow = Module1.GKinriN
                        dalists = Module1.GKinjituN
                        nri = Module1.GMariN
                        KK = Module1.GMajituN
                        a = Module1.GTangakuN
                    Case 1
                        nh.Add(Syokuname)
                        nh.Add("妖精")
                        uk = Module1.MeiseiY
                        gSYS = Module1.BusouhyouY
                        bSYS = Module1.MajyutuhyouY
                        Kinnow = Module1.GKinriY
                        dalists = Module1.GKinjituY
                        nri = Module1.GMariY
                        KK = Module1.GMajituY
                        a = Module1.GTangakuY

                    Case 2
                        nh.Add(Syokuname)
                        nh.Add("龙人")
                        uk = Module1.MeiseiR
                        gSYS = Module1.BusouhyouR
                        bSYS = Module1.MajyutuhyouR
                        Kinnow = Module1.GKinriR
                        dalists = Module1.GKinjituR
                        nri = Module1.GMariR
                        KK = Module1.GMajituR
                        a = Module1.GTangakuR
                    Case 3
                        nh.Add(Syokuname)
                        nh.Add("神龙")
                        uk = Module1.MeiseiS
                        gSYS = Module1.BusouhyouS
                        bSYS = Module1.MajyutuhyouS
                        Kinnow = Module1.GKinriS
                        dalists = Module1.GKinjituS
                        nri = Module1.GMariS
                        KK = Module1.GMajituS
                        a = Module1.GTangakuS
                    Case 4
                        nh.Add(Syokuname)
                        nh.Add("魔人")
                        uk = Module1.MeiseiM
                        gSYS = Module1.BusouhyouM
                        bSYS = Module1.MajyutuhyouM
                        Kinnow = Module1.GKinriM
                        dalists = Module1.GKinjituM
                        nri = Module1.GMariM
                        KK = Module1.GMajituM
                        a = Module1.GTangakuM
                End Select
                Dim lvz As Integer
                ' The divisor for every base value is 50 to 99, because the upper bound of Next is
                ' exclusive; a larger draw shrinks the base share of each stat.
                lvz = Kserch.Next(50, 100)
                Randomize()
                ' Replaces the base with a draw between a tenth and a quarter of it; with a base
                ' of 400 this is Next(40, 100), giving 40 to 99.
                uk = Kserch.Next(uk / 10, uk / 4)
                uSYS = Int(uk + Int(((dalists / lvz) + (gSYS / lvz)) / 2) - Kserch.Next(1, (uk + Int(((dalists / lvz) + (gSYS / lvz)) / 2 / 2))) + Int(uk / 5))
                ' Results under 300 are replaced rather than clamped: they become 250 to 349, and
                ' any replacement still under 300 is replaced again by 150 to 249 in the final
                ' pass.
                If uSYS < 300 Then uSYS = (Kserch.Next(250, 350))
                nh.Add(uSYS)
                uSYS = Int(uk + Int(((dalists / lvz) + (a / lvz)) / 2 - Kserch.Next(1, (uk + Int(((dalists / lvz) + (a / lvz)) / 2 / 2)))) + Int(uk / 5))
                If uSYS < 300 Then uSYS = (Kserch.Next(250, 350))
                nh.Add(uSYS)
                ' Example: uk = 80, a = 30000 and lvz = 60 give m = 500; k is drawn from Next(1,
                ' 330), so the stat is 596 - k, somewhere from 267 to 595.
                uSYS = Int(uk + (a / lvz) - Kserch.Next(1, (uk + Int((a / lvz) / 2))) + Int(uk / 5))
                If uSYS < 300 Then uSYS = (Kserch.Next(250, 350))
                nh.Add(uSYS)
                uSYS = Int(uk + (KK / lvz) - Kserch.Next(1, (uk + Int((KK / lvz) / 2))) + Int(uk / 5))
                If uSYS < 300 Then uSYS = (Kserch.Next(250, 350))
                nh.Add(uSYS)
                uSYS = Int(uk + Int(((KK / lvz) + (bSYS / lvz)) / 2) - Kserch.Next(1, (uk + Int(((KK / lvz) + (bSYS / lvz)) / 2 / 2))) + Int(uk / 5))
                If uSYS < 300 Then uSYS = (Kserch.Next(250, 350))
                nh.Add(uSYS)
                nh.Add("受入留学")
                ' Next(1, uk) yields 1 to uk - 1, so this value also lies between 1 and uk - 1; it
                ' is not floored here, only in the final pass.
                nh.Add(uk - Kserch.Next(1, uk))
                nh.Add("")
                nh.Add("")
                nh.Add("")
                ' Whichever of stats 2, 4 and 5 is largest picks the skill pool; on a tie the
                ' earlier branch wins. Next(1, 4) returns 1 to 3, so each draw lands on one of the
                ' three names.
                If nh(2) >= nh(4) AndAlso nh(2) >= nh(5) Then
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(9) = "乾坤一掷"
                        Case 2
                            nh(9) = "连击"
                        Case 3
                            nh(9) = "铁壁"
                    End Select
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(10) = "乾坤一掷"
                        Case 2
                            nh(10) = "连击"
                        Case 3
                            nh(10) = "铁壁"
                    End Select
                    ' Both draws come from the same pool, so they match one time in three, and the
                    ' duplicate leaves slot 10 empty.
                    If nh(10) = nh(9) Then
                        nh(10) = ""
                    End If
                ElseIf nh(4) >= nh(2) AndAlso nh(4) >= nh(5) Then
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(9) = "隐身"
                        Case 2
                            nh(9) = "千里眼"
                        Case 3
                            nh(9) = "开锭"
                    End Select
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(10) = "隐身"
                        Case 2
                            nh(10) = "千里眼"
                        Case 3
                            nh(10) = "开锭"
                    End Select
                    If nh(10) = nh(9) Then
                        nh(10) = ""
                    End If
                Else
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(9) = "魔力觉醒"
                        Case 2
                            nh(9) = "精致咏唱"
                        Case 3
                            nh(9) = "魔术障壁"
                    End Select
                    Select Case Kserch.Next(1, 4)
                        Case 1
                            nh(10) = "魔力觉醒"
                        Case 2
                            nh(10) = "精致咏唱"
                        Case 3
                            nh(10) = "魔术障壁"
                    End Select
                    If nh(10) = nh(9) Then
                        nh(10) = ""
                    End If
                End If
                ' Next(1, 13) returns 1 to 12; Case Else covers 12. Every case follows one rule:
                ' the skill goes into slot 10 if that slot is empty and slot 9 lacks it, otherwise
                ' into slot 11 if neither slot 9 nor slot 10 holds it. A skill the student already
                ' has changes nothing.
                Select Case Kserch.Next(1, 13)
                    Case 1
                        ' If slot 10 is empty but slot 9 already holds this skill, the ElseIf also
                        ' fails, so no skill is added.
                        If nh(10) = "" AndAlso nh(9) <> "乾坤一掷" Then
                            nh(10) = "乾坤一掷"
                        ElseIf nh(10) <> "乾坤一掷" AndAlso nh(9) <> "乾坤一掷" Then
                            nh(11) = "乾坤一掷"
                        End If
                    Case 2
                        If nh(10) = "" AndAlso nh(9) <> "连击" Then
                            nh(10) = "连击"
                        ElseIf nh(10) <> "连击" AndAlso nh(9) <> "连击" Then
                            nh(11) = "连击"
                        End If
                    Case 3
                        If nh(10) = "" AndAlso nh(9) <> "铁壁" Then
                            nh(10) = "铁壁"
                        ElseIf nh(10) <> "铁壁" AndAlso nh(9) <> "铁壁" Then
                            nh(11) = "铁壁"
                        End If
                    Case 4
                        If nh(10) = "" AndAlso nh(9) <> "一闪" Then
                            nh(10) = "一闪"
                        ElseIf nh(10) <> "一闪" AndAlso nh(9) <> "一闪" Then
                            nh(11) = "一闪"
                        End If
                    Case 5
                        If nh(10) = "" AndAlso nh(9) <> "隐身" Then
                            nh(10) = "隐身"
                        ElseIf nh(10) <> "隐身" AndAlso nh(9) <> "隐身" Then
                            nh(11) = "隐身"
                        End If
                    Case 6
                        If nh(10) = "" AndAlso nh(9) <> "千里眼" Then
                            nh(10) = "千里眼"
                        ElseIf nh(10) <> "千里眼" AndAlso nh(9) <> "千里眼" Then
                            nh(11) = "千里眼"
                        End If
                    Case 7
                        If nh(10) = "" AndAlso nh(9) <> "开锭" Then
                            nh(10) = "开锭"
                        ElseIf nh(10) <> "开锭" AndAlso nh(9) <> "开锭" Then
                            nh(11) = "开锭"
                        End If
                    Case 8
                        If nh(10) = "" AndAlso nh(9) <> "魔力觉醒" Then
                            nh(10) = "魔力觉醒"
                        ElseIf nh(10) <> "魔力觉醒" AndAlso nh(9) <> "魔力觉醒" Then
                            nh(11) = "魔力觉醒"
                        End If
                    Case 9
                        If nh(10) = "" AndAlso nh(9) <> "精致咏唱" Then
                            nh(10) = "精致咏唱"
                        ElseIf nh(10) <> "精致咏唱" AndAlso nh(9) <> "精致咏唱" Then
                            nh(11) = "精致咏唱"
                        End If
                    Case 10
                        If nh(10) = "" AndAlso nh(9) <> "魔术障壁" Then
                            nh(10) = "魔术障壁"
                        ElseIf nh(10) <> "魔术障壁" AndAlso nh(9) <> "魔术障壁" Then
                            nh(11) = "魔术障壁"
                        End If
                    Case 11
                        If nh(10) = "" AndAlso nh(9) <> "勇者的本能" Then
                            nh(10) = "勇者的本能"
                        ElseIf nh(10) <> "勇者的本能" AndAlso nh(9) <> "勇者的本能" Then
                            nh(11) = "勇者的本能"
                        End If
                    Case Else
                        If nh(10) = "" AndAlso nh(9) <> "医療知識" Then
                            nh(10) = "医療知識"
                        ElseIf nh(10) <> "医療知識" AndAlso nh(9) <> "医療知識" Then
                            nh(11) = "医療知識"
                        End If
                End Select

                ' Index 7 is skipped because it holds the text label; index 8 is included and gets
                ' the same floor as the five stats.
                For i = 2 To 8
                    If i = 7 Then
                    Else
                        ' Any value under 300 becomes 150 to 249, so stats end up either 300 or
                        ' above, or within 150 to 249.
                        If nh(i) < 300 Then
                            nh(i) = Kserch.Next(150, 250)
                        End If
                        LCC.Add(nh(i))
                    End If
                Next
                ' j gathers the six numeric values in the order 2, 3, 4, 5, 6 and 8, and these
                ' fill the six stat columns.
                Dim j As New List(Of String)
                Dim g As Integer
                g = 0
                PH.AVG()
                For i = 2 To 8
                    If i = 7 Then
                    Else
                        j.Add(nh(i))
                        g += 1
                    End If
                Next
                ' The row's columns are, in order: name, the "受入留学" label, race, six values, and
                ' three skill slots, any of which may be empty.
                Clist.Items.Add(nh(0))
                ' Ind is used as the index of the row just added, so it must equal
                ' Clist.Items.Count - 1 here; otherwise the sub-items go to another row or the
                ' index is out of range.
                Clist.Items(Ind).SubItems.Add(nh(7))
                Clist.Items(Ind).SubItems.Add(nh(1))
                Clist.Items(Ind).SubItems.Add(j(0))
                Clist.Items(Ind).SubItems.Add(j(1))
                Clist.Items(Ind).SubItems.Add(j(2))
                Clist.Items(Ind).SubItems.Add(j(3))
                Clist.Items(Ind).SubItems.Add(j(4))
                Clist.Items(Ind).SubItems.Add(j(5))
                Clist.Items(Ind).SubItems.Add(nh(9))
                Clist.Items(Ind).SubItems.Add(nh(10))
                Clist.Items(Ind).SubItems.Add(nh(11))
                ' Clears nh so the next flagged slot starts again at index 0; without this, every
                ' fixed index would still point at the previous student's entries.
                nh.Clear()
                Ind += 1
                ' Clearing the flag marks this slot as filled, so a later call skips it until the
                ' flag is set again.
                Module1.UkeRyu(r) = False
            End If
        Next
    End Sub
#End Region

End Class
