' Keeps the main menu form in step with the game state, and saves that state before the dungeon
' screen opens. When the form becomes visible, it starts the background MIDI through MCI and fills
' the summary labels from the shared level and country variables. It then calls JininCheck to
' recount the roster by status. Sinkou_Click runs AutoSave first and then prepares the danjyon and
' Ibento forms. It closes the MCI device and hides this form, which fires VisibleChanged again
' with Visible False.
Option Strict Off
Option Explicit On
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both showing and hiding. Only the showing branch touches music and labels. The lines
    ''' after End If run in both cases, so hiding also collapses MenuPanel2 and resets the help
    ''' text.
    ''' </summary>
    Private Sub MainForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim ammm As String

            ' The file is opened under the alias MySound, so the status, play and close commands
            ' in this file all refer to it by that name.
            ammm = String.Format("open ""{0}"" alias MySound", FolderName & BGMName)
            mciSendString(ammm, "", 0, 0)
            ammm = "status MySound length"
            ' MCI writes the length reply into Buffer. Val reads only its leading digits, so
            ' trailing padding or a null terminator does not affect midiLength.
            mciSendString(ammm, Buffer, Len(Buffer), 0)
            midiLength = Val(Buffer)

            ammm = "play MySound"
            mciSendString(ammm, "", 0, 0)
            MidiTimer.Enabled = True

            ' Str puts a leading space before positive numbers. JininCheck, called at the end of
            ' this branch, rewrites WakuMax without it.
            WakuMax.Text = Str(SyukuLV * 20)
            SikinLabel.Text = Sikin
            ' Each level is squared and weighted. With all eight levels at 1, the total is
            ' 1000+100+500+500+500+200+200+400 = 3400. Raising only SyukuLV to 2 adds 3000, giving
            ' 6400.
            Ijihi.Text = SyukuLV ^ 2 * 1000 + KouteiLV ^ 2 * 100 + BuenLV ^ 2 * 500 + MaenLV ^ 2 * 500 + MomeiLV ^ 2 * 500 + BukenLV ^ 2 * 200 + MakenLV ^ 2 * 200 + ImuLV ^ 2 * 400

            ' The five country names map in order to the variable suffixes N, Y, R, S and M. If
            ' the text matches none of them, the four labels keep whatever they showed before.
            Select Case KuniL.Text
                Case "人間国"
                    Meisei.Text = MeiseiN
                    Busouhyou.Text = BusouhyouN
                    Majyutuhyou.Text = MajyutuhyouN
                    Gakuhyou.Text = GakuhyouN
                Case "妖精国"
                    Meisei.Text = MeiseiY
                    Busouhyou.Text = BusouhyouY
                    Majyutuhyou.Text = MajyutuhyouY
                    Gakuhyou.Text = GakuhyouY
                Case "竜人国"
                    Meisei.Text = MeiseiR
                    Busouhyou.Text = BusouhyouR
                    Majyutuhyou.Text = MajyutuhyouR
                    Gakuhyou.Text = GakuhyouR
                Case "神龙国"
                    Meisei.Text = MeiseiS
                    Busouhyou.Text = BusouhyouS
                    Majyutuhyou.Text = MajyutuhyouS
                    Gakuhyou.Text = GakuhyouS
                Case "魔人国"
                    Meisei.Text = MeiseiM
                    Busouhyou.Text = BusouhyouM
                    Majyutuhyou.Text = MajyutuhyouM
                    Gakuhyou.Text = GakuhyouM
            End Select
            JininCheck()
        Else
            MidiTimer.Enabled = False
        End If
        MenuPanel2.Visible = False
        ' ChrW &H201C and &H201D are curly opening and closing quotation marks placed around the
        ' two menu item names.
        help.Text = "请在左边菜单中选择想要实行的项目。" & vbNewLine & "点击" & ChrW(&H201C) & "日程进行" & ChrW(&H201D) & "就将前往迷宫探索。" & vbNewLine & "游戏结束时请在菜单中选择" & ChrW(&H201C) & "存档结束" & ChrW(&H201D) & "将现在游戏的状况记录下来并结束游戏"
        ' Zeroing the selection leaves the caret at the start with nothing highlighted after the
        ' text is replaced.
        help.SelectionStart = 0
        help.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Recounts roster slots 1 to SyukuLV*20 into the summary labels. The labels serve as counters
    ''' through Val, so each one is zeroed first. A slot counts only if its Name is non-empty.
    ''' Statuses not listed below still count toward Waku but toward no other label.
    ''' </summary>
    Public Sub JininCheck()
        WakuMax.Text = SyukuLV * 20
        Waku.Text = 0
        Ninmu.Text = 0
        Honin.Text = 0
        Taiki.Text = 0
        Gakusei.Text = 0
        Ryugakutyu.Text = 0
        Ukeire.Text = 0

        ' Slot 0 is not counted here, although AutoSave writes it. With SyukuLV 2, slots 1 to 40
        ' are scanned.
        For i As Integer = 1 To SyukuLV * 20
            If CData(i).Name = "" Then
            Else
                Waku.Text = Val(Waku.Text) + 1
                Select Case CData(i).States
                    Case "任务中"
                        Ninmu.Text = Val(Ninmu.Text) + 1
                    Case "看护派遣", "教师"
                        Honin.Text = Val(Honin.Text) + 1
                    Case "待机中"
                        ' A waiting character assigned as PTM1 or PTM2 of either SPTData entry is
                        ' counted in Honin, not Taiki. For example, slot 5 waiting with
                        ' SPTData(1).PTM2 = 5 adds 1 to Honin.
                        If i = SPTData(0).PTM1 OrElse i = SPTData(0).PTM2 OrElse i = SPTData(1).PTM1 OrElse i = SPTData(1).PTM2 Then
                            Honin.Text = Val(Honin.Text) + 1
                        Else
                            Taiki.Text = Val(Taiki.Text) + 1
                        End If
                    Case "一年生", "二年生", "三年生"
                        Gakusei.Text = Val(Gakusei.Text) + 1
                    Case "留学中"
                        Ryugakutyu.Text = Val(Ryugakutyu.Text) + 1
                    Case "受入留学"
                        Ukeire.Text = Val(Ukeire.Text) + 1
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every mouse move over the box restores the same default message and moves the caret back to
    ''' the start.
    ''' </summary>
    Private Sub help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles help.MouseMove
        help.Text = "请在左边菜单中选择想要实行的项目。" & vbNewLine & "点击" & ChrW(&H201C) & "日程进行" & ChrW(&H201D) & "就将前往迷宫探索。" & vbNewLine & "游戏结束时请在菜单中选择" & ChrW(&H201C) & "存档结束" & ChrW(&H201D) & "将现在游戏的状况记录下来并结束游戏"
        help.SelectionStart = 0
    End Sub

    Private Sub Sinkou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sinkou.Click
        ' Audio.Play returns without waiting, so the cursor sound overlaps the work that follows.
        My.Computer.Audio.Play(FolderName & "cursor32.wav")
        ' Saving happens before any danjyon or Ibento field is reset below. AutoSave reads
        ' danjyon's Bu1helpS to Bu5helpS texts, which this handler does not change.
        AutoSave()

        danjyon.SSikin.Text = 0
        danjyon.Sbuhyou.Text = 0
        danjyon.SMahyou.Text = 0

        ' A party with Kaiso 0 has its panel hidden. Every other party is set up through DSettei
        ' with second argument 0. Index 4 falls to Case Else, which maps to the fifth panel.
        For i As Integer = 0 To 4
            If PTData(i).Kaiso = 0 Then
                Select Case i
                    Case 0
                        danjyon.Bu1Panel.Visible = False
                    Case 1
                        danjyon.Bu2Panel.Visible = False
                    Case 2
                        danjyon.Bu3Panel.Visible = False
                    Case 3
                        danjyon.Bu4Panel.Visible = False
                    Case Else
                        danjyon.Bu5Panel.Visible = False
                End Select
            Else
                DSettei(i, 0)
            End If
        Next

        danjyon.KeikaBar.Width = 500
        danjyon.Kakunin.Text = "开始"

        ' The current funds text becomes the starting figure on the Ibento form, and its other
        ' totals are zeroed.
        Ibento.ZenSikin.Text = SikinLabel.Text
        Ibento.Syunyu.Text = 0
        Ibento.TanSikin.Text = 0
        Ibento.TanBuhyou.Text = 0
        Ibento.TanMahyou.Text = 0
        Ibento.Sisyutu.Text = 0
        Ibento.help.Text = ""

        Keika()

        If TBGMName = "" Then TBGMName = "sinpan.mid"

        Dim ammm As String
        ' The menu music is closed here, before danjyon is shown. The next time this form becomes
        ' visible, the file is reopened from the start.
        ammm = "close MySound"
        mciSendString(ammm, "", 0, 0)

        danjyon.Show()
        ' danjyon is shown first and then placed at this form's position, so it appears where the
        ' menu was.
        danjyon.Location = Me.Location
        ' Hiding raises VisibleChanged with Visible False, which turns off MidiTimer.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Writes the whole game state to data\autodat.txt, one value per line with no keys. Only
    ''' position identifies each value, so inserting, removing or reordering a WriteLine shifts
    ''' every value after it for anything that reads the file back.
    ''' </summary>
    Private Sub AutoSave()
        ' The data folder under the program's start path is created on first use, because
        ' StreamWriter cannot create missing folders.
        If System.IO.Directory.Exists(Application.StartupPath & "\data\") = False Then
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\data\")
        End If
        ' This StreamWriter constructor overwrites any earlier autodat.txt rather than appending
        ' to it.
        Dim sw As New System.IO.StreamWriter(Application.StartupPath & "\data\" & "autodat.txt")

        sw.WriteLine(KuniL.Text)
        sw.WriteLine(BGMName)
        sw.WriteLine(TBGMName)

        With sw
            .WriteLine(SyukuLV)
            .WriteLine(KouteiLV)
            .WriteLine(BuenLV)
            .WriteLine(MaenLV)
            .WriteLine(MomeiLV)
            .WriteLine(BukenLV)
            .WriteLine(MakenLV)
            .WriteLine(ImuLV)
            For i As Integer = 0 To 7
                .WriteLine(Made(i))
            Next
            For i As Integer = 0 To 15
                .WriteLine(GG(i))
            Next
            For i As Integer = 0 To 6
                .WriteLine(KyosiN(i))
            Next
            For i As Integer = 0 To 4
                .WriteLine(SinyuTan(i))
                .WriteLine(UkeRyu(i))
                .WriteLine(KinKanT(i))
                .WriteLine(KangoTou(i))
                ' Only column 0 of KinKyuT is written for each of the five rows.
                .WriteLine(KinKyuT(i, 0))
            Next
            .WriteLine(KinKan)
            .WriteLine(KinKyu)
            .WriteLine(Saisin)
            .WriteLine(TSaisin)
            .WriteLine(Sikin)
            .WriteLine(BusouhyouN)
            .WriteLine(MajyutuhyouN)
            .WriteLine(BusouhyouY)
            .WriteLine(MajyutuhyouY)
            .WriteLine(BusouhyouR)
            .WriteLine(MajyutuhyouR)
            .WriteLine(BusouhyouS)
            .WriteLine(MajyutuhyouS)
            .WriteLine(BusouhyouM)
            .WriteLine(MajyutuhyouM)
            .WriteLine(YukoN)
            .WriteLine(YukoY)
            .WriteLine(YukoR)
            .WriteLine(YukoS)
            .WriteLine(YukoM)
            .WriteLine(MeiseiN)
            .WriteLine(MeiseiY)
            .WriteLine(MeiseiR)
            .WriteLine(MeiseiS)
            .WriteLine(MeiseiM)
            .WriteLine(GakuhyouN)
            .WriteLine(GKinriN)
            .WriteLine(GKinjituN)
            .WriteLine(GMariN)
            .WriteLine(GMajituN)
            .WriteLine(GTangakuN)
            .WriteLine(GakuhyouY)
            .WriteLine(GKinriY)
            .WriteLine(GKinjituY)
            .WriteLine(GMariY)
            .WriteLine(GMajituY)
            .WriteLine(GTangakuY)
            .WriteLine(GakuhyouR)
            .WriteLine(GKinriR)
            .WriteLine(GKinjituR)
            .WriteLine(GMariR)
            .WriteLine(GMajituR)
            .WriteLine(GTangakuR)
            .WriteLine(GakuhyouS)
            .WriteLine(GKinriS)
            .WriteLine(GKinjituS)
            .WriteLine(GMariS)
            .WriteLine(GMajituS)
            .WriteLine(GTangakuS)
            .WriteLine(GakuhyouM)
            .WriteLine(GKinriM)
            .WriteLine(GKinjituM)
            .WriteLine(GMariM)
            .WriteLine(GMajituM)
            .WriteLine(GTangakuM)
            ' Five party records follow, 39 lines each, always in this field order.
            For i As Integer = 0 To 4
                .WriteLine(PTData(i).Kaiso)
                .WriteLine(PTData(i).Siki)
                .WriteLine(PTData(i).Act)
                .WriteLine(PTData(i).Tankai)
                .WriteLine(PTData(i).ZKaisyu)
                .WriteLine(PTData(i).Mokuhyo)
                .WriteLine(PTData(i).KSiki)
                .WriteLine(PTData(i).HSiki)
                .WriteLine(PTData(i).BackG)
                .WriteLine(PTData(i).TyuuMa)
                .WriteLine(PTData(i).KakuMa)
                .WriteLine(PTData(i).Owarikai)
                .WriteLine(PTData(i).HunouOut)
                .WriteLine(PTData(i).JyuOut)
                .WriteLine(PTData(i).GetSikin)
                .WriteLine(PTData(i).GetBuhyou)
                .WriteLine(PTData(i).GetMahyou)
                .WriteLine(PTData(i).PTTan)
                .WriteLine(PTData(i).PTSei)
                .WriteLine(PTData(i).YuuH)
                .WriteLine(PTData(i).KyuuH)
                .WriteLine(PTData(i).Zenei1)
                .WriteLine(PTData(i).Zenei2)
                .WriteLine(PTData(i).Tyuei1)
                .WriteLine(PTData(i).Tyuei2)
                .WriteLine(PTData(i).Kouei1)
                .WriteLine(PTData(i).Kouei2)
                .WriteLine(PTData(i).PTSKKen)
                .WriteLine(PTData(i).PTSKRen)
                .WriteLine(PTData(i).PTSKTep)
                .WriteLine(PTData(i).PTSKIssen)
                .WriteLine(PTData(i).PTSKSino)
                .WriteLine(PTData(i).PTSKSen)
                .WriteLine(PTData(i).PTSKKaijyo)
                .WriteLine(PTData(i).PTSKMaka)
                .WriteLine(PTData(i).PTSKSeiti)
                .WriteLine(PTData(i).PTSKMasyo)
                .WriteLine(PTData(i).PTSKYuuhon)
                .WriteLine(PTData(i).PTSKIryo)
            Next
            ' The record count depends on SyukuLV, which is written near the top of the file, so a
            ' reader can know how many records follow. The loop includes slot 0. With SyukuLV 3,
            ' that makes 61 records of 48 lines each.
            For i As Integer = 0 To SyukuLV * 20
                .WriteLine(CData(i).NO)
                .WriteLine(CData(i).Name)
                .WriteLine(CData(i).Syuzoku)
                .WriteLine(CData(i).Seityo)
                .WriteLine(CData(i).States)
                .WriteLine(CData(i).States2)
                .WriteLine(CData(i).MentalH)
                .WriteLine(CData(i).KanKuni)
                .WriteLine(CData(i).KanKikan)
                .WriteLine(CData(i).KanTurn)
                .WriteLine(CData(i).RyuKuni)
                .WriteLine(CData(i).RyuKikan)
                .WriteLine(CData(i).Gakunen)
                .WriteLine(CData(i).Kin)
                .WriteLine(CData(i).Syun)
                .WriteLine(CData(i).Syuu)
                .WriteLine(CData(i).Ma)
                .WriteLine(CData(i).Eisyo)
                .WriteLine(CData(i).Sei)
                .WriteLine(CData(i).KinS)
                .WriteLine(CData(i).SyunS)
                .WriteLine(CData(i).SyuuS)
                .WriteLine(CData(i).MaS)
                .WriteLine(CData(i).EisyoS)
                .WriteLine(CData(i).SeiS)
                .WriteLine(CData(i).Sainou)
                .WriteLine(CData(i).SainouM)
                .WriteLine(CData(i).SK1)
                .WriteLine(CData(i).SK2)
                .WriteLine(CData(i).SK3)
                .WriteLine(CData(i).Keireki)
                .WriteLine(CData(i).Kaisi)
                .WriteLine(CData(i).Kaityo)
                .WriteLine(CData(i).Banana)
                .WriteLine(CData(i).Makura)
                .WriteLine(CData(i).Bibiri)
                .WriteLine(CData(i).Siken)
                .WriteLine(CData(i).Butai)
                .WriteLine(CData(i).Matai)
                .WriteLine(CData(i).Jitai)
                .WriteLine(CData(i).Gakutai)
                .WriteLine(CData(i).Taiketu)
                .WriteLine(CData(i).Touha)
                .WriteLine(CData(i).Saisin)
                .WriteLine(CData(i).Jitudou)
                .WriteLine(CData(i).Kyounen)
                .WriteLine(CData(i).Kyuunen)
                .WriteLine(CData(i).Yuunen)
            Next
            For i As Integer = 0 To 1
                .WriteLine(SPTData(i).Act)
                .WriteLine(SPTData(i).PTM1)
                .WriteLine(SPTData(i).PTM2)
                .WriteLine(SPTData(i).JyuH)
            Next
            For i As Integer = 0 To 5
                .WriteLine(Edata(i).HP)
                .WriteLine(Edata(i).EXP)
                .WriteLine(Edata(i).Kin)
                .WriteLine(Edata(i).Tan)
                .WriteLine(Edata(i).Ma)
            Next
            ' Checkbox states are written as True or False text.
            .WriteLine(Enjyo.Nenjyo.Checked)
            .WriteLine(Enjyo.Yenjyo.Checked)
            .WriteLine(Enjyo.Renjyo.Checked)
            .WriteLine(Enjyo.Senjyo.Checked)
            .WriteLine(Enjyo.Menjyo.Checked)

            .WriteLine(Nen.Text)
            .WriteLine(Tuki.Text)
            .WriteLine(Subhensei.JyuC.Checked)

            .WriteLine(Kiroku.GetSyozoku.Text)
            .WriteLine(Kiroku.GetTotyu.Text)
            .WriteLine(Kiroku.GetNyugaku.Text)
            .WriteLine(Kiroku.Getsaisin.Text)
            .WriteLine(Kiroku.SaidaiSikin.Text)
            .WriteLine(Kiroku.SaidaiBuhyou.Text)
            .WriteLine(Kiroku.SaidaiMahyou.Text)
            .WriteLine(Kiroku.GetWins.Text)
            .WriteLine(Kiroku.TrapGet.Text)
            .WriteLine(Kiroku.KeiGet.Text)
            .WriteLine(Kiroku.JyuGet.Text)
            .WriteLine(Kiroku.HunoGet.Text)
            .WriteLine(Kiroku.SeiGet.Text)
            .WriteLine(Kiroku.ZGet.Text)

            ' BTurn closes the file with five fixed entries. Nothing follows them in autodat.txt.
            For i As Integer = 0 To 4
                .WriteLine(BTurn(i))
            Next

            ' Close flushes the buffered lines. Without it, the tail of the file could stay
            ' unwritten.
            .Close()
        End With

        ' The five danjyon help texts go to their own files, so any line breaks they contain
        ' cannot shift the positional layout of autodat.txt. Passing False overwrites each file.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\" & "autodat1.txt", danjyon.Bu1helpS.Text, False)
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\" & "autodat2.txt", danjyon.Bu2helpS.Text, False)
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\" & "autodat3.txt", danjyon.Bu3helpS.Text, False)
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\" & "autodat4.txt", danjyon.Bu4helpS.Text, False)
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\" & "autodat5.txt", danjyon.Bu5helpS.Text, False)
    End Sub

End Class
