' Runs the main menu screen. Hovering one of the four main labels fills the five submenu labels
' with captions and shows MenuPanel2, and clicking a submenu label picks its action from that
' caption, either opening another form in this form's place or raising a request flag. Hovering a
' submenu label (or Sinkou) writes a description into help, and moving over the bare form hides
' the submenu and restores the default hint. The Save label writes the game state one value per
' line to data\dat.txt, plus five per-party text files, and can then end the game. Closing the
' form shuts the MCI device "MySound", the owned forms and Title.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Windows.Forms.Control

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "å¤–äº¤"
    ''' <summary>
    ''' Shared by all four main labels. The branch for the hovered caption rewrites every SubMenu
    ''' caption and blanks the unused slots. Because clicks are chosen by caption, a slot left from
    ''' another menu would otherwise keep its old action. For example, hovering "人事" blanks
    ''' SubMenu5, so its hover and click then do nothing.
    ''' </summary>
    Private Sub Gaiko_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles syutugeki.MouseEnter, Gakko.MouseEnter, Jinji.MouseEnter, Gaiko.MouseEnter
        ' Btn is a field that every menu-label handler here reassigns from sender before using it,
        ' so it only ever refers to the control whose event is running.
        Btn = sender
        Btn.BackColor = Color.Gray
        ' FolderName is joined to the file name with no separator, so it has to carry its own
        ' trailing path separator; the same holds for every sound and for the save's BGM path.
        My.Computer.Audio.Play(FolderName & "paper00.wav")
        ' A caption matching none of these cases leaves the submenu captions unchanged, but the
        ' panel below is still shown.
        Select Case Btn.Text
            Case "编成?出击"
                SubMenu1.Text = "探索部队编成"
                SubMenu2.Text = "补助部队编成"
                SubMenu3.Text = "紧急救助要请"
                SubMenu4.Text = "紧急看护要请"
                SubMenu5.Text = "紧急看护派遣"
                help.Text = "編成・出击菜单。" & vbCrLf & _
                            "请在右边的菜单中确认想要实行的项目。" & vbCrLf & _
                            "各项目鼠标悬停会出现说明"
            Case "人事"
                SubMenu1.Text = "新勇者探索"
                SubMenu2.Text = "留学要请"
                SubMenu3.Text = "教师任免"
                SubMenu4.Text = "战力外通告"
                SubMenu5.Text = ""
                help.Text = "人事菜单。" & vbCrLf & _
                            "请点击右侧服务菜单开始实行项目。" & vbCrLf & _
                            "个项目的功能请鼠标悬停在对应的选项上即可获得说明"
            Case "学校施设"
                SubMenu1.Text = "学校行事设置"
                SubMenu2.Text = "施设扩张"
                SubMenu3.Text = "学校评価详细"
                SubMenu4.Text = ""
                SubMenu5.Text = ""
                help.Text = "勇者学校菜单。" & vbCrLf & _
                            "请在右边出现的菜单中点击实行各种项目。" & vbCrLf & _
                            "各项目选项上鼠标悬停即可显示项目说明"
            Case "外交・情报"
                SubMenu1.Text = "援助金检讨"
                SubMenu2.Text = "他国要请一览"
                SubMenu3.Text = "探索状态核实"
                SubMenu4.Text = "勇者情报一览"
                SubMenu5.Text = "勇者记录阅览"
                help.Text = "外交・情报菜单。" & vbCrLf & _
                            "请在右边的菜单中确认实行的项目。" & vbCrLf & _
                            "鼠标悬停各项目即可得到该项目的说明"
        End Select
        ' Leaving a main label only recolors it and does not hide this panel, so the pointer can
        ' move across to the submenu. Only MainForm_MouseMove and Save_MouseEnter hide it.
        MenuPanel2.Visible = True

    End Sub
    Private Sub Gaiko_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles syutugeki.MouseLeave, Gakko.MouseLeave, Jinji.MouseLeave, Gaiko.MouseLeave
        Btn = sender
        Btn.BackColor = Color.Black

    End Sub
#End Region

