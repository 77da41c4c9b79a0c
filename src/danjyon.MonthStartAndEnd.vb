' Runs one button whose caption picks the step: start a month's exploration, go back to the main
' form, or settle the month. Starting opens the month's track through the Windows MCI string
' interface and plays it. Settling works through shared game state in a fixed order: emergency
' rescue of wiped-out parties, dispatched care and returning students, new emergency requests,
' care patients, and facility construction. It then calls RyuuYou, GGS and EnKin, adds upkeep and
' shows the Ibento form. The order matters because flags set earlier in the settlement are read
' later in it, or at the next settlement: KinKanT, KinKi2, KanKikan and RyuKikan.
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared random source for the exchange-student departure roll. The other rolls here use Rnd,
    ''' which the rescue branch reseeds with Randomize.
    ''' </summary>
    Private Shared ReadOnly RyugakuRdn As New Random()

    ''' <summary>
    ''' Picks a branch by the button's current caption, so other code decides which action a click
    ''' takes by setting Kakunin.Text. Each branch starts with a cursor sound.
    ''' </summary>
    Private Sub Kakunin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.Click
        If Kakunin.Text = "开始" Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            ' The path is quoted inside the MCI command so a folder with spaces still opens. The
            ' alias MySound lets the later status, play and close commands name the file without
            ' repeating it.
            Dim FILENAME As String = FolderName & TBGMName
            Dim cmd As String = String.Format("open ""{0}"" alias MySound", FILENAME)
            Dim buf2 As String = ""
            mciSendString(cmd, buf2, 0, 0)
            buf2 = "status MySound length"
            ' MCI writes the length as text into Buffer, with Len(Buffer) as its capacity. Val
            ' reads the leading number, so an empty or non-numeric reply gives a midiLength of 0.
            mciSendString(buf2, Buffer, Len(Buffer), 0)
            midiLength = Val(Buffer)
            MidiTimer.Enabled = True
            ' The new caption matches none of the three branches, so more clicks do nothing until
            ' other code changes the caption again.
            Kakunin.Text = "进行中"
            Dim i As Integer
            For i = 0 To 4
                ' A Kaiso of 0 marks an empty party everywhere in this handler, so only parties in
                ' use get the start message.
                If PTData(i).Kaiso <> 0 Then
                    HelpH(i, "这个月的探索开始")
                End If
            Next
            ' The play command goes out after MidiTimer is enabled and after midiLength is set.
            buf2 = "play MySound"
            cmd = ""
            mciSendString(buf2, cmd, 0, 0)
            Timer.Enabled = True

        ElseIf Kakunin.Text = "返回" Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            ' MainForm is moved to this form's spot before it is shown, so the screen switch
            ' happens in place.
            MainForm.Location = Me.Location
            MidiSC.Enabled = True
            helpT.Visible = False
            MainForm.Show()
            Me.Hide()

        ElseIf Kakunin.Text = "核实" Then
            My.Computer.Audio.Play(FolderName & "cursor32.wav")

            ' Clears both help labels of each empty party. Parties 0 to 4 pair with labels Bu1 to
            ' Bu5.
            If PTData(0).Kaiso = 0 Then
                Bu1helpS.Text = ""
                Bu1help.Text = ""
            End If
            If PTData(1).Kaiso = 0 Then
                Bu2helpS.Text = ""
                Bu2help.Text = ""
            End If
            If PTData(2).Kaiso = 0 Then
                Bu3helpS.Text = ""
                Bu3help.Text = ""
            End If
            If PTData(3).Kaiso = 0 Then
                Bu4helpS.Text = ""
                Bu4help.Text = ""
            End If
            If PTData(4).Kaiso = 0 Then
                Bu5helpS.Text = ""
                Bu5help.Text = ""
            End If

            '紧急救助
            Dim Kyuu As Long
            Dim Kyuu2 As Integer
            Dim Kyuu3 As Long
            Dim Kyuu4 As Integer
            ' KinKi(i) = 1 means party i is wiped out and not yet rescued. KinKi2(n) turns nonzero
            ' when nation n's care job ends this settlement, and that blocks a new care request
            ' from n further down. KinKi4 records whether any party is wiped out.
            Dim KinKi(4) As Integer
            Dim KinKi2(4) As Integer
            Dim KinKi4 As Boolean = False
            Dim Kokka As Integer
            ' Rescue runs only while KinKyu is set. The flag clears itself on a settlement that
            ' finds no party with Act equal to "全灭中".
            If KinKyu = True Then
                For Kyuu4 = 0 To 4
                    KinKi(Kyuu4) = 0
                Next
                For Kyuu4 = 0 To 4
                    If PTData(Kyuu4).Act = "全灭中" Then
                        KinKi4 = True
                        KinKi(Kyuu4) = 1
                    End If
                Next
                If KinKi4 = False Then 'KinKiに1が無ければ解除
                    KinKyu = False
                    Ibento.help.Text = Ibento.help.Text & "未发现全灭部队，紧急救助解除"
                Else 'KinKi4=TrueだったらKinKiの残りの数まで繰り返す
                    ' Reseeds Rnd from the system timer. This affects every later Rnd roll in this
                    ' settlement, not only the rescue rolls.
                    Randomize()

                    ' Nations are tried in order 0 to 4. Kokka takes that nation's Yuko value: N,
                    ' Y, R, S, M for indexes 0 to 4.
                    For Kyuu4 = 0 To 4

                        If Kyuu4 = 0 Then
                            Kokka = YukoN
                        End If
                        If Kyuu4 = 1 Then
                            Kokka = YukoY
                        End If
                        If Kyuu4 = 2 Then
                            Kokka = YukoR
                        End If
                        If Kyuu4 = 3 Then
                            Kokka = YukoS
                        End If
                        If Kyuu4 = 4 Then
                            Kokka = YukoM
                        End If

                        ' A nation needs Yuko above 10 even to roll. This also keeps Kokka nonzero
                        ' for the fee division below.
                        If Kokka > 10 Then
                            ' Gives a whole number from 1 to Int(1.5 * Kokka). With Kokka 40 the
                            ' range is 1..60, and 50..60 succeeds: 11 chances in 60. A Kokka of 33
                            ' tops out at 49, so it can never succeed.
                            Kyuu3 = CLng(Int((Kokka * 1.5 - 1 + 1) * Rnd() + 1))
                            If Kyuu3 >= 50 Then

                                ' One successful nation rescues every party still marked. Clearing
                                ' each mark means a nation tried later finds none, so each party
                                ' is rescued and charged once at most.
                                For Kyuu2 = 0 To 4
                                    If KinKi(Kyuu2) = 1 Then
                                        Ibento.KinKyuH.Visible = True
                                        ' The fee grows with Kaiso and falls as Yuko rises. Kaiso
                                        ' 5 with Kokka 40 gives 5 * 7500 = 37500. It is computed
                                        ' before Kaiso is zeroed because it reads Kaiso.
                                        Kyuu = CLng(Int(PTData(Kyuu2).Kaiso * (300000 / Kokka)))

                                        ' Each formation slot holds a CData index, with 0 meaning
                                        ' an empty slot. Every member who is present is set back
                                        ' to "待机中".
                                        If PTData(Kyuu2).Zenei1 <> 0 Then
                                            CData(PTData(Kyuu2).Zenei1).States = "待机中"
                                        End If
                                        If PTData(Kyuu2).Zenei2 <> 0 Then
                                            CData(PTData(Kyuu2).Zenei2).States = "待机中"
                                        End If
                                        If PTData(Kyuu2).Tyuei1 <> 0 Then
                                            CData(PTData(Kyuu2).Tyuei1).States = "待机中"
                                        End If
                                        If PTData(Kyuu2).Tyuei2 <> 0 Then
                                            CData(PTData(Kyuu2).Tyuei2).States = "待机中"
                                        End If
                                        If PTData(Kyuu2).Kouei1 <> 0 Then
                                            CData(PTData(Kyuu2).Kouei1).States = "待机中"
                                        End If
                                        If PTData(Kyuu2).Kouei2 <> 0 Then
                                            CData(PTData(Kyuu2).Kouei2).States = "待机中"
                                        End If
                                        ' Zeroing Kaiso marks the party empty, so the label
                                        ' clearing that follows now blanks this party's labels
                                        ' too.
                                        PTData(Kyuu2).Kaiso = 0
                                        If PTData(0).Kaiso = 0 Then
                                            Bu1helpS.Text = ""
                                            Bu1help.Text = ""
                                        End If
                                        If PTData(1).Kaiso = 0 Then
                                            Bu2helpS.Text = ""
                                            Bu2help.Text = ""
                                        End If
                                        If PTData(2).Kaiso = 0 Then
                                            Bu3helpS.Text = ""
                                            Bu3help.Text = ""
                                        End If
                                        If PTData(3).Kaiso = 0 Then
                                            Bu4helpS.Text = ""
                                            Bu4help.Text = ""
                                        End If
                                        If PTData(4).Kaiso = 0 Then
                                            Bu5helpS.Text = ""
                                            Bu5help.Text = ""
                                        End If
                                        ' TMainasu and Clear get the party index only after its
                                        ' members are released and Kaiso is zeroed.
                                        TMainasu(Kyuu2)
                                        Clear(Kyuu2)
                                        KinKi(Kyuu2) = 0
                                        ' Chooses by the rescuing nation (Kyuu4), not by the
                                        ' party. The message, the charge and the Yuko penalty all
                                        ' go to that nation.
                                        Select Case Kyuu4
                                            Case 0
                                                Ibento.help.Text = Ibento.help.Text & "人间国部队" & Val(Kyuu2 + 1) & "被救助了。" & vbCrLf & "报酬是" & Str(Kyuu) & "（以列入支出栏）"
                                                ' The text is read with Val, the fee is added, and
                                                ' the sum is written back to Text by implicit
                                                ' conversion. A non-numeric field restarts from 0.
                                                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Kyuu
                                                ' The penalty is 10, floored at 0. A nation that
                                                ' rescued at Yuko 11 drops to 1 and cannot roll
                                                ' again until it climbs back above 10.
                                                YukoN = YukoN - 10
                                                If YukoN < 0 Then
                                                    YukoN = 0
                                                End If
                                            Case 1
                                                Ibento.help.Text = Ibento.help.Text & "妖精国的部队" & Val(Kyuu2 + 1) & "被救助了。" & vbCrLf & "报酬是" & Str(Kyuu) & "（以列入支出栏）"
                                                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Kyuu
                                                YukoY = YukoY - 10
                                                If YukoY < 0 Then
                                                    YukoY = 0
                                                End If
                                            Case 2
                                                Ibento.help.Text = Ibento.help.Text & "龙人国的部队" & Val(Kyuu2 + 1) & "被救助了。" & vbCrLf & "报酬是" & Str(Kyuu) & "（以列入支出栏）"
                                                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Kyuu
                                                YukoR = YukoR - 10
                                                If YukoR < 0 Then
                                                    YukoR = 0
                                                End If
                                            Case 3
                                                Ibento.help.Text = Ibento.help.Text & "神龙国的部队" & Val(Kyuu2 + 1) & "被救助了。" & vbCrLf & "报酬是" & Str(Kyuu) & "（以列入支出栏）"
                                                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Kyuu
                                                YukoS = YukoS - 10
                                                If YukoS < 0 Then
                                                    YukoS = 0
                                                End If
                                            Case 4
                                                Ibento.help.Text = Ibento.help.Text & "魔人国的部队" & Val(Kyuu2 + 1) & "被救助了。" & vbCrLf & "报酬是" & Str(Kyuu) & "（以列入支出栏）"
                                                Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Kyuu
                                                YukoM = YukoM - 10
                                                If YukoM < 0 Then
                                                    YukoM = 0
                                                End If
                                        End Select
                                    End If
                                Next
                            End If

                        End If

                    Next
                End If
            End If
            ' Scans CData records 1 to SyukuLV * 20. With SyukuLV 3 that is 60 records, and index
            ' 0 is never visited.
            For Kyuu2 = 1 To SyukuLV * 20
                ' KanKikan is set by the recall pass of an earlier settlement. Handling it here,
                ' before the "看护派遣" check, returns the character to "待机中" first, so a recalled
                ' character earns nothing this settlement.
                If CData(Kyuu2).KanKikan = True Then
                    CData(Kyuu2).States = "待机中"
                    CData(Kyuu2).KanKuni = ""
                    CData(Kyuu2).KanKikan = False
                    CData(Kyuu2).KanTurn = 0
                    Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).Name & "从紧急救护中归来"
                    Ibento.KinKanH.Visible = True
                End If

                ' A character on care duty raises the host nation's Yuko by 1, capped at 100, and
                ' adds income based on elapsed months.
                If CData(Kyuu2).States = "看护派遣" Then
                    Select Case CData(Kyuu2).KanKuni
                        Case "人間国"
                            YukoN = YukoN + 1
                            If YukoN > 100 Then
                                YukoN = 100
                            End If
                            ' Income is (years * 12 + month) * 3 * Yuko. In year 2, month 5, with
                            ' Yuko 50 after the raise, that is 29 * 3 * 50 = 4350.
                            Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * YukoN
                        Case "妖精国"
                            YukoY = YukoY + 1
                            If YukoY > 100 Then
                                YukoY = 100
                            End If
                            Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * YukoY

                        Case "竜人国"
                            YukoR = YukoR + 1
                            If YukoR > 100 Then
                                YukoR = 100
                            End If
                            Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * YukoR

                        Case "神龙国"
                            YukoS = YukoS + 1
                            If YukoS > 100 Then
                                YukoS = 100
                            End If
                            Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * YukoS

                        Case "魔人国"
                            YukoM = YukoM + 1
                            If YukoM > 100 Then
                                YukoM = 100
                            End If
                            Ibento.Syunyu.Text = Val(Ibento.Syunyu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * YukoM
                    End Select
                    Ibento.help.Text = Ibento.help.Text & "得到了紧急救护的报酬。（以列入收入栏）"
                    ' KanTurn counts the settlements this care job has paid.
                    CData(Kyuu2).KanTurn += 1
                    ' Int(5 * Rnd() + 1) gives 1..5, so the job ends with a 1 in 5 chance each
                    ' settlement. It also ends once KanTurn reaches 5.
                    If CLng(Int(5 * Rnd() + 1)) = 1 OrElse CData(Kyuu2).KanTurn >= 5 Then
                        ' Kokka is reused here only as the nonzero marker 3. Setting KinKanT(n)
                        ' False lets the recall pass below send the character home. The KinKi2
                        ' mark stops the same nation from posting a new request in this
                        ' settlement.
                        Kokka = 3
                        Select Case CData(Kyuu2).KanKuni
                            Case "人間国"
                                KinKanT(0) = False
                                KinKi2(0) = Kokka
                            Case "妖精国"
                                KinKanT(1) = False
                                KinKi2(1) = Kokka
                            Case "竜人国"
                                KinKanT(2) = False
                                KinKi2(2) = Kokka
                            Case "神龙国"
                                KinKanT(3) = False
                                KinKi2(3) = Kokka
                            Case "魔人国"
                                KinKanT(4) = False
                                KinKi2(4) = Kokka
                        End Select
                    End If
                End If
                ' Only received exchange students with Gakunen above 1 can leave.
                If CData(Kyuu2).States = "受入留学" AndAlso CData(Kyuu2).Gakunen > 1 Then
                    ' Next(1, 6) excludes its upper bound and gives 1..5, so a student leaves with
                    ' a 1 in 5 chance each settlement.
                    If 1 = (RyugakuRdn.Next(1, 5 + 1)) Then
                        Ibento.help.Text = Ibento.help.Text & "受入留学生だった" & CData(Kyuu2).Name & "留学结束回自己的国家了"
                        ' Blanks the whole record: numbers go to 0, strings to "", and flags to
                        ' False. The exceptions are Keireki, set True, and Kaisi, set 1.
                        CData(Kyuu2).NO = 0
                        CData(Kyuu2).Name = ""
                        CData(Kyuu2).States = ""
                        CData(Kyuu2).States2 = ""
                        CData(Kyuu2).Syuzoku = ""
                        CData(Kyuu2).Seityo = 0
                        CData(Kyuu2).Kin = 0
                        CData(Kyuu2).KinS = 0
                        CData(Kyuu2).Syun = 0
                        CData(Kyuu2).SyunS = 0
                        CData(Kyuu2).Syuu = 0
                        CData(Kyuu2).SyuuS = 0
                        CData(Kyuu2).Ma = 0
                        CData(Kyuu2).MaS = 0
                        CData(Kyuu2).Eisyo = 0
                        CData(Kyuu2).EisyoS = 0
                        CData(Kyuu2).Sei = 0
                        CData(Kyuu2).SeiS = 0
                        CData(Kyuu2).Sainou = 0
                        CData(Kyuu2).SainouM = 0
                        CData(Kyuu2).MentalH = False
                        CData(Kyuu2).Gakunen = 0
                        CData(Kyuu2).Keireki = True
                        CData(Kyuu2).Kaisi = 1
                        CData(Kyuu2).Kaityo = 0
                        CData(Kyuu2).Banana = False
                        CData(Kyuu2).Makura = False
                        CData(Kyuu2).Bibiri = False
                        CData(Kyuu2).Siken = False
                        CData(Kyuu2).Butai = 0
                        CData(Kyuu2).Matai = 0
                        CData(Kyuu2).Jitai = 0
                        CData(Kyuu2).Gakutai = 0
                        CData(Kyuu2).Taiketu = 0
                        CData(Kyuu2).Touha = 0
                        CData(Kyuu2).Saisin = 0
                        CData(Kyuu2).Jitudou = 0
                        CData(Kyuu2).Kyounen = 0
                        CData(Kyuu2).Kyuunen = 0
                        CData(Kyuu2).Yuunen = 0
                        CData(Kyuu2).SK1 = ""
                        CData(Kyuu2).SK2 = ""
                        CData(Kyuu2).SK3 = ""

                        CData(Kyuu2).KanKuni = ""
                        CData(Kyuu2).KanTurn = 0
                        CData(Kyuu2).RyuKuni = ""
                        CData(Kyuu2).RyuKikan = False
                    End If
                End If
                ' A third-year student abroad is flagged once the month reaches 12. The block that
                ' follows handles the flag in the same pass.
                If CData(Kyuu2).States = "留学中" AndAlso CData(Kyuu2).Gakunen = 3 AndAlso Val(MainForm.Tuki.Text) >= 12 Then
                    CData(Kyuu2).RyuKikan = True
                End If


                ' Restores the grade caption from Gakunen. A Gakunen outside 1..3 leaves States as
                ' it was, but still clears the abroad fields.
                If CData(Kyuu2).RyuKikan = True Then
                    Select Case CData(Kyuu2).Gakunen
                        Case 1
                            CData(Kyuu2).States = "一年生"
                        Case 2
                            CData(Kyuu2).States = "二年生"
                        Case 3
                            CData(Kyuu2).States = "三年生"
                    End Select
                    CData(Kyuu2).RyuKuni = ""
                    CData(Kyuu2).RyuKikan = False
                    Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).Name & "留学归来"
                    Ibento.RyuKikanH.Visible = True
                End If
            Next
            ' Rescue requests come only when Kiroku.Getsaisin holds a nonzero value, called S
            ' here.
            If Val(Kiroku.Getsaisin.Text) <> 0 Then
                For Kyuu2 = 0 To 4
                    ' Each nation has a 1 in 40 chance. A nation already holding a request
                    ' (KinKyuT(n, 0) nonzero) gets no new one.
                    If CLng(Int(40 * Rnd() + 1)) = 1 AndAlso KinKyuT(Kyuu2, 0) = 0 Then
                        Select Case Kyuu2
                            Case 0
                                If YukoN > 10 Then
                                    ' The floor is Int((S - S/2 + 2) * Rnd() + S/2). For S = 20
                                    ' that is Int(12 * Rnd() + 10), giving 10..21. For S = 1 it
                                    ' gives 0..2, and 0 is raised to 1 just below.
                                    KinKyuT(Kyuu2, 0) = CLng(Int((Val(Kiroku.Getsaisin.Text) - Val(Kiroku.Getsaisin.Text) / 2 + 2) * Rnd() + Val(Kiroku.Getsaisin.Text) / 2))
                                    If KinKyuT(Kyuu2, 0) <= 0 Then
                                        KinKyuT(Kyuu2, 0) = 1
                                    End If
                                    Ibento.KinKyuH.Visible = True
                                    Ibento.help.Text &= "从人间国" & Str(KinKyuT(Kyuu2, 0)) & "层发出了紧急邀请邀请。" & vbCrLf
                                End If
                            Case 1
                                If YukoY > 10 Then
                                    KinKyuT(Kyuu2, 0) = CLng(Int((Val(Kiroku.Getsaisin.Text) - Val(Kiroku.Getsaisin.Text) / 2 + 2) * Rnd() + Val(Kiroku.Getsaisin.Text) / 2))
                                    If KinKyuT(Kyuu2, 0) <= 0 Then
                                        KinKyuT(Kyuu2, 0) = 1
                                    End If
                                    Ibento.KinKyuH.Visible = True
                                    Ibento.help.Text &= "从妖精国" & Str(KinKyuT(Kyuu2, 0)) & "层发出了紧急邀请邀请。" & vbCrLf
                                End If
                            Case 2
                                If YukoR > 10 Then
                                    KinKyuT(Kyuu2, 0) = CLng(Int((Val(Kiroku.Getsaisin.Text) - Val(Kiroku.Getsaisin.Text) / 2 + 2) * Rnd() + Val(Kiroku.Getsaisin.Text) / 2))
                                    If KinKyuT(Kyuu2, 0) <= 0 Then
                                        KinKyuT(Kyuu2, 0) = 1
                                    End If
                                    Ibento.KinKyuH.Visible = True
                                    Ibento.help.Text &= "从龙人国" & Str(KinKyuT(Kyuu2, 0)) & "层发出了紧急邀请邀请。" & vbCrLf
                                End If
                            Case 3
                                If YukoS > 10 Then
                                    KinKyuT(Kyuu2, 0) = CLng(Int((Val(Kiroku.Getsaisin.Text) - Val(Kiroku.Getsaisin.Text) / 2 + 2) * Rnd() + Val(Kiroku.Getsaisin.Text) / 2))
                                    If KinKyuT(Kyuu2, 0) <= 0 Then
                                        KinKyuT(Kyuu2, 0) = 1
                                    End If
                                    Ibento.KinKyuH.Visible = True
                                    Ibento.help.Text &= "从神龙国" & Str(KinKyuT(Kyuu2, 0)) & "层发出了紧急邀请邀请。" & vbCrLf
                                End If
                            Case 4
                                If YukoM > 10 Then
                                    KinKyuT(Kyuu2, 0) = CLng(Int((Val(Kiroku.Getsaisin.Text) - Val(Kiroku.Getsaisin.Text) / 2 + 2) * Rnd() + Val(Kiroku.Getsaisin.Text) / 2))
                                    If KinKyuT(Kyuu2, 0) <= 0 Then
                                        KinKyuT(Kyuu2, 0) = 1
                                    End If
                                    Ibento.KinKyuH.Visible = True
                                    Ibento.help.Text &= "从魔人国" & Str(KinKyuT(Kyuu2, 0)) & "层发出了紧急邀请邀请。" & vbCrLf
                                End If
                        End Select
                    End If
                Next
            End If
            ' A second pass, run after the first pass may have cleared KinKanT. It sets KanKikan
            ' so the next settlement's first pass sends the character home. Checking KanKikan
            ' stops the message from repeating.
            For Kyuu2 = 1 To SyukuLV * 20
                If CData(Kyuu2).States = "看护派遣" Then
                    Select Case CData(Kyuu2).KanKuni
                        Case "人間国"
                            If KinKanT(0) = False AndAlso CData(Kyuu2).KanKikan = False Then
                                CData(Kyuu2).KanKikan = True
                                Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).KanKuni & "的急诊护理要求被打断" & CData(Kyuu2).Name & "回来了"
                            End If
                        Case "妖精国"
                            If KinKanT(1) = False AndAlso CData(Kyuu2).KanKikan = False Then
                                CData(Kyuu2).KanKikan = True
                                Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).KanKuni & "的急诊护理要求被打断" & CData(Kyuu2).Name & "回来了"
                            End If
                        Case "竜人国"
                            If KinKanT(2) = False AndAlso CData(Kyuu2).KanKikan = False Then
                                CData(Kyuu2).KanKikan = True
                                Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).KanKuni & "的急诊护理要求被打断" & CData(Kyuu2).Name & "回来了"
                            End If
                        Case "神龙国"
                            If KinKanT(3) = False AndAlso CData(Kyuu2).KanKikan = False Then
                                CData(Kyuu2).KanKikan = True
                                Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).KanKuni & "的急诊护理要求被打断" & CData(Kyuu2).Name & "回来了"
                            End If
                        Case "魔人国"
                            If KinKanT(4) = False AndAlso CData(Kyuu2).KanKikan = False Then
                                CData(Kyuu2).KanKikan = True
                                Ibento.help.Text = Ibento.help.Text & CData(Kyuu2).KanKuni & "的急诊护理要求被打断" & CData(Kyuu2).Name & "回来了"
                            End If
                    End Select
                End If
            Next
            ' Care-patient handling runs per nation, only while KinKan is set.
            For Kyuu2 = 0 To 4
                If KinKan = True Then
                    ' KangoTou(n) = 0 means no patient from nation n. The nation gets the same
                    ' 1..Int(1.5 * Yuko) roll as rescue, needing 50 or more and Yuko above 10, and
                    ' receiving a patient costs it 1 Yuko.
                    If KangoTou(Kyuu2) = 0 Then
                        If Kyuu2 = 0 Then
                            Kokka = YukoN
                        End If
                        If Kyuu2 = 1 Then
                            Kokka = YukoY
                        End If
                        If Kyuu2 = 2 Then
                            Kokka = YukoR
                        End If
                        If Kyuu2 = 3 Then
                            Kokka = YukoS
                        End If
                        If Kyuu2 = 4 Then
                            Kokka = YukoM
                        End If
                        Kyuu = CLng(Int((Kokka * 1.5 - 1 + 1) * Rnd() + 1))
                        If Kyuu >= 50 Then
                            Select Case Kyuu2
                                Case 0
                                    If YukoN > 10 Then
                                        KangoTou(Kyuu2) = 1
                                        YukoN = YukoN - 1
                                        If YukoN < 0 Then
                                            YukoN = 0
                                        End If
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "从人间国收到紧急看护的病人"
                                    End If
                                Case 1
                                    If YukoY > 10 Then
                                        KangoTou(Kyuu2) = 1
                                        YukoY = YukoY - 1
                                        If YukoY < 0 Then
                                            YukoY = 0
                                        End If
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "从妖精国来的紧急救护员到了！"
                                    End If
                                Case 2
                                    If YukoR > 10 Then
                                        KangoTou(Kyuu2) = 1
                                        YukoR = YukoR - 1
                                        If YukoR < 0 Then
                                            YukoR = 0
                                        End If
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "龙人国的紧急救护员来到了"
                                    End If
                                Case 3
                                    If YukoS > 10 Then
                                        KangoTou(Kyuu2) = 1
                                        YukoS = YukoS - 1
                                        If YukoS < 0 Then
                                            YukoS = 0
                                        End If
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "神龙国的紧急救护员来到了"
                                    End If
                                Case 4
                                    If YukoM > 10 Then
                                        KangoTou(Kyuu2) = 1
                                        YukoM = YukoM - 1
                                        If YukoM < 0 Then
                                            YukoM = 0
                                        End If
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "魔人国的紧急救护员来到了"
                                    End If
                            End Select
                        End If
                    Else
                        If Kyuu2 = 0 Then
                            Kokka = YukoN
                        End If
                        If Kyuu2 = 1 Then
                            Kokka = YukoY
                        End If
                        If Kyuu2 = 2 Then
                            Kokka = YukoR
                        End If
                        If Kyuu2 = 3 Then
                            Kokka = YukoS
                        End If
                        If Kyuu2 = 4 Then
                            Kokka = YukoM
                        End If
                        ' While a patient is present, Yuko drops by 1, floored at 0. The amount is
                        ' months * 3 * (100 - Yuko), so a lower Yuko costs more. In year 1, month
                        ' 3, with Yuko 60, that is 15 * 3 * 40 = 1800, added to Ibento.Sisyutu.
                        Kokka -= 1
                        If Kokka < 0 Then
                            Kokka = 0
                        End If
                        ' Kokka is a copy, so the lowered value has to be written back to the
                        ' matching nation variable.
                        If Kyuu2 = 0 Then
                            YukoN = Kokka
                        ElseIf Kyuu2 = 1 Then
                            YukoY = Kokka
                        ElseIf Kyuu2 = 2 Then
                            YukoR = Kokka
                        ElseIf Kyuu2 = 3 Then
                            YukoS = Kokka
                        ElseIf Kyuu2 = 4 Then
                            YukoM = Kokka
                        End If
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 3 * (100 - Kokka)
                        Ibento.help.Text &= "其他国家向我们请求的紧急救护已经支付了报酬。（以列入收入栏）"
                    End If
                End If

                ' Runs whether or not KinKan is set. A new care request comes with a 1 in 40
                ' chance. It is skipped if the nation already has one (KinKanT True), if its care
                ' job ended this settlement (KinKi2 nonzero), or if its Yuko is 0.
                If CLng(Int(40 * Rnd() + 1)) = 1 Then
                    If KinKanT(Kyuu2) = False Then
                        Select Case Kyuu2
                            Case 0
                                If (KinKi2(0) = 0) Then
                                    If YukoN <> 0 Then
                                        KinKanT(Kyuu2) = True
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "从人间国收到需要紧急看护的邀请"
                                    End If
                                End If
                            Case 1
                                If (KinKi2(1) = 0) Then
                                    If YukoY <> 0 Then
                                        KinKanT(Kyuu2) = True
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "收到从妖精国发来的紧急救护申请"
                                    End If
                                End If
                            Case 2
                                If (KinKi2(2) = 0) Then
                                    If YukoR <> 0 Then
                                        KinKanT(Kyuu2) = True
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "向龙人国发出了紧急救护邀请"
                                    End If
                                End If
                            Case 3
                                If (KinKi2(3) = 0) Then
                                    If YukoS <> 0 Then
                                        KinKanT(Kyuu2) = True
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "向神龙国发出了紧急救护邀请"
                                    End If
                                End If
                            Case 4
                                If (KinKi2(4) = 0) Then
                                    If YukoM <> 0 Then
                                        KinKanT(Kyuu2) = True
                                        Ibento.KinKanH.Visible = True
                                        Ibento.help.Text &= "向魔人国发出了紧急救护邀请"
                                    End If
                                End If
                        End Select
                    End If
                End If
            Next
            ' The SinyuH marker shows only when the first SinyuTan entry is neither empty nor
            ' zero.
            If SinyuTan(0) <> "" Then
                If SinyuTan(0) <> 0 Then
                    Ibento.SinyuH.Visible = True
                End If
            End If

            ' Made(0..7) holds a settlement countdown for each of the eight facilities, with 0
            ' meaning no construction. Made(3) = 2 becomes 1 now and 0 at the next settlement,
            ' which raises MaenLV by 1 and shows SisetuH.
            For Kyuu2 = 0 To 7
                If Made(Kyuu2) <> 0 Then
                    Made(Kyuu2) -= 1
                    If Made(Kyuu2) = 0 Then
                        Ibento.SisetuH.Visible = True
                        Select Case Kyuu2
                            Case 0
                                ' A higher SyukuLV widens the CData range the loops above scan by
                                ' 20 records, starting at the next settlement.
                                SyukuLV = SyukuLV + 1
                                Ibento.help.Text &= "新的校舍.宿舍完成了！"

                            Case 1
                                KouteiLV = KouteiLV + 1
                                Ibento.help.Text &= "新的校园完成了！"

                            Case 2
                                BuenLV = BuenLV + 1
                                Ibento.help.Text &= "新的武术练习场完成了！"

                            Case 3
                                MaenLV = MaenLV + 1
                                Ibento.help.Text &= "新的魔法练习场完成了！"

                            Case 4
                                MomeiLV = MomeiLV + 1
                                Ibento.help.Text &= "新的模拟迷宫设施完成了！"

                            Case 5
                                BukenLV = BukenLV + 1
                                Ibento.help.Text &= "新的武术研究室完成了！"

                            Case 6
                                MakenLV = MakenLV + 1
                                Ibento.help.Text &= "新的魔法研究室完成了！"

                            Case 7
                                ImuLV = ImuLV + 1
                                Ibento.help.Text &= "新的医务室完成了！"
                        End Select
                    End If
                End If
            Next

            ' MainForm's text fields are read with Val, so an empty field passes 0. These calls
            ' run after this settlement's facility levels are updated.
            RyuuYou(Val(MainForm.WakuMax.Text), Val(MainForm.Waku.Text))

            GGS(Val(MainForm.WakuMax.Text), Val(MainForm.Waku.Text), Val(MainForm.Gakusei.Text))

            EnKin()


            ' Upkeep (Ijihi) is added to expenses last, on top of every charge above.
            Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + Val(MainForm.Ijihi.Text)

            ' Closes the MySound alias opened by the start branch, so the next start can open it
            ' again under the same name.
            Dim buf2 As String = "close MySound"
            Dim cmd As String = ""
            mciSendString(buf2, cmd, 0, 0)
            ' Ibento shows the help text and the income and expense totals built above. It opens
            ' at this form's position and this form hides.
            Ibento.Show()
            Ibento.Location = Me.Location
            Me.Hide()
        End If

    End Sub

End Class
