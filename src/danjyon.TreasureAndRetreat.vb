' Handles a party opening a treasure chest and a party coming home. Torejya runs for party X on
' its floor: if the floor matches X's recovery goal (3 or 4), it marks the recovery as done and
' nothing else happens. Otherwise TGet rolls the loot and a trap roll decides between a disarm
' (MeiseiUP) and one of up to six traps that can hurt members, cut morale and wipe out the party.
' Tettai brings a party home through Kitaku, the support squads, any recovery it made, then
' TMainasu and Clear, in that order, because Clear drops the Get counters that TMainasu reads.
' Running totals are kept in label texts and read back with Val.
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

#Region "トレジャー動作"
    Private Sub Torejya(ByVal X As Integer) 'X 部隊序数
        Randomize()
        ' The six formation slots as CData indexes, where 0 means the slot is empty. The trap
        ' cases pick victims from these slots.
        Dim TC(5) As Integer

        TC(0) = (PTData(X).Zenei1)
        TC(1) = (PTData(X).Zenei2)
        TC(2) = (PTData(X).Tyuei1)
        TC(3) = (PTData(X).Tyuei2)
        TC(4) = (PTData(X).Kouei1)
        TC(5) = (PTData(X).Kouei2)
        Dim HS = 0
        Dim masag As Int64
        Dim MaxNaganuke As Integer = 0
        Dim TorejyaN As Int32 = 0
        Dim LastN As Integer = 0
        Dim C As Int32 = 0

        ' Finds the shallowest floor, at or below X's floor, where one of parties 0 to 4 lies
        ' wiped out. For example, with wiped-out parties on floors 7 and 5 and X on floor 4,
        ' MaxNaganuke ends at 5. It stays 0 if there is none.
        TorejyaN = 0
        Do
            If PTData(TorejyaN).Act = "全灭中" Then
                If PTData(X).Kaiso <= PTData(TorejyaN).Kaiso Then
                    ' 0 means nothing has been found yet, so the first match is always taken and
                    ' after that only smaller floors replace it.
                    If MaxNaganuke <> 0 AndAlso MaxNaganuke > PTData(TorejyaN).Kaiso Then
                        MaxNaganuke = PTData(TorejyaN).Kaiso
                    Else
                        If MaxNaganuke = 0 Then
                            MaxNaganuke = PTData(TorejyaN).Kaiso
                        End If
                    End If
                End If
            End If
            TorejyaN += 1
        Loop While TorejyaN <= 4
        ' Does the same for the nations' requests in KinKyuT(n, 0). A value of 0 there means no
        ' request, and such entries are skipped.
        TorejyaN = 0
        Do
            If KinKyuT(TorejyaN, 0) <> 0 AndAlso PTData(X).Kaiso <= KinKyuT(TorejyaN, 0) Then
                If LastN <> 0 AndAlso LastN > KinKyuT(TorejyaN, 0) Then
                    LastN = (KinKyuT(TorejyaN, 0))
                Else
                    If LastN = 0 Then
                        LastN = KinKyuT(TorejyaN, 0)
                    End If
                End If
            End If
            TorejyaN += 1
        Loop While TorejyaN <= 4
        ' Goal 3 recovers a wiped-out party and goal 4 answers a nation's request. Both only count
        ' on the nearest matching floor, and the chest gives no loot then. Tettai later acts on
        ' ZKaisyu.
        If PTData(X).Mokuhyo = 3 AndAlso PTData(X).Kaiso = MaxNaganuke Then
            PTData(X).ZKaisyu = True
            Dim Help As String = "发现全灭部队！" & vbCrLf & "回收成功"
            HelpH(X, Help)

        ElseIf PTData(X).Mokuhyo = 4 AndAlso PTData(X).Kaiso = LastN Then
            PTData(X).ZKaisyu = True
            Dim Help As String = "发现全灭部队！" & vbCrLf & "回收成功"
            HelpH(X, Help)
        Else
            Dim KirokuB As Boolean = False
            Dim HelpMessage As String = ""
            ' The party's disarm strength for this chest: PTTan raised by a tenth per PTSKKaijyo
            ' point. For example, PTTan 1000 and PTSKKaijyo 5 give Int(1000 * 1.5) = 1500.
            Dim TorejyaTan As Int64 = (CLng(Int((PTData(X).PTTan * (1 + PTData(X).PTSKKaijyo / 10))))) '寶箱　一段の貰え額
            ' TGet sets the shared TS, TB and TM fields that the record checks below compare.
            TGet(X)
            ' A new maximum is written straight into the record label. KirokuB only makes sure it
            ' gets announced in whichever message follows.
            If TS > Val(Kiroku.SaidaiSikin.Text) Then '最大値記録
                Kiroku.SaidaiSikin.Text = TS
                KirokuB = True
            End If
            If TB > Val(Kiroku.SaidaiBuhyou.Text) Then
                Kiroku.SaidaiBuhyou.Text = TB
                KirokuB = True
            End If
            If TM > Val(Kiroku.SaidaiMahyou.Text) Then
                Kiroku.SaidaiMahyou.Text = TM
                KirokuB = True
            End If


            ' Traps 4 to 6 can only come up below floor 10. Up to floor 10, the trap is drawn from
            ' 1 to 3.
            If (PTData(X).Kaiso > 10) Then
                C = 6
            Else
                C = 3
            End If
            ' A whole number drawn evenly from 140 + 30·Kaiso² to 1050 + 300·Kaiso². On floor 2
            ' that is 260 to 2250, so with a strength of 1500 the trap goes off whenever the roll
            ' is above 1500.
            Dim TorapPer As Int64 = CLng(Int(((1050 + PTData(X).Kaiso ^ 2 * 300) - (140 + PTData(X).Kaiso ^ 2 * 30) + 1) * Rnd() + (140 + PTData(X).Kaiso ^ 2 * 30)))
            If TorapPer > TorejyaTan Then 'trap　出現
                Kiroku.TrapGet.Text = Val(Kiroku.TrapGet.Text) + 1

                ' Any sprung trap costs 5 morale first, kept at 0 or more. SikiH is called after
                ' each change of Siki.
                PTData(X).Siki -= 5
                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                SikiH(X)
                Randomize()
                ' Picks a trap from 1 to C with equal chance.
                Masag = (Int((C - 1 + 1) * Rnd() + 1))
                Select Case Masag
                    Case 1
                        'messege
                        HelpMessage = "宝箱打开中…啊啊啊！我擦！！石矢！"
                        ' Draws slots again until one holds a member who can still fight. This
                        ' relies on the party having at least one such member.
                        Do
                            HS = (Int(6 * Rnd() + 0))
                        Loop While TC(HS) = 0 OrElse CData(TC(HS)).States2 = "战斗不能"
                        ' Each hit moves the member one step along 健康, 轻伤, 重伤, 战斗不能. Only the last
                        ' step costs another 5 morale.
                        Dim SAte = CData(TC(HS)).States2
                        If SAte = "健康" Then
                            CData(TC(HS)).States2 = "轻伤"
                            HelpMessage += vbCrLf & CData(TC(HS)).Name & "负轻伤了！"
                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                        ElseIf SAte = "轻伤" Then
                            CData(TC(HS)).States2 = "重伤"
                            HelpMessage += vbCrLf & CData(TC(HS)).Name & "负了重伤！"
                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                        ElseIf SAte = "重伤" Then
                            CData(TC(HS)).States2 = "战斗不能"
                            HelpMessage += vbCrLf & CData(TC(HS)).Name & "战斗不能了"
                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                            PTData(X).Siki -= 5
                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                            SikiH(X)
                        End If

                    Case 3
                        'message
                        HelpMessage = "宝箱打开中…啊啊啊！你妹！！天使的恶作剧！"
                        ' The draw is 1 to 10, so 7 times in 10 morale drops to 1 and 3 times in
                        ' 10 it is fully restored.
                        If (Int(10 * Rnd() + 1)) > 3 Then
                            HelpMessage += vbCrLf & "部隊の士気が1になった！"
                            PTData(X).Siki = 1
                            SikiH(X)

                        Else
                            HelpMessage += vbCrLf & "部隊の士気が全快した！"
                            PTData(X).Siki = 100
                            SikiH(X)
                        End If

                    Case 2
                        'message
                        HelpMessage = "宝箱打开中…啊啊啊！我去！吃人的箱子！"
                        HS = (Int(6 * Rnd() + 0))
                        Do
                            HS = (Int(6 * Rnd() + 0))
                        Loop While TC(HS) = 0 OrElse CData(TC(HS)).States2 = "战斗不能"
                        ' The chosen member falls at once, whatever their state.
                        CData(TC(HS)).States2 = "战斗不能"
                        HelpMessage += vbCrLf & CData(TC(HS)).Name & "战斗不能了"
                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1

                        PTData(X).Siki -= 5
                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                        SikiH(X)

                    Case 4
                        'message
                        HelpMessage = "宝箱打开中…啊啊啊！我晕！！背叛之刃！"
                        HS = (Int(6 * Rnd() + 0))
                        Do
                            HS = (Int(6 * Rnd() + 0))
                        Loop While TC(HS) = 0 OrElse CData(TC(HS)).States2 = "战斗不能"
                        CData(TC(HS)).States2 = "战斗不能"
                        HelpMessage += vbCrLf & CData(TC(HS)).Name & "战斗不能了"
                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                        ' Morale is set to 1, overriding the earlier 5-point loss.
                        PTData(X).Siki = 1
                        SikiH(X)

                    Case 5
                        'message
                        HelpMessage = "宝箱打开中…啊啊啊！我x！！强制转移装置！"
                        Randomize()
                        ' One chance in three: every member falls and morale goes to 0. Otherwise
                        ' morale is halved, for example 45 becomes 22.
                        HS = (Int(3 * Rnd() + 1))
                        If HS = 1 Then
                            HelpMessage += vbCrLf & "石の中にいる！部隊は全滅した…。"
                            Dim B = 0
                            Do
                                If TC(B) <> 0 Then
                                    CData(TC(B)).States2 = "战斗不能"
                                    Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                End If
                                B += 1
                            Loop While B <= 5
                            PTData(X).Siki = 0
                            SikiH(X)
                        Else
                            HelpMessage += vbCrLf & "現在位置確認中。部隊の士気が大きく下がった。"
                            PTData(X).Siki = Int(PTData(X).Siki / 2)
                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                            SikiH(X)
                        End If
                    Case 6
                        'message
                        HelpMessage = "宝箱打开中…啊啊啊~~！核爆！" & vbCrLf & "部队全灭…"
                        ' Every filled slot falls. The party counts as wiped out by the check
                        ' below.
                        Dim B = 0
                        Do
                            If TC(B) <> 0 Then
                                CData(TC(B)).States2 = "战斗不能"
                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                            End If
                            B += 1
                        Loop While B <= 5
                        PTData(X).Siki = 0
                        SikiH(X)
                End Select
                HelpH(X, HelpMessage)
                If KirokuB Then
                    HelpB(X, "获得物记录刷新！")
                End If
                ' The party is wiped out only when each of the six slots is either empty or holds
                ' a member who can no longer fight.
                If Not (PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能") AndAlso Not (PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能") Then
                    If Not (PTData(X).Tyuei1 <> 0 AndAlso CData(PTData(X).Tyuei1).States2 <> "战斗不能") AndAlso Not (PTData(X).Tyuei2 <> 0 AndAlso CData(PTData(X).Tyuei2).States2 <> "战斗不能") Then
                        If Not (PTData(X).Kouei1 <> 0 AndAlso CData(PTData(X).Kouei1).States2 <> "战斗不能") AndAlso Not (PTData(X).Kouei2 <> 0 AndAlso CData(PTData(X).Kouei2).States2 <> "战斗不能") Then
                            ' If the rescue squad went with this party, it is sent back to standby
                            ' and the party's KyuuH flag is cleared.
                            If SPTData(0).Act <> "" AndAlso PTData(X).KyuuH Then
                                PTData(X).KyuuH = False
                                KyugoStatus.Text = "待机中"
                                KyugoStatus.ForeColor = System.Drawing.Color.White
                                SPTData(0).Act = "待机中"
                            End If

                            PTData(X).Siki = 0
                            SikiH(X)
                            ' Setting Act to 全灭中 is what makes the floor-search loops at the top
                            ' of Torejya find this party for later recoveries.
                            PTData(X).Act = "全灭中"
                            ActH(X, "全灭中")
                            Kiroku.ZGet.Text = Val(Kiroku.ZGet.Text) + 1
                        End If
                    End If
                End If
            Else 'simashita
                Randomize()
                ' A disarm draws its trap name from the same 1-to-C range, so deep floors can show
                ' the last three names. Values above 5 all show 核爆発.
                HS = (Int((C - 1 + 1) * Rnd() + 1))
                Select Case HS
                    Case 1
                        HelpMessage = "石矢"
                    Case 2
                        HelpMessage = "吃人的箱子"
                    Case 3
                        HelpMessage = "天使的恶作剧"
                    Case 4
                        HelpMessage = "背叛之刃"
                    Case 5
                        HelpMessage = "强制转移装置"
                    Case Else
                        HelpMessage = "核爆発"
                End Select
                ' Only a successful disarm calls MeiseiUP.
                MeiseiUP(X)
                HelpMessage = "宝箱打开中…" & HelpMessage & "的陷阱解除成功！"
                If KirokuB Then
                    HelpMessage += vbCrLf & "獲得物記録更新！"
                End If
                HelpH(X, HelpMessage)
            End If
        End If
    End Sub
