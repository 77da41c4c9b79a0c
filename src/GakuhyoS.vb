Public Class GakuhyoS
    ''' <summary>
    ''' Hiding rather than closing keeps this form and its state alive and fires VisibleChanged,
    ''' which stops MidiTimer; MainForm is moved to this form's position so the window appears not
    ''' to jump.
    ''' </summary>
    Private Sub Kakunin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kakunin.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The hover highlight set here is undone by MouseLeave, which restores black.
    ''' </summary>
    Private Sub Kakunin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseEnter
        Kakunin.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Kakunin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseLeave
        Kakunin.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' MidiTimer runs only while this form is visible, so the music-looping check stops whenever
    ''' the form is hidden.
    ''' </summary>
    Private Sub GakuhyoS_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
        If Me.Visible = True Then
            Nkinri.Text = GKinriN
            Nkinjitu.Text = GKinjituN
            NMari.Text = GMariN
            Nmajitu.Text = GMajituN
            Ntan.Text = GTangakuN

            Ykinri.Text = GKinriY
            Ykinjitu.Text = GKinjituY
            Ymari.Text = GMariY
            Ymajitu.Text = GMajituY
            Ytan.Text = GTangakuY

            Rkinri.Text = GKinriR
            Rkinjitu.Text = GKinjituR
            Rmari.Text = GMariR
            Rmajitu.Text = GMajituR
            Rtan.Text = GTangakuR

            Skinri.Text = GKinriS
            Skinjitu.Text = GKinjituS
            Smari.Text = GMariS
            Smajitu.Text = GMajituS
            Stan.Text = GTangakuS

            Mkinri.Text = GKinriM
            Mkinjitu.Text = GKinjituM
            Mmari.Text = GMariM
            Mmajitu.Text = GMajituM
            Mtan.Text = GTangakuM

            ' Array.Sort(a, b) sorts the values ascending and reorders the names in step, so each
            ' name stays paired with its value; equal values may come out in any order.
            Dim a(4) As Long
            a(0) = GakuhyouN
            a(1) = GakuhyouY
            a(2) = GakuhyouR
            a(3) = GakuhyouS
            a(4) = GakuhyouM
            Dim b(4) As String
            b(0) = "人間国"
            b(1) = "妖精国"
            b(2) = "竜人国"
            b(3) = "神龙国"
            b(4) = "魔人国"

            Array.Sort(a, b)
            Dim PName As String
            ' j walks the sorted arrays from the end, so GH1/GHK1 get the largest value, e.g. a =
            ' {30,10,50,20,40} shows 50, 40, 30, 20, 10 with their names.
            Dim j As Integer = 4
            Dim i As Integer
            For i = 1 To 5
                PName = "GH" & i
                ' The label is found by name among the form's direct child controls.
                Me.Controls(PName).Text = a(j)
                PName = "GHK" & i
                Me.Controls(PName).Text = b(j)
                j = j - 1
            Next i

        End If
    End Sub
    ''' <summary>
    ''' Polls the MCI position and restarts "MySound" from the start when it equals midiLength
    ''' exactly, which loops the background music.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim TmpStr As String
        Dim midiPos As Double = 0

        TmpStr = "status MySound position"

        mciSendString(TmpStr, Buffer, Len(Buffer), 0)

        midiPos = Val(Buffer)

        If midiPos = midiLength Then
            TmpStr = "seek MySound to start"
            mciSendString(TmpStr, "", 0, 0)

            TmpStr = "play MySound"
            mciSendString(TmpStr, "", 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' The MCI device is closed before the owned forms and Title are closed.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim TmpStr1, TmpStr2 As String
        Dim TmpStr3 As String
        TmpStr2 = FolderName & BGMName
        TmpStr1 = Space(255)
        mciSendString("status MySound mode", TmpStr1, Len(TmpStr1), 0)
        TmpStr3 = Replace(TmpStr1, vbNullChar, "")
        mciSendString("close MySound", "", 0, 0)
        Dim f As Form
        For Each f In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub
End Class