#Region "サブメニュー"
    ''' <summary>
    ''' The five submenu entries. What an entry does is decided by its caption, which the hovered
    ''' main label set; an empty caption does nothing. A screen opens where this form stands.
    ''' </summary>
    Private Sub SubMenu1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubMenu1.Click, SubMenu2.Click, SubMenu3.Click, SubMenu4.Click, SubMenu5.Click
        ' F stays Nothing for the message-only cases, for an unmatched or empty caption, and when
        ' no party is free, so the closing block opens nothing in those cases.
        Dim F As Form = Nothing
        Dim i As Integer
        Btn = sender
        ' Each case string must equal, character for character, the caption that Gaiko_MouseEnter
        ' assigned; "学校评価详细" has to be spelled identically in both places.
        Select Case Btn.Text
            Case "探索部队编成"
                ' The first party that is not out is the one formed.
                For i = 0 To 4
                    ' Kaiso 0 marks a free party. If parties 0 and 1 are out and party 2 is free,
                    ' the loop exits with i = 2. If no party is free, the For loop finishes with i
                    ' = 5, which the test below catches.
                    If PTData(i).Kaiso = 0 Then Exit For
                Next
                If i > 4 Then
                    MsgBox("五个部队都在探索中，没有可以编成的部队", , "部队编成")
                Else
                    ' PTNO is set before Hensei is shown, so that form opens on the chosen slot.
                    PTNO = i
                    F = Hensei
                End If
            Case "补助部队编成"
                F = Subhensei
            Case "紧急救助要请"
                ' Any party whose Act is "全灭中" sets KinKyu, which the save writes out; this
                ' handler only ever sets the flag and never lowers it.
                For i = 0 To 4
                    If PTData(i).Act = "全灭中" Then KinKyu = True
                Next
                If KinKyu Then
                    MsgBox("向他国发出了紧急救助要请。" & vbCrLf & "月末他国会去救助全灭的部队", , "紧急救助要请")
                Else
                    MsgBox("没有全灭的部队", , "紧急救助要请")
                End If
            Case "紧急看护要请"
                ' Checks roster slots 1 through SyukuLV * 20; for example, SyukuLV 2 covers slots
                ' 1 to 40. Slots with an empty Name are skipped, so unused records never count as
                ' needing care.
                For i = 1 To SyukuLV * 20
                    If CData(i).Name <> "" AndAlso CData(i).States2 <> "健康" Then KinKan = True
                Next
                If KinKan Then
                    MsgBox("向他国发出了紧急看护要请。" & vbCrLf & "他国会派遣紧急看护员", , "紧急看护要请")
                Else
                    MsgBox("没有需要紧急看护的勇者", , "紧急看护要请")
                End If
            Case "紧急看护派遣"
                F = Kango
            Case "新勇者探索"
                F = Sinyusya
            Case "留学要请"
                F = Ryugaku
            Case "教师任免"
                F = Kyosi
            Case "战力外通告"
                F = Intai
            Case "学校行事设置"
                F = Gyouji
            Case "施设扩张"
                F = Sisetu
            Case "学校评価详细"
                F = GakuhyoS
            Case "援助金检讨"
                F = Enjyo
            Case "他国要请一览"
                F = Tyousei
            Case "勇者情报一览"
                F = Comeran
            Case "勇者记录阅览"
                F = Kiroku
            Case "探索状态核实"
                ' The dungeon screen in its 返回 mode: the parties out are shown and take
                ' withdrawal orders, nothing moves.
                danjyon.SSikin.Text = 0
                danjyon.Sbuhyou.Text = 0
                danjyon.SMahyou.Text = 0
                For i = 0 To 4
                    If PTData(i).Kaiso = 0 Then
                        ' Panels are looked up by name, so party index i maps to panel
                        ' Bu(i+1)Panel; for example, party 0 uses Bu1Panel. A free party's panel
                        ' is hidden, and each party that is out is passed to DSettei with a second
                        ' argument of 1.
                        danjyon.ZentaiTab.Controls("Bu" & (i + 1) & "Panel").Visible = False
                    Else
                        DSettei(i, 1)
                    End If
                Next
                danjyon.Kakunin.Text = "返回"
                danjyon.helpT.Visible = True
                danjyon.MidiSC.Enabled = False
                F = danjyon
        End Select
        ' Common tail for every case that picked a form: play the sound, show the form, place it
        ' at this form's location, then hide this form, so the new screen takes the main one's
        ' place on screen.
        If F IsNot Nothing Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            F.Show()
            F.Location = Me.Location
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Also handles Sinkou. None of the captions that Gaiko_MouseEnter assigns is "日程进行", so that
    ''' case can only come from Sinkou. A blank slot exits before it is highlighted or plays a
    ''' sound.
    ''' </summary>
    Private Sub SubMenu1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles SubMenu1.MouseEnter, SubMenu2.MouseEnter, SubMenu3.MouseEnter, SubMenu4.MouseEnter, SubMenu5.MouseEnter, Sinkou.MouseEnter
        Btn = sender
        If Btn.Text = "" Then Exit Sub
        Btn.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
        Select Case Btn.Text
            Case "日程进行"
                help.Text = "日程进行一个月。" & vbCrLf & "出击中的部队在迷宫里探索，月末会有报告"
            Case "探索部队编成"
                help.Text = "编成探索迷宫的部队，设定作战后出击。" & vbCrLf & "最多可以有五个部队同时出击"
            Case "补助部队编成"
                help.Text = "编成救护部队和游击部队。" & vbCrLf & "补助部队会支援在迷宫里陷入困境的探索部队"
            Case "紧急救助要请"
                help.Text = "向他国请求救助全灭的部队。" & vbCrLf & "月末如果他国救助成功需要支付报酬"
            Case "紧急看护要请"
                help.Text = "向他国请求派遣紧急看护员，照顾受伤的勇者。" & vbCrLf & "没有受伤的勇者时会自动解除"
            Case "紧急看护派遣"
                help.Text = "把有医療知識的勇者作为紧急看护员派遣到他国。" & vbCrLf & "每月可以得到派遣费"
            Case "新勇者探索"
                help.Text = "寻找新的勇者入学。" & vbCrLf & "可以指定寻找的种族"
            Case "留学要请"
                help.Text = "让学生到他国的勇者学校留学。" & vbCrLf & "留学中的学生在他国学校成长，需要支付留学费"
            Case "教师任免"
                help.Text = "任命或解任学校的教师。" & vbCrLf & "教师会影响学生的成长"
            Case "战力外通告"
                help.Text = "让勇者退役，离开学校。"
            Case "学校行事设置"
                help.Text = "设定学校每月的行事。"
            Case "施设扩张"
                help.Text = "扩张学校的施设。" & vbCrLf & "施设等级越高维持费越多"
            Case "学校评価详细"
                help.Text = "查看学校评価的详细。"
            Case "援助金检讨"
                help.Text = "与各国商讨援助金。"
            Case "他国要请一览"
                help.Text = "查看他国发来的要请一览。"
            Case "探索状态核实"
                help.Text = "查看迷宫中各部队的状态。" & vbCrLf & "可以命令部队撤退"
            Case "勇者情报一览"
                help.Text = "查看所有勇者的情报。"
            Case "勇者记录阅览"
                help.Text = "阅览勇者们的记录。"
        End Select
    End Sub

    ''' <summary>
    ''' Resets every handled label to black, including blank slots that were never grayed.
    ''' </summary>
    Private Sub SubMenu1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles SubMenu1.MouseLeave, SubMenu2.MouseLeave, SubMenu3.MouseLeave, SubMenu4.MouseLeave, SubMenu5.MouseLeave, Sinkou.MouseLeave
        Btn = sender
        Btn.BackColor = Color.Black
    End Sub
