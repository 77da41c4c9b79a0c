' Shows the state of five parties on the dungeon form and picks each party's next action, and also
' handles the form's speed buttons, background music, hover effects and closing. StatusCount(X)
' reads party X's six member slots from PTData and CData and colours each member's label by state.
' It also drains spirit from incapacitated members, writes the injury counts to the party's
' labels, then sets PTData(X).Act and passes it to ActH. The MCI alias "MySound" is shared state.
' MidiSC opens it and stores its length in midiLength, MidiTimer loops it at the end, and
' VisibleChanged and FormClosing stop the timer or close the device.
Option Explicit On
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' X must be 0 to 4, because each per-party label and count is picked by comparing X with those
    ''' values; any other X changes no label or count text. Colour and count updates come first,
    ''' because the action choice below reads the Huno and Jyudo totals built by the loop.
    ''' </summary>
    Private Sub StatusCount(ByVal X As Integer)
        Dim Jyukei(4) As Integer
        Dim Jyudo(4) As Integer
        Dim Huno(4) As Integer
        Dim TData(5) As Integer
        Dim Temp As Long
        ' Temp is the spirit loss applied to each incapacitated member on this call: Kaiso*8, cut
        ' by PTSKYuuhon tenths. For example, Kaiso 5 and PTSKYuuhon 3 give Int(40*0.7) = 28, and
        ' PTSKYuuhon 10 gives 0.
        Temp = PTData(X).Kaiso * 8
        Temp = Int(Temp * (1 - PTData(X).PTSKYuuhon / 10))
        ' Slot order fixes T: 0,1 are Zenei, 2,3 Tyuei and 4,5 Kouei, matching the Z1, Z2, T1, T2,
        ' K1 and K2 label suffixes. A slot value of 0 means empty; any other value indexes CData.
        TData(0) = PTData(X).Zenei1
        TData(1) = PTData(X).Zenei2
        TData(2) = PTData(X).Tyuei1
        TData(3) = PTData(X).Tyuei2
        TData(4) = PTData(X).Kouei1
        TData(5) = PTData(X).Kouei2
        ' The count arrays are indexed by party number, but only element X is filled and read
        ' during this call.
        For T = 0 To 4
            Jyukei(T) = 0
            Jyudo(T) = 0
            Huno(T) = 0
        Next
        For T = 0 To 5
            ' States2 picks the colour: 健康 White, 轻伤 Lime, 重伤 Yellow, 战斗不能 HotPink. Healthy
            ' members are not counted, and a state matching none of the four leaves that label's
            ' colour and the counts unchanged.
            If TData(T) <> 0 AndAlso CData(TData(T)).States2 = "健康" Then
                Select Case T
                    Case 0
                        If X = 0 Then Me.Bu1Z1.ForeColor = Color.White
                        If X = 1 Then Me.Bu2Z1.ForeColor = Color.White
                        If X = 2 Then Me.Bu3Z1.ForeColor = Color.White
                        If X = 3 Then Me.Bu4Z1.ForeColor = Color.White
                        If X = 4 Then Me.Bu5Z1.ForeColor = Color.White
                    Case 1
                        If X = 0 Then Me.Bu1Z2.ForeColor = Color.White
                        If X = 1 Then Me.Bu2Z2.ForeColor = Color.White
                        If X = 2 Then Me.Bu3Z2.ForeColor = Color.White
                        If X = 3 Then Me.Bu4Z2.ForeColor = Color.White
                        If X = 4 Then Me.Bu5Z2.ForeColor = Color.White
                    Case 2
                        If X = 0 Then Me.Bu1T1.ForeColor = Color.White
                        If X = 1 Then Me.Bu2T1.ForeColor = Color.White
                        If X = 2 Then Me.Bu3T1.ForeColor = Color.White
                        If X = 3 Then Me.Bu4T1.ForeColor = Color.White
                        If X = 4 Then Me.Bu5T1.ForeColor = Color.White
                    Case 3
                        If X = 0 Then Me.Bu1T2.ForeColor = Color.White
                        If X = 1 Then Me.Bu2T2.ForeColor = Color.White
                        If X = 2 Then Me.Bu3T2.ForeColor = Color.White
                        If X = 3 Then Me.Bu4T2.ForeColor = Color.White
                        If X = 4 Then Me.Bu5T2.ForeColor = Color.White
                    Case 4
                        If X = 0 Then Me.Bu1K1.ForeColor = Color.White
                        If X = 1 Then Me.Bu2K1.ForeColor = Color.White
                        If X = 2 Then Me.Bu3K1.ForeColor = Color.White
                        If X = 3 Then Me.Bu4K1.ForeColor = Color.White
                        If X = 4 Then Me.Bu5K1.ForeColor = Color.White
                    Case 5
                        If X = 0 Then Me.Bu1K2.ForeColor = Color.White
                        If X = 1 Then Me.Bu2K2.ForeColor = Color.White
                        If X = 2 Then Me.Bu3K2.ForeColor = Color.White
                        If X = 3 Then Me.Bu4K2.ForeColor = Color.White
                        If X = 4 Then Me.Bu5K2.ForeColor = Color.White
                End Select
            ElseIf TData(T) <> 0 AndAlso CData(TData(T)).States2 = "轻伤" Then
                ' Light injuries only block clearing the rescue flag below; they do not trigger
                ' retreat.
                Jyukei(X) += 1
                Select Case T
                    Case 0
                        If X = 0 Then Me.Bu1Z1.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2Z1.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3Z1.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4Z1.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5Z1.ForeColor = Color.Lime
                    Case 1
                        If X = 0 Then Me.Bu1Z2.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2Z2.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3Z2.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4Z2.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5Z2.ForeColor = Color.Lime
                    Case 2
                        If X = 0 Then Me.Bu1T1.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2T1.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3T1.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4T1.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5T1.ForeColor = Color.Lime
                    Case 3
                        If X = 0 Then Me.Bu1T2.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2T2.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3T2.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4T2.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5T2.ForeColor = Color.Lime
                    Case 4
                        If X = 0 Then Me.Bu1K1.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2K1.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3K1.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4K1.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5K1.ForeColor = Color.Lime
                    Case 5
                        If X = 0 Then Me.Bu1K2.ForeColor = Color.Lime
                        If X = 1 Then Me.Bu2K2.ForeColor = Color.Lime
                        If X = 2 Then Me.Bu3K2.ForeColor = Color.Lime
                        If X = 3 Then Me.Bu4K2.ForeColor = Color.Lime
                        If X = 4 Then Me.Bu5K2.ForeColor = Color.Lime
                End Select
            ElseIf TData(T) <> 0 AndAlso CData(TData(T)).States2 = "重伤" Then
                ' Jyudo feeds both the JyuOut retreat test and the rescue-flag test.
                Jyudo(X) += 1
                Select Case T
                    Case 0
                        If X = 0 Then Me.Bu1Z1.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2Z1.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3Z1.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4Z1.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5Z1.ForeColor = Color.Yellow
                    Case 1
                        If X = 0 Then Me.Bu1Z2.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2Z2.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3Z2.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4Z2.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5Z2.ForeColor = Color.Yellow
                    Case 2
                        If X = 0 Then Me.Bu1T1.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2T1.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3T1.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4T1.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5T1.ForeColor = Color.Yellow
                    Case 3
                        If X = 0 Then Me.Bu1T2.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2T2.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3T2.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4T2.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5T2.ForeColor = Color.Yellow
                    Case 4
                        If X = 0 Then Me.Bu1K1.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2K1.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3K1.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4K1.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5K1.ForeColor = Color.Yellow
                    Case 5
                        If X = 0 Then Me.Bu1K2.ForeColor = Color.Yellow
                        If X = 1 Then Me.Bu2K2.ForeColor = Color.Yellow
                        If X = 2 Then Me.Bu3K2.ForeColor = Color.Yellow
                        If X = 3 Then Me.Bu4K2.ForeColor = Color.Yellow
                        If X = 4 Then Me.Bu5K2.ForeColor = Color.Yellow
                End Select
            ElseIf TData(T) <> 0 AndAlso CData(TData(T)).States2 = "战斗不能" Then
                ' The loss repeats on every call while the member stays incapacitated. Sei is
                ' clamped at 0, and MentalH is set once it gets there. For example, with Temp 28,
                ' Sei 30 becomes 2, and on the next call -26 is clamped to 0 with MentalH True.
                CData(TData(T)).Sei -= Temp
                If CData(TData(T)).Sei <= 0 Then
                    CData(TData(T)).Sei = 0
                    CData(TData(T)).MentalH = True
                End If
                Huno(X) += 1
                Select Case T
                    Case 0
                        If X = 0 Then Me.Bu1Z1.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2Z1.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3Z1.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4Z1.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5Z1.ForeColor = Color.HotPink
                    Case 1
                        If X = 0 Then Me.Bu1Z2.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2Z2.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3Z2.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4Z2.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5Z2.ForeColor = Color.HotPink
                    Case 2
                        If X = 0 Then Me.Bu1T1.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2T1.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3T1.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4T1.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5T1.ForeColor = Color.HotPink
                    Case 3
                        If X = 0 Then Me.Bu1T2.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2T2.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3T2.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4T2.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5T2.ForeColor = Color.HotPink
                    Case 4
                        If X = 0 Then Me.Bu1K1.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2K1.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3K1.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4K1.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5K1.ForeColor = Color.HotPink
                    Case 5
                        If X = 0 Then Me.Bu1K2.ForeColor = Color.HotPink
                        If X = 1 Then Me.Bu2K2.ForeColor = Color.HotPink
                        If X = 2 Then Me.Bu3K2.ForeColor = Color.HotPink
                        If X = 3 Then Me.Bu4K2.ForeColor = Color.HotPink
                        If X = 4 Then Me.Bu5K2.ForeColor = Color.HotPink
                End Select
            End If
        Next
        ' Writes party X's three counts to its own labels. If KyuuH is set and the party has no
        ' light or heavy injuries left, KyuuH is cleared, and the shared KyugoStatus label and
        ' SPTData(0).Act go back to 待机中. Incapacitated members do not prevent this.
        Select Case X
            Case 0
                Bu1Kei.Text = CStr(Jyukei(X))
                Bu1jyu.Text = CStr(Jyudo(X))
                Bu1Huno.Text = CStr(Huno(X))
                If Jyukei(X) = 0 AndAlso Jyudo(X) = 0 AndAlso PTData(X).KyuuH Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
            Case 1
                Bu2kei.Text = CStr(Jyukei(X))
                Bu2jyu.Text = CStr(Jyudo(X))
                Bu2Huno.Text = CStr(Huno(X))
                If Jyukei(X) = 0 AndAlso Jyudo(X) = 0 AndAlso PTData(X).KyuuH Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
            Case 2
                Bu3Kei.Text = CStr(Jyukei(X))
                Bu3Jyu.Text = CStr(Jyudo(X))
                Bu3Huno.Text = CStr(Huno(X))
                If Jyukei(X) = 0 AndAlso Jyudo(X) = 0 AndAlso PTData(X).KyuuH Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
            Case 3
                Bu4Kei.Text = CStr(Jyukei(X))
                Bu4Jyu.Text = CStr(Jyudo(X))
                Bu4Huno.Text = CStr(Huno(X))
                If Jyukei(X) = 0 AndAlso Jyudo(X) = 0 AndAlso PTData(X).KyuuH Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
            Case 4
                Bu5Kei.Text = CStr(Jyukei(X))
                Bu5Jyu.Text = CStr(Jyudo(X))
                Bu5Huno.Text = CStr(Huno(X))
                If Jyukei(X) = 0 AndAlso Jyudo(X) = 0 AndAlso PTData(X).KyuuH Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
        End Select
        ' A party with empty Act on Kaiso 0 only gets ActH(X, "") and keeps its empty Act. 全灭中 and
        ' 交战中 are left untouched. Every other party gets the first matching rule below, so the
        ' order sets the priority.
        If PTData(X).Act = "" AndAlso PTData(X).Kaiso = 0 Then
            Call ActH(X, "")
        ElseIf PTData(X).Act <> "全灭中" AndAlso PTData(X).Act <> "交战中" Then
            ' KSiki and HSiki act as two thresholds. Resting starts when Siki falls below KSiki
            ' and continues until Siki reaches HSiki. For example, with KSiki 30 and HSiki 80, a
            ' resting party at Siki 50 keeps resting, while a non-resting one at 50 goes on to the
            ' retreat checks.
            If PTData(X).Siki < PTData(X).KSiki Then
                PTData(X).Act = "休息中"
                Call ActH(X, "休息中")
            ElseIf PTData(X).Act = "休息中" AndAlso PTData(X).Siki < PTData(X).HSiki Then
                PTData(X).Act = "休息中"
                Call ActH(X, "休息中")
            ElseIf PTData(X).HunouOut <= Huno(X) OrElse PTData(X).JyuOut <= Jyudo(X) Then
                PTData(X).Act = "撤退中"
                Call ActH(X, "撤退中")
            ElseIf PTData(X).ZKaisyu = True Then
                PTData(X).Act = "撤退中"
                Call ActH(X, "撤退中")
            Else
                PTData(X).Act = "探索中"
                Call ActH(X, "探索中")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hover feedback for Kakunin: grey background plus a sound file loaded from FolderName.
    ''' MouseLeave restores black.
    ''' </summary>
    Private Sub Kakunin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kakunin.MouseEnter
        Kakunin.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub
    Private Sub Kakunin_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kakunin.MouseLeave
        Kakunin.BackColor = Color.Black
    End Sub
    ''' <summary>
    ''' Each speed handler acts only on Checked = True, so the uncheck event from the previously
    ''' selected button leaves Timer.Interval alone. This one sets 2000 ms.
    ''' </summary>
    Private Sub Speed3000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed3000.CheckedChanged
        If Speed3000.Checked = True Then
            Timer.Interval = 2000
        End If
    End Sub
    Private Sub Speed1000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed1000.CheckedChanged
        If Speed1000.Checked = True Then
            Timer.Interval = 1000
        End If
    End Sub
    Private Sub Speed300_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed300.CheckedChanged
        If Speed300.Checked = True Then
            Timer.Interval = 300
        End If
    End Sub
    ''' <summary>
    ''' An interval of 1 ms makes Timer tick as fast as the form's message loop allows.
    ''' </summary>
    Private Sub Speed1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed1.CheckedChanged
        If Speed1.Checked = True Then
            Timer.Interval = 1
        End If
    End Sub
    ''' <summary>
    ''' Polls the MCI position into the shared Buffer and restarts from 0 when it equals midiLength,
    ''' so the tune loops. The test is exact equality on Val of the reply, and Val stops at the
    ''' first non-numeric character.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim CurrentPos As Double
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        CurrentPos = Val(Buffer)
        If CurrentPos = midiLength Then            'midiLengthは現在の曲の終了位置
            mciSendString("seek MySound to 0", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' On show with Kakunin reading 开始, all five parties are refreshed through StatusCount. Any
    ''' other visibility change only disables MidiTimer; the MCI device keeps playing, but it no
    ''' longer loops.
    ''' </summary>
    Private Sub danjyon_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True AndAlso Kakunin.Text = "开始" Then
            For X = 0 To 4
                Call StatusCount(X)
            Next
        Else
            MidiTimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Stops and closes the current alias before reading the choice, so an unrecognised entry exits
    ''' with no music playing. Each listed entry plays the cursor sound and stores its file name in
    ''' the TBGMName field.
    ''' </summary>
    Private Sub MidiSC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiSC.SelectedIndexChanged
        Dim FNameTemp As String
        FNameTemp = FolderName   '読込を保存してる場所を見る
        mciSendString("stop MySound", "", 0, 0)
        mciSendString("close MySound", "", 0, 0)
        Select Case MidiSC.Text
            Case "参考文献（默认）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "sinpan.mid"
            Case "Samurai Battle"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "samu.mid"
            Case "螺旋之塔"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "rasen.mid"
            Case "机械式咒言游戏"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "mokusi.mid"
            Case "Dignified eagle"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "eagle.mid"
            Case "无"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                TBGMName = "无"
            Case Else
                Exit Sub
        End Select
        ' The file is looked up directly under FolderName.
        FNameTemp = FNameTemp & TBGMName
        mciSendString(String.Format("open ""{0}"" alias MySound", FNameTemp), "", 0, 0)
        ' midiLength must be read before play starts, because MidiTimer compares every polled
        ' position against it.
        mciSendString("status MySound length", Buffer, Len(Buffer), 0)
        midiLength = Val(Buffer)
        mciSendString("play MySound", "", 0, 0)
        ' Enabling MidiTimer only after open and play ensures the poll never runs against a closed
        ' alias from this path.
        MidiTimer.Enabled = True
        SelectNextControl(ActiveControl, True, True, True, True)    'フォーカスの放出
    End Sub
    ''' <summary>
    ''' Shared by the five help text boxes through late binding on sender. It puts the caret on the
    ''' last character and scrolls to it, so the newest line stays visible. Empty text is skipped,
    ''' since TextLength - 1 would be -1.
    ''' </summary>
    Private Sub Bu1helpS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bu1helpS.TextChanged, Bu2helpS.TextChanged, Bu3helpS.TextChanged, Bu4helpS.TextChanged, Bu5helpS.TextChanged
        If sender.textlength <> 0 Then
            sender.SelectionStart = sender.TextLength - 1
            sender.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Queries the MCI mode, then closes the "MySound" alias, every form owned by this one, and
    ''' Title.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Fnamef As String
        Fnamef = FolderName
        ' This local TBGMName hides the field of the same name, so the file name stored by MidiSC
        ' is left unchanged. The 255 spaces give mciSendString room for its reply.
        Dim TBGMName As String = StrDup(255, " ")
        Fnamef = Fnamef & BGMName
        mciSendString("status MySound mode", TBGMName, Len(TBGMName), 0)
        Dim s As String
        s = Replace(TBGMName, vbNullChar, "")
        mciSendString("close MySound", "", 0, 0)
        Dim fm As Form
        For Each fm In Me.OwnedForms
            fm.Close()
        Next
        Title.Close()
    End Sub
    ''' <summary>
    ''' Shared by the five party labels, and active only while Kakunin reads 返回. After OK in the
    ''' confirmation box, the label text is mapped to a party index and Owarikai is set to the
    ''' party's current Kaiso.
    ''' </summary>
    Private Sub Bulabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bulabel1.Click, Bulabel5.Click, Bulabel4.Click, Bulabel3.Click, Bulabel2.Click
        Dim A As Label '取得するコントロールの型
        A = sender
        If Kakunin.Text = "返回" Then
            If MsgBox("要从本层撤退选中的部队吗？" & vbCrLf & "（对于全灭的部队完全没有意义）", vbOKCancel, "部队撤退命令核实") = vbOK Then
                Dim Temp As Integer
                Select Case A.Text
                    Case "部队１"
                        Temp = 0
                    Case "部队２"
                        Temp = 1
                    Case "部队３"
                        Temp = 2
                    Case "部队４"
                        Temp = 3
                    Case "部队５"
                        Temp = 4
                End Select
                PTData(Temp).Owarikai = PTData(Temp).Kaiso
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hover effect for the party labels, active only in 返回 mode, when clicking them does
    ''' something. MouseLeave reverts it under the same condition.
    ''' </summary>
    Private Sub Bulabel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bulabel1.MouseEnter, Bulabel5.MouseEnter, Bulabel4.MouseEnter, Bulabel3.MouseEnter, Bulabel2.MouseEnter
        Dim A As Label '取得するコントロールの型
        A = sender
        If Kakunin.Text = "返回" Then
            My.Computer.Audio.Play(FolderName & "push55.wav")
            A.BackColor = Color.Gray
        End If
    End Sub
    Private Sub Bulabel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bulabel1.MouseLeave, Bulabel5.MouseLeave, Bulabel4.MouseLeave, Bulabel3.MouseLeave, Bulabel2.MouseLeave
        Dim A As Label '取得するコントロールの型
        A = sender
        If Kakunin.Text = "返回" Then
            A.BackColor = Color.Black
        End If
    End Sub
End Class
