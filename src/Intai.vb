''' <summary>
''' A form that lists the named characters not currently on a mission, in a school year, studying
''' abroad, hosting an exchange, dispatched as a nurse, teaching or placed in a party slot, and lets
''' the player remove the selected ones. Each time it becomes visible it rebuilds the list and
''' averages combined stat pairs over every named record, both current values and S-suffixed values,
''' into the eight form fields. Selecting a row compares that character with those averages and
''' writes assessment lines into help. Confirming removal may lower the current nation's reputation
''' value and resets the CData records of all selected entries except the last. It then closes the
''' MySound device and hands over to Omoide, while a timer loops the background music.
''' </summary>
Public Class Intai
    ''' <summary>
    ''' Appends each listed character's row to Clist through ParaH.
    ''' </summary>
    Dim PH As New PAVG
    ''' <summary>
    ''' Holds whichever label the mouse last entered or left, so the shared hover handlers can
    ''' recolour it.
    ''' </summary>
    Dim Btn As Label
    ''' <summary>
    ''' Averages of current stat pairs, rebuilt whenever the form is shown and read only by the
    ''' selection assessment.
    ''' </summary>
    Dim KinNK As Long
    Dim MaNK As Long
    Dim TanNK As Long
    Dim SouNK As Long
    ''' <summary>
    ''' Same averages as the four fields above, but taken from the S-suffixed stats.
    ''' </summary>
    Dim KinSK As Long
    Dim MaSK As Long
    Dim TanSK As Long
    Dim SouSK As Long

    ''' <summary>
    ''' Does nothing without a selection; otherwise it asks for confirmation, then walks the
    ''' selected rows in order, applying reputation penalties and clearing records.
    ''' </summary>
    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Dim MeiseiK As Long
        Dim ok As Integer
        Dim n2 As Integer
        Dim CC As Boolean
        Dim kotano As String = ""
        Dim Stats As String
        If Clist.SelectedItems.Count <> 0 Then
            ' The suffix only signals that more than one row is selected; the prompt still names
            ' just the last selected row.
            If Clist.SelectedItems.Count > 1 Then
                kotano = "多人"
            End If
            ok = MsgBox("真心" & Clist.SelectedItems.Item(Clist.SelectedItems.Count - 1).SubItems.Item(0).Text & kotano & "就不要他们了吗？", MsgBoxStyle.OkCancel, "战力外通告核实")
            If ok = vbOK Then
                n2 = 0
                CC = False
                Stats = MainForm.KuniL.Text
                ' Picks the reputation value of the nation named in KuniL; an unmatched name
                ' leaves MeiseiK at 0, which the floor below lifts to 100 once an unhealthy
                ' character is processed.
                Select Case Stats
                    Case "人間国"
                        MeiseiK = MeiseiN
                    Case "妖精国"
                        MeiseiK = MeiseiY
                    Case "竜人国"
                        MeiseiK = MeiseiR
                    Case "神龙国"
                        MeiseiK = MeiseiS
                    Case "魔人国"
                        MeiseiK = MeiseiM
                End Select
                ' MeiseiK carries over between selected entries, so the penalties compound rather
                ' than each being taken from the starting value.
                For sss = 0 To Clist.SelectedItems.Count - 1
                    n2 = 1
                    CC = False
                    ' Linear search from index 1 by display name, with no exit other than a match,
                    ' so each selected name must exist in CData and the first record with that
                    ' name wins.
                    Do
                        If CData(n2).Name = Clist.SelectedItems.Item(sss).SubItems.Item(0).Text Then
                            CC = True
                            ' ONO keeps the index of the matched record after the loop ends, and
                            ' the reset below acts on it.
                            ONO = n2
                            ' These Omoide fields are overwritten on every pass, so after the loop
                            ' they describe the last selected character.
                            Omoide.Yname.Text = CData(n2).Name
                            Omoide.Ysyu.Text = CData(n2).Syuzoku
                            Omoide.help.Text = "勇者　" & CData(n2).Name & "　種族　" & CData(n2).Syuzoku

                            ' Healthy characters cost nothing; any other state is penalised by its
                            ' own rate, plus the MentalH rate when that flag is set.
                            If (CData(n2).States2 <> "健康") Then

                                Select Case CData(n2).States2

                                    Case "轻伤"
                                        ' Example: reputation 1000 with 轻伤 gives Int(1000 - 10) =
                                        ' 990; if MentalH is also set, Int(990 - 148.5) = 841.
                                        MeiseiK = Int(MeiseiK - MeiseiK * 0.01)
                                    Case "重伤"
                                        MeiseiK = Int(MeiseiK - MeiseiK * 0.05)
                                    Case "战斗不能"
                                        MeiseiK = Int(MeiseiK - MeiseiK * 0.1)
                                End Select

                                If CData(n2).MentalH = True Then
                                    MeiseiK = Int(MeiseiK - MeiseiK * 0.15)
                                End If

                                ' Floor of 100, applied only on this unhealthy path, so a value
                                ' already below 100 is raised to 100 here.
                                If MeiseiK < 100 Then
                                    MeiseiK = 100
                                End If

                                ' Writes the reduced value back to the same nation's variable it
                                ' was read from.
                                Stats = MainForm.KuniL.Text
                                Select Case Stats
                                    Case "人間国"
                                        MeiseiN = MeiseiK
                                    Case "妖精国"
                                        MeiseiY = MeiseiK
                                    Case "竜人国"
                                        MeiseiR = MeiseiK
                                    Case "神龙国"
                                        MeiseiS = MeiseiK
                                    Case "魔人国"
                                        MeiseiM = MeiseiK
                                End Select
                            End If
                        Else
                            n2 = n2 + 1
                        End If
                    Loop Until CC = True

                    ' Every selected record except the last is reset; the last one keeps its data
                    ' and is the one shown on Omoide.
                    If sss <> Clist.SelectedItems.Count - 1 Then
                        CData(ONO).NO = 0
                        CData(ONO).Name = ""
                        CData(ONO).States = ""
                        CData(ONO).States2 = ""
                        CData(ONO).Syuzoku = ""
                        CData(ONO).Seityo = 0
                        CData(ONO).Kin = 0
                        CData(ONO).KinS = 0
                        CData(ONO).Syun = 0
                        CData(ONO).SyunS = 0
                        CData(ONO).Syuu = 0
                        CData(ONO).SyuuS = 0
                        CData(ONO).Ma = 0
                        CData(ONO).MaS = 0
                        CData(ONO).Eisyo = 0
                        CData(ONO).EisyoS = 0
                        CData(ONO).Sei = 0
                        CData(ONO).SeiS = 0
                        CData(ONO).Sainou = 0
                        CData(ONO).SainouM = 0
                        CData(ONO).MentalH = False
                        CData(ONO).Gakunen = 0
                        ' Keireki and Kaisi reset to True and 1 rather than False and 0.
                        CData(ONO).Keireki = True
                        CData(ONO).Kaisi = 1
                        CData(ONO).Kaityo = 0
                        CData(ONO).Banana = False
                        CData(ONO).Makura = False
                        CData(ONO).Bibiri = False
                        CData(ONO).Siken = False
                        CData(ONO).Butai = 0
                        CData(ONO).Matai = 0
                        CData(ONO).Jitai = 0
                        CData(ONO).Gakutai = 0
                        CData(ONO).Taiketu = 0
                        CData(ONO).Touha = 0
                        CData(ONO).Saisin = 0
                        CData(ONO).Jitudou = 0
                        CData(ONO).Kyounen = 0
                        CData(ONO).Kyuunen = 0
                        CData(ONO).Yuunen = 0
                        CData(ONO).SK1 = ""
                        CData(ONO).SK2 = ""
                        CData(ONO).SK3 = ""
                        CData(ONO).KanKuni = ""
                        CData(ONO).KanTurn = 0
                        CData(ONO).RyuKuni = ""
                        CData(ONO).RyuKikan = False
                    End If
                Next
                Dim endString As String
                Dim outString As String
                ' Closes the background music device before switching to Omoide.
                endString = "close MySound"
                outString = ""
                Call mciSendString(endString, outString, 0, 0)
                Omoide.Show()
                Omoide.Location = Me.Location
                Me.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by both button labels: grey highlight plus a sound on hover.
    ''' </summary>
    Private Sub Ryosyo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter, Modoru.MouseEnter
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    ''' <summary>
    ''' Restores the black background that the hover handler replaced.
    ''' </summary>
    Private Sub Modoru_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave, Modoru.MouseLeave
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Black
    End Sub