#End Region

#Region "拾得品"
    Private Sub TGet(ByVal X As Integer) 'X=部隊呼称
        ' The funds range grows with depth. On floor 2, Sikin is 8000 and SikinMin is 1600, so TS
        ' is drawn from 1600 to 8000, and TB and TM are each drawn from 1 to 7.
        Dim Sikin As Int64 = ((PTData(X).Kaiso * 1500) + 5000)
        Dim SikinMin As Int64 = CLng(Int(Sikin / 5))

        Dim BuhyouTanka As Int64 = PTData(X).Kaiso + 5
        Randomize()
        TS = (Int((Sikin - SikinMin + 1) * Rnd() + SikinMin))
        TB = Int((BuhyouTanka - 1 + 1) * Rnd() + 1)
        TM = Int((BuhyouTanka - 1 + 1) * Rnd() + 1)
        ' Adds to the party's own takings, which TMainasu later moves to the Ibento totals and
        ' Clear resets.
        PTData(X).GetSikin += TS
        PTData(X).GetBuhyou += TB
        PTData(X).GetMahyou += TM


        ' Also adds to the form-wide running totals and, below, to the label row of party X. An X
        ' outside 0 to 4 only updates the totals.
        SSikin.Text = Val(SSikin.Text) + TS
        Sbuhyou.Text = Val(Sbuhyou.Text) + TB
        SMahyou.Text = Val(SMahyou.Text) + TM
        Select Case X '各部隊
            Case 0
                Bu1Sikin.Text = Val(Bu1Sikin.Text) + TS
                Bu1Buhyou.Text = Val(Bu1Buhyou.Text) + TB
                Bu1Mahyou.Text = Val(Bu1Mahyou.Text) + TM

            Case 1
                Bu2Sikin.Text = Val(Bu2Sikin.Text) + TS
                Bu2Buhyou.Text = Val(Bu2Buhyou.Text) + TB
                Bu2Mahyou.Text = Val(Bu2Mahyou.Text) + TM

            Case 2
                Bu3Sikin.Text = Val(Bu3Sikin.Text) + TS
                Bu3Buhyou.Text = Val(Bu3Buhyou.Text) + TB
                Bu3Mahyou.Text = Val(Bu3Mahyou.Text) + TM

            Case 3
                Bu4Sikin.Text = Val(Bu4Sikin.Text) + TS
                Bu4Buhyou.Text = Val(Bu4Buhyou.Text) + TB
                Bu4Mahyou.Text = Val(Bu4Mahyou.Text) + TM

            Case 4
                Bu5Sikin.Text = Val(Bu5Sikin.Text) + TS
                Bu5Buhyou.Text = Val(Bu5Buhyou.Text) + TB
                Bu5Mahyou.Text = Val(Bu5Mahyou.Text) + TM

        End Select

    End Sub

