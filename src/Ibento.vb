''' <summary>
''' Shows a form whose Ryosyo button leads back to MainForm or Kanyu, and whose appearance settles
''' per-round values. Each time it becomes visible, it recounts the roster into MainForm's labels,
''' opens and plays the BGM through the MCI alias MySound, applies income minus expense to Sikin,
''' and adds exploration results to the globals of the nation shown in MainForm.KuniL. MidiTimer
''' uses the track length stored at that point to restart playback. Closing the form closes the
''' alias, every owned form and Title.
''' </summary>
Public Class Ibento

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click

        My.Computer.Audio.Play(FolderName & "cursor33.wav")    '効果音再生

        ' Neither panel showing sends the player to MainForm after a recount; otherwise Kanyu
        ' opens. Both branches hide all six panels, so the next display starts with none of them
        ' open.
        If SinyuH.Visible = False And RyuukeH.Visible = False Then

            JininCheck()
            SinyuH.Visible = False
            RyuukeH.Visible = False
            RyuKikanH.Visible = False
            KinKanH.Visible = False
            KinKyuH.Visible = False
            SisetuH.Visible = False
            MainForm.Show()
            ' The next form takes this form's position, so the window appears to stay in place.
            MainForm.Location = Me.Location
            Me.Hide()

        Else

            SinyuH.Visible = False
            RyuukeH.Visible = False
            RyuKikanH.Visible = False
            KinKanH.Visible = False
            KinKyuH.Visible = False
            SisetuH.Visible = False
            Kanyu.Show()
            Kanyu.Location = Me.Location
            Me.Hide()
        End If
        

    End Sub

    ''' <summary>
    ''' Scans slots 1 to SyukuLV*20; with SyukuLV = 2 it checks 40 slots and shows 40 in WakuMax.
    ''' </summary>
    Sub JininCheck()

        Dim i, Max As Integer
        Dim Status As String

        '待機数カウント
        MainForm.WakuMax.Text = SyukuLV * 20
        ' Counters are reset to zero first, then each one is raised by reading its own Text back
        ' through Val.
        MainForm.Waku.Text = 0
        MainForm.Ninmu.Text = 0
        MainForm.Taiki.Text = 0
        MainForm.Gakusei.Text = 0
        MainForm.Ryugakutyu.Text = 0
        MainForm.Ukeire.Text = 0

        '最大人数を超過した余剰の人の対応　
        For i = 1 To SyukuLV * 20
            ' A slot with an empty Name counts as free. A filled slot whose status matches no Case
            ' still counts in Waku.
            If CData(i).Name <> "" Then
                MainForm.Waku.Text = Val(MainForm.Waku.Text) + 1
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

    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")    '効果音再生
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub

    Private Sub Ibento_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        Dim Cmd As String
        Dim FileName As String
        Dim Buf As String

        If Me.Visible = True Then

            ' Runs on every show, so MainForm's counts are current before the player returns to
            ' it.
            JininCheck()    '人数チェック
            '-----以下BGMの流し方-----
            FileName = FolderName & BGMName
            ' Later calls in this class refer to the file by the alias MySound, so it has to be
            ' opened before status or play is sent.
            Cmd = String.Format("open ""{0}"" alias MySound", FileName)    'Midiファイルを開く
            Buf = ""
            mciSendString(Cmd, Buf, 0, 0)
            Buf = "status MySound length"                                  'Midiファイルの大きさ
            mciSendString(Buf, Buffer, Len(Buffer), 0)
            ' midiLength is kept for MidiTimer_Tick, which compares the playback position against
            ' it.
            midiLength = Val(Buffer)
            Buf = "play MySound"
            Cmd = ""
            mciSendString(Buf, Cmd, 0, 0)                              'Midiファイルを再生
            MidiTimer.Enabled = True

            ' Applied every time the form becomes visible. For example, Sikin 1000 with Syunyu 300
            ' and Sisyutu 120 gives 1180, and that total is shown in Kurikosi.
            Sikin = Sikin + Val(Syunyu.Text)
            Sikin = Sikin - Val(Sisyutu.Text)
            Kurikosi.Text = Sikin

            help.SelectionStart = 0
            help.SelectionLength = 0

            '-----以下探索結果の正常処理-----
            Select Case MainForm.KuniL.Text
                Case "人間国"
                    BusouhyouN = BusouhyouN + Val(TanBuhyou.Text)
                    MajyutuhyouN = MajyutuhyouN + Val(TanMahyou.Text)
                Case "妖精国"
                    BusouhyouY = BusouhyouY + Val(TanBuhyou.Text)
                    MajyutuhyouY = MajyutuhyouY + Val(TanMahyou.Text)
                Case "竜人国"
                    BusouhyouR = BusouhyouR + Val(TanBuhyou.Text)
                    MajyutuhyouR = MajyutuhyouR + Val(TanMahyou.Text)
                Case "神龙国"
                    BusouhyouS = BusouhyouS + Val(TanBuhyou.Text)
                    MajyutuhyouS = MajyutuhyouS + Val(TanMahyou.Text)
                Case "魔人国"
                    BusouhyouM = BusouhyouM + Val(TanBuhyou.Text)
                    MajyutuhyouM = MajyutuhyouM + Val(TanMahyou.Text)
            End Select

        Else
            ' Hiding the form only stops the loop check; no MCI command is sent, so the current
            ' playback is left as it is.
            MidiTimer.Enabled = False
        End If

    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim Pos As Double
        Dim Buf As String

        '-----以下BGMの繰り返し-----
        Buf = "status MySound position"    'Midiファイルの現在位置を取得
        mciSendString(Buf, Buffer, Len(Buffer), 0)

        Pos = Val(Buffer)
        ' Playback restarts only when the reported position equals the stored length exactly. If
        ' so, it seeks to the start and plays again.
        If Pos = midiLength Then

            Buf = "seek MySound to start"
            mciSendString(Buf, "", 0, 0)
            Buf = "play MySound"
            mciSendString(Buf, "", 0, 0)
        End If

    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim FileName As String
        Dim Status As New String(Chr(32), 255)
        Dim Ret As String
        Dim Cmd As String
        Dim FormS As Form

        '以下BGMの終了処理
        FileName = FolderName & BGMName
        Cmd = "status MySound mode"
        mciSendString(Cmd, Status, Len(Status), 0)
        Ret = Replace(Status, Chr(0), "")
        ' Closing the alias frees the MySound name for the next open command.
        Cmd = "close MySound"
        mciSendString(Cmd, "", 0, 0)

        ' Owned forms are closed first, then Title.
        For Each FormS In Me.OwnedForms
            FormS.Close()
        Next
        Title.Close()

    End Sub
End Class
