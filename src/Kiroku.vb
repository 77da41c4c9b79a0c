''' <summary>
''' A form whose Ryosyo control switches back to MainForm at this form's screen position, turning
''' gray and playing a sound on hover. While the form is visible, a timer polls the MCI device
''' aliased MySound and restarts it when its position reaches midiLength. Closing the form closes
''' that device, every owned form, and Title.
''' </summary>
Public Class Kiroku

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        MainForm.Show()
        ' MainForm takes this form's location so the window appears not to move.
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub
    Private Sub Ryosyo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim Pos As Double
        ' MCI writes the position as text into Buffer, and Val reads its leading number, so "5000"
        ' becomes 5000.
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        Pos = Val(Buffer)
        '曲が終了時に先頭へループ
        If (Pos = midiLength) Then
            ' Seeking first makes the following play start from the beginning.
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub


    Private Sub Kiroku_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Polling runs only while the form is shown.
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
    End Sub
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'すべてのウィンドウを閉じる
        Dim tMidiName As String
        Dim OwnedForm As Form
        Dim tMidiPath As String = FolderName
        tMidiName = Space(255)
        tMidiPath &= BGMName
        Dim tMidiMode As String
        ' MCI fills the 255-space buffer, and the Replace on the next line strips any null
        ' characters.
        mciSendString("status MySound mode", tMidiName, Len(tMidiName), 0)
        tMidiMode = Replace(tMidiName, Chr(0), "")
        mciSendString("close MySound", "", 0, 0)
        ' Each owned form is closed before Title is closed.
        For Each OwnedForm In Me.OwnedForms
            OwnedForm.Close()
        Next
        '終了したら、すべてアプリケーションを終了する
        Title.Close()

    End Sub
End Class
