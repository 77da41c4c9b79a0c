''' <summary>
''' A Windows Forms screen where the player ticks school events to schedule them. Each tick or
''' untick sets a flag in GG and adds or subtracts that event's cost in the Ghiyou text box, scaled
''' by KouteiLV squared. Hovering over an event shows its description in help, and moving over bare
''' form area shows the default hint. While the form is visible, a timer polls the MCI alias MySound
''' and restarts it at the end so the music loops. Ryosyo returns to MainForm, and closing the form
''' shuts the music device, the owned forms and Title.
''' </summary>
Public Class Gyouji
    ''' <summary>
    ''' Last check box that raised an event. It is shared by the CheckedChanged and MouseMove
    ''' handlers, and each handler overwrites it with its own sender.
    ''' </summary>
    Dim Btn As CheckBox
    ''' <summary>
    ''' Runs when this form closes. It asks MCI for the MySound mode, closes the MySound alias,
    ''' closes every owned form, and finally closes Title.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '音楽プレーヤーを閉じる
        Dim ret As String
        Dim f As Form
        Dim fileName As String = FolderName
        ' 255 spaces give mciSendString room to write its reply, and Len(ret) passes that
        ' capacity.
        ret = New [String](" "c, 255)
        fileName = fileName + BGMName
        Dim mode As String
        mciSendString("status MySound mode", ret, Len(ret), 0)
        ' The MCI reply is padded with null characters, so they are stripped to leave only the
        ' mode text.
        mode = Replace(ret, vbNullChar, "")
        mciSendString("close MySound", "", 0, 0)
        '委譲したフォームを閉じる
        For Each f In OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub
    ''' <summary>
    ''' Plays a click sound and opens MainForm at this form's screen position. This form is hidden
    ''' rather than closed, so the ticked boxes and the Ghiyou total stay for the next visit. Hiding
    ''' also raises VisibleChanged, which stops MidiTimer.
    ''' </summary>
    Private Sub Ryosyo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        My.Computer.Audio.Play(FolderName + "cursor33.wav")
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Hover feedback: the button turns gray with a sound on enter and goes back to black on leave.
    ''' </summary>
    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName + "push55.wav")
    End Sub
    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub
    ''' <summary>
    ''' One handler serves all 16 event check boxes. It adds the cost on check and subtracts the
    ''' same amount on uncheck, so a tick followed by an untick cancels out as long as KouteiLV has
    ''' not changed in between.
    ''' </summary>
    Private Sub Nyugaku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Nyugaku.CheckedChanged, Jizen.CheckedChanged, Senkyo.CheckedChanged, Ensoku.CheckedChanged, _
    ButaiC.CheckedChanged, Tyukan.CheckedChanged, Rinkan.CheckedChanged, Ryokou.CheckedChanged, Kimatu.CheckedChanged, _
    GakutaiC.CheckedChanged, JitaiC.CheckedChanged, MataiC.CheckedChanged, Kaihou.CheckedChanged, _
    TaiketuC.CheckedChanged, Itiniti.CheckedChanged, Kimo.CheckedChanged
        My.Computer.Audio.Play(FolderName + "cursor33.wav")
        Btn = CType(sender, CheckBox)
        ' The box is identified by its caption, not its name. If a caption is edited so it no
        ' longer matches a Case string exactly, no GG flag or cost changes for that box.
        Select Case Btn.Text
            Case "入学式"
                If Btn.Checked = True Then
                    ' Val parses the current text and returns 0 if the text isn't numeric. With
                    ' KouteiLV = 3, ticking this box adds 3^2 * 2000 = 18000, so a total of 5000
                    ' becomes 23000.
                    GG(0) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 2000
                Else
                    GG(0) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 2000
                End If
            ' Each event has a fixed GG slot, numbered 0 to 15 in the order of these Case
            ' branches. Other code reading GG relies on these indexes, so they must stay stable.
            Case "勇学会选举"
                If Btn.Checked = True Then
                    GG(1) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 1000
                Else
                    GG(1) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 1000
                End If
            Case "慈善清扫活动"
                If Btn.Checked = True Then
                    GG(2) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 500
                Else
                    GG(2) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 500
                End If
            Case "春游"
                If Btn.Checked = True Then
                    GG(3) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 1500
                Else
                    GG(3) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 1500
                End If
            Case "修学旅行"
                If Btn.Checked = True Then
                    GG(4) = True
                    ' This trip costs 4000 per level squared; at KouteiLV = 2 that adds 16000.
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 4000
                Else
                    GG(4) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 4000
                End If
            Case "一日迷宫体验"
                If Btn.Checked = True Then
                    GG(5) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 2000
                Else
                    GG(5) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 2000
                End If
            Case "林间学校"
                If Btn.Checked = True Then
                    GG(6) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 3000
                Else
                    GG(6) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 3000
                End If
            Case "试胆大会"
                If Btn.Checked = True Then
                    GG(7) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 1500
                Else
                    GG(7) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 1500
                End If
            Case "中间试验"
                If Btn.Checked = True Then
                    GG(8) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 1000
                Else
                    GG(8) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 1000
                End If
            Case "学校一般开放实施"
                If Btn.Checked = True Then
                    GG(9) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 3000
                Else
                    GG(9) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 3000
                End If
            Case "校内武术大赛"
                If Btn.Checked = True Then
                    GG(10) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 2000
                Else
                    GG(10) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 2000
                End If
            Case "校内魔法大赛"
                If Btn.Checked = True Then
                    GG(11) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 2000
                Else
                    GG(11) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 2000
                End If
            Case "校内竞走大赛"
                If Btn.Checked = True Then
                    GG(12) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 2000
                Else
                    GG(12) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 2000
                End If
            Case "合同勇学生大会"
                If Btn.Checked = True Then
                    GG(13) = True
                    ' One of the two most expensive events; at KouteiLV = 2 it adds 24000, and the
                    ' 8000 event below adds 32000.
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 6000
                Else
                    GG(13) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 6000
                End If
            Case "现役选拔对学生选拔"
                If Btn.Checked = True Then
                    GG(14) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 8000
                Else
                    GG(14) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 8000
                End If
            Case "期末试验"
                If Btn.Checked = True Then
                    GG(15) = True
                    Ghiyou.Text = Val(Ghiyou.Text) + (KouteiLV ^ 2) * 3000
                Else
                    GG(15) = False
                    Ghiyou.Text = Val(Ghiyou.Text) - (KouteiLV ^ 2) * 3000
                End If

        End Select
        ' Clamps the total at zero after any subtraction. For example, if KouteiLV rose from 1 to
        ' 2 after a 2000 event was ticked, unticking removes 8000 and would otherwise leave a
        ' negative total.
        If Val(Ghiyou.Text) < 0 Then Ghiyou.Text = CStr(0)
    End Sub
    ''' <summary>
    ''' Shows the description for whichever event box the mouse is over, again chosen by matching
    ''' the caption text.
    ''' </summary>
    Private Sub Nyugaku_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Nyugaku.MouseMove, Jizen.MouseMove, Senkyo.MouseMove, Ensoku.MouseMove, _
    ButaiC.MouseMove, Tyukan.MouseMove, Rinkan.MouseMove, Ryokou.MouseMove, Kimatu.MouseMove, _
    GakutaiC.MouseMove, JitaiC.MouseMove, MataiC.MouseMove, Kaihou.MouseMove, _
    TaiketuC.MouseMove, Itiniti.MouseMove, Kimo.MouseMove
        Btn = CType(sender, CheckBox)
        Select Case Btn.Text
            Case "入学式"
                help.Text = "新生的庆祝入学式（不就是开学典礼么）。" & vbCrLf & _
                "这一月新生入学很多了"
            Case "勇学会选举"
                help.Text = "勇者学校的学生组织，勇学会会长选举。" & vbCrLf & _
                "被选为学生会长的勇学生非常自豪、" & vbCrLf & _
                "所以勇学生们，为了这个国家尽忠吧啊"
            Case "慈善清扫活动"
                help.Text = "慈善清扫活动，国民的理解和学生的精神力提高"
            Case "春游"
                help.Text = "郊游，学生进行锻炼肌肉和脚力"
            Case "修学旅行"
                help.Text = "与平时不同的地方旅行，可得到新的知识吧"
            Case "一日迷宫体验"
                help.Text = "真实的迷宫体验，更加有实战性的知识"
            Case "林间学校"
                help.Text = "新的环境，新的知识，大家围着火焰唱歌而提高咏唱能力"
            Case "试胆大会"
                help.Text = "黑暗中也前进不迷惑的，探索和精神力锻炼"
            Case "中间试验"
                help.Text = "勇学生们的考试。" & vbCrLf & _
                "勇学生们也乐意努力学习吧"
            Case "学校一般开放实施"
                help.Text = "学校施设开放给校外人员，学校的吸引力广泛传播。" & vbCrLf & _
                "会引来很多想要入学的年轻人"
            Case "校内武术大赛"
                help.Text = "我校勇者学生的武术比试。" & vbCrLf & _
                "近接战斗技能将提高的效果很大"
            Case "校内魔法大赛"
                help.Text = "我校的勇者学生们魔术的知识和咏唱的能力竞赛。" & vbCrLf & _
                "魔术战斗能力提高效果很大"
            Case "校内竞走大赛"
                help.Text = "我校的勇者学生们脚力竞赛。" & vbCrLf & _
                "前途也有各种各样的障碍物，探索能力提高的效果很大"
            Case "合同勇学生大会"
                help.Text = "从各国选拔的勇学生部队的战斗能力竞赛。" & vbCrLf & _
                "被选拔了的勇学生获得的经验很大"
            Case "现役选拔对学生选拔"
                help.Text = "各国的现役勇者选拔对勇学生选拔的梦想对决。" & vbCrLf & _
                "可以说从胜负上进行选拔是非常有意义的。" & vbCrLf & _
                "正是勇者的祭典"
            Case "期末试验"
                help.Text = "勇学生们期待的期末考试（真的？）。" & vbCrLf & _
                "把这一年的成果给我看看吧"
        End Select
    End Sub

    ''' <summary>
    ''' Moving onto the form's own surface (not onto a check box) restores the general hint, so the
    ''' last event's description does not linger.
    ''' </summary>
    Private Sub Gyouji_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        help.Text = "鼠标光标对准各行事，" & vbCrLf & _
                       "该活动的说明就显示在这里"
    End Sub

    ''' <summary>
    ''' Polls the playback position of MySound into the shared Buffer. The track is looped only when
    ''' the reported position equals midiLength exactly: it seeks back to the start and plays again.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim x As Double
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        ' Val reads the leading number in the reply, so trailing padding in Buffer does not affect
        ' the parse.
        x = Val(Buffer)
        If x = midiLength Then
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' The loop check runs only while this screen is shown. Hiding the form (for example via
    ''' Ryosyo) disables the timer, and showing it again resumes polling.
    ''' </summary>
    Private Sub Gyouji_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
    End Sub
End Class