#Region "列表"

    ''' <summary>
    ''' Starts the music-loop timer while the form is visible and stops it while hidden.
    ''' </summary>
    Private Sub Intai_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        ' Suspends repainting around both branches; EndUpdate runs whether the form is being shown
        ' or hidden.
        Clist.BeginUpdate()
        Dim oks As Integer = 0
        Dim v As Integer = 1
        Dim kki As Boolean = False

        If Me.Visible = True Then
            Clist.Items.Clear()
            Do

                kki = False

                ' Empty names mark unused slots.
                If CData(v).Name = "" Then
                    kki = True
                End If

                If CData(v).States = "任务中" Or CData(v).States = "一年生" Or CData(v).States = "二年生" Or CData(v).States = "三年生" Or CData(v).States = "留学中" Or CData(v).States = "受入留学" Or CData(v).States = "看护派遣" Or CData(v).States = "教师" Then
                    kki = True
                End If

                ' Characters assigned to PTM1 or PTM2 of either SPTData entry are held back from
                ' the list.
                If v = SPTData(0).PTM1 Or v = SPTData(0).PTM2 Or v = SPTData(1).PTM1 Or v = SPTData(1).PTM2 Then
                    kki = True
                End If

                If kki = False Then
                    ' The new row is expected at index oks, since oks counts only the rows added
                    ' so far.
                    PH.ParaH(Clist, v, oks)
                    Clist.Items(oks).SubItems.Add(CData(v).States2)
                    ' Later colour checks override earlier ones: cyan for Sainou 0, lime for any
                    ' unhealthy state, and hot pink for 战斗不能 or 精神病.
                    If CData(v).Sainou = 0 Then
                        Clist.Items(oks).ForeColor = Color.Cyan
                    End If
                    If CData(v).States2 <> "健康" Then
                        Clist.Items(oks).ForeColor = Color.Lime
                    End If
                    If CData(v).States2 = "战斗不能" Or CData(v).States2 = "精神病" Then
                        Clist.Items(oks).ForeColor = Color.HotPink
                    End If
                    oks = oks + 1
                End If
                v = v + 1

            Loop Until v > Val(SyukuLV) * 20

            ' A new sorter is made for each showing and disposed when the form is hidden.
            Sorter = New FileSorter(Clist)

            ' The second pass averages over every named record, including those the list left out.
            Dim oks2 As Integer = 0
            Dim v2 As Integer = 1
            Dim kki2 As Boolean = False
            KinNK = 0
            MaNK = 0
            TanNK = 0
            SouNK = 0
            KinSK = 0
            MaSK = 0
            TanSK = 0
            SouSK = 0
            Do

                kki2 = False

                If CData(v2).Name = "" Then
                    kki2 = True
                End If

                If kki2 = False Then
                    ' Each record adds the floor of its pair mean, e.g. Kin 50 and Syun 41 add
                    ' Int(45.5) = 45.
                    KinNK = KinNK + Int((CData(v2).Kin + CData(v2).Syun) / 2)
                    MaNK = MaNK + Int((CData(v2).Ma + CData(v2).Eisyo) / 2)
                    TanNK = TanNK + Int((CData(v2).Syuu + CData(v2).Syun) / 2)
                    SouNK = SouNK + Int((CData(v2).Kin + CData(v2).Syun + CData(v2).Syuu + CData(v2).Ma + CData(v2).Eisyo) / 5)
                    KinSK = KinSK + Int((CData(v2).KinS + CData(v2).SyunS) / 2)
                    MaSK = MaSK + Int((CData(v2).MaS + CData(v2).EisyoS) / 2)
                    TanSK = TanSK + Int((CData(v2).SyuuS + CData(v2).SyunS) / 2)
                    SouSK = SouSK + Int((CData(v2).KinS + CData(v2).SyunS + CData(v2).SyuuS + CData(v2).MaS + CData(v2).EisyoS) / 5)
                    oks2 = oks2 + 1
                End If
                v2 = v2 + 1

            Loop Until v2 > Val(SyukuLV) * 20
            ' With no named records the sums stay 0, which avoids division by zero and leaves
            ' every average at 0.
            If oks2 > 0 Then
                KinNK = Int(KinNK / oks2)
                MaNK = Int(MaNK / oks2)
                TanNK = Int(TanNK / oks2)
                SouNK = Int(SouNK / oks2)
                KinSK = Int(KinSK / oks2)
                MaSK = Int(MaSK / oks2)
                TanSK = Int(TanSK / oks2)
                SouSK = Int(SouSK / oks2)
            End If

        Else
            ' Hiding disposes the sorter created by the last showing.
            Sorter.Dispose()
        End If

        Clist.EndUpdate()
    End Sub


#End Region

    ''' <summary>
    ''' Returns to MainForm at this form's screen position.
    ''' </summary>
    Private Sub Modoru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub

#Region "BGM"

    ''' <summary>
    ''' Polls the MCI playback position into Buffer and restarts from the beginning only when it
    ''' equals midiLength exactly.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim CurrentPos As Double
        Dim startString As String
        startString = "status MySound position"
        Call mciSendString(startString, Buffer, Len(Buffer), 0)
        CurrentPos = Val(Buffer)
        If CurrentPos = midiLength Then
            startString = "seek MySound to start"
            Call mciSendString(startString, "", 0, 0)
            startString = "play MySound"
            Call mciSendString(startString, "", 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Closes the music device, every form this one owns and Title when this form closes.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Path As String
        Dim ReturnStr As String
        Path = FolderName & BGMName
        ReturnStr = New String(" "c, 255)
        Dim startString As String
        startString = "status MySound mode"
        Call mciSendString(startString, ReturnStr, Len(ReturnStr), 0)
        Dim sVbStr = Replace(ReturnStr, Chr(0), "")
        Dim endString As String
        Dim outString As String
        endString = "close MySound"
        outString = ""
        Call mciSendString(endString, outString, 0, 0)

        For Each frm As Form In Me.OwnedForms
            frm.Close()
        Next
        Title.Close()

    End Sub

#End Region

#Region "列表"

    ''' <summary>
    ''' Sorting is delegated to the sorter built when the form was last shown.
    ''' </summary>
    Private Sub Clist_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        Clist.BeginUpdate()
        Sorter.Execute(e.Column, 1, 12)
        Clist.EndUpdate()
    End Sub

    Dim Sorter As FileSorter

    ''' <summary>
    ''' Builds the assessment text for the first selected row; an empty selection leaves help
    ''' unchanged.
    ''' </summary>
    Private Sub Clist_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        If Clist.SelectedItems.Count = 0 Then
        Else
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Dim mmm As Integer
            Dim CC As Boolean
            ' The search starts at index 0, unlike the removal handler, and stops at the first
            ' record whose name matches the row's first column.
            Do
                If CData(mmm).Name = Clist.SelectedItems.Item(0).SubItems.Item(0).Text Then
                    CC = True
                Else
                    mmm = mmm + 1
                End If
            Loop Until CC = True
            help.Text = ""

            Dim Okno As Double
            Dim Okno2 As Long

            ' Each rating checks, in order: above 1.5×, above 1.3×, below half, below 0.8× of the
            ' average, else average. Example: SouNK 60 gives thresholds 90, 78, 30 and 48, so a
            ' mean of 80 gets the second message.
            Okno = Int((CData(mmm).Syuu + CData(mmm).Syun + CData(mmm).Ma + CData(mmm).Eisyo + CData(mmm).Kin) / 5)
            If Okno > Int(SouNK * 1.5) Then
                help.Text = help.Text & "各项能力优秀，可以说是我国的骄傲的勇者！"
            ElseIf Okno > Int(SouNK * 1.3) Then
                help.Text = help.Text & "可以说是我国比较优秀的勇者"
            ElseIf Okno < Int(SouNK / 2) Then
                help.Text = help.Text & "不及我国一般实力"
            ElseIf Okno < Int(SouNK * 0.8) Then
                help.Text = help.Text & "作为我国的勇者还是有点弱了"
            Else
                help.Text = help.Text & "拥有的能力可以说是我国勇者的平均水平"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            ' Same scale applied to the S-suffixed stats against SouSK.
            Okno = Int((CData(mmm).SyuuS + CData(mmm).SyunS + CData(mmm).MaS + CData(mmm).EisyoS + CData(mmm).KinS) / 5)
            If Okno > Int(SouSK * 1.5) Then
                help.Text = help.Text & "将来一定能成为肩负我国重要使命的勇者！"
            ElseIf Okno > Int(SouSK * 1.3) Then
                help.Text = help.Text & "将来一定会成为我国的战力的"
            ElseIf Okno < Int(SouSK / 2) Then
                help.Text = help.Text & "恐怕今后要作为我国的勇者严格点了吧"
            ElseIf Okno < Int(SouSK * 0.8) Then
                help.Text = help.Text & "将来也许稍微难了"
            Else
                help.Text = help.Text & "估计也就是个不好不坏平凡的人哪！"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            ' Sainou is compared with its own maximum SainouM, not a national average. Example:
            ' SainouM 100 gives thresholds 75, 50 and 25, so Sainou 60 takes the second branch. A
            ' Sainou of 0 gets its own message.
            If CData(mmm).Sainou <> 0 Then
                Okno2 = CData(mmm).Sainou

                If Okno2 > Int(CData(mmm).SainouM - CData(mmm).SainouM / 4) Then
                    help.Text = help.Text & "还有很多的潜在能力隐藏起来！"
                ElseIf Okno2 > Int(CData(mmm).SainouM / 2) Then
                    help.Text = help.Text & "成长的余地没有多少了"
                ElseIf Okno2 > Int(CData(mmm).SainouM / 4) Then
                    help.Text = help.Text & "已经走出了成长的谷底，以后还能成长"
                Else
                    help.Text = help.Text & "实际能力已经接近完成"

                End If
            Else
                help.Text = help.Text & "遗憾的是这个以上的增长是没指望了"

            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            Dim Skno As Double
            ' Uses the same Kin and Syun pair as KinNK, so the individual value and the average
            ' are on one scale.
            Skno = Int((CData(mmm).Kin + CData(mmm).Syun) / 2)
            If Skno > Int(KinNK * 1.5) Then
                help.Text = help.Text & "近战能力是压倒性的！"
            ElseIf Skno > Int(KinNK * 1.3) Then
                help.Text = help.Text & "近战能力相当出色"
            ElseIf Skno < Int(KinNK / 2) Then
                help.Text = help.Text & "近战能力完全不能期待啊"
            ElseIf Skno < Int(KinNK * 0.8) Then
                help.Text = help.Text & "近战能力很低啊"
            Else
                help.Text = help.Text & "近战能力很平凡"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            Dim Skno2 As Double
            ' Syuu and Syun pair, matching TanNK.
            Skno2 = Int((CData(mmm).Syuu + CData(mmm).Syun) / 2)
            If Skno2 > Int(TanNK * 1.5) Then
                help.Text = help.Text & "迷宫探索能力是压倒性的！"
            ElseIf Skno2 > Int(TanNK * 1.3) Then
                help.Text = help.Text & "迷宫探索能力相当出色"
            ElseIf Skno2 < Int(TanNK / 2) Then
                help.Text = help.Text & "迷宫探索能力完全不能期待啊"
            ElseIf Skno2 < Int(TanNK * 0.8) Then
                help.Text = help.Text & "迷宫探索能力很低啊"
            Else
                help.Text = help.Text & "迷宫探索能力很平凡"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            Dim Skno3 As Double
            ' Ma and Eisyo pair, matching MaNK.
            Skno3 = Int((CData(mmm).Ma + CData(mmm).Eisyo) / 2)
            If Skno3 > Int(MaNK * 1.5) Then
                help.Text = help.Text & "魔术战斗能力是压倒性的！"
            ElseIf Skno3 > Int(MaNK * 1.3) Then
                help.Text = help.Text & "魔术战斗能力相当出色"
            ElseIf Skno3 < Int(MaNK / 2) Then
                help.Text = help.Text & "魔术战斗能力是完全不能期待啊"
            ElseIf Skno3 < Int(MaNK * 0.8) Then
                help.Text = help.Text & "魔术战斗能力很低啊"
            Else
                help.Text = help.Text & "魔术战斗能力很平凡"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            Dim Skno4 As Double
            ' From here on the S-suffixed pairs are rated against the SK averages, using the same
            ' thresholds.
            Skno4 = Int((CData(mmm).KinS + CData(mmm).SyunS) / 2)
            If Skno4 > Int(KinSK * 1.5) Then
                help.Text = help.Text & "近战能力是压倒性的素质！"
            ElseIf Skno4 > Int(KinSK * 1.3) Then
                help.Text = help.Text & "近战能力是相当优秀的素质"
            ElseIf Skno4 < Int(KinSK / 2) Then
                help.Text = help.Text & "近战能力今后完全不能期待啊"
            ElseIf Skno4 < Int(KinSK * 0.8) Then
                help.Text = help.Text & "近战能力不太能成长了"
            Else
                help.Text = help.Text & "近战能力平凡的素质"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            Dim Skno5 As Double
            Skno5 = Int((CData(mmm).SyuuS + CData(mmm).SyunS) / 2)
            If Skno5 > Int(TanSK * 1.5) Then
                help.Text = help.Text & "迷宫探索能力是压倒性的素质！"
            ElseIf Skno5 > Int(TanSK * 1.3) Then
                help.Text = help.Text & "迷宮探索能力是相当优秀的素质"
            ElseIf Skno5 < Int(TanSK / 2) Then
                help.Text = help.Text & "迷宮探索能力今后完全不能期待啊"
            ElseIf Skno5 < Int(TanSK * 0.8) Then
                help.Text = help.Text & "迷宮探索能力不太能成长了"
            Else
                help.Text = help.Text & "迷宮探索能力平凡的素质"
            End If

            help.Text = help.Text & Chr(13) & Chr(10)

            ' The last assessment line has no trailing line break.
            Dim Skno6 As Double
            Skno6 = Int((CData(mmm).MaS + CData(mmm).EisyoS) / 2)
            If Skno6 > Int(MaSK * 1.5) Then
                help.Text = help.Text & "魔术战斗能力是压倒性的素质！"
            ElseIf Skno6 > Int(MaSK * 1.3) Then
                help.Text = help.Text & "魔術戦闘能力是相当优秀的素质"
            ElseIf Skno6 < Int(MaSK / 2) Then
                help.Text = help.Text & "魔術戦闘能力今后完全不能期待啊"
            ElseIf Skno6 < Int(MaSK * 0.8) Then
                help.Text = help.Text & "魔術戦闘能力不太能成长了"
            Else
                help.Text = help.Text & "魔術戦闘能力平凡的素质"
            End If

        End If
    End Sub

#End Region

End Class
