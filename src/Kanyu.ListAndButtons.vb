' Lets the player browse candidate heroes in the Clist list, read a generated assessment of the
' selected one in help, and confirm the selection. Selecting a row averages numeric columns,
' compares them against the reference values SouNK, KinNK, TanNK and MaNK, and builds up to five
' lines of text. Confirming with Kanryo first recounts the roster into MainForm's counter labels
' through JininCheck, then clears LCC and returns to MainForm at this form's position. Closing the
' form stops the MCI alias MySound, closes owned forms and closes Title.
Partial Public Class Kanyu
    Inherits System.Windows.Forms.Form

    '記録変数

    Private Sub Ryosyo_MouseEnter1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter, Kanryo.MouseEnter
        ' sender is typed Object, so backcolor is resolved late at run time; one handler serves
        ' both Ryosyo and Kanryo.
        sender.backcolor = System.Drawing.Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    ''' <summary>
    ''' Restores the colour set on mouse enter, for either button.
    ''' </summary>
    Private Sub Kanryo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kanryo.MouseLeave, Ryosyo.MouseLeave
        sender.backcolor = System.Drawing.Color.Black
    End Sub

    Private Sub Kanryo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kanryo.Click
        ' Only OK continues; Cancel leaves this form and LCC untouched.
        Dim r As MsgBoxResult = MsgBox("真选完了吗？" + Constants.vbCrLf + "其他勇者可就放弃了啊", MsgBoxStyle.OkCancel, "勇者加入完了核实")
        If r = MsgBoxResult.Ok Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            ' Counters are rebuilt before MainForm is shown, so it opens with current totals.
            JininCheck()
            LCC.Clear()
            MainForm.Show()
            MainForm.Location = Me.Location
            Me.Hide()
        End If
    End Sub

    Public Sub JininCheck()
        ' Capacity is SyukuLV * 20; for example SyukuLV 3 gives 60, and CData indices 1 to 60 are
        ' scanned.
        Dim JiininMAX As Integer = SyukuLV * 20

        ' Every counter is reset to 0 first, because the loop adds to the label text through Val
        ' and would otherwise build on earlier totals.
        MainForm.WakuMax.Text = JiininMAX
        MainForm.Waku.Text = 0
        MainForm.Ninmu.Text = 0
        MainForm.Taiki.Text = 0
        MainForm.Gakusei.Text = 0
        MainForm.Ryugakutyu.Text = 0
        MainForm.Ukeire.Text = 0

        For i As Integer = 1 To SyukuLV * 20
            ' Waku counts every slot with a name, even one whose state matches no case below.
            If CData(i).Name <> "" Then '空きは書き込まない
                MainForm.Waku.Text = Val(MainForm.Waku.Text) + 1 '最初に枠を数える
                ' Paired states share a counter: "看护派遣" counts under Ninmu and "教师" under Taiki.
                Select Case CData(i).States
                    Case "任务中", "看护派遣"
                        MainForm.Ninmu.Text = Val(MainForm.Ninmu.Text) + 1
                    Case "待机中", "教师"
                        MainForm.Taiki.Text = Val(MainForm.Taiki.Text) + 1
                    Case "一年生", "二年生", "三年生"
                        MainForm.Gakusei.Text = Val(MainForm.Gakusei.Text) + 1
                    Case "留学中"
                        MainForm.Ryugakutyu.Text = Val(MainForm.Ryugakutyu.Text) + 1
                    Case "受入留学"
                        MainForm.Ukeire.Text = Val(MainForm.Ukeire.Text) + 1
                End Select
            End If
        Next
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As _
         System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick

        ' 再描画を一時停止する。
        Clist.BeginUpdate()

        ' データを整列する。
        Sorter.Execute(e.Column, 1, 12)

        ' 再描画を再開する。
        Clist.EndUpdate()
    End Sub

    Private Sub Clist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        ' Clearing the selection does nothing; help keeps its last text.
        If Clist.SelectedItems.Count = 0 Then
            '未選択の解除
        Else
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Dim i As Integer
            Dim YukoV As ArrayList = New ArrayList()

            ' i is still 0 here, so the row needs LCC.Count above six times its index; row 2 needs
            ' at least 13 entries.
            If LCC.Count > (Clist.SelectedItems(0).Index * 6 + i) Then
                ' Columns 3 to 7 become YukoV(0) to YukoV(4); CLng throws if a cell is not
                ' numeric.
                For i = 3 To 7
                    YukoV.Add(CLng(Clist.SelectedItems(0).SubItems(i).Text))
                Next

                My.Computer.Audio.Play(FolderName & "cursor33.wav")

                help.Text = ""

                ' Truncated mean of the five values; for example 10, 20, 30, 40 and 50 give 30.
                Dim AllYukoV = Int((YukoV(0) + YukoV(1) + YukoV(2) + YukoV(3) + YukoV(4)) / 5)

                ' The order of the tests sets the bands. With SouNK 100: above 150, above 130,
                ' below 50, below 80, and otherwise 80 to 130. The same scheme is used for the
                ' three checks below.
                If AllYukoV > Int(SouNK * 1.5) Then
                    help.Text &= "真是强力的勇者啊！"
                ElseIf AllYukoV > Int(SouNK * 1.3) Then
                    help.Text &= "相当有力量的勇者"
                ElseIf AllYukoV < Int(SouNK / 2) Then
                    help.Text &= "这种程度的力量没什么大问题吧"
                ElseIf AllYukoV < Int(SouNK * 0.8) Then
                    help.Text &= "至少目前稍微有些美中不足"
                Else
                    help.Text &= "非常一般般的勇者啊"
                End If
                help.Text &= Constants.vbNewLine

                ' Column 1 chooses the second line; any other value adds nothing, but the line
                ' break is still appended.
                Select Case Clist.SelectedItems(0).SubItems(1).Text
                    Case "一年生"
                        help.Text &= "为了今后成为真正的勇者培育吧"
                    Case "受入留学"
                        Dim YukoKuni As Integer
                        Select Case Clist.SelectedItems(0).SubItems(2).Text
                            Case "人间"
                                YukoKuni = YukoN
                            Case "妖精"
                                YukoKuni = YukoY
                            Case "龙人"
                                YukoKuni = YukoR
                            Case "神龙"
                                YukoKuni = YukoS
                            Case "魔人"
                                YukoKuni = YukoM
                        End Select
                        ' Funding grows with elapsed months and the race factor. For example, Nen
                        ' 2, Tuki 3 and YukoKuni 1 give (24 + 3) * 5 * 2 / 2 = 135. A race not
                        ' listed above leaves YukoKuni at 0.
                        Dim Teikyo As Integer = Int((Val(MainForm.Nen.Text) * 12 + Val(MainForm.Tuki.Text)) * 5 * (YukoKuni + 1) / 2)
                        ' Str puts a leading space before a non-negative number.
                        help.Text &= "让这勇者接收留学，每个月能有" & Str(Teikyo) & "左右的资金提供"
                    Case "勇者新人"
                        help.Text &= "还很年轻，所以期待将来吧"
                    Case "勇者老将"
                        help.Text &= "今后的成长期待的是不靠谱吧"
                End Select
                help.Text &= Constants.vbNewLine
                ' The melee rating averages columns 3 and 4.
                Dim KinAll = Int((YukoV(0) + YukoV(1)) / 2)
                If KinAll > Int(KinNK * 1.5) Then
                    help.Text &= "近战能力是压倒性的！"
                ElseIf KinAll > Int(KinNK * 1.3) Then
                    help.Text &= "近战能力相当出色"
                ElseIf KinAll < Int(KinNK / 2) Then
                    help.Text &= "近战能力完全不能期待啊"
                ElseIf KinAll < Int(KinNK * 0.8) Then
                    help.Text &= "近战能力很低啊"
                Else
                    help.Text &= "近战能力很平凡"
                End If
                help.Text &= Constants.vbNewLine
                ' Column 4 (YukoV(1)) is used again here, so it counts toward both the melee and
                ' the exploration ratings.
                Dim TanAll = Int((YukoV(2) + YukoV(1)) / 2)
                If TanAll > Int(TanNK * 1.5) Then
                    help.Text &= "迷宫探索能力是压倒性的！"
                ElseIf TanAll > Int(TanNK * 1.3) Then
                    help.Text &= "迷宫探索能力相当出色"
                ElseIf TanAll < Int(TanNK / 2) Then
                    help.Text &= "迷宫探索能力完全不能期待啊"
                ElseIf TanAll < Int(TanNK * 0.8) Then
                    help.Text &= "迷宫探索能力很低啊"
                Else
                    help.Text &= "迷宫探索能力很平凡"
                End If
                help.Text &= Constants.vbNewLine
                ' The magic rating averages columns 6 and 7; no line break follows this last line.
                Dim MaAll = Int((YukoV(3) + YukoV(4)) / 2)
                If MaAll > Int(MaNK * 1.5) Then
                    help.Text &= "魔术战斗能力是压倒性的！"
                ElseIf MaAll > Int(MaNK * 1.3) Then
                    help.Text &= "魔术战斗能力相当出色"
                ElseIf MaAll < Int(MaNK / 2) Then
                    help.Text &= "魔术战斗能力是完全不能期待啊"
                ElseIf MaAll < Int(MaNK * 0.8) Then
                    help.Text &= "魔术战斗能力很低啊"
                Else
                    help.Text &= "魔术战斗能力很平凡"
                End If

            End If
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' mciSendString writes the status into this 255-character buffer; the null characters it
        ' leaves are removed on the next step.
        Dim retValue As String = New String(" "c, 255)
        Dim result As Integer

        Dim sCommand As String
        sCommand = FolderName & BGMName & ""
        mciSendString("status MySound mode", retValue, Len(retValue), 0)
        Dim Naiyo As String
        Naiyo = Replace(retValue, vbNullChar, "")
        sCommand = "close MySound"
        ' Closing the alias stops the music when this form closes.
        result = mciSendString(sCommand, "", 0, 0)

        Dim OwnedForm As Form
        ' Owned forms are closed before Title.
        For Each OwnedForm In Me.OwnedForms
            OwnedForm.Close()
        Next

        Title.Close()

    End Sub

End Class
