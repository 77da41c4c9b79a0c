' Runs the character slots of a form: each of six slot labels (Z1, Z2, T1, T2, K1, K2) takes the
' character picked in Clist, adds that character's weighted scores to the totals in the KinBar,
' TanBar and MaBar texts, and counts the character's three skills in PTData(PTNO) with
' colour-coded skill labels. Clicking a filled slot reverses this: the character is found in CData
' by the name held in the slot's text, the skill counters and totals go down, bar widths are
' recomputed from the totals, and the slot is emptied. Whether a slot's Text is empty is what
' tells the click handlers to add or to remove. Each bar width is its total divided by SG, the
' scale picked with the SG options, and is capped at 380.
Partial Public Class Hensei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Undoes SkillCheck for one character: for each name in Skill(0) to Skill(2), the matching
    ''' PTData(PTNO) counter drops by one and its label is recoloured by the new count (1 white, 2
    ''' lime, 3 yellow, 4 or more hot pink). Names outside the twelve cases are passed over. Unlike
    ''' SkillAdd, the text is only rewritten at a count of 1, and at 0 or below it is emptied. For
    ''' example, two placed characters sharing a skill give 2 (lime); removing one leaves 1 (white,
    ''' text reset), and removing the other leaves 0 and a blank label.
    ''' </summary>
    Private Sub SkillCheck2()    'Skill配列には格納してある状態から数値を減らす
        Dim L As Integer = 0

        ' Do ... Loop Until L = 3 runs the body for L = 0, 1 and 2, one pass per skill the
        ' character carries.
        Do
            Select Case Skill(L)
                Case "乾坤一掷"
                    PTData(PTNO).PTSKKen -= 1
                    If PTData(PTNO).PTSKKen = 1 Then
                        SSK1.Text = "乾坤一掷"
                        SSK1.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKKen = 2 Then
                        SSK1.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKKen = 3 Then
                        SSK1.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKKen >= 4 Then
                        SSK1.ForeColor = Color.HotPink
                    Else
                        ' A count under 1 means no placed character still has this skill, so the
                        ' label is blanked; the other eleven cases follow the same pattern, each
                        ' with its own counter and label.
                        SSK1.Text = ""
                    End If
                Case "连击"
                    PTData(PTNO).PTSKRen -= 1
                    If PTData(PTNO).PTSKRen = 1 Then
                        SSK2.Text = "连击"
                        SSK2.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKRen = 2 Then
                        SSK2.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKRen = 3 Then
                        SSK2.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKRen >= 4 Then
                        SSK2.ForeColor = Color.HotPink
                    Else
                        SSK2.Text = ""
                    End If
                Case "铁壁"
                    PTData(PTNO).PTSKTep -= 1
                    If PTData(PTNO).PTSKTep = 1 Then
                        SSK3.Text = "铁壁"
                        SSK3.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKTep = 2 Then
                        SSK3.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKTep = 3 Then
                        SSK3.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKTep >= 4 Then
                        SSK3.ForeColor = Color.HotPink
                    Else
                        SSK3.Text = ""
                    End If
                Case "一闪"
                    PTData(PTNO).PTSKIssen -= 1
                    If PTData(PTNO).PTSKIssen = 1 Then
                        SSK4.Text = "一闪"
                        SSK4.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKIssen = 2 Then
                        SSK4.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKIssen = 3 Then
                        SSK4.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKIssen >= 4 Then
                        SSK4.ForeColor = Color.HotPink
                    Else
                        SSK4.Text = ""
                    End If

                Case "隐身"
                    PTData(PTNO).PTSKSino -= 1
                    If PTData(PTNO).PTSKSino = 1 Then
                        SSK5.Text = "隐身"
                        SSK5.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKSino = 2 Then
                        SSK5.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKSino = 3 Then
                        SSK5.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKSino >= 4 Then
                        SSK5.ForeColor = Color.HotPink
                    Else
                        SSK5.Text = ""
                    End If

                Case "千里眼"
                    PTData(PTNO).PTSKSen -= 1
                    If PTData(PTNO).PTSKSen = 1 Then
                        SSK6.Text = "千里眼"
                        SSK6.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKSen = 2 Then
                        SSK6.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKSen = 3 Then
                        SSK6.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKSen >= 4 Then
                        SSK6.ForeColor = Color.HotPink
                    Else
                        SSK6.Text = ""
                    End If

                Case "开锭"
                    PTData(PTNO).PTSKKaijyo -= 1
                    If PTData(PTNO).PTSKKaijyo = 1 Then
                        SSK7.Text = "开锭"
                        SSK7.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKKaijyo = 2 Then
                        SSK7.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKKaijyo = 3 Then
                        SSK7.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKKaijyo >= 4 Then
                        SSK7.ForeColor = Color.HotPink
                    Else
                        SSK7.Text = ""
                    End If


                Case "魔力觉醒"
                    PTData(PTNO).PTSKMaka -= 1
                    If PTData(PTNO).PTSKMaka = 1 Then
                        SSK8.Text = "魔力觉醒"
                        SSK8.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKMaka = 2 Then
                        SSK8.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKMaka = 3 Then
                        SSK8.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKMaka >= 4 Then
                        SSK8.ForeColor = Color.HotPink
                    Else
                        SSK8.Text = ""
                    End If

                Case "精致咏唱"
                    PTData(PTNO).PTSKSeiti -= 1
                    If PTData(PTNO).PTSKSeiti = 1 Then
                        SSK9.Text = "精致咏唱"
                        SSK9.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKSeiti = 2 Then
                        SSK9.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKSeiti = 3 Then
                        SSK9.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKSeiti >= 4 Then
                        SSK9.ForeColor = Color.HotPink
                    Else
                        SSK9.Text = ""
                    End If

                Case "魔术障壁"
                    PTData(PTNO).PTSKMasyo -= 1
                    If PTData(PTNO).PTSKMasyo = 1 Then
                        SSK10.Text = "魔术障壁"
                        SSK10.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKMasyo = 2 Then
                        SSK10.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKMasyo = 3 Then
                        SSK10.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKMasyo >= 4 Then
                        SSK10.ForeColor = Color.HotPink
                    Else
                        SSK10.Text = ""
                    End If

                Case "勇者的本能"
                    PTData(PTNO).PTSKYuuhon -= 1
                    If PTData(PTNO).PTSKYuuhon = 1 Then
                        SSK11.Text = "勇者的本能"
                        SSK11.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKYuuhon = 2 Then
                        SSK11.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKYuuhon = 3 Then
                        SSK11.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKYuuhon >= 4 Then
                        SSK11.ForeColor = Color.HotPink
                    Else
                        SSK11.Text = ""
                    End If


                Case "医療知識"
                    PTData(PTNO).PTSKIryo -= 1
                    If PTData(PTNO).PTSKIryo = 1 Then
                        SSK12.Text = "医療知識"
                        SSK12.ForeColor = Color.White
                    ElseIf PTData(PTNO).PTSKIryo = 2 Then
                        SSK12.ForeColor = Color.Lime
                    ElseIf PTData(PTNO).PTSKIryo = 3 Then
                        SSK12.ForeColor = Color.Yellow
                    ElseIf PTData(PTNO).PTSKIryo >= 4 Then
                        SSK12.ForeColor = Color.HotPink
                    Else
                        SSK12.Text = ""
                    End If

                Case Else
            End Select
            L = L + 1
        Loop Until L = 3
    End Sub

    ''' <summary>
    ''' Puts one character's skills in, the adding twin of SkillCheck2: each of the three names in
    ''' Skill raises its own counter and repaints its label with the same colours.
    ''' </summary>
    Private Sub SkillCheck()
        For L As Integer = 0 To 2
            ' Each case passes the PTData field itself, so SkillAdd's ByRef increment changes the
            ' stored counter; names with no case are ignored.
            Select Case Skill(L)
                Case "乾坤一掷" : SkillAdd(PTData(PTNO).PTSKKen, SSK1, Skill(L))
                Case "连击" : SkillAdd(PTData(PTNO).PTSKRen, SSK2, Skill(L))
                Case "铁壁" : SkillAdd(PTData(PTNO).PTSKTep, SSK3, Skill(L))
                Case "一闪" : SkillAdd(PTData(PTNO).PTSKIssen, SSK4, Skill(L))
                Case "隐身" : SkillAdd(PTData(PTNO).PTSKSino, SSK5, Skill(L))
                Case "千里眼" : SkillAdd(PTData(PTNO).PTSKSen, SSK6, Skill(L))
                Case "开锭" : SkillAdd(PTData(PTNO).PTSKKaijyo, SSK7, Skill(L))
                Case "魔力觉醒" : SkillAdd(PTData(PTNO).PTSKMaka, SSK8, Skill(L))
                Case "精致咏唱" : SkillAdd(PTData(PTNO).PTSKSeiti, SSK9, Skill(L))
                Case "魔术障壁" : SkillAdd(PTData(PTNO).PTSKMasyo, SSK10, Skill(L))
                Case "勇者的本能" : SkillAdd(PTData(PTNO).PTSKYuuhon, SSK11, Skill(L))
                Case "医療知識" : SkillAdd(PTData(PTNO).PTSKIryo, SSK12, Skill(L))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Raises one skill counter and repaints its label. Count is ByRef, so the counter passed in by
    ''' the caller is what grows. The text is set on every call, and the colour ladder matches
    ''' SkillCheck2's: a third character with the same skill moves the label from lime to yellow,
    ''' and any count above 3 stays hot pink.
    ''' </summary>
    Private Sub SkillAdd(ByRef Count As Integer, ByVal SSK As Label, ByVal Name As String)
        Count += 1
        SSK.Text = Name
        If Count = 1 Then
            SSK.ForeColor = Color.White
        ElseIf Count = 2 Then
            SSK.ForeColor = Color.Lime
        ElseIf Count = 3 Then
            SSK.ForeColor = Color.Yellow
        Else
            SSK.ForeColor = Color.HotPink
        End If
    End Sub

    ''' <summary>
    ''' Sets SG, the divisor of every bar width, from the checked scale.
    ''' </summary>
    Private Sub SGCheck()
        ' If no scale option is checked, SG keeps whatever value it had before; the click handlers
        ' call this first so the add branches divide by the current scale.
        If SG10.Checked = True Then
            SG = 10
        ElseIf SG100.Checked = True Then
            SG = 100
        ElseIf SG1000.Checked = True Then
            SG = 1000
        ElseIf SG10000.Checked = True Then
            SG = 10000
        ElseIf SG100000.Checked = True Then
            SG = 100000
        ElseIf SG1000000.Checked = True Then
            SG = 1000000
        End If
    End Sub

    ''' <summary>
    ''' Hover feedback: only a label with text turns gray and plays push55.wav from FolderName. Btn
    ''' is shared with the click handlers and holds the last label handled.
    ''' </summary>
    Private Sub K1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z1.MouseEnter, Z2.MouseEnter, T1.MouseEnter, T2.MouseEnter, K2.MouseEnter, K1.MouseEnter, modoru.MouseEnter, JidoHen.MouseEnter, Kaisan.MouseEnter, Henkaku.MouseEnter
        Btn = DirectCast(sender, Label)
        If Btn.Text <> "" Then
            Btn.BackColor = Color.Gray
            My.Computer.Audio.Play(FolderName & "push55.wav")
        End If
    End Sub

    ''' <summary>
    ''' Restores black only on a gray, non-empty label. Only the six slot labels are wired here, so
    ''' the other four labels that MouseEnter grays are not reset by this handler.
    ''' </summary>
    Private Sub K1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z1.MouseLeave, Z2.MouseLeave, T1.MouseLeave, T2.MouseLeave, K2.MouseLeave, K1.MouseLeave
        Btn = DirectCast(sender, Label)
        If Btn.Text <> "" AndAlso Btn.BackColor = Color.Gray Then
            Btn.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Click on a T slot: an empty slot with a Clist selection takes that character, and a filled
    ''' slot gives its character back. Z1_Click and K1_Click share this shape and differ only in the
    ''' weights applied to the bars.
    ''' </summary>
    Private Sub T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Click, T2.Click
        SGCheck()
        Dim i As Integer = 1
        Dim found As Boolean = False
        Dim skip As Boolean = False
        Btn = DirectCast(sender, Label)
        ' Add branch: needs a selected row. The slot's text becomes the character name, which the
        ' remove branch later uses as its lookup key.
        If Btn.Text = "" AndAlso Clist.SelectedItems.Count <> 0 Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Btn.Text = Clist.SelectedItems(0).SubItems(0).Text
            ' Linear search from index 1 for the first CData entry whose Name matches; i is then
            ' the record used for every score and skill below.
            Do
                If CData(i).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True
            ' T slots add a quarter of Kin plus Syun, half of Syuu plus Syun and a quarter of Ma
            ' plus Eisyo. Int floors, so Kin 150 with Syun 200 adds Int(87.5) = 87 to KinBar's
            ' text. Val reads an empty text as 0.
            KinBar.Text = Val(KinBar.Text) + Int((CData(i).Kin + CData(i).Syun) / 4)
            TanBar.Text = Val(TanBar.Text) + Int((CData(i).Syuu + CData(i).Syun) / 2)
            MaBar.Text = Val(MaBar.Text) + Int((CData(i).Ma + CData(i).Eisyo) / 4)
            ' Each width grows by its own part divided by SG, floored separately. With SG = 100,
            ' that same 350 adds Int(0.875) = 0, so a width can sit below Int(total / SG) until
            ' SG10_CheckedChanged recomputes it from the text.
            KinBar.Width = KinBar.Width + Int((CData(i).Kin + CData(i).Syun) / 4 / SG)
            If KinBar.Width > 380 Then KinBar.Width = 380
            TanBar.Width = TanBar.Width + Int((CData(i).Syuu + CData(i).Syun) / 2 / SG)
            If TanBar.Width > 380 Then TanBar.Width = 380
            MaBar.Width = MaBar.Width + Int((CData(i).Ma + CData(i).Eisyo) / 4 / SG)
            If MaBar.Width > 380 Then MaBar.Width = 380

            ' Skill must hold all three entries before SkillCheck runs, because it reads indices 0
            ' to 2.
            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck()

            ' The row leaves Clist so the same character cannot fill a second slot.
            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
        ElseIf Btn.Text <> "" Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Do
                If CData(i).Name = Btn.Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True

            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck2()

            ' Subtracts exactly the amounts the add branch added for a T slot, so the totals
            ' return to their values from before the placement.
            KinBar.Text = Val(KinBar.Text) - Int((CData(i).Kin + CData(i).Syun) / 4)
            TanBar.Text = Val(TanBar.Text) - Int((CData(i).Syuu + CData(i).Syun) / 2)
            MaBar.Text = Val(MaBar.Text) - Int((CData(i).Ma + CData(i).Eisyo) / 4)
            ' Instead of shrinking widths step by step, all three widths are recomputed from the
            ' new totals at the current scale.
            SG10_CheckedChanged(Nothing, Nothing)

            ' PH.ParaH(Clist, i, 0) is not called when SaiC is checked and this character's Sainou
            ' is 0. Either way the slot's text is emptied afterwards, which marks it free for the
            ' add branch.
            If SaiC.Checked = True AndAlso CData(i).Sainou = 0 Then skip = True
            ' Sorter is disposed before the ParaH call, and a new FileSorter is built on Clist
            ' after it.
            Sorter.Dispose()
            If skip = False Then PH.ParaH(Clist, i, 0)
            Btn.Text = ""
            Sorter = New FileSorter(Clist)
        End If
        ' With no row selected, all six slot labels go back to black, which clears any gray hover
        ' highlight.
        If Clist.SelectedItems.Count = 0 Then
            Z1.BackColor = Color.Black
            Z2.BackColor = Color.Black
            T1.BackColor = Color.Black
            T2.BackColor = Color.Black
            K1.BackColor = Color.Black
            K2.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same add and remove flow as T1_Click, for the Z slots; only KinBar and TanBar totals change,
    ''' and removal subtracts the same amounts that were added.
    ''' </summary>
    Private Sub Z1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Z1.Click, Z2.Click
        SGCheck()
        Dim i As Integer = 1
        Dim found As Boolean = False
        Dim skip As Boolean = False
        Btn = DirectCast(sender, Label)
        If Btn.Text = "" AndAlso Clist.SelectedItems.Count <> 0 Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Btn.Text = Clist.SelectedItems(0).SubItems(0).Text
            Do
                If CData(i).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True
            ' Z slots add half of Kin plus Syun and a quarter of Syuu plus Syun, and leave Ma alone.
            KinBar.Text = Val(KinBar.Text) + Int((CData(i).Kin + CData(i).Syun) / 2)
            TanBar.Text = Val(TanBar.Text) + Int((CData(i).Syuu + CData(i).Syun) / 4)
            ' With SG = 10, Kin 30 and Syun 50 add Int(80 / 2) = 40 to KinBar's text and Int(80 /
            ' 2 / 10) = 4 to its width.
            KinBar.Width = KinBar.Width + Int((CData(i).Kin + CData(i).Syun) / 2 / SG)
            If KinBar.Width > 380 Then KinBar.Width = 380
            TanBar.Width = TanBar.Width + Int((CData(i).Syuu + CData(i).Syun) / 4 / SG)
            If TanBar.Width > 380 Then TanBar.Width = 380

            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck()

            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
        ElseIf Btn.Text <> "" Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Do
                If CData(i).Name = Btn.Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True

            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck2()

            KinBar.Text = Val(KinBar.Text) - Int((CData(i).Kin + CData(i).Syun) / 2)
            TanBar.Text = Val(TanBar.Text) - Int((CData(i).Syuu + CData(i).Syun) / 4)
            ' MaBar's total is untouched by Z slots, but its width is recomputed here too, from
            ' its current text.
            SG10_CheckedChanged(Nothing, Nothing)
            If SaiC.Checked = True AndAlso CData(i).Sainou = 0 Then skip = True
            Sorter.Dispose()
            If skip = False Then PH.ParaH(Clist, i, 0)
            Btn.Text = ""
            Sorter = New FileSorter(Clist)
        End If
        If Clist.SelectedItems.Count = 0 Then
            Z1.BackColor = Color.Black
            Z2.BackColor = Color.Black
            T1.BackColor = Color.Black
            T2.BackColor = Color.Black
            K1.BackColor = Color.Black
            K2.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the K slots: half of Ma plus Eisyo goes to MaBar and a quarter of Syuu plus
    ''' Syun goes to TanBar. KinBar is left alone, and the remove branch subtracts the same amounts.
    ''' </summary>
    Private Sub K1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles K2.Click, K1.Click
        SGCheck()
        Dim i As Integer = 1
        Dim found As Boolean = False
        Dim skip As Boolean = False
        Btn = DirectCast(sender, Label)
        If Btn.Text = "" AndAlso Clist.SelectedItems.Count <> 0 Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Btn.Text = Clist.SelectedItems(0).SubItems(0).Text
            Do
                If CData(i).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True
            MaBar.Text = Val(MaBar.Text) + Int((CData(i).Ma + CData(i).Eisyo) / 2)
            TanBar.Text = Val(TanBar.Text) + Int((CData(i).Syuu + CData(i).Syun) / 4)
            ' With SG = 1000, Ma 1500 and Eisyo 700 add Int(1100) = 1100 to MaBar's text but only
            ' Int(1.1) = 1 to its width.
            MaBar.Width = MaBar.Width + Int((CData(i).Ma + CData(i).Eisyo) / 2 / SG)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = TanBar.Width + Int((CData(i).Syuu + CData(i).Syun) / 4 / SG)
            If TanBar.Width > 380 Then TanBar.Width = 380

            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck()

            ' If this was the only selected row, removing it leaves nothing selected, so the black
            ' reset below runs right after the placement.
            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
        ElseIf Btn.Text <> "" Then
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
            Do
                If CData(i).Name = Btn.Text Then
                    found = True
                Else
                    i = i + 1
                End If
            Loop Until found = True

            Skill(0) = CData(i).SK1
            Skill(1) = CData(i).SK2
            Skill(2) = CData(i).SK3
            SkillCheck2()

            ' These amounts mirror the add branch, so a place-then-remove pair leaves both totals
            ' where they started.
            MaBar.Text = Val(MaBar.Text) - Int((CData(i).Ma + CData(i).Eisyo) / 2)
            TanBar.Text = Val(TanBar.Text) - Int((CData(i).Syuu + CData(i).Syun) / 4)

            SG10_CheckedChanged(Nothing, Nothing)
            If SaiC.Checked = True AndAlso CData(i).Sainou = 0 Then skip = True
            Sorter.Dispose()
            If skip = False Then PH.ParaH(Clist, i, 0)
            Btn.Text = ""
            Sorter = New FileSorter(Clist)
        End If
        If Clist.SelectedItems.Count = 0 Then
            Z1.BackColor = Color.Black
            Z2.BackColor = Color.Black
            T1.BackColor = Color.Black
            T2.BackColor = Color.Black
            K1.BackColor = Color.Black
            K2.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Recomputes all three widths from the totals in the bar texts at the checked scale, each
    ''' floored and capped at 380. For example, MaBar text 45678 gives 45 at scale 1000, and 456,
    ''' capped to 380, at scale 100. The remove branches also call this with Nothing arguments. If
    ''' no option is checked, the widths are left as they are.
    ''' </summary>
    Private Sub SG10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SG10.CheckedChanged, SG100.CheckedChanged, SG1000.CheckedChanged, SG10000.CheckedChanged, SG100000.CheckedChanged, SG1000000.CheckedChanged
        ' The six branches are identical apart from the divisor, which equals the SG value that
        ' SGCheck sets for the same option.
        If SG10.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 10)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 10)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 10)
            If TanBar.Width > 380 Then TanBar.Width = 380
        ElseIf SG100.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 100)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 100)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 100)
            If TanBar.Width > 380 Then TanBar.Width = 380
        ElseIf SG1000.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 1000)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 1000)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 1000)
            If TanBar.Width > 380 Then TanBar.Width = 380
        ElseIf SG10000.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 10000)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 10000)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 10000)
            If TanBar.Width > 380 Then TanBar.Width = 380
        ElseIf SG100000.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 100000)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 100000)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 100000)
            If TanBar.Width > 380 Then TanBar.Width = 380
        ElseIf SG1000000.Checked = True Then
            KinBar.Width = Int(Val(KinBar.Text) / 1000000)
            If KinBar.Width > 380 Then KinBar.Width = 380
            MaBar.Width = Int(Val(MaBar.Text) / 1000000)
            If MaBar.Width > 380 Then MaBar.Width = 380
            TanBar.Width = Int(Val(TanBar.Text) / 1000000)
            If TanBar.Width > 380 Then TanBar.Width = 380
        End If
    End Sub
End Class
