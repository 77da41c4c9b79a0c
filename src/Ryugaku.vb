''' <summary>
''' 留学要请: sends a student to study at another nation's school. Keika grows a 留学中 student
''' from the school of RyuKuni and charges the cost; the month end brings a third-year home.
''' </summary>
Public Class Ryugaku
    Dim PH As PAVG = New PAVG
    Dim Sorter As FileSorter

    Private Sub Ryugaku_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        MidiTimer.Enabled = Me.Visible
        If Me.Visible = True Then
            ' The host nations are the four other than the player's own, spelt as KuniL spells them.
            Kuniitiran.Items.Clear()
            For Each Kuni As String In New String() {"人間国", "妖精国", "竜人国", "神龙国", "魔人国"}
                If Kuni <> MainForm.KuniL.Text Then Kuniitiran.Items.Add(Kuni)
            Next
            ListH()
        Else
            Sorter.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Lists the healthy named students, the only heroes who can go abroad.
    ''' </summary>
    Private Sub ListH()
        Dim c As Integer = 0
        Clist.Items.Clear()
        For PC As Integer = 1 To Val(SyukuLV) * 20
            Select Case CData(PC).States
                Case "一年生", "二年生", "三年生"
                    If CData(PC).Name <> "" AndAlso CData(PC).States2 = "健康" Then
                        PH.ParaH(Clist, PC, c)
                        c += 1
                    End If
            End Select
        Next
        Sorter = New FileSorter(Clist)
    End Sub

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        Dim ID As New NameGet
        Dim PC As Integer
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        If Clist.SelectedItems.Count = 0 OrElse Kuniitiran.SelectedItems.Count = 0 Then
            MsgBox("请从名单选择学生及留学国家", MsgBoxStyle.OkOnly, "不选择")
        Else
            PC = ID.GetID(Clist.SelectedItems(0).SubItems(0).Text)
            ' Gakunen stays: it brings the student back to the right year.
            CData(PC).States = "留学中"
            CData(PC).RyuKuni = Kuniitiran.SelectedItem
            CData(PC).RyuKikan = False
            MsgBox(CData(PC).Name & "去" & CData(PC).RyuKuni & "留学了", MsgBoxStyle.OkOnly, "留学要请")
            Sorter.Dispose()
            ListH()
        End If
    End Sub

    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter, Modoru.MouseEnter
        sender.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave, Modoru.MouseLeave
        sender.BackColor = Color.Black
    End Sub

    Private Sub Modoru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' Showing MainForm runs its JininCheck, so the 留学中 count shows the change.
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub

    Private Sub Clist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged, Kuniitiran.SelectedIndexChanged
        If sender.SelectedItems.Count <> 0 Then My.Computer.Audio.Play(FolderName & "cursor33.wav")
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        Clist.BeginUpdate()
        Sorter.Execute(e.Column, 1, 12)
        Clist.EndUpdate()
    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        If Val(Buffer) = midiLength Then
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    Private Sub Ryugaku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        mciSendString("close MySound", "", 0, 0)
        For Each f As Form In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub
End Class
