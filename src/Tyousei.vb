''' <summary>
''' Shows one status row per nation: the VisibleChanged handler fills each row's "有"/"无" labels and
''' a count from KinKyuT and KinKanT, then overwrites the own-nation row, chosen by
''' MainForm.KuniL.Text, from KinKyu and KinKan. The same handler turns MidiTimer on while the form
''' is shown and off while it is hidden, and the timer restarts the MCI alias "MySound" when
''' playback reaches midiLength. Kakunin returns to MainForm at this form's position, and closing
''' the form closes MySound, the owned forms and Title.
''' </summary>
Public Class Tyousei
    Private Sub Tyousei_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Kakunin_Click hides this form, which lands here and stops the position polling until the
        ' form is shown again.
        If Me.Visible Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        ' The labels are rebuilt on every show, so they reflect KinKyuT and KinKanT as they stand
        ' at that moment.
        If Me.Visible Then
            Dim i As Integer
            For i = 0 To 4
                ' A zero in column 0 means "无" with a count of 0, and any other value shows "有"
                ' plus that value; for example KinKyuT(2, 0) = 3 gives KyouR "有" and KyouKR "3".
                ' Index i picks the labels: 0 N, 1 Y, 2 R, 3 S, 4 M.
                Select Case KinKyuT(i, 0)
                    Case 0
                        Select Case i
                            Case 0
                                KyouN.Text = "无"
                                KyouKN.Text = 0
                            Case 1
                                KyouY.Text = "无"
                                KyouKY.Text = 0
                            Case 2
                                KyouR.Text = "无"
                                KyouKR.Text = 0
                            Case 3
                                KyouS.Text = "无"
                                KyouKS.Text = 0
                            Case 4
                                KyouM.Text = "无"
                                KyouKM.Text = 0
                        End Select

                    Case Else
                        Select Case i
                            Case 0
                                KyouN.Text = "有"
                                KyouKN.Text = KinKyuT(i, 0)
                            Case 1
                                KyouY.Text = "有"
                                KyouKY.Text = KinKyuT(i, 0)
                            Case 2
                                KyouR.Text = "有"
                                KyouKR.Text = KinKyuT(i, 0)
                            Case 3
                                KyouS.Text = "有"
                                KyouKS.Text = KinKyuT(i, 0)
                            Case 4
                                KyouM.Text = "有"
                                KyouKM.Text = KinKyuT(i, 0)
                        End Select

                End Select
                ' KinKanT(i) sets only the KanYou label of the same row and has no count.
                If KinKanT(i) = False Then
                    Select Case i
                        Case 0
                            KanYouN.Text = "无"
                        Case 1
                            KanYouY.Text = "无"
                        Case 2
                            KanYouR.Text = "无"
                        Case 3
                            KanYouS.Text = "无"
                        Case 4
                            KanYouM.Text = "无"
                    End Select

                Else
                    Select Case i
                        Case 0
                            KanYouN.Text = "有"
                        Case 1
                            KanYouY.Text = "有"
                        Case 2
                            KanYouR.Text = "有"
                        Case 3
                            KanYouS.Text = "有"
                        Case 4
                            KanYouM.Text = "有"
                    End Select
                End If
            Next i

            '自国
            Dim jikoku As String
            ' Only an exact match with one of the five names below changes a row; any other text
            ' leaves every row as the loop filled it.
            jikoku = MainForm.KuniL.Text

            ' These branches must run after the loop, because they overwrite the own nation's row
            ' with the KinKyu and KinKan flags.
            If jikoku = "人間国" Then
                If KinKyu Then
                    KyouN.Text = "有"
                Else
                    KyouN.Text = "无"
                End If
                ' The count the loop wrote stays in the label but is hidden, since KinKyu is only
                ' a flag with no count.
                KyouKN.Visible = False
                If KinKan Then
                    KanYouN.Text = "有"
                Else
                    KanYouN.Text = "无"
                End If
            ElseIf jikoku = "妖精国" Then
                If KinKyu Then
                    KyouY.Text = "有"
                Else
                    KyouY.Text = "无"
                End If
                KyouKY.Visible = False
                If KinKan Then
                    KanYouY.Text = "有"
                Else
                    KanYouY.Text = "无"
                End If
            ElseIf jikoku = "竜人国" Then
                If KinKyu Then
                    KyouR.Text = "有"
                Else
                    KyouR.Text = "无"
                End If
                KyouKR.Visible = False
                If KinKan Then
                    KanYouR.Text = "有"
                Else
                    KanYouR.Text = "无"
                End If
            ElseIf jikoku = "神龙国" Then
                If KinKyu Then
                    KyouS.Text = "有"
                Else
                    KyouS.Text = "无"
                End If
                KyouKS.Visible = False
                If KinKan Then
                    KanYouS.Text = "有"
                Else
                    KanYouS.Text = "无"
                End If
            ElseIf jikoku = "魔人国" Then
                If KinKyu Then
                    KyouM.Text = "有"
                Else
                    KyouM.Text = "无"
                End If
                KyouKM.Visible = False
                If KinKan Then
                    KanYouM.Text = "有"
                Else
                    KanYouM.Text = "无"
                End If
            End If

        End If
    End Sub

    Private Sub Kakunin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kakunin.Click
        ' FolderName is joined directly to the file name, so it must end with a path separator.
        My.Computer.Audio.Play(FolderName + "cursor33.wav")
        MainForm.Show()
        ' Placing MainForm at this form's Location makes the switch look like one window.
        MainForm.Location = Location
        Me.Hide()
    End Sub

    Private Sub Kakunin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseEnter
        ' Gray on entry and black on MouseLeave give the hover highlight, and the sound plays on
        ' each entry.
        Kakunin.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName + "push55.wav")
    End Sub

    Private Sub Kakunin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseLeave
        Kakunin.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Val reads the leading number in Buffer and stops at the first character it cannot read, so
    ''' "5230" followed by padding gives 5230. Only an exact match with midiLength triggers the seek
    ''' to the start and the replay.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim midiPos As Double
        '現在の演奏位置を取り出す
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        '取り出した値を文字型から数値型に変換する
        midiPos = Val(Buffer)
        'この値が予め取得しておいたMIDIファイルの再生時間と等しいかどうか調べる
        If midiPos = midiLength Then
            '等しいならば演奏位置をMIDIの最初に巻き戻す
            mciSendString("seek MySound to start", "", 0, 0)
            '再度演奏開始
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    '閉じる時の処理
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim bgm As String = FolderName + BGMName 'セットする文字列
        '値を取得するための文字列(255文字固定)
        Dim Buff1 As New String(" ", 255)
        Dim Buff2 As String

        ' The mode is read into a fixed 255-character buffer, and the next line strips the NUL
        ' characters left in it.
        mciSendString("status MySound mode", Buff1, Len(Buff1), 0)
        Buff2 = Replace(Buff1, ControlChars.NullChar, "")

        ' Once the alias is closed, mciSendString calls that name MySound no longer reach an open
        ' device.
        mciSendString("close MySound", "", 0, 0)

        'フォームをすべて閉じる
        Dim f As Form
        ' Closing the owned forms and then Title makes closing this form also close those windows.
        For Each f In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub

End Class
