''' <summary>
''' Lists characters who can be sent out for emergency nursing, dispatches them to a chosen country
''' or recalls them, shows a reward figure for the chosen country, and keeps the background music
''' looping. Showing the form starts the music timer, refills Clist and builds a new Sorter over it;
''' hiding it stops the timer and disposes that Sorter. Clist_ColumnClick depends on Sorter, so
''' sorting works only after the form has been shown once. Ryosyo_Click updates the shared CData
''' records and removes each handled row. Closing the form closes the MCI device, its owned forms
''' and Title.
''' </summary>
Public Class Kango
    ''' <summary>
    ''' Adds one row to Clist for a character, given the character's CData index and the row number.
    ''' </summary>
    Dim PH As PAVG = New PAVG
    Dim Sorter As FileSorter

    Private Sub Kango_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim c, PC As Integer
        Dim Htemp As Boolean

        ' The music loop is polled only while the form is on screen.
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        c = 0
        PC = 1
        Htemp = False

        If Me.Visible = True Then
            HousyuL.Text = 0
            Clist.Items.Clear()

            ' Scans CData from index 1 to Val(SyukuLV)*20. For example, SyukuLV "3" checks slots 1
            ' to 60. Because the test is at the loop's end, slot 1 is checked even when that limit
            ' is 0.
            Do
                Htemp = False
                ' Htemp flags an exclusion. A record is excluded if its name is empty, its States
                ' is one of the listed values, it fills a PTM1 or PTM2 slot of SPTData(0) or
                ' SPTData(1), or its States2 is not the single accepted value.
                If CData(PC).Name = "" Then Htemp = True
                If CData(PC).States = "任务中" Or CData(PC).States = "一年生" _
                  Or CData(PC).States = "二年生" Or CData(PC).States = "三年生" _
                  Or CData(PC).States = "留学中" Or CData(PC).States = "受入留学" _
                  Or CData(PC).States = "教师" Then
                    Htemp = True
                End If
                If PC = SPTData(0).PTM1 Or PC = SPTData(0).PTM2 _
                Or PC = SPTData(1).PTM1 Or PC = SPTData(1).PTM2 Then
                    Htemp = True
                End If
                If CData(PC).States2 <> "健康" Then Htemp = True
                ' A record is listed only if it is not excluded and SK2 or SK3 holds the required
                ' skill. c then advances, so rows are numbered 0, 1, 2 and so on.
                If (CData(PC).SK2 <> "医療知識" And CData(PC).SK3 <> "医療知識") Or Htemp = True Then
                Else
                    PH.ParaH(Clist, PC, c)
                    c += 1
                End If
                PC += 1
            Loop Until PC > Val(SyukuLV) * 20

            ' Built after the list is filled, so it sees the full set of rows.
            Sorter = New FileSorter(Clist)
        Else
            ' Disposes the Sorter made on the last show, so this step assumes the form was shown
            ' before.
            Sorter.Dispose()
        End If
    End Sub

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        Dim PC, f, SelectedC As Integer
        Dim Htemp As Boolean

        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        If Me.Kuniitiran.SelectedItems.Count = 0 OrElse Me.Clist.SelectedItems.Count = 0 Then
            MsgBox("请从名单选择勇者及国家", MsgBoxStyle.OkOnly, "不选择")
        Else
            ' The count is saved first because each removal shrinks SelectedItems. The saved count
            ' decides between a message per character and one summary message.
            SelectedC = Me.Clist.SelectedItems.Count
            ' Runs once per originally selected row but always reads SelectedItems(0). Removing
            ' the handled row brings the next selected row to the front.
            For f = 0 To Me.Clist.SelectedItems.Count - 1
                If Clist.SelectedItems(0).SubItems(1).Text = "看护派遣" Then
                    PC = 0
                    Htemp = False
                    ' Searches CData from index 0 for the first record with this name. The loop
                    ' has no upper bound, so the name must exist in CData.
                    Do
                        If CData(PC).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                            Htemp = True

                            ' A recall only sets KanKikan and leaves States as it is.
                            CData(PC).KanKikan = True
                            If SelectedC = 1 Then
                                MsgBox(CData(PC).Name & "让紧急看护回来", MsgBoxStyle.OkOnly, "紧急看护归还")
                            End If
                            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
                        Else
                            PC += 1
                        End If
                    Loop Until Htemp = True
                ElseIf Clist.SelectedItems(0).SubItems(1).Text = "待机中" And Kuniitiran.SelectedItems.Count = 0 Then
                    MsgBox("请从国家列表选择派遣国", MsgBoxStyle.OkOnly, "派遣国不选择")
                ElseIf Clist.SelectedItems(0).SubItems(1).Text = "待机中" And Kuniitiran.SelectedItems.Count <> 0 Then
                    PC = 0
                    Htemp = False
                    Do
                        If CData(PC).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                            Htemp = True

                            ' Writes the same status text the column check at the top of the loop
                            ' looks for, records the country and starts KanTurn at 1.
                            CData(PC).States = "看护派遣"
                            CData(PC).KanKuni = Kuniitiran.SelectedItem
                            CData(PC).KanTurn = 1
                            If SelectedC = 1 Then
                                MsgBox(CData(PC).Name + "把" + Kuniitiran.SelectedItem + "紧急看护员派遣", MsgBoxStyle.OkOnly, "紧急看护派遣")
                            End If
                            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
                        Else
                            PC += 1
                        End If
                    Loop Until Htemp = True

                End If
            Next
            ' With several rows selected, the per-character messages are skipped and this one
            ' message is shown instead.
            If SelectedC > 1 Then
                MsgBox("让派遣勇者看护，看护归来", MsgBoxStyle.OkOnly, "多人看护派遣")
            End If
        End If
    End Sub

    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        ' Hover highlight with a sound; MouseLeave restores black.
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub

    Private Sub Modoru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' Opens MainForm at this form's position before hiding. Hiding raises VisibleChanged,
        ' which stops the timer and disposes Sorter.
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub

    Private Sub Modoru_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseEnter
        My.Computer.Audio.Play(FolderName & "push55.wav")
        Modoru.BackColor = Color.Gray
    End Sub

    Private Sub Modoru_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseLeave
        Modoru.BackColor = Color.Black
    End Sub

    Private Sub Kuniitiran_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kuniitiran.SelectedIndexChanged
        If Kuniitiran.SelectedItems.Count = 0 Then Exit Sub
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' Reward = (years × 12 + month) × 3 × the country's factor. For example, Nen 2 and Tuki 5
        ' give 29 months, so 87 × the factor. Any other selection leaves the label unchanged.
        If Kuniitiran.SelectedItem = "人間国" Then
            HousyuL.Text = ((Val(MainForm.Nen.Text) * 12) + Val(MainForm.Tuki.Text)) * 3 * YukoN
        ElseIf Kuniitiran.SelectedItem = "妖精国" Then
            HousyuL.Text = ((Val(MainForm.Nen.Text) * 12) + Val(MainForm.Tuki.Text)) * 3 * YukoY
        ElseIf Kuniitiran.SelectedItem = "竜人国" Then
            HousyuL.Text = ((Val(MainForm.Nen.Text) * 12) + Val(MainForm.Tuki.Text)) * 3 * YukoR
        ElseIf Kuniitiran.SelectedItem = "神龙国" Then
            HousyuL.Text = ((Val(MainForm.Nen.Text) * 12) + Val(MainForm.Tuki.Text)) * 3 * YukoS
        ElseIf Kuniitiran.SelectedItem = "魔人国" Then
            HousyuL.Text = ((Val(MainForm.Nen.Text) * 12) + Val(MainForm.Tuki.Text)) * 3 * YukoM
        End If
    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim temp, temp2 As String
        Dim play_len As Double
        ' Reads the playback position of the MCI alias MySound into Buffer. When it equals
        ' midiLength exactly, playback seeks to the start and plays again, so the music loops.
        temp = "status MySound position"
        mciSendString(temp, Buffer, Len(Buffer), 0)
        play_len = Val(Buffer)
        If play_len = midiLength Then
            temp = "seek MySound to start"
            temp2 = ""
            mciSendString(temp, temp2, 0, 0)
            temp2 = "play MySound"
            temp = ""
            mciSendString(temp2, temp, 0, 0)
        End If
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        ' Repainting is suspended while Sorter reorders the rows.
        Clist.BeginUpdate()
        Sorter.Execute(e.Column, 1, 12)
        Clist.EndUpdate()
    End Sub

    Private Sub Clist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        ' The event also fires when the selection is cleared, so the sound plays only when
        ' something is selected.
        If Me.Clist.SelectedItems.Count = 0 Then
        Else

            My.Computer.Audio.Play(FolderName & "cursor33.wav")
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim tempText As String
        Dim OwnedForm As Form
        tempText = FolderName
        Dim Buf As String = New String(" "c, 255)
        tempText = tempText + BGMName
        Dim pResult As String
        ' Queries the device mode and then closes MySound, which stops the music before the owned
        ' forms and Title are closed.
        mciSendString("status MySound mode", Buf, Len(Buf), 0)
        pResult = Replace(Buf, vbNullChar, "")
        mciSendString("close MySound", "", 0, 0)

        For Each OwnedForm In Me.OwnedForms
            OwnedForm.Close()
        Next
        Title.Close()
    End Sub
End Class
