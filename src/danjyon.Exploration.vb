' Runs a timed dungeon-exploration simulation for five party slots. Each tick rolls random events
' for every party with a nonzero Kaiso, according to its Act state and Mokuhyo goal. Timer_Tick is
' the driver: it sets encounter thresholds, hands off to BattleST, Trap, Torejya, Rest, Battle or
' Tettai, and finishes each party with StatusCount. BattleST builds the enemy in Edata from the
' party's floor, names it through EName by matching its Tan value, applies ambush or
' surprise-attack morale changes, and sets the party to "交战中" so the next tick sends it to Battle.
' The SSikin, Sbuhyou and SMahyou totals and the deepest-floor record TSaisin are shared by all
' parties.
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances every active party by one step per tick and shrinks KeikaBar. When the bar reaches
    ''' zero width, the timer stops and the Kakunin button appears.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim S As String
        Dim R As Integer, B As Integer
        Dim HSeiji(4) As Integer
        S = ""
        Dim X As Integer, Mikkaku As Integer, Kousin As Integer, Kiryoku As Integer
        Dim SKaiso As Integer = 0
        Dim KKaiso As Integer
        Dim Kyukei As Integer
        ' Reseeds the generator on every tick before the Rnd calls below.
        Randomize()
        ' A Kaiso of 0 marks an idle slot, so if all five are idle the timer runs at 1 ms.
        ' Otherwise the checked speed option sets the interval. The single-line If chain stops at
        ' the first checked option.
        If PTData(0).Kaiso = 0 And PTData(1).Kaiso = 0 And PTData(2).Kaiso = 0 And PTData(3).Kaiso = 0 And PTData(4).Kaiso = 0 Then Timer.Interval = 1 Else If Speed3000.Checked = True Then Timer.Interval = 2000 Else If Speed1000.Checked = True Then Timer.Interval = 1000 Else If Speed300.Checked = True Then Timer.Interval = 300 Else If Speed1.Checked = True Then Timer.Interval = 1
        For R = 0 To 4
            If PTData(R).Kaiso <> 0 Then
                ' Mikkaku, Kousin and Kiryoku are cumulative cut-offs on a 1–100 roll for
                ' battle/log, trap and Torejya. HSeiji(R) is how many exploration ticks the party
                ' must spend on a floor before it can find the transfer device. With goal 1, rolls
                ' 1–70 go to battle/log, 71–80 to a trap, 81–90 to Torejya and 91–100 to the
                ' floor-exit check.
                If PTData(R).Mokuhyo = 1 Then Mikkaku = 70 : Kousin = 80 : Kiryoku = 90 : HSeiji(R) = 15
                If PTData(R).Mokuhyo = 2 Then Mikkaku = 30 : Kousin = 70 : Kiryoku = 80 : HSeiji(R) = 9
                ' Goal 3 finds SKaiso, the shallowest floor at or below this party's floor that
                ' holds a party in the "全灭中" state. A result of 0 means no such party exists.
                If PTData(R).Mokuhyo = 3 Then
                    SKaiso = 0
                    For B = 0 To 4
                        If PTData(B).Act = "全灭中" Then
                            If PTData(R).Kaiso <= PTData(B).Kaiso Then
                                If SKaiso <> 0 And SKaiso > PTData(B).Kaiso Then
                                    SKaiso = PTData(B).Kaiso
                                Else
                                    If SKaiso = 0 Then SKaiso = PTData(B).Kaiso
                                End If
                            End If
                        End If
                    Next B
                    ' A party already on that wiped-out party's floor gets HSeiji 20, so it
                    ' lingers there. Otherwise it gets 6, so it descends quickly.
                    If PTData(R).Kaiso = SKaiso Then Mikkaku = 40 : Kousin = 70 : Kiryoku = 80 : HSeiji(R) = 20 Else Mikkaku = 40 : Kousin = 80 : Kiryoku = 80 : HSeiji(R) = 6
                End If
                ' Goal 4 applies the same shallowest-floor search to the nonzero first-column
                ' entries of KinKyuT, producing KKaiso.
                If PTData(R).Mokuhyo = 4 Then
                    KKaiso = 0
                    For B = 0 To 4
                        If KinKyuT(B, 0) <> 0 And PTData(R).Kaiso <= KinKyuT(B, 0) Then
                            If KKaiso <> 0 And KKaiso > KinKyuT(B, 0) Then
                                KKaiso = KinKyuT(B, 0)
                            Else
                                If KKaiso = 0 Then KKaiso = KinKyuT(B, 0)
                            End If
                        End If
                    Next B
                    If PTData(R).Kaiso = KKaiso Then Mikkaku = 40 : Kousin = 70 : Kiryoku = 80 : HSeiji(R) = 20 Else Mikkaku = 40 : Kousin = 80 : Kiryoku = 80 : HSeiji(R) = 6
                End If
                ' Checked after the goal blocks, so a retreating party always uses these rates
                ' whatever its Mokuhyo.
                If PTData(R).Act = "撤退中" Then Mikkaku = 30 : Kousin = 80 : Kiryoku = 80 : HSeiji(R) = 5
                Select Case PTData(R).Act
                    Case "探索中"
                        ' Tankai counts exploration ticks on the current floor and is compared
                        ' with HSeiji(R) below.
                        PTData(R).Tankai += 1
                        ' Int(100 * Rnd() + 1) gives a whole number from 1 to 100. The same
                        ' pattern with 2 gives 1 or 2, a 50/50 split between a battle and a plain
                        ' log line.
                        X = Int((100 - 1 + 1) * Rnd() + 1)
                        If Mikkaku >= X Then
                            B = Int((2 - 1 + 1) * Rnd() + 1)
                            If B = 1 Then
                                BattleST(R)
                            Else
                                S = Str(PTData(R).Kaiso) & "层探索中"
                                HelpH(R, S)
                            End If
                        Else
                            If Kousin >= X Then
                                Trap(R)
                            Else
                                If Kiryoku >= X Then
                                    Torejya(R)
                                Else
                                    ' A high roll still forces a battle until the party has spent
                                    ' more than HSeiji(R) ticks on the floor. After that it finds
                                    ' the transfer device.
                                    If PTData(R).Tankai <= HSeiji(R) Then
                                        BattleST(R)
                                    Else
                                        S = "发现转移装置！"
                                        ' TSaisin holds the deepest floor reached by any party. It
                                        ' is mirrored into the Kiroku form's Getsaisin label.
                                        If TSaisin < PTData(R).Kaiso Then
                                            Kiroku.Getsaisin.Text = PTData(R).Kaiso
                                            TSaisin = PTData(R).Kaiso
                                            S = S & "最深的阶层刷新！"
                                        End If
                                        ' When ZKaisyu is set, a goal-3 or goal-4 party retreats
                                        ' at the first transfer device.
                                        If (PTData(R).Mokuhyo = 3 Or PTData(R).Mokuhyo = 4) And PTData(R).ZKaisyu = True Then
                                            HelpH(R, S & vbCrLf & "部隊撤退了。")
                                            Tettai(R)
                                        Else
                                            ' Retreats when the search found no target floor (0)
                                            ' or the target is shallower than the party. Because
                                            ' of the search condition, a nonzero target is never
                                            ' shallower.
                                            If (PTData(R).Mokuhyo = 3 And (SKaiso = 0 Or SKaiso < PTData(R).Kaiso)) OrElse (PTData(R).Mokuhyo = 4 And (KKaiso = 0 Or KKaiso < PTData(R).Kaiso)) Then
                                                HelpH(R, S & vbCrLf & "部隊撤退了。")
                                                Tettai(R)
                                            Else
                                                ' Owarikai is the party's stop floor. Reaching or
                                                ' passing it ends the descent.
                                                If PTData(R).Kaiso >= PTData(R).Owarikai Then
                                                    HelpH(R, S & vbCrLf & "部隊撤退了。")
                                                    Tettai(R)
                                                Else
                                                    ' Starting a new floor resets the tick counter so
                                                    ' the HSeiji gate applies afresh.
                                                    HSeiji(R) = 0
                                                    PTData(R).Tankai = 0
                                                    PTData(R).Kaiso += 1
                                                    ' A member slot value of 0 means empty. Each filled
                                                    ' member's Saisin rises to the new floor only if
                                                    ' that floor is deeper than its record.
                                                    If PTData(R).Zenei1 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Zenei1).Saisin Then CData(PTData(R).Zenei1).Saisin = PTData(R).Kaiso
                                                    If PTData(R).Zenei2 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Zenei2).Saisin Then CData(PTData(R).Zenei2).Saisin = PTData(R).Kaiso
                                                    If PTData(R).Tyuei1 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Tyuei1).Saisin Then CData(PTData(R).Tyuei1).Saisin = PTData(R).Kaiso
                                                    If PTData(R).Tyuei2 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Tyuei2).Saisin Then CData(PTData(R).Tyuei2).Saisin = PTData(R).Kaiso
                                                    If PTData(R).Kouei1 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Kouei1).Saisin Then CData(PTData(R).Kouei1).Saisin = PTData(R).Kaiso
                                                    If PTData(R).Kouei2 <> 0 AndAlso PTData(R).Kaiso > CData(PTData(R).Kouei2).Saisin Then CData(PTData(R).Kouei2).Saisin = PTData(R).Kaiso
                                                    ' Touha counts, per member, how many floors that
                                                    ' member has passed through.
                                                    If PTData(R).Zenei1 <> 0 Then CData(PTData(R).Zenei1).Touha += 1
                                                    If PTData(R).Zenei2 <> 0 Then CData(PTData(R).Zenei2).Touha += 1
                                                    If PTData(R).Tyuei1 <> 0 Then CData(PTData(R).Tyuei1).Touha += 1
                                                    If PTData(R).Tyuei2 <> 0 Then CData(PTData(R).Tyuei2).Touha += 1
                                                    If PTData(R).Kouei1 <> 0 Then CData(PTData(R).Kouei1).Touha += 1
                                                    If PTData(R).Kouei2 <> 0 Then CData(PTData(R).Kouei2).Touha += 1
                                                    KaiH(R)
                                                    S = S & vbCrLf & Str(PTData(R).Kaiso) & "楼中发现转移装置后撤退"
                                                    HelpH(R, S)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Case "交战中"
                        Battle(R)
                    Case "休息中"
                        ' The party is ambushed with a 1-in-Kyukei chance. With PTSKSeiti 3,
                        ' Kyukei is 8, so a battle starts on about 1 tick in 8 and Rest runs
                        ' otherwise.
                        Kyukei = 5 + PTData(R).PTSKSeiti
                        B = Int((Kyukei - 1 + 1) * Rnd() + 1)
                        If B = 1 Then
                            BattleST(R)
                        Else
                            Rest(R)
                        End If
                    Case "撤退中"
                        ' With the retreat rates, 1–30 is a battle, 31–80 a trap and 81–100 a
                        ' successful exit through a transfer device.
                        X = Int((100 - 1 + 1) * Rnd() + 1)
                        If X <= Mikkaku Then
                            BattleST(R)
                        Else
                            If X <= Kousin Then
                                Trap(R)
                            Else
                                S = "发现转移装置！"
                                If TSaisin < PTData(R).Kaiso Then
                                    Kiroku.Getsaisin.Text = PTData(R).Kaiso
                                    TSaisin = PTData(R).Kaiso
                                    S = S & "最深的阶层刷新！"
                                End If
                                HelpH(R, S & vbCrLf & "部隊撤退了。")
                                Tettai(R)
                            End If
                        End If
                    Case "全灭中"
                        ' Takes the party's haul out of the shared total, cuts the haul by 5%
                        ' rounded down, and adds it back. For 1000 the haul becomes 950 and the
                        ' total falls by 50. A haul of 19 or less never shrinks, because Int(19 *
                        ' 0.05) is 0.
                        SSikin.Text = Val(SSikin.Text) - PTData(R).GetSikin
                        PTData(R).GetSikin -= Int(PTData(R).GetSikin * 0.05)
                        If PTData(R).GetSikin < 0 Then PTData(R).GetSikin = 0
                        SSikin.Text = Val(SSikin.Text) + PTData(R).GetSikin
                        Sbuhyou.Text = Val(Sbuhyou.Text) - PTData(R).GetBuhyou
                        PTData(R).GetBuhyou -= Int(PTData(R).GetBuhyou * 0.05)
                        If PTData(R).GetBuhyou < 0 Then PTData(R).GetBuhyou = 0
                        Sbuhyou.Text = Val(Sbuhyou.Text) + PTData(R).GetBuhyou
                        SMahyou.Text = Val(SMahyou.Text) - PTData(R).GetMahyou
                        PTData(R).GetMahyou -= Int(PTData(R).GetMahyou * 0.05)
                        If PTData(R).GetMahyou < 0 Then PTData(R).GetMahyou = 0
                        SMahyou.Text = Val(SMahyou.Text) + PTData(R).GetMahyou
                        ' R selects which party's row of labels shows the reduced haul.
                        Select Case R
                            Case 0
                                Bu1Sikin.Text = PTData(R).GetSikin
                                Bu1Buhyou.Text = PTData(R).GetBuhyou
                                Bu1Mahyou.Text = PTData(R).GetMahyou
                            Case 1
                                Bu2Sikin.Text = PTData(R).GetSikin
                                Bu2Buhyou.Text = PTData(R).GetBuhyou
                                Bu2Mahyou.Text = PTData(R).GetMahyou
                            Case 2
                                Bu3Sikin.Text = PTData(R).GetSikin
                                Bu3Buhyou.Text = PTData(R).GetBuhyou
                                Bu3Mahyou.Text = PTData(R).GetMahyou
                            Case 3
                                Bu4Sikin.Text = PTData(R).GetSikin
                                Bu4Buhyou.Text = PTData(R).GetBuhyou
                                Bu4Mahyou.Text = PTData(R).GetMahyou
                            Case 4
                                Bu5Sikin.Text = PTData(R).GetSikin
                                Bu5Buhyou.Text = PTData(R).GetBuhyou
                                Bu5Mahyou.Text = PTData(R).GetMahyou
                        End Select
                        S = "部队全灭了…"
                        HelpH(R, S)
                End Select
                ' Runs for every active party after its action, whatever branch was taken.
                StatusCount(R)
            End If
        Next R
        ' Each tick removes 10 from KeikaBar's width, so a 300-wide bar lasts 30 ticks.
        KeikaBar.Width -= 10
        If KeikaBar.Width <= 0 Then
            Kakunin.Visible = True
            Kakunin.Text = "核实"
            Timer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Maps the enemy's Tan value back to a name by recomputing the Tan formulas BattleST uses for
    ''' types 1–4 at the party's floor. Type 5's Tan matches none of them and falls to Case Else.
    ''' The formulas never coincide at any floor, so each type gets one name.
    ''' </summary>
    Private Function EName(ByVal X As Integer, ByVal S As Long)
        Select Case S
            Case 560 + PTData(X).Kaiso ^ 2 * 240
                Return "哥布林"
            Case 210 + PTData(X).Kaiso ^ 2 * 90
                Return "魔像"
            Case 700 + PTData(X).Kaiso ^ 2 * 300
                Return "鬼"
            Case 841 + PTData(X).Kaiso ^ 2 * 361
                Return "哈比"
            Case Else
                Return "恶魔"
        End Select
    End Function
    ''' <summary>
    ''' Builds an enemy for party X, resolves the opening contact effects, and puts the party into
    ''' battle.
    ''' </summary>
    Private Sub BattleST(ByVal X As Integer)
        Dim S As String, SRE As String, Mesg As String, YMesg As String
        Dim HSeikaku As Integer
        Dim M As Integer
        Randomize()
        ' EXP at floor k is 20k + 2k² plus a random 1 to k². At floor 3 this gives 78 plus 1–9,
        ' that is 79 to 87.
        Edata(X).EXP = PTData(X).Kaiso * 20 + PTData(X).Kaiso ^ 2 * 2 + Int(((PTData(X).Kaiso ^ 2) * 2 / 2 - 1 + 1) * Rnd() + 1)
        ' Enemy type 5 can only appear below floor 10, where the roll ranges over 1 to 5 instead
        ' of 1 to 4.
        If PTData(X).Kaiso <= 10 Then HSeikaku = 4 Else HSeikaku = 5
        M = Int((HSeikaku - 1 + 1) * Rnd() + 1)
        If 1 <= M AndAlso M <= 4 Then
            Select Case M
                Case 1
                    Edata(X).HP = 700 + PTData(X).Kaiso ^ 2 * 300
                    Edata(X).Kin = 70 + PTData(X).Kaiso ^ 2 * 20
                    Edata(X).Ma = 70 + PTData(X).Kaiso ^ 2 * 30
                    Edata(X).Tan = 560 + PTData(X).Kaiso ^ 2 * 240
                Case 2
                    Edata(X).HP = 840 + PTData(X).Kaiso ^ 2 * 360
                    Edata(X).Kin = 84 + PTData(X).Kaiso ^ 2 * 25
                    Edata(X).Ma = 38 + PTData(X).Kaiso ^ 2 * 12
                    Edata(X).Tan = 210 + PTData(X).Kaiso ^ 2 * 90
                Case 3
                    Edata(X).HP = 560 + PTData(X).Kaiso ^ 2 * 240
                    Edata(X).Kin = 35 + PTData(X).Kaiso ^ 2 * 10
                    Edata(X).Ma = 105 + PTData(X).Kaiso ^ 2 * 45
                    Edata(X).Tan = 700 + PTData(X).Kaiso ^ 2 * 300
                Case 4
                    Edata(X).HP = 780 + PTData(X).Kaiso ^ 2 * 270
                    Edata(X).Kin = 76 + PTData(X).Kaiso ^ 2 * 15
                    Edata(X).Ma = 76 + PTData(X).Kaiso ^ 2 * 24
                    Edata(X).Tan = 841 + PTData(X).Kaiso ^ 2 * 361
            End Select
        Else
            Edata(X).HP = 840 + PTData(X).Kaiso ^ 2 * 360
            Edata(X).Kin = 84 + PTData(X).Kaiso ^ 2 * 25
            Edata(X).Ma = 105 + PTData(X).Kaiso ^ 2 * 45
            Edata(X).Tan = 840 + PTData(X).Kaiso ^ 2 * 360
        End If
        SRE = EName(X, Edata(X).Tan)
        Mesg = SRE & "发生接触！"
        Dim XX As Integer
        ' XX is a 1–100 roll plus 3 per PTSKSino point, scaled up by morale. A roll of 40 with
        ' PTSKSino 2 gives 46, and at Siki 50 this becomes Int(46 * 1.5) = 69.
        XX = Int((100 - 1 + 1) * Rnd() + 1) + PTData(X).PTSKSino * 3
        XX = Int(XX * (1 + PTData(X).Siki / 100))
        ' Branch one covers a party whose PTTan is at most three times the enemy's Tan, with XX
        ' under 100. There, contact is uneventful if PTTan is at least the enemy's Tan and XX is
        ' at least 20. Otherwise XX of 50 or less is an ambush and XX of 51–99 has no effect.
        If PTData(X).PTTan <= Int(Edata(X).Tan * 3) AndAlso XX < 100 Then
            If Int(PTData(X).PTTan) >= Edata(X).Tan AndAlso XX >= 20 Then
            Else
                Select Case XX
                    Case Is <= 50
                        ' Ambush morale loss is 10 if PTSei, boosted by 10% per PTSKYuuhon point,
                        ' exceeds 200 per floor, and 20 otherwise. Morale is clamped at 0.
                        If Int(PTData(X).PTSei * (1 + (PTData(X).PTSKYuuhon / 10))) > PTData(X).Kaiso * 200 Then
                            PTData(X).Siki -= 10
                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                            SikiH(X)
                        Else
                            PTData(X).Siki -= 20
                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                            SikiH(X)
                        End If
                        Mesg = SRE & "发生接触！被奇袭！" & vbCrLf & "自部队士气低下！"
                End Select
            End If
        Else
            ' Branch two covers a much stronger party or XX of 100 or more. Only XX of at least 70
            ' gives a surprise attack, so a stronger party with a low roll gets no effect.
            Dim sw As Integer = XX
            If sw >= 70 Then
                ' The surprise-attack morale gain is 10 above 300 per floor and 5 otherwise,
                ' capped at 100.
                If Int(PTData(X).PTSei * (1 + (PTData(X).PTSKYuuhon / 10))) > PTData(X).Kaiso * 300 Then
                    PTData(X).Siki += 10
                    If PTData(X).Siki > 100 Then PTData(X).Siki = 100
                    SikiH(X)
                Else
                    PTData(X).Siki += 5
                    If PTData(X).Siki > 100 Then PTData(X).Siki = 100
                    SikiH(X)
                End If
                M = 7 - PTData(X).PTSKIssen
                ' Cuts enemy HP by a random amount from about HP/M up to about HP/2, where M is 7
                ' minus PTSKIssen. With HP 1000 and M 5, the cut is Int(301 * Rnd() + 200), that
                ' is 200 to 500.
                Edata(X).HP = Edata(X).HP - Int(((Edata(X).HP / 2) - (Edata(X).HP / M) + 1) * Rnd() + (Edata(X).HP / M))
                Mesg = SRE & "发生接触！奇袭成功！" & vbCrLf & "敌战力低下！自部队士气上升！"
            End If
        End If
        ' Checked after the ambush or surprise changes above. The support party SPTData(1) is sent
        ' out only while its status label reads "待机中", so one call-up holds until that label
        ' changes back.
        If PTData(X).Siki <= 70 AndAlso YuugekiStatus.Text = "待机中" Then
            SPTData(1).Act = "出击中"
            YuugekiStatus.Text = "出击中"
            YuugekiStatus.ForeColor = Color.Red
            PTData(X).YuuH = True
            PTData(X).Siki += 10
            If PTData(X).Siki > 100 Then PTData(X).Siki = 100
            SikiH(X)
            YMesg = "游击部队出击要请！" & vbCrLf & "部队士气上升！"
            Mesg = Mesg & vbCrLf & YMesg
        End If
        ' Starts the battle turn count at 1. The "交战中" Act routes this party to Battle(R) on the
        ' next tick.
        BTurn(X) = 1
        PTData(X).Act = "交战中"
        S = "交战中"
        ActH(X, S)
        HelpH(X, Mesg)
    End Sub
End Class