#End Region

#Region "ã‚»ãƒ¼ãƒ–"
    ''' <summary>
    ''' Before closing, asks MCI for the "MySound" mode and then sends "close MySound", so the music
    ''' device is released together with the window. After that, the owned forms are closed, and
    ''' Title is closed last.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim sdata As String
        sdata = FolderName & BGMName
        ' MCI writes its reply into this buffer, so it is pre-filled to 255 characters and
        ' Len(status) passes that size along; the reply's NUL characters are then stripped with
        ' Replace.
        Dim status As String = New String(" ", 255)
        Dim ss As String = "status MySound mode"
        Dim list As String
        mciSendString(ss, status, Len(status), 0)
        list = Replace(status, Chr(0), "")
        ss = ("close MySound")
        mciSendString(ss, "", 0, 0)
        Dim childForm As Form
        For Each childForm In Me.OwnedForms
            childForm.Close()
        Next
        Title.Close()
    End Sub

    ''' <summary>
    ''' Fires only while the pointer is over the form's own surface, not over child controls, so
    ''' leaving the menus for empty space hides the submenu and restores the general hint.
    ''' </summary>
    Private Sub MainForm_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        MenuPanel2.Visible = False
        ' ChrW(&H201C) and ChrW(&H201D) are the curved opening and closing quotation marks around
        ' the two menu names.
        help.Text = "请在左边菜单中选择想要实行的项目。" & vbCrLf & _
                    "点击" & ChrW(&H201C) & "日程进行" & ChrW(&H201D) & "就将前往迷宫探索。" & vbCrLf & _
                    "游戏结束时请在菜单中选择" & ChrW(&H201C) & "存档结束" & ChrW(&H201D) & "将现在游戏的状况记录下来并结束游戏"

    End Sub
    ''' <summary>
    ''' Cancel writes nothing. On OK, the data folder is created if it is missing. Every value then
    ''' goes on its own line, with no labels or counts, so anything that reads dat.txt back has to
    ''' follow exactly this order; inserting a field shifts every value after it.
    ''' </summary>
    Private Sub Saveick(ByVal sender As Object, ByVal e As EventArgs) Handles Save.Click
        If MsgBox("游戏存档正在保存，覆写原有存档吗？（不存在存档的情况下会直接做成新存档）", MsgBoxStyle.OkCancel, "记录核实") = MsgBoxResult.Ok Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            If IO.Directory.Exists(Application.StartupPath & "\data\") = False Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\data\")
            End If
            ' A StreamWriter given only a path creates or truncates the file and writes UTF-8, so
            ' any earlier save is replaced completely.
            Dim Writer As New System.IO.StreamWriter(Application.StartupPath & "\data\dat.txt") 'ã‚»ãƒ¼ãƒ–ãƒ•ã‚¡ã‚¤ãƒ«ä½œæˆ
            Dim j As Integer
            ' The header holds the country label text and then the two BGM names.
            Writer.WriteLine(KuniL.Text)
            Writer.WriteLine(BGMName)
            Writer.WriteLine(TBGMName)

            With Writer
                ' Eight facility levels come first. SyukuLV must be written before the roster
                ' because it decides how many roster records follow.
                .WriteLine(SyukuLV)
                .WriteLine(KouteiLV)
                .WriteLine(BuenLV)
                .WriteLine(MaenLV)
                .WriteLine(MomeiLV)
                .WriteLine(BukenLV)
                .WriteLine(MakenLV)
                .WriteLine(ImuLV)
                ' Fixed-length arrays are written with fixed counts: 8 Made values, 16 GG values
                ' and 7 KyosiN values.
                For j = 0 To 7
                    .WriteLine(Made(j))
                Next
                For j = 0 To 15
                    .WriteLine(GG(j))
                Next
                For j = 0 To 6
                    .WriteLine(KyosiN(j))
                Next
                ' Interleaved by index: each of the 5 passes writes one value from each of five
                ' arrays, 25 lines in all. Only column 0 of KinKyuT is saved.
                For J = 0 To 4
                    .WriteLine(SinyuTan(J))
                    .WriteLine(UkeRyu(J))
                    .WriteLine(KinKanT(J))
                    .WriteLine(KangoTou(J))
                    .WriteLine(KinKyuT(J, 0))
                Next
                .WriteLine(KinKan)
                .WriteLine(KinKyu)
                .WriteLine(Saisin)
                .WriteLine(TSaisin)
                ' After the funds come grouped values by suffix: the two hyou values for N, Y, R,
                ' S and M in turn, then the five Yuko values, the five Meisei values, and finally
                ' six G values for each suffix.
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
                ' Five parties of 39 fields each, 195 lines.
                For j = 0 To 4
                    .WriteLine(PTData(j).Kaiso)
                    .WriteLine(PTData(j).Siki)
                    .WriteLine(PTData(j).Act)
                    .WriteLine(PTData(j).Tankai)
                    .WriteLine(PTData(j).ZKaisyu)
                    .WriteLine(PTData(j).Mokuhyo)
                    .WriteLine(PTData(j).KSiki)
                    .WriteLine(PTData(j).HSiki)
                    .WriteLine(PTData(j).BackG)
                    .WriteLine(PTData(j).TyuuMa)
                    .WriteLine(PTData(j).KakuMa)
                    .WriteLine(PTData(j).Owarikai)
                    .WriteLine(PTData(j).HunouOut)
                    .WriteLine(PTData(j).JyuOut)
                    .WriteLine(PTData(j).GetSikin)
                    .WriteLine(PTData(j).GetBuhyou)
                    .WriteLine(PTData(j).GetMahyou)
                    .WriteLine(PTData(j).PTTan)
                    .WriteLine(PTData(j).PTSei)
                    .WriteLine(PTData(j).YuuH)
                    .WriteLine(PTData(j).KyuuH)
                    .WriteLine(PTData(j).Zenei1)
                    .WriteLine(PTData(j).Zenei2)
                    .WriteLine(PTData(j).Tyuei1)
                    .WriteLine(PTData(j).Tyuei2)
                    .WriteLine(PTData(j).Kouei1)
                    .WriteLine(PTData(j).Kouei2)
                    .WriteLine(PTData(j).PTSKKen)
                    .WriteLine(PTData(j).PTSKRen)
                    .WriteLine(PTData(j).PTSKTep)
                    .WriteLine(PTData(j).PTSKIssen)
                    .WriteLine(PTData(j).PTSKSino)
                    .WriteLine(PTData(j).PTSKSen)
                    .WriteLine(PTData(j).PTSKKaijyo)
                    .WriteLine(PTData(j).PTSKMaka)
                    .WriteLine(PTData(j).PTSKSeiti)
                    .WriteLine(PTData(j).PTSKMasyo)
                    .WriteLine(PTData(j).PTSKYuuhon)
                    .WriteLine(PTData(j).PTSKIryo)
                Next
                ' The bound is inclusive and starts at 0, so SyukuLV 1 writes 21 records of 48
                ' lines each, 1008 lines, and the count grows by 20 records for each level.
                For j = 0 To SyukuLV * 20
                    .WriteLine(CData(j).NO)
                    .WriteLine(CData(j).Name)
                    .WriteLine(CData(j).Syuzoku)
                    .WriteLine(CData(j).Seityo)
                    .WriteLine(CData(j).States)
                    .WriteLine(CData(j).States2)
                    .WriteLine(CData(j).MentalH)
                    .WriteLine(CData(j).KanKuni)
                    .WriteLine(CData(j).KanKikan)
                    .WriteLine(CData(j).KanTurn)
                    .WriteLine(CData(j).RyuKuni)
                    .WriteLine(CData(j).RyuKikan)
                    .WriteLine(CData(j).Gakunen)
                    .WriteLine(CData(j).Kin)
                    .WriteLine(CData(j).Syun)
                    .WriteLine(CData(j).Syuu)
                    .WriteLine(CData(j).Ma)
                    .WriteLine(CData(j).Eisyo)
                    .WriteLine(CData(j).Sei)
                    .WriteLine(CData(j).KinS)
                    .WriteLine(CData(j).SyunS)
                    .WriteLine(CData(j).SyuuS)
                    .WriteLine(CData(j).MaS)
                    .WriteLine(CData(j).EisyoS)
                    .WriteLine(CData(j).SeiS)
                    .WriteLine(CData(j).Sainou)
                    .WriteLine(CData(j).SainouM)
                    .WriteLine(CData(j).SK1)
                    .WriteLine(CData(j).SK2)
                    .WriteLine(CData(j).SK3)
                    .WriteLine(CData(j).Keireki)
                    .WriteLine(CData(j).Kaisi)
                    .WriteLine(CData(j).Kaityo)
                    .WriteLine(CData(j).Banana)
                    .WriteLine(CData(j).Makura)
                    .WriteLine(CData(j).Bibiri)
                    .WriteLine(CData(j).Siken)
                    .WriteLine(CData(j).Butai)
                    .WriteLine(CData(j).Matai)
                    .WriteLine(CData(j).Jitai)
                    .WriteLine(CData(j).Gakutai)
                    .WriteLine(CData(j).Taiketu)
                    .WriteLine(CData(j).Touha)
                    .WriteLine(CData(j).Saisin)
                    .WriteLine(CData(j).Jitudou)
                    .WriteLine(CData(j).Kyounen)
                    .WriteLine(CData(j).Kyuunen)
                    .WriteLine(CData(j).Yuunen)
                Next
                ' Two support parties of 4 fields each, then six Edata entries of 5 fields each.
                For j = 0 To 1
                    .WriteLine(SPTData(j).Act)
                    .WriteLine(SPTData(j).PTM1)
                    .WriteLine(SPTData(j).PTM2)
                    .WriteLine(SPTData(j).JyuH)
                Next
                For j = 0 To 5
                    .WriteLine(Edata(j).HP)
                    .WriteLine(Edata(j).EXP)
                    .WriteLine(Edata(j).Kin)
                    .WriteLine(Edata(j).Tan)
                    .WriteLine(Edata(j).Ma)
                Next
                ' These values are read straight from controls on other forms: the Enjyo check
                ' boxes, the date labels, the Subhensei check box and the Kiroku labels. What is
                ' saved is whatever those forms currently show, and the check boxes are written as
                ' True or False.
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
                ' Five BTurn values end the file.
                For j = 0 To 4
                    .WriteLine(BTurn(j))
                Next
            End With
            ' Closing flushes the buffered lines and releases dat.txt before the per-party files
            ' are written.
            Writer.Close()
            Writer = Nothing
            ' Each party's dungeon text goes whole into its own file, dat1 to dat5, and False
            ' overwrites rather than appends. Kept outside dat.txt, the line breaks in this text
            ' cannot shift that file's fixed line order.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\dat1.txt", danjyon.Bu1helpS.Text, False)
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\dat2.txt", danjyon.Bu2helpS.Text, False)
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\dat3.txt", danjyon.Bu3helpS.Text, False)
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\dat4.txt", danjyon.Bu4helpS.Text, False)
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\data\dat5.txt", danjyon.Bu5helpS.Text, False)


            ' Yes returns to the game. No closes the music device and the owned forms, then calls
            ' Me.Close, which also runs MainForm_FormClosing, so "close MySound" is sent a second
            ' time and Title is closed there.
            If MsgBox("游戏存档保存完毕，是否继续游戏？", MsgBoxStyle.YesNo, "终了核实") = MsgBoxResult.No Then

                Dim ss As String = "close MySound"
                mciSendString(ss, "", 0, 0)


                Dim childForm As Form
                For Each childForm In Me.OwnedForms
                    childForm.Close()
                Next
                Me.Close()


            End If
        End If


    End Sub
    ''' <summary>
    ''' Hides the submenu, so entries left from an earlier main-label hover do not stay next to the
    ''' save hint.
    ''' </summary>
    Private Sub Save_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Save.MouseEnter
        help.Text = "游戏的存档及结束"
        Save.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
        MenuPanel2.Visible = False

    End Sub
    ''' <summary>
    ''' Only restores the color; the save hint stays in help until another hover or a mouse move
    ''' over the form replaces it.
    ''' </summary>
    Private Sub SaveuseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Save.MouseLeave

        Save.BackColor = Color.Black
    End Sub
#End Region


End Class
