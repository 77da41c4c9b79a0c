''' <summary>
''' Shows the player's funds and each nation's fame, friendliness and school values from shared
''' variables, and lets the player tick aid checkboxes whose amounts add up in the EnjyoK label.
''' Each time the form becomes visible it refreshes those labels, hides the controls for the nation
''' named in MainForm.KuniL, works out each aid amount and adds any boxes that are already ticked.
''' After that, one CheckedChanged handler keeps the total in step. While the form is visible a
''' timer restarts the MCI sound aliased MySound when it reaches its end, and closing the form
''' closes that sound, the owned forms and Title.
''' </summary>
Public Class Enjyo

    ''' <summary>
    ''' Holds whichever aid checkbox raised the latest CheckedChanged event.
    ''' </summary>
    Dim Btn As CheckBox

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click

        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        MainForm.Show()
        ' Puts MainForm where this form sat, so switching screens keeps the same position.
        MainForm.Location = Location()
        Me.Hide()

    End Sub

    Private Sub Ryosyo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub


    Private Sub Enjyo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim NameStr As String

        ' The music-loop timer runs only while this form is shown.
        If Me.Visible Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        If Me.Visible Then

            ZSikin.Text = Sikin
            '名声
            Nmeisei.Text = MeiseiN
            Ymeisei.Text = MeiseiY
            Rmeisei.Text = MeiseiR
            Smeisei.Text = MeiseiS
            Mmeisei.Text = MeiseiM
            '友好度
            Nyuko.Text = YukoN
            Yyuko.Text = YukoY
            Ryuko.Text = YukoR
            Syuko.Text = YukoS
            Myuko.Text = YukoM
            '学校
            Ngakuhyou.Text = GakuhyouN
            Ygakuhyou.Text = GakuhyouY
            Rgakuhyou.Text = GakuhyouR
            Sgakuhyou.Text = GakuhyouS
            Mgakuhyou.Text = GakuhyouM

            ' The total starts again at zero on every show, so ticked boxes are not counted twice
            ' when it is re-summed below.
            EnjyoK.Text = 0


            ' The player's own nation gets no aid box and no friendliness label.
            NameStr = MainForm.KuniL.Text
            Select Case NameStr
                Case "人間国"
                    Nenjyo.Visible = False
                    Nyuko.Visible = False
                Case "妖精国"
                    Yenjyo.Visible = False
                    Yyuko.Visible = False
                Case "竜人国"
                    Renjyo.Visible = False
                    Ryuko.Visible = False
                Case "神龙国"
                    Senjyo.Visible = False
                    Syuko.Visible = False
                Case "魔人国"
                    Menjyo.Visible = False
                    Myuko.Visible = False

            End Select

            '援助金人間
            If YukoN <= 10 Then
                ' Friendliness of 10 or less gives a flat 1000, and higher values give the square
                ' times 10. For example, 15 gives 225 × 10 = 2250, and 11 gives 1210.
                Nenjyo.Text = 1000
            Else
                Nenjyo.Text = (YukoN ^ 2) * 10
            End If

            ' Writing Text does not fire CheckedChanged, so a box that is already ticked must be
            ' added here by hand.
            If Nenjyo.Checked = True Then
                EnjyoK.Text = Val(EnjyoK.Text) + Val(Nenjyo.Text)
            End If

            '援助金妖精
            If YukoY <= 10 Then
                Yenjyo.Text = 1000
            Else
                Yenjyo.Text = (YukoY ^ 2) * 10
            End If
            If Yenjyo.Checked = True Then
                EnjyoK.Text = Val(EnjyoK.Text) + Val(Yenjyo.Text)
            End If

            '援助金竜人
            If YukoR <= 10 Then
                Renjyo.Text = 1000
            Else
                Renjyo.Text = (YukoR ^ 2) * 10
            End If
            If Renjyo.Checked = True Then
                EnjyoK.Text = Val(EnjyoK.Text) + Val(Renjyo.Text)
            End If

            '援助金神龙
            If YukoS <= 10 Then
                Senjyo.Text = 1000
            Else
                Senjyo.Text = (YukoS ^ 2) * 10
            End If
            If Senjyo.Checked = True Then
                EnjyoK.Text = Val(EnjyoK.Text) + Val(Senjyo.Text)
            End If

            '援助金魔人
            If YukoM <= 10 Then
                Menjyo.Text = 1000
            Else
                Menjyo.Text = (YukoM ^ 2) * 10
            End If
            If Menjyo.Checked = True Then
                EnjyoK.Text = Val(EnjyoK.Text) + Val(Menjyo.Text)
            End If
        End If
    End Sub
    Private Sub Nenjyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nenjyo.CheckedChanged, Senjyo.CheckedChanged, Renjyo.CheckedChanged, Yenjyo.CheckedChanged, Menjyo.CheckedChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        ' sender is one of the five aid checkboxes. Ticking adds the amount in its Text and
        ' unticking takes off the same amount.
        Btn = sender
        If Btn.Checked Then
            EnjyoK.Text = Val(EnjyoK.Text) + Val(Btn.Text)
        Else
            EnjyoK.Text = Val(EnjyoK.Text) - Val(Btn.Text)
        End If

    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim PosTion As Double

        ' The MCI reply is written into the shared Buffer string, and Val reads the leading number
        ' from it.
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        PosTion = Val(Buffer)
        ' The sound restarts only when the reported position exactly equals midiLength.
        If PosTion = midiLength Then
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Str As String
        Dim Mode As String
        Dim Frm As Form

        ' MCI writes into a buffer that already has space in it, so the string is padded to 255
        ' characters and its null characters are removed afterwards.
        Str = Space(255)
        mciSendString("status MySound mode", Str, Len(Str), 0)
        Mode = Replace(Str, vbNullChar, "")
        mciSendString("close MySound", "", 0, 0)

        ' Closes the forms this one owns, then Title.
        For Each Frm In Me.OwnedForms
            Frm.Close()
        Next

        Title.Close()

    End Sub

End Class
