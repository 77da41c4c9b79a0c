' Each MidiTimer tick asks MCI for the position of the device aliased MySound; when it equals
' midiLength, the track is sought back to the start and played again, so it loops.
Partial Public Class Kanyu

#Region "音樂播放器"
    '=============================================================================================
    '   播放器部分的副程式
    '=============================================================================================

    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MidiTimer.Tick

        Dim strCmd As String
        Dim sngmidiPosition As Double
        '現在時間
        strCmd = "status MySound position"
        mciSendString(strCmd, Buffer, Len(Buffer), 0)
        ' Val takes the leading number from the reply in Buffer, or 0 if there is none.
        sngmidiPosition = Val(Buffer)
        ' The restart needs an exact match, so it happens only when a tick reads the position as
        ' exactly midiLength.
        If sngmidiPosition = midiLength Then
            '起始播放
            Dim mcistring As String
            ' replay the track
            mcistring = "seek MySound to start"
            mciSendString(mcistring, "", 0, 0)
            '播放midi
            mcistring = "play MySound"
            mciSendString(mcistring, "", 0, 0)
        End If
    End Sub

#End Region

End Class
