''' <summary>
''' A facility-expansion screen that shows, for each of eight facilities, its level, expansion cost,
''' upkeep and build time, and lets the player pay to start an expansion. Hovering over a facility
''' label highlights it, shows its description in help and stores it in Btn; clicking then acts on
''' Btn. Each facility i owns slot i of the shared Made array, where non-zero marks an expansion in
''' progress, and the controls tagged "ST" &amp; i, which are tinted cyan while it runs.
''' VisibleChanged redraws everything from the shared globals each time the form is shown, and
''' starts or stops the timer that loops the MIDI background music.
''' </summary>
Public Class Sisetu
    'ぼたん
    Dim Btn As Label
    '了承
    Private Sub Ryosyo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        ' The confirm button returns to MainForm at this form's position; hiding this form raises
        ' VisibleChanged, which stops MidiTimer.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub
    ''' <summary>
    ''' One handler for every facility label and the confirm button: it plays a sound, grays the
    ''' label, remembers it in Btn for the Click handler, and picks the help text by the label's
    ''' caption. The confirm button's caption matches no case, so help keeps its previous text.
    ''' </summary>
    Private Sub BuenL_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaenL.MouseEnter, MakenL.MouseEnter, KouteiL.MouseEnter, BukenL.MouseEnter, BuenL.MouseEnter, SyukuL.MouseEnter, Ryosyo.MouseEnter, ImuL.MouseEnter, MomeiL.MouseEnter
        My.Computer.Audio.Play(FolderName & "push55.wav")
        ' sender is always one of the handled labels, so the implicit conversion to Label holds.
        Dim a As Label = sender
        Btn = a
        Btn.BackColor = Color.Gray
        Select Case a.Text
            Case "校舎宿舎"
                help.Text = "勇者和勇学生用的建筑物。" & vbCrLf & "扩张的话，勇者和用学生就会增多"
            Case "校庭"
                help.Text = "校园体现着我们学校的规模。" & vbCrLf & "扩展学校规模可以使学校的诸多事项效果上升"
            Case "武术演习场"
                help.Text = "近战指导用的练习场。" & vbCrLf & "扩张的话，近战指导力会得到提高"
            Case "魔术演习场"
                help.Text = "进行魔术知道的练习场。" & vbCrLf & "扩张的话会提高魔法指导能力"
            Case "模拟迷宫施设"
                help.Text = "模拟迷宫的设施。" & vbCrLf & "提高探索迷宫的指导力"
            Case "武装研究室"
                help.Text = "关于武装专门研究的研究室。" & vbCrLf & "每月会持续性少许提供武装评价"
            Case "魔术研究室"
                help.Text = "对于魔法进行研究的研究室。" & vbCrLf & "每月会持续性少许提高魔法评价"
            Case "医务室"
                help.Text = "为了治疗受伤的人员需要一个放置器械的房间。" & vbCrLf & "这样受伤的人员能够尽快的得到回复"
        End Select
    End Sub
    ''' <summary>
    ''' Restores the black background when the cursor leaves any of the same labels. Btn is still
    ''' set, so it keeps pointing at the last label hovered.
    ''' </summary>
    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImuL.MouseLeave, Ryosyo.MouseLeave, MomeiL.MouseLeave, MakenL.MouseLeave, KouteiL.MouseLeave, BukenL.MouseLeave, BuenL.MouseLeave, SyukuL.MouseLeave, MaenL.MouseLeave
        Dim a As Label = sender
        Btn = a
        Btn.BackColor = Color.Black
    End Sub
    '施設クリック時
    Private Sub SyukuL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaenL.Click, MakenL.Click, KouteiL.Click, BukenL.Click, BuenL.Click, SyukuL.Click, ImuL.Click, MomeiL.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Dim a As Control
        ' The facility is chosen from Btn, the label stored by MouseEnter, not from sender. The
        ' caption must match the same strings as the MouseEnter cases.
        Select Case Btn.Text
            Case "校舎宿舎"
                ' Checks run in this order: funds, then an expansion already running, then the
                ' level cap. At the cap Kakuhi1 shows dashes and Val gives 0, so the funds check
                ' passes and the cap check is the one that refuses.
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi1.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(0) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                ' This facility caps at level 6; the other seven cap at 5.
                If SyukuLV = 6 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                ' The cost is deducted both from the on-screen total and from the global Sikin so
                ' the two stay equal until the next refresh.
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi1.Text)
                Sikin = Sikin - Val(Me.Kakuhi1.Text)
                ' Made(0) starts at 6, matching the "6个月" build time shown for this row when idle.
                Made(0) = 6
                For Each a In Me.Controls
                    ' Every control tagged ST0 belongs to this facility's row; cyan marks it as
                    ' under construction, as the refresh code also does.
                    If a.Tag = "ST" & 0 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "校庭"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi2.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(1) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If KouteiLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi2.Text)
                Sikin = Sikin - Val(Me.Kakuhi2.Text)
                ' Same steps as above for facility slot 1, with a 3-month build time and a level
                ' cap of 5.
                Made(1) = 3
                For Each a In Me.Controls
                    If a.Tag = "ST" & 1 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "武术演习场"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi3.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(2) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If BuenLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi3.Text)
                Sikin = Sikin - Val(Me.Kakuhi3.Text)
                Made(2) = 3
                For Each a In Me.Controls
                    If a.Tag = "ST" & 2 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "魔术演习场"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi4.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(3) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If MaenLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi4.Text)
                Sikin = Sikin - Val(Me.Kakuhi4.Text)
                Made(3) = 3
                For Each a In Me.Controls
                    If a.Tag = "ST" & 3 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "模拟迷宫施设"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi5.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(4) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If MomeiLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi5.Text)
                Sikin = Sikin - Val(Me.Kakuhi5.Text)
                ' Slot 4 takes 4 months, matching the Made5 idle text.
                Made(4) = 4
                For Each a In Me.Controls
                    If a.Tag = "ST" & 4 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "武装研究室"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi6.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(5) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If BukenLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi6.Text)
                Sikin = Sikin - Val(Me.Kakuhi6.Text)
                ' Slots 5 to 7 each start at 2 months.
                Made(5) = 2
                For Each a In Me.Controls
                    If a.Tag = "ST" & 5 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "魔术研究室"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi7.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(6) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If MakenLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi7.Text)
                Sikin = Sikin - Val(Me.Kakuhi7.Text)
                Made(6) = 2
                For Each a In Me.Controls
                    If a.Tag = "ST" & 6 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
            Case "医务室"
                If Val(Me.ZSikin.Text) < Val(Me.Kakuhi8.Text) Then MsgBox("扩张的资金不足", , "资金不足") : Exit Sub
                If Made(7) <> 0 Then MsgBox("現在扩张中", , "扩张中") : Exit Sub
                If ImuLV = 5 Then MsgBox("不能再继续扩张了", , "扩张限界") : Exit Sub
                Me.ZSikin.Text = Val(Me.ZSikin.Text) - Val(Me.Kakuhi8.Text)
                Sikin = Sikin - Val(Me.Kakuhi8.Text)
                Made(7) = 2
                For Each a In Me.Controls
                    If a.Tag = "ST" & 7 Then a.ForeColor = Color.Cyan
                Next
                MsgBox("扩张接受了，请等待完成", , "扩张开始")
        End Select
    End Sub
    Private Sub Sisetu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Moving over the bare form, not over a label, resets help to the generic hint.
        help.Text = "光标移动到各种设施上面," & vbCrLf & "各设施的说明就会弹出"
    End Sub
    '開くときにステータス反映
    Private Sub Sisetu_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The music-loop timer only polls while the form is on screen.
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
        If Me.Visible = True Then
            ' Each time the form is shown, the displays are rebuilt from the globals, so the text
            ' fields are never the authority.
            ZSikin.Text = Sikin
            LVL1.Text = SyukuLV
            ' The level text becomes "MAX" at each facility's cap, and that text then drives the
            ' cost and build-time branches below.
            If SyukuLV = 6 Then LVL1.Text = "MAX"
            LVL2.Text = KouteiLV
            If KouteiLV = 5 Then LVL2.Text = "MAX"
            LVL3.Text = BuenLV
            If BuenLV = 5 Then LVL3.Text = "MAX"
            LVL4.Text = MaenLV
            If MaenLV = 5 Then LVL4.Text = "MAX"
            LVL5.Text = MomeiLV
            If MomeiLV = 5 Then LVL5.Text = "MAX"
            LVL6.Text = BukenLV
            If BukenLV = 5 Then LVL6.Text = "MAX"
            LVL7.Text = MakenLV
            If MakenLV = 5 Then LVL7.Text = "MAX"
            LVL8.Text = ImuLV
            If ImuLV = 5 Then LVL8.Text = "MAX"
            If LVL1.Text <> "MAX" Then
                ' Cost is level^4 times a per-facility factor. For example, level 2 gives 2^4 *
                ' 5000 = 80000, and level 0 gives 0.
                Kakuhi1.Text = Val(LVL1.Text) ^ 4 * 5000
            Else
                ' At the cap the cost shows dashes; in the Click handler Val reads them as 0.
                Kakuhi1.Text = "──────"
            End If
            If LVL2.Text <> "MAX" Then
                Kakuhi2.Text = Val(LVL2.Text) ^ 4 * 3000
            Else
                Kakuhi2.Text = "──────"
            End If
            If LVL3.Text <> "MAX" Then
                Kakuhi3.Text = Val(LVL3.Text) ^ 4 * 4000
            Else
                Kakuhi3.Text = "──────"
            End If
            If LVL4.Text <> "MAX" Then
                Kakuhi4.Text = Val(LVL4.Text) ^ 4 * 4000
            Else
                Kakuhi4.Text = "──────"
            End If
            If LVL5.Text <> "MAX" Then
                Kakuhi5.Text = Val(LVL5.Text) ^ 4 * 4000
            Else
                Kakuhi5.Text = "──────"
            End If
            If LVL6.Text <> "MAX" Then
                Kakuhi6.Text = Val(LVL6.Text) ^ 4 * 10000
            Else
                Kakuhi6.Text = "──────"
            End If
            If LVL7.Text <> "MAX" Then
                Kakuhi7.Text = Val(LVL7.Text) ^ 4 * 10000
            Else
                Kakuhi7.Text = "──────"
            End If
            If LVL8.Text <> "MAX" Then
                Kakuhi8.Text = Val(LVL8.Text) ^ 4 * 7000
            Else
                Kakuhi8.Text = "──────"
            End If
            ' Upkeep is level^2 times a factor. For example, SyukuLV 3 gives 9 * 1000 = 9000.
            ' Upkeep is still shown at MAX.
            Ijihi1.Text = SyukuLV ^ 2 * 1000
            Ijihi2.Text = KouteiLV ^ 2 * 100
            Ijihi3.Text = BuenLV ^ 2 * 500
            Ijihi4.Text = MaenLV ^ 2 * 500
            Ijihi5.Text = MomeiLV ^ 2 * 500
            Ijihi6.Text = BukenLV ^ 2 * 200
            Ijihi7.Text = MakenLV ^ 2 * 200
            Ijihi8.Text = ImuLV ^ 2 * 400
            Dim i As Integer
            Dim a As Control
            ' Slot i of Made maps to the row labels Made(i+1), LVL(i+1) and Kakuhi(i+1), and to
            ' the controls tagged "ST" & i.
            For i = 0 To 7
                ' When idle, the row turns white and shows the full build time, or dashes at the
                ' cap.
                If Made(i) = 0 Then
                    For Each a In Me.Controls
                        If a.Tag = "ST" & i Then a.ForeColor = Color.White
                    Next
                    Select Case i
                        Case 0
                            Made1.Text = "6个月"
                            If LVL1.Text = "MAX" Then Made1.Text = "───"
                        Case 1
                            Made2.Text = "3个月"
                            If LVL2.Text = "MAX" Then Made2.Text = "───"
                        Case 2
                            Made3.Text = "3个月"
                            If LVL3.Text = "MAX" Then Made3.Text = "───"
                        Case 3
                            Made4.Text = "3个月"
                            If LVL4.Text = "MAX" Then Made4.Text = "───"
                        Case 4
                            Made5.Text = "4个月"
                            If LVL5.Text = "MAX" Then Made5.Text = "───"
                        Case 5
                            Made6.Text = "2个月"
                            If LVL6.Text = "MAX" Then Made6.Text = "───"
                        Case 6
                            Made7.Text = "2个月"
                            If LVL7.Text = "MAX" Then Made7.Text = "───"
                        Case 7
                            Made8.Text = "2个月"
                            If LVL8.Text = "MAX" Then Made8.Text = "───"
                    End Select
                Else
                    ' While an expansion runs, the row stays cyan and shows the months left. Str
                    ' puts a leading space before positive numbers, so 3 becomes " 3个月".
                    For Each a In Me.Controls
                        If a.Tag = "ST" & i Then a.ForeColor = Color.Cyan
                    Next
                    Select Case i
                        Case 0
                            Made1.Text = Str(Made(i)) & "个月"
                        Case 1
                            Made2.Text = Str(Made(i)) & "个月"
                        Case 2
                            Made3.Text = Str(Made(i)) & "个月"
                        Case 3
                            Made4.Text = Str(Made(i)) & "个月"
                        Case 4
                            Made5.Text = Str(Made(i)) & "个月"
                        Case 5
                            Made6.Text = Str(Made(i)) & "个月"
                        Case 6
                            Made7.Text = Str(Made(i)) & "个月"
                        Case 7
                            Made8.Text = Str(Made(i)) & "个月"
                    End Select
                End If
            Next
        End If
        ' Moves the caret in help back to the start of its text.
        help.SelectionStart = 0
    End Sub
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        'Midi無限ループ
        Dim 終了する位置 As Double
        ' Asks MCI for the current play position of the device aliased MySound; the reply is
        ' written into Buffer and read as a number by Val.
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        終了する位置 = Val(Buffer)
        ' The track is restarted only when the polled position equals midiLength exactly, which
        ' makes the music loop.
        If 終了する位置 = midiLength Then
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' On close, this handler reads the MCI mode into a 255-space buffer and strips the nulls, then
    ''' closes MySound. After that it closes every form this one owns and then the Title form.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer, Form As Form
        Dim szPath As String = FolderName + BGMName
        Dim mode As String = New String(" "c, 255)
        Dim r As String
        mciSendString("status MySound mode", mode, Len(mode), 0)
        r = Replace(mode, Chr(0), "")
        mciSendString("close MySound", "", 0, 0)
        For Each Form In Me.OwnedForms
            Form.Close()
        Next
        Title.Close()
    End Sub

End Class
