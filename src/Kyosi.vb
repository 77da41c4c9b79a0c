''' <summary>
''' Lets the player fill seven teacher slots with heroes from CData. The slots are the labels Sogo1,
''' Sogo2, KinriK, KinjiK, MariK, MajiK and TanK, which map to KyosiN indices 0 to 6. When the form
''' is shown, it copies the KyosiN names into the labels and fills Clist with eligible heroes.
''' Clicking a slot moves the selected row into it or sends its occupant back to the list. Jidohen
''' fills the empty slots by score through KSelect, and Kaisan empties every slot. Ryosyo writes the
''' names back into KyosiN as CData indices and returns to MainForm. Every handler that rebuilds
''' Clist first disposes Sorter and then creates a new one, and MidiTimer loops the background MIDI
''' while the form is visible.
''' </summary>
Public Class Kyosi
    Dim PH As PAVG = New PAVG

    ''' <summary>
    ''' Holds whichever label raised the latest mouse or click event; each handler reassigns it on
    ''' entry, so its value only matters inside the handler that set it.
    ''' </summary>
    Dim Btn As Label
    ''' <summary>
    ''' Bound to Clist's current contents; each handler that edits the list disposes it first and
    ''' builds a new one afterwards, and hiding the form disposes it until the next show creates it
    ''' again.
    ''' </summary>
    Dim Sorter As FileSorter

    ''' <summary>
    ''' Showing the form rebuilds the slots and the candidate list, and hiding it clears highlights
    ''' and the SaiC filter; the MIDI loop timer runs only while the form is visible.
    ''' </summary>
    Private Sub Kyosi_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.VisibleChanged

        Dim Ctrl As Control
        Dim Ken As Integer
        Dim Kazu As Integer
        Dim Yuusya As Integer
        Dim Syainn As Boolean

        If Visible Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        ' Kazu counts the rows added and is passed as the row position; Yuusya starts at 1, so
        ' CData index 0, which KyosiN uses to mean an empty slot, is never listed.
        Kazu = 0
        Yuusya = 1
        Syainn = False

        If Visible Then
            '任命済みの教師を表示
            For Ken = 0 To 6
                ' A KyosiN value of 0 marks an empty slot, and that label keeps whatever text it
                ' already had.
                If Not KyosiN(Ken) = 0 Then
                    Select Case Ken
                        Case 0
                            Sogo1.Text = CData(KyosiN(Ken)).Name
                        Case 1
                            Sogo2.Text = CData(KyosiN(Ken)).Name
                        Case 2
                            KinriK.Text = CData(KyosiN(Ken)).Name
                        Case 3
                            KinjiK.Text = CData(KyosiN(Ken)).Name
                        Case 4
                            MariK.Text = CData(KyosiN(Ken)).Name
                        Case 5
                            MajiK.Text = CData(KyosiN(Ken)).Name
                        Case 6
                            TanK.Text = CData(KyosiN(Ken)).Name
                    End Select
                End If
            Next

            '勇者リスト
            Clist.Items.Clear()

            ' Scans hero indices 1 through Val(SyukuLV) * 20. For example, SyukuLV "3" scans 1 to
            ' 60, and because the test is at the bottom, index 1 is checked even when the limit is
            ' 0.
            Do
                Syainn = False

                ' Syainn means "leave this hero out"; each check below can only set it, so a hero
                ' is listed only if every check passes.
                If CData(Yuusya).Name = "" Then Syainn = True
                If Not CData(Yuusya).States2 = "健康" Then Syainn = True '不健康者を弾く
                ' Heroes already marked "教师" fall out here too, so a teacher committed by Ryosyo
                ' never reappears as a candidate.
                If CData(Yuusya).States = "任务中" OrElse CData(Yuusya).States = "一年生" OrElse CData(Yuusya).States = "二年生" OrElse CData(Yuusya).States = "三年生" OrElse CData(Yuusya).States = "留学中" OrElse CData(Yuusya).States = "受入留学" OrElse CData(Yuusya).States = "看护派遣" OrElse CData(Yuusya).States = "教师" Then Syainn = True  '条件付きを弾く
                ' Rejects the two member indices of both SPTData entries.
                If Yuusya = SPTData(0).PTM1 OrElse Yuusya = SPTData(0).PTM2 OrElse Yuusya = SPTData(1).PTM1 OrElse Yuusya = SPTData(1).PTM2 Then Syainn = True 'パーティーメンバーを弾く
                If CData(Yuusya).Name = Sogo1.Text OrElse CData(Yuusya).Name = Sogo2.Text OrElse CData(Yuusya).Name = KinriK.Text OrElse CData(Yuusya).Name = KinjiK.Text OrElse CData(Yuusya).Name = MariK.Text OrElse CData(Yuusya).Name = MajiK.Text OrElse CData(Yuusya).Name = TanK.Text Then Syainn = True

                If Not Syainn Then
                    PH.ParaH(Clist, Yuusya, Kazu)
                    Kazu = Kazu + 1
                End If

                Yuusya = Yuusya + 1
            Loop Until Yuusya > (Val(SyukuLV) * 20)

            ' Built only after the list is complete, so sorting covers every row added above.
            Sorter = New FileSorter(Clist)
        Else
            '選択解除
            For Each Ctrl In Me.Controls
                ' Only controls tagged "Henlabel" are reset to black; other controls keep their
                ' colours.
                If Ctrl.Tag = "Henlabel" Then Ctrl.BackColor = Color.Black
            Next
            SaiC.Checked = False
            ' Pairs with the new FileSorter created the next time the form becomes visible.
            Sorter.Dispose()
        End If
    End Sub

    '教師選択
    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        ' Commits the slots: each non-empty label is turned back into a CData index and stored in
        ' KyosiN.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        Dim HeroNo As Integer = 0
        Dim Select_name As String
        Dim Syainn As Boolean = False

        For Ken As Integer = 0 To 6
            Select Case Ken
                Case 0
                    Select_name = Sogo1.Text
                Case 1
                    Select_name = Sogo2.Text
                Case 2
                    Select_name = KinriK.Text
                Case 3
                    Select_name = KinjiK.Text
                Case 4
                    Select_name = MariK.Text
                Case 5
                    Select_name = MajiK.Text
                Case Else
                    Select_name = TanK.Text
            End Select

            ' The search starts at index 0 and stops at the first CData entry whose Name matches,
            ' so with duplicate names the lowest index wins; it relies on the name being present
            ' in CData.
            If Not Select_name = "" Then
                HeroNo = 0
                Do
                    If CData(HeroNo).Name = Select_name Then
                        Syainn = True
                    Else
                        HeroNo = HeroNo + 1
                    End If
                Loop Until Syainn

                ' Empty slots store 0, the same value VisibleChanged reads as "no teacher".
                KyosiN(Ken) = HeroNo
                ' Setting this status is what keeps the hero out of every candidate list the form
                ' builds.
                CData(HeroNo).States = "教师"
            Else
                KyosiN(Ken) = 0
            End If

            ' Cleared so the next slot's search loop runs instead of exiting at once.
            Syainn = False
        Next

        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()
    End Sub

    '任命決定ボタンのマウスの見た目
    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Ryosyo.MouseEnter, Kaisan.MouseEnter, Jidohen.MouseEnter
        ' Shared hover effect for the three command labels: gray plus a sound on enter, black
        ' again on leave.
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Ryosyo.MouseLeave, Kaisan.MouseLeave, Jidohen.MouseLeave
        Btn = CType(sender, Label)
        Btn.BackColor = Color.Black
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        ' BeginUpdate and EndUpdate suspend redrawing while the sorter reorders rows, so the list
        ' repaints only once.
        Clist.BeginUpdate()
        ' ソートする
        Sorter.Execute(e.Column, 1, 12)
        ' ListView表示を更新する
        Clist.EndUpdate()
    End Sub

    'リスト項目を選ぶと違う色で光らせる
    Private Sub Clist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        Dim HeziAri As Boolean = False

        ' Clearing the selection also raises this event, with no items selected; the slot colours
        ' are then left as they are.
        If Clist.SelectedItems.Count = 0 Then Exit Sub

        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' Gray on every slot is the drop-target cue; Sogo1_Click reads this colour to decide
        ' between placing a hero and returning one.
        Sogo1.BackColor = Color.Gray
        Sogo2.BackColor = Color.Gray
        KinriK.BackColor = Color.Gray
        KinjiK.BackColor = Color.Gray
        MariK.BackColor = Color.Gray
        MajiK.BackColor = Color.Gray
        TanK.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Three outcomes. With a slot shown gray and a row selected, an empty slot takes the selected
    ''' name. In that same state an occupied slot first returns its occupant to the list and then
    ''' takes the selected name. In any other state the occupant is returned and the slot is
    ''' cleared.
    ''' </summary>
    Private Sub Sogo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Sogo1.Click, Sogo2.Click, KinriK.Click, KinjiK.Click, MariK.Click, MajiK.Click, TanK.Click
        Btn = CType(sender, Label)
        ' Disposed before the list is edited and rebuilt at the end of this handler.
        Sorter.Dispose()

        Dim HeroNo As Integer = 0
        Dim Syainn As Boolean = False

        If (Btn.BackColor = Color.Gray) AndAlso (Clist.SelectedItems.Count() <> 0) Then
            If Btn.Text = "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                Btn.Text = Clist.SelectedItems.Item(0).SubItems(0).Text
                ' The chosen row leaves the list so the same hero cannot be placed in two slots.
                Clist.Items.RemoveAt(Clist.SelectedItems.Item(0).Index)
            ElseIf Not Btn.Text = "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")

                Do
                    If CData(HeroNo).Name = Btn.Text Then
                        Syainn = True
                    Else
                        HeroNo = HeroNo + 1
                    End If
                Loop Until Syainn

                ' The returned hero goes back to "待机中", the status the candidate filters accept.
                CData(HeroNo).States = "待机中"
                ' Equivalent to "SaiC unchecked, or Sainou is 0", the same rule
                ' SaiC_CheckedChanged uses to build the list, so a returned hero only reappears if
                ' the current filter would show it.
                If (SaiC.Checked AndAlso CData(HeroNo).Sainou = 0) OrElse Not SaiC.Checked Then
                    PH.ParaH(Clist, HeroNo, 0)
                End If

                Btn.Text = Clist.SelectedItems.Item(0).SubItems(0).Text
                Clist.Items.RemoveAt(Clist.SelectedItems.Item(0).Index)
            End If
        Else
            If Not Btn.Text = "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                Do
                    If CData(HeroNo).Name = Btn.Text Then
                        Syainn = True
                    Else
                        HeroNo = HeroNo + 1
                    End If
                Loop Until Syainn

                CData(HeroNo).States = "待机中"
                If (SaiC.Checked AndAlso CData(HeroNo).Sainou = 0) OrElse Not SaiC.Checked Then
                    PH.ParaH(Clist, HeroNo, 0)
                End If

                Btn.Text = ""
            End If
        End If

        ' Recreated after every path, even when nothing changed.
        Sorter = New FileSorter(Clist)

        ' Resetting all slots to black ends the selection cue, so the next click needs a fresh
        ' list selection.
        Sogo1.BackColor = Color.Black
        Sogo2.BackColor = Color.Black
        KinriK.BackColor = Color.Black
        KinjiK.BackColor = Color.Black
        MariK.BackColor = Color.Black
        MajiK.BackColor = Color.Black
        TanK.BackColor = Color.Black
    End Sub

    Private Sub KinjiK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Sogo1.MouseEnter, Sogo2.MouseEnter, KinriK.MouseEnter, KinjiK.MouseEnter, MariK.MouseEnter, MajiK.MouseEnter, TanK.MouseEnter
        Btn = CType(sender, Label)

        ' Empty slots get no hover highlight, so clicking one without a list selection does
        ' nothing.
        If Not Btn.Text = "" Then
            My.Computer.Audio.Play(FolderName & "push55.wav")
            Btn.BackColor = Color.Gray
        End If
    End Sub

    Private Sub KinjiK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Sogo1.MouseLeave, Sogo2.MouseLeave, KinriK.MouseLeave, KinjiK.MouseLeave, MariK.MouseLeave, MajiK.MouseLeave, TanK.MouseLeave
        ' While a list row is selected the gray drop-target cue is kept; leaving a slot only turns
        ' it black when nothing is selected.
        If Clist.SelectedItems.Count = 0 Then
            Btn = CType(sender, Label)
            Btn.BackColor = Color.Black
        End If
    End Sub

    'MIDI
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        ' Polls the MCI device opened under the alias MySound and restarts it from the start when
        ' its reported position equals midiLength, which makes the music loop.
        Dim RetLng As Double
        Dim ret As String

        'MIDI再生終了を検知
        ret = "status MySound position"
        mciSendString(ret, Buffer, Len(Buffer), 0)
        ' Val reads the leading number from the reply text that mciSendString writes into Buffer.
        RetLng = Val(Buffer)

        If RetLng = midiLength Then
            ret = "seek MySound to start"
            mciSendString(ret, "", 0, 0)
            ret = "play MySound"
            mciSendString(ret, "", 0, 0)
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As String
        Dim Name As String
        Dim Command As String
        Dim Mode As String

        'タイトル
        Name = FolderName
        ' A 255-character buffer gives mciSendString room to write its status reply.
        ret = New String(" "c, 255)
        Name = Name & BGMName

        'Midi終了
        'ステータス
        Command = "status MySound mode"
        mciSendString(Command, ret, Len(ret), 0)
        ' Strips the null characters left in the padded buffer after the reply.
        Mode = Replace(ret, Chr(0), "")
        'クローズ
        Command = "close MySound"
        ' Releases the MySound device so the MIDI stops when this form closes.
        mciSendString(Command, "", 0, 0)

        Dim OwnedForm As Form

        '全てのフォームを閉じる
        For Each OwnedForm In Me.OwnedForms
            OwnedForm.Close()
        Next

        'なぜか閉じてくれないタイトル
        Title.Close()
    End Sub

    'サ残
    Private Sub SaiC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaiC.CheckedChanged
        ' Rebuilds the candidate list. When SaiC is checked it also drops every hero whose Sainou
        ' is not 0; when unchecked it uses the same filter as VisibleChanged.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Sorter.Dispose()
        Dim Kazu As Integer
        ' Not initialised, so the scans below start at index 0, whereas VisibleChanged starts at
        ' 1.
        Dim Yuusya As Integer
        Dim Syainn As Boolean = False

        If SaiC.Checked Then
            Clist.Items.Clear()

            Do
                Syainn = False

                If CData(Yuusya).Name = "" Then Syainn = True

                If Not CData(Yuusya).States2 = "健康" Then Syainn = True  '不健康者を弾く
                If CData(Yuusya).States = "任务中" OrElse CData(Yuusya).States = "一年生" OrElse CData(Yuusya).States = "二年生" OrElse CData(Yuusya).States = "三年生" OrElse CData(Yuusya).States = "留学中" OrElse CData(Yuusya).States = "受入留学" OrElse CData(Yuusya).States = "看护派遣" OrElse CData(Yuusya).States = "教师" Then Syainn = True  '条件付きを弾く
                If Yuusya = SPTData(0).PTM1 OrElse Yuusya = SPTData(0).PTM2 OrElse Yuusya = SPTData(1).PTM1 OrElse Yuusya = SPTData(1).PTM2 Then Syainn = True 'パーティーメンバーを弾く
                If CData(Yuusya).Name = Sogo1.Text OrElse CData(Yuusya).Name = Sogo2.Text OrElse CData(Yuusya).Name = KinriK.Text OrElse CData(Yuusya).Name = KinjiK.Text OrElse CData(Yuusya).Name = MariK.Text OrElse CData(Yuusya).Name = MajiK.Text OrElse CData(Yuusya).Name = TanK.Text Then Syainn = True

                ' This is the only extra check in the checked branch; the unchecked branch below
                ' uses the same rejections without it.
                If CData(Yuusya).Sainou <> 0 Then Syainn = True  '限界突破可能なものを古いていく

                If Not Syainn Then
                    PH.ParaH(Clist, Yuusya, Kazu)
                    Kazu = Kazu + 1
                End If

                Yuusya = Yuusya + 1
            Loop Until Yuusya > (Val(SyukuLV) * 20)
        Else
            Clist.Items.Clear()

            Do
                Syainn = False

                If CData(Yuusya).Name = "" Then Syainn = True
                If Not CData(Yuusya).States2 = "健康" Then Syainn = True '不健康者を弾く
                If CData(Yuusya).States = "任务中" OrElse CData(Yuusya).States = "一年生" OrElse CData(Yuusya).States = "二年生" OrElse CData(Yuusya).States = "三年生" OrElse CData(Yuusya).States = "留学中" OrElse CData(Yuusya).States = "受入留学" OrElse CData(Yuusya).States = "看护派遣" OrElse CData(Yuusya).States = "教师" Then Syainn = True  '条件付きを弾く
                If Yuusya = SPTData(0).PTM1 OrElse Yuusya = SPTData(0).PTM2 OrElse Yuusya = SPTData(1).PTM1 OrElse Yuusya = SPTData(1).PTM2 Then Syainn = True 'パーティーメンバーを弾く
                If CData(Yuusya).Name = Sogo1.Text OrElse CData(Yuusya).Name = Sogo2.Text OrElse CData(Yuusya).Name = KinriK.Text OrElse CData(Yuusya).Name = KinjiK.Text OrElse CData(Yuusya).Name = MariK.Text OrElse CData(Yuusya).Name = MajiK.Text OrElse CData(Yuusya).Name = TanK.Text Then Syainn = True

                If Not Syainn Then
                    PH.ParaH(Clist, Yuusya, Kazu)
                    Kazu = Kazu + 1
                End If

                Yuusya = Yuusya + 1
            Loop Until Yuusya > (Val(SyukuLV) * 20)
        End If

        Sorter = New FileSorter(Clist)
    End Sub

    '自動選択
    Private Sub Jidohen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jidohen.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' Each fill routine below calls KSelect, which removes the row it picks, so whichever
        ' category runs first takes the best candidates for its own score.
        Sorter.Dispose()

        ' YusenP's text picks which category is filled first. Any unmatched text, including empty,
        ' uses the order Ysogo, Ytankan, Ykinkan, Ymakan.
        If YusenP.Text = "近接关连" Then
            Ykinkan()
            Ysogo()
            Ytankan()
            Ymakan()
        ElseIf YusenP.Text = "魔术关连" Then
            Ymakan()
            Ysogo()
            Ytankan()
            Ykinkan()
        ElseIf YusenP.Text = "迷宫探索学" Then
            Ytankan()
            Ysogo()
            Ykinkan()
            Ymakan()
        Else
            Ysogo()
            Ytankan()
            Ykinkan()
            Ymakan()
        End If

        Sorter = New FileSorter(Clist)

        ' Clears the gray cue unless a list row is still selected.
        If Clist.SelectedItems.Count = 0 Then
            Sogo1.BackColor = Color.Black
            Sogo2.BackColor = Color.Black
            KinriK.BackColor = Color.Black
            KinjiK.BackColor = Color.Black
            MariK.BackColor = Color.Black
            MajiK.BackColor = Color.Black
            TanK.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Fills each empty general slot. With two or more rows it takes KSelect's best total; with
    ''' exactly one row it takes that row directly; with an empty list the slot stays empty.
    ''' </summary>
    Private Sub Ysogo()
        If Sogo1.Text = "" Then
            ' Count - 1 > 0 means at least two rows, which KSelect needs so it has rows after the
            ' first to compare.
            If Clist.Items.Count - 1 > 0 Then
                Sogo1.Text = KSelect(1)
            ElseIf Clist.Items.Count - 1 = 0 Then
                Sogo1.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If

        If Sogo2.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                Sogo2.Text = KSelect(1)
            ElseIf Clist.Items.Count - 1 = 0 Then
                Sogo2.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Ysogo for the two KinriK/KinjiK slots, scored with KSelect mode 2.
    ''' </summary>
    Private Sub Ykinkan()
        If KinriK.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                KinriK.Text = KSelect(2)
            ElseIf Clist.Items.Count - 1 = 0 Then
                KinriK.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If

        If KinjiK.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                KinjiK.Text = KSelect(2)
            ElseIf Clist.Items.Count - 1 = 0 Then
                KinjiK.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for MariK and MajiK, scored with KSelect mode 3.
    ''' </summary>
    Private Sub Ymakan()
        If MariK.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                MariK.Text = KSelect(3)
            ElseIf Clist.Items.Count - 1 = 0 Then
                MariK.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If

        If MajiK.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                MajiK.Text = KSelect(3)
            ElseIf Clist.Items.Count - 1 = 0 Then
                MajiK.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the single TanK slot, scored with KSelect's default mode.
    ''' </summary>
    Private Sub Ytankan()
        If TanK.Text = "" Then
            If Clist.Items.Count - 1 > 0 Then
                TanK.Text = KSelect(4)
            ElseIf Clist.Items.Count - 1 = 0 Then
                TanK.Text = Clist.Items.Item(0).Text
                Clist.Items.RemoveAt(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 0 sets the starting best score. Every later row is scored from its CData stats, found by
    ''' passing the first-column text to Lookup.GetID. The winning row's name is returned and the
    ''' row is removed from Clist. Because the test is "&lt;=", a tie goes to the later row, and row
    ''' 0 wins only if every other row scores strictly lower.
    ''' </summary>
    Function KSelect(ByVal Hantei As Integer)
        Dim Select_max As Long = 0
        Dim Score As Long = 0
        Dim Kekka As Integer
        Dim Lookup As New NameGet

        'デフォ値
        Dim FirstStats As New List(Of Long)
        Dim Stats As New List(Of Long)

        'リスト最初の勇者イン
        Dim Id As Integer

        ' Row 0's five stats are stored in order Kin, Syun, Syuu, Ma, Eisyo; each mode below
        ' indexes into this order.
        Id = Lookup.GetID(Clist.Items.Item(0).SubItems(0).Text)
        FirstStats.Add(CData(Id).Kin)
        FirstStats.Add(CData(Id).Syun)
        FirstStats.Add(CData(Id).Syuu)
        FirstStats.Add(CData(Id).Ma)
        FirstStats.Add(CData(Id).Eisyo)

        Kekka = 0

        'リスト最初の勇者デフォ入れ
        Dim Count As Integer
        Select Case Hantei
            '総合
            Case 1
                ' Mode 1 scores the plain sum of all five stats.
                For Count = 0 To 4
                    Select_max = Select_max + FirstStats(Count)
                Next

                For Count = 1 To Clist.Items.Count - 1
                    Score = 0
                    Id = Lookup.GetID(Clist.Items.Item(Count).SubItems(0).Text)
                    Stats.Clear()
                    Stats.Add(CData(Id).Kin)
                    Stats.Add(CData(Id).Syun)
                    Stats.Add(CData(Id).Syuu)
                    Stats.Add(CData(Id).Ma)
                    Stats.Add(CData(Id).Eisyo)

                    For Ken As Integer = 0 To 4
                        Score = Score + Stats(Ken)
                    Next

                    ' For example, if row 0 sums to 40 and row 1 also sums to 40, row 1 becomes
                    ' the choice because the comparison accepts equality.
                    If Select_max <= Score Then
                        Select_max = Score
                        Kekka = Count
                    End If
                Next Count

                Dim Chosen As String = Clist.Items.Item(Kekka).SubItems(0).Text
                Clist.Items.RemoveAt(Kekka)
                Return Chosen

                '近接
            Case 2
                ' Mode 2 scores Kin + Int(Syun / 2). For example, Kin 10 with Syun 7 gives 10 + 3
                ' = 13, since Int drops the .5.
                Select_max = FirstStats(0) + Int(FirstStats(1) / 2)  '近接ワースト
                For Count = 1 To Clist.Items.Count - 1
                    Id = Lookup.GetID(Clist.Items.Item(Count).SubItems(0).Text)
                    Stats.Clear()
                    Stats.Add(CData(Id).Kin)
                    Stats.Add(CData(Id).Syun)
                    Score = Stats(0) + Int(Stats(1) / 2) '近接ワースト

                    If Select_max <= Score Then
                        Select_max = Score
                        Kekka = Count
                    End If
                Next Count

                Dim Chosen As String = Clist.Items.Item(Kekka).SubItems(0).Text
                Clist.Items.RemoveAt(Kekka)
                Return Chosen

                '魔術
            Case 3
                ' Mode 3 scores Ma + Eisyo, with no halving.
                Select_max = FirstStats(3) + FirstStats(4)  '魔術
                For Count = 1 To Clist.Items.Count - 1
                    Id = Lookup.GetID(Clist.Items.Item(Count).SubItems(0).Text)
                    Stats.Clear()
                    Stats.Add(CData(Id).Ma)
                    Stats.Add(CData(Id).Eisyo)
                    Score = Stats(0) + Stats(1)

                    If Select_max <= Score Then
                        Select_max = Score
                        Kekka = Count
                    End If
                Next Count

                Dim Chosen As String = Clist.Items.Item(Kekka).SubItems(0).Text
                Clist.Items.RemoveAt(Kekka)
                Return Chosen

                '探検
            Case Else
                ' Any other mode scores Syuu + Int(Syun / 2); for example, Syuu 8 with Syun 5
                ' gives 10.
                Select_max = FirstStats(2) + Int(FirstStats(1) / 2)  '探検
                For Count = 1 To Clist.Items.Count - 1
                    Id = Lookup.GetID(Clist.Items.Item(Count).SubItems(0).Text)
                    Stats.Clear()
                    Stats.Add(CData(Id).Syuu)
                    Stats.Add(CData(Id).Syun)
                    Score = Stats(0) + Int(Stats(1) / 2)

                    If Select_max <= Score Then
                        Select_max = Score
                        Kekka = Count
                    End If
                Next Count

                Dim Chosen As String = Clist.Items.Item(Kekka).SubItems(0).Text
                Clist.Items.RemoveAt(Kekka)
                Return Chosen
        End Select
    End Function

    ''' <summary>
    ''' Empties every slot: each occupant is set to "待机中" and, if the SaiC filter allows it, added
    ''' back to Clist.
    ''' </summary>
    Private Sub Kaisan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kaisan.Click
        Dim Yuusya As Integer
        Dim Syainn As Boolean = False
        ' An untyped ArrayList, so List(Ken).Text is resolved by late binding at run time.
        Dim List As New ArrayList
        List.Add(Sogo1)
        List.Add(Sogo2)
        List.Add(KinriK)
        List.Add(KinjiK)
        List.Add(MariK)
        List.Add(MajiK)
        List.Add(TanK)

        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        Sorter.Dispose()
        For Ken As Integer = 0 To List.Count - 1
            If List(Ken).Text <> "" Then
                ' This search starts at index 1, whereas Ryosyo_Click and Sogo1_Click start theirs
                ' at 0.
                Yuusya = 1
                Syainn = False

                Do
                    If CData(Yuusya).Name = List(Ken).Text Then
                        Syainn = True
                    Else
                        Yuusya = Yuusya + 1
                    End If
                Loop Until Syainn

                CData(Yuusya).States = "待机中"

                ' Same filter rule as in Sogo1_Click: with SaiC checked, only heroes whose Sainou
                ' is 0 come back.
                If (SaiC.Checked AndAlso CData(Yuusya).Sainou = 0) OrElse Not SaiC.Checked Then
                    PH.ParaH(Clist, Yuusya, 0)

                    If CData(Yuusya).Sainou = 0 Then
                        ' Colours row 0, the position passed to ParaH just above, cyan when the
                        ' hero's Sainou is 0.
                        Clist.Items(0).ForeColor = Color.Cyan
                    End If
                End If

                ' Cleared after the hero is handled, so Ryosyo_Click will later store 0 for this
                ' slot.
                List(Ken).Text = ""
            End If
        Next

        ' Rebuilt once after all seven slots are processed.
        Sorter = New FileSorter(Clist)
    End Sub
End Class