#End Region

#Region "回収"
    ''' <summary>
    ''' Takes back out of the running totals what party X added through TGet, blanks its label row
    ''' to 0, and adds its takings to the Ibento totals. The Get counters must still hold their
    ''' values, so this runs before Clear.
    ''' </summary>
    Private Sub TMainasu(ByVal X As Integer)
        SSikin.Text = Val(SSikin.Text) - PTData(X).GetSikin
        Sbuhyou.Text = Val(Sbuhyou.Text) - PTData(X).GetBuhyou
        SMahyou.Text = Val(SMahyou.Text) - PTData(X).GetMahyou
        Select Case X '各部隊
            Case 0
                Bu1Sikin.Text = 0
                Bu1Buhyou.Text = 0
                Bu1Mahyou.Text = 0
            Case 1
                Bu2Sikin.Text = 0
                Bu2Buhyou.Text = 0
                Bu2Mahyou.Text = 0
            Case 2
                Bu3Sikin.Text = 0
                Bu3Buhyou.Text = 0
                Bu3Mahyou.Text = 0
            Case 3
                Bu4Sikin.Text = 0
                Bu4Buhyou.Text = 0
                Bu4Mahyou.Text = 0
            Case 4
                Bu5Sikin.Text = 0
                Bu5Buhyou.Text = 0
                Bu5Mahyou.Text = 0 '序数　0＝部隊1
        End Select 'X=部隊呼称
        '総記録

        Ibento.TanSikin.Text = Val(Ibento.TanSikin.Text) + PTData(X).GetSikin
        Ibento.TanBuhyou.Text = Val(Ibento.TanBuhyou.Text) + PTData(X).GetBuhyou
        Ibento.TanMahyou.Text = Val(Ibento.TanMahyou.Text) + PTData(X).GetMahyou
        ' Syunyu only adds the party's funds.
        Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + PTData(X).GetSikin
    End Sub

    ''' <summary>
    ''' Party R withdraws and comes home: its members stand by again, a support squad that went
    ''' with it is released, a recovery it carried out is settled, and its takings go to the
    ''' month-end report. Its log stays until 核实 blanks it.
    ''' </summary>
    Private Sub Tettai(ByVal R As Integer)
        ' The steps run in this order so that TMainasu reads the Get counters before Clear resets
        ' them.
        Dim n As Integer
        Kitaku(R)
        ' Each support squad is released only if it is active and flagged as having gone with this
        ' party.
        If SPTData(1).Act <> "" AndAlso PTData(R).YuuH = True Then
            YuugekiStatus.Text = "待机中"
            YuugekiStatus.ForeColor = Color.White
            SPTData(1).Act = "待机中"
        End If
        If SPTData(0).Act <> "" AndAlso PTData(R).KyuuH = True Then
            KyugoStatus.Text = "待机中"
            KyugoStatus.ForeColor = Color.White
            SPTData(0).Act = "待机中"
        End If
        ' A recovery brings home the wiped-out party found on this floor (goal 3), or answers the
        ' request of the nation that asked for this floor (goal 4).
        If PTData(R).ZKaisyu = True Then
            ' Stops at the first match. Goal 3 skips R itself and needs a wiped-out party on the
            ' same floor. Goal 4 clears the nation's request at index n, where n + 1 picks the
            ' nation name from the list.
            For n = 0 To 4
                If PTData(R).Mokuhyo = 3 AndAlso n <> R AndAlso PTData(n).Act = "全灭中" AndAlso PTData(n).Kaiso = PTData(R).Kaiso Then
                    ' The rescued party is brought home the same way as R: its members stand by,
                    ' its takings are settled, and its record is reset.
                    Kitaku(n)
                    PTData(n).Kaiso = 0
                    TMainasu(n)
                    Clear(n)
                    Ibento.KinKyuH.Visible = True
                    Ibento.help.Text &= "部队" & Val(R + 1) & "救助了全灭的部队" & Val(n + 1) & "。" & vbCrLf
                    Exit For
                ElseIf PTData(R).Mokuhyo = 4 AndAlso KinKyuT(n, 0) = PTData(R).Kaiso Then
                    KinKyuT(n, 0) = 0
                    Ibento.KinKyuH.Visible = True
                    Ibento.help.Text &= "部队" & Val(R + 1) & "救助了" & Choose(n + 1, "人间国", "妖精国", "龙人国", "神龙国", "魔人国") & "的全灭部队。" & vbCrLf
                    Exit For
                End If
            Next
        End If
        ' Kaiso is set to 0 before Clear, which resets it anyway. The same step is used for the
        ' rescued party above.
        PTData(R).Kaiso = 0
        TMainasu(R)
        Clear(R)
    End Sub

    ''' <summary>
    ''' The members of party X (slot 0 is empty) stand by again.
    ''' </summary>
    Private Sub Kitaku(ByVal X As Integer)
        ' Slot values are CData indexes, and 0 means no member.
        For Each M As Integer In New Integer() {PTData(X).Zenei1, PTData(X).Zenei2, PTData(X).Tyuei1, PTData(X).Tyuei2, PTData(X).Kouei1, PTData(X).Kouei2}
            If M <> 0 Then CData(M).States = "待机中"
        Next
    End Sub

    ''' <summary>
    ''' Resets what is left of party X from its expedition, once it is home, so that it is no
    ''' longer seen as out or wiped out and its next formation starts from zero.
    ''' </summary>
    Private Sub Clear(ByVal X As Integer)
        ' A fresh record with only Act set to an empty string, so that checks on Act no longer see
        ' the party as out or 全灭中. BTurn for the party is restarted too.
        PTData(X) = New PTPara With {.Act = ""}
        BTurn(X) = 0
    End Sub
#End Region

End Class
