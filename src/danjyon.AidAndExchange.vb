' Runs the foreign-aid and study-request steps for five nations, each tracked by one shared
' counter (YukoN, YukoY, YukoR, YukoS, YukoM). EnKin charges aid picked on the Enjyo form to
' Ibento's expense field and raises the matching counters. It may then add aid to Ibento's income
' field, lowering counters, and it leaves every counter within 0 to 100. RyuuYou reads those
' counters to decide, at random, which nations get their UkeRyu flag set; both methods append
' their messages to Ibento.help.
Option Explicit On

Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Aid cost for each checked nation is 1000 while its counter is 10 or less, otherwise the
    ''' counter squared times 10, e.g. counter 20 costs 4000. Each payment adds 2 to that counter.
    ''' </summary>
    Private Sub EnKin()

        Dim Syu As Long
        Dim RanNum As Integer
        Dim RND As New System.Random
        Dim Kaku As String
        Dim Dfu As Long

        If Enjyo.Nenjyo.Checked = True Then
            If YukoN <= 10 Then
                Syu = 1000
                ' Val reads the field's current text as a number (0 if blank) and the sum is
                ' written back as text, so the field accumulates over all five checks.
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + 1000
            Else
                Syu = YukoN ^ 2 * 10
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + YukoN ^ 2 * 10
            End If
            Ibento.help.Text &= "人间国援助金" & Syu & "赠与。（以列入支出栏）"
            YukoN = YukoN + 2
        End If

        If Enjyo.Yenjyo.Checked = True Then
            If YukoY <= 10 Then
                Syu = 1000
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + 1000
            Else
                Syu = YukoY ^ 2 * 10
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + YukoY ^ 2 * 10
            End If
            Ibento.help.Text &= "给妖精国援助金" & Syu & "赠与。（以列入支出栏）"
            YukoY = YukoY + 2
        End If

        If Enjyo.Renjyo.Checked = True Then
            If YukoR <= 10 Then
                Syu = 1000
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + 1000
            Else
                Syu = YukoR ^ 2 * 10
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + YukoR ^ 2 * 10
            End If
            Ibento.help.Text &= "给龙人国援助金" & Syu & "赠与。（以列入支出栏）"
            YukoR = YukoR + 2
        End If

        If Enjyo.Senjyo.Checked = True Then
            If YukoS <= 10 Then
                Syu = 1000
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + 1000
            Else
                Syu = YukoS ^ 2 * 10
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + YukoS ^ 2 * 10
            End If
            Ibento.help.Text &= "给神龙国援助金" & Syu & "赠与。（以列入支出栏）"
            YukoS = YukoS + 2
        End If

        If Enjyo.Menjyo.Checked = True Then
            If YukoM <= 10 Then
                Syu = 1000
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + 1000
            Else
                Syu = YukoM ^ 2 * 10
                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + YukoM ^ 2 * 10
            End If
            Ibento.help.Text &= "给魔人国援助金" & Syu & "赠与。（以列入支出栏）"
            YukoM = YukoM + 2
        End If

        ' With funds above zero, Next(1, 20) returns 1 to 19, so incoming aid is possible in 1 of
        ' 19 calls. With no funds the draw is forced to 1, so the incoming-aid checks always run.
        If Sikin > 0 Then
            RanNum = RND.Next(1, 20)
        Else
            RanNum = 1
        End If

        ' Capping at 100 before the draws keeps 102 minus the counter at 2 or more. A counter
        ' above 101 would put the upper bound below the lower one, and Random.Next would throw.
        If YukoN > 100 Then
            YukoN = 100
        End If

        If YukoY > 100 Then
            YukoY = 100
        End If

        If YukoR > 100 Then
            YukoR = 100
        End If

        If YukoS > 100 Then
            YukoS = 100
        End If

        If YukoM > 100 Then
            YukoM = 100
        End If
        If RanNum = 1 Then
            ' Kaku is compared with each nation's name so a nation sends nothing when it matches
            ' this text.
            Kaku = MainForm.KuniL.Text
            ' The chance falls as the counter falls: counter 100 gives Next(1, 2), a certain 1,
            ' while counter 50 gives 1 in 51.
            RanNum = RND.Next(1, 102 - YukoN)
            If Kaku <> "人間国" And YukoN > 10 And RanNum = 1 Then
                ' The amount scales with elapsed months and the counter, e.g. year 2, month 3 is
                ' 27 months, and counter 30 gives Int(27 * 300 / 3) = 2700. The counter then drops
                ' by 10 and stays positive, since it was above 10.
                Dfu = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * (YukoN * 10) / 3)
                Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + Dfu
                YukoN = YukoN - 10
                Ibento.help.Text &= "从人间国得到援助金" & Str(Dfu) & "受赠。（以列入收入栏）"
            End If
            RanNum = RND.Next(1, 102 - YukoY)
            If Kaku <> "妖精国" And YukoY > 10 And RanNum = 1 Then
                Dfu = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * (YukoY * 10) / 3)
                Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + Dfu
                YukoY = YukoY - 10
                Ibento.help.Text &= "从妖精国得到援助金" & Str(Dfu) & "受赠。（以列入收入栏）"
            End If
            RanNum = RND.Next(1, 102 - YukoR)
            If Kaku <> "竜人国" And YukoR > 10 And RanNum = 1 Then
                Dfu = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * (YukoR * 10) / 3)
                Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + Dfu
                YukoR = YukoR - 10
                Ibento.help.Text &= "从龙人国得到援助金" & Str(Dfu) & "受赠。（以列入收入栏）"
            End If
            RanNum = RND.Next(1, 102 - YukoS)
            If Kaku <> "神龙国" And YukoS > 10 And RanNum = 1 Then
                Dfu = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * (YukoS * 10) / 3)
                Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + Dfu
                YukoS = YukoS - 10
                Ibento.help.Text &= "从神龙国得到援助金" & Str(Dfu) & "受赠。（以列入收入栏）"
            End If
            RanNum = RND.Next(1, 102 - YukoM)
            If Kaku <> "魔人国" And YukoM > 10 And RanNum = 1 Then
                Dfu = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * (YukoM * 10) / 3)
                Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + Dfu
                YukoM = YukoM - 10
                Ibento.help.Text &= "从魔人国得到援助金" & Str(Dfu) & "受赠。（以列入收入栏）"
            End If
        End If

        ' This final clamp leaves every counter in 0 to 100 for the next call and for RyuuYou.
        If YukoN > 100 Then
            YukoN = 100
        End If

        If YukoY > 100 Then
            YukoY = 100
        End If

        If YukoR > 100 Then
            YukoR = 100
        End If

        If YukoS > 100 Then
            YukoS = 100
        End If

        If YukoM > 100 Then
            YukoM = 100
        End If

        If YukoN < 0 Then
            YukoN = 0
        End If

        If YukoY < 0 Then
            YukoY = 0
        End If

        If YukoR < 0 Then
            YukoR = 0
        End If

        If YukoS < 0 Then
            YukoS = 0
        End If

        If YukoM < 0 Then
            YukoM = 0
        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless WMax exceeds WN. Counters are copied into an array so one loop can test
    ''' each nation. Indexes 0 to 4 map to N, Y, R, S, M and also index UkeRyu. Counters are only
    ''' read here.
    ''' </summary>
    Private Sub RyuuYou(ByVal WMax As Integer, ByVal WN As Integer)
        Dim L As Integer
        Dim RanN As Integer
        Dim yuko() As Integer
        Dim RND As New System.Random


        If WMax > WN Then
            ReDim yuko(4)
            yuko(0) = YukoN
            yuko(1) = YukoY
            yuko(2) = YukoR
            yuko(3) = YukoS
            yuko(4) = YukoM
            For L = 0 To 4
                ' Next(1, 300 - counter) yields 1 to 299 minus the counter, so the chance is 5 in
                ' (299 - counter): counter 100 gives 5 in 199, counter 50 gives 5 in 249. Counters
                ' of 10 or less never qualify.
                RanN = RND.Next(1, 300 - yuko(L))
                If yuko(L) > 10 And RanN <= 5 Then
                    Select Case L
                        Case 0
                            ' A successful draw only flags the nation and shows RyuukeH when
                            ' MainForm.Gakuhyou exceeds that nation's own threshold.
                            If Val(MainForm.Gakuhyou.Text) > GakuhyouN Then
                                UkeRyu(L) = True
                                Ibento.RyuukeH.Visible = True
                                Ibento.help.Text &= "从人间过收到留学申请"
                            End If
                        Case 1
                            If Val(MainForm.Gakuhyou.Text) > GakuhyouY Then
                                UkeRyu(L) = True
                                Ibento.RyuukeH.Visible = True
                                Ibento.help.Text &= "有从妖精国发出的留学申请"
                            End If
                        Case 2
                            If Val(MainForm.Gakuhyou.Text) > GakuhyouR Then
                                UkeRyu(L) = True
                                Ibento.RyuukeH.Visible = True
                                Ibento.help.Text &= "有龙人国国的留学要求"
                            End If
                        Case 3
                            If Val(MainForm.Gakuhyou.Text) > GakuhyouS Then
                                UkeRyu(L) = True
                                Ibento.RyuukeH.Visible = True
                                Ibento.help.Text &= "有神龙国的留学要求"
                            End If
                        Case 4
                            If Val(MainForm.Gakuhyou.Text) > GakuhyouM Then
                                UkeRyu(L) = True
                                Ibento.RyuukeH.Visible = True
                                Ibento.help.Text &= "有魔人国国的留学要求"
                            End If
                    End Select
                End If
            Next L
        End If
    End Sub

End Class
