' Runs a form where members are picked from the Clist list into four slot labels, Kyu1/Kyu2 and
' Yuu1/Yuu2, and the picks are written back to SPTData(0) and SPTData(1) as CData indices. Showing
' the form fills Clist from CData and starts the timer that loops the MCI track. Hiding it stops
' the timer, clears the Inomi box and disposes the sorter. Selecting a row greys the slots that
' may take it, and clicking a slot moves names between Clist and the slot, so a name is not listed
' while it sits in a slot. Each change to the rows disposes the FileSorter and builds a new one
' over the current rows, and Ryosyo stores the picks and returns to MainForm.
Imports System.Windows.Forms

Public Class Subhensei
    ''' <summary>
    ''' Slot label the shared slot handlers are working on, cast from their sender.
    ''' </summary>
    Private Btn As Windows.Forms.Label
    Private PH As New PAVG
    ''' <summary>
    ''' Disposed before the rows of Clist change and rebuilt after, so Clist_ColumnClick always
    ''' sorts the rows currently shown.
    ''' </summary>
    Private Sorter As FileSorter

    Private Sub Subhensei_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If

        Dim i As Integer
        Dim n As Integer
        Dim kakup As Boolean

        i = 0
        ' n starts at 1, so CData(0) is never offered. i counts only the rows actually added, so
        ' it is the index of the row ParaH has just filled.
        n = 1
        kakup = False

        ' Slot labels are filled from stored indices; an index of 0 stands for an empty slot, as
        ' Ryosyo_Click stores it.
        If Me.Visible = True Then
            Kyu1.Text = CData(SPTData(0).PTM1).Name
            Kyu2.Text = CData(SPTData(0).PTM2).Name
            Yuu1.Text = CData(SPTData(1).PTM1).Name
            Yuu2.Text = CData(SPTData(1).PTM2).Name
            Clist.Items.Clear()

            ' A candidate is skipped if it has no name, a States2 other than "健康", one of the
            ' listed States, or a name already in a slot.
            Do
                kakup = False
                If CData(n).Name = "" Then kakup = True
                If CData(n).States2 <> "健康" Then kakup = True
                Select Case CData(n).States
                    Case "任务中", "一年生", "二年生", "三年生", "留学中", "受入留学", "看护派遣", "教师"
                        kakup = True
                End Select

                Select Case CData(n).Name
                    Case Kyu1.Text, Kyu2.Text, Yuu1.Text, Yuu2.Text
                        kakup = True
                End Select

                If kakup = False Then
                    PH.ParaH(Clist, n, i)

                    ' A Sainou of 0 is shown in cyan on the row just added.
                    If CData(n).Sainou = 0 Then
                        Clist.Items.Item(i).ForeColor = Color.Cyan
                    End If
                    i += 1
                End If

                n += 1
                ' Val reads the leading number of SyukuLV, so "3" gives 3 and indices 1 through 60
                ' are scanned.
                If n > Val(SyukuLV) * 20 Then Exit Do
            Loop

            Sorter = New FileSorter(Clist)
        Else
            ' If the box was checked, this raises Inomi_CheckedChanged, which rebuilds the list
            ' and makes a new Sorter, so the Dispose below must come after it.
            Inomi.Checked = False

            For Each ctrl As Control In Me.Controls
                If ctrl.Tag = "Henlabel" Then
                    ctrl.BackColor = Color.Black
                End If
            Next

            Sorter.Dispose()
        End If
    End Sub

    Private Sub Ryosyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        Dim i As Integer
        Dim kakup As Boolean
        i = 0
        kakup = False

        ' Each search ends only on a match, so every slot name must exist in CData. An empty slot
        ' is stored as 0.
        If Kyu1.Text <> "" Then
            i = 0
            Do
                If CData(i).Name = Kyu1.Text Then
                    kakup = True
                Else
                    i += 1
                End If
            Loop Until kakup = True
            SPTData(0).PTM1 = i
        Else
            SPTData(0).PTM1 = 0
        End If

        kakup = False
        If Kyu2.Text <> "" Then
            i = 0
            Do
                If CData(i).Name = Kyu2.Text Then
                    kakup = True
                Else
                    i += 1
                End If
            Loop Until kakup = True
            SPTData(0).PTM2 = i
        Else
            SPTData(0).PTM2 = 0
        End If


        kakup = False
        If Yuu1.Text <> "" Then
            i = 0
            Do
                If CData(i).Name = Yuu1.Text Then
                    kakup = True
                Else
                    i += 1
                End If
            Loop Until kakup = True
            SPTData(1).PTM1 = i
        Else
            SPTData(1).PTM1 = 0
        End If

        kakup = False
        If Yuu2.Text <> "" Then
            i = 0
            Do
                If CData(i).Name = Yuu2.Text Then
                    kakup = True
                Else
                    i += 1
                End If
            Loop Until kakup = True
            SPTData(1).PTM2 = i
        Else
            SPTData(1).PTM2 = 0
        End If

        ' JyuH follows the box whenever the rescue team has a member.
        If SPTData(0).PTM1 <> 0 OrElse SPTData(0).PTM2 <> 0 Then
            SPTData(0).JyuH = JyuC.Checked
        End If
        ' A pair left with no members has its Act cleared.
        If SPTData(0).PTM1 = 0 AndAlso SPTData(0).PTM2 = 0 Then SPTData(0).Act = ""
        If SPTData(1).PTM1 = 0 AndAlso SPTData(1).PTM2 = 0 Then SPTData(1).Act = ""

        ' Hiding this form runs the cleanup branch of Subhensei_VisibleChanged.
        MainForm.Show()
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

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        Clist.BeginUpdate()
        ' The arguments 1 and 12 are passed to the sorter as they stand.
        Sorter.Execute(e.Column, 1, 12)
        Clist.EndUpdate()
    End Sub

    Private Sub Clist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        Dim kakup As Boolean
        Dim i As Integer
        kakup = False
        i = 0

        ' Deselecting also raises this event, and it returns here without changing the slot
        ' colours.
        If Clist.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
        End If

        ' Finds the CData index of the selected row by its first column; the name must exist or
        ' the loop does not end.
        Do
            If CData(i).Name = Clist.SelectedItems.Item(0).SubItems.Item(0).Text Then
                kakup = True
            Else
                i += 1
            End If
        Loop Until kakup = True

        ' Grey marks a slot that will accept the selection in Kyu1_Click. Kyu slots turn grey only
        ' when the member has "医療知識" in SK2 or SK3, and Yuu slots always do.
        If CData(i).SK2 = "医療知識" OrElse CData(i).SK3 = "医療知識" Then
            Kyu1.BackColor = Color.Gray
            Kyu2.BackColor = Color.Gray
        Else
            Kyu1.BackColor = Color.Black
            Kyu2.BackColor = Color.Black
        End If
        Yuu1.BackColor = Color.Gray
        Yuu2.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Handles all four slots with three outcomes: a grey empty slot takes the selected row, a grey
    ''' filled slot swaps its member with the selected row, and a filled slot that is not grey or
    ''' has no selection gives its member back to the list.
    ''' </summary>
    Private Sub Kyu1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kyu1.Click, Kyu2.Click, Yuu1.Click, Yuu2.Click
        Btn = sender
        Sorter.Dispose()

        Dim i As Integer
        Dim kakup As Boolean
        i = 0
        kakup = False

        If Btn.BackColor = Color.Gray AndAlso Clist.SelectedItems.Count <> 0 Then
            If Btn.Text = "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                Btn.Text = Clist.SelectedItems.Item(0).SubItems.Item(0).Text
                ' Removing the row keeps the placed name out of the list.
                Clist.Items.RemoveAt(Clist.SelectedItems.Item(0).Index)
            ElseIf Btn.Text <> "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                Do
                    If CData(i).Name = Btn.Text Then
                        kakup = True
                    Else
                        i += 1
                    End If
                Loop Until kakup = True

                ' With Inomi checked, the outgoing member goes back into the list only if SK2 or
                ' SK3 holds "医療知識"; otherwise it is in neither the list nor a slot.
                If Inomi.Checked = True Then
                    If CData(i).SK2 = "医療知識" OrElse CData(i).SK3 = "医療知識" Then
                        ' ParaH is given row 0 and row 0 is then recoloured, so the returning
                        ' member's row is expected at the top. The selected row's Index is read
                        ' again below, so the removal still targets the selected row.
                        PH.ParaH(Clist, i, 0)

                        If CData(i).Sainou = 0 Then
                            Clist.Items.Item(0).ForeColor = Color.Cyan
                        End If
                    End If
                Else
                    PH.ParaH(Clist, i, 0)

                    If CData(i).Sainou = 0 Then
                        Clist.Items.Item(0).ForeColor = Color.Cyan
                    End If
                End If

                Btn.Text = Clist.SelectedItems.Item(0).SubItems.Item(0).Text
                Clist.Items.RemoveAt(Clist.SelectedItems.Item(0).Index)
            End If
        Else
            ' Reached with no selection, or on a slot that is not grey; a filled slot is emptied
            ' and its member listed again.
            If Btn.Text <> "" Then
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                Do
                    If CData(i).Name = Btn.Text Then
                        kakup = True
                    Else
                        i += 1
                    End If
                Loop Until kakup = True

                If Inomi.Checked = True Then
                    If CData(i).SK2 = "医療知識" OrElse CData(i).SK3 = "医療知識" Then
                        PH.ParaH(Clist, i, 0)

                        If CData(i).Sainou = 0 Then
                            Clist.Items.Item(0).ForeColor = Color.Cyan
                        End If
                    End If
                Else
                    PH.ParaH(Clist, i, 0)

                    If CData(i).Sainou = 0 Then
                        Clist.Items.Item(0).ForeColor = Color.Cyan
                    End If
                End If

                Btn.Text = ""
            End If
        End If

        ' The rows have changed, so a new sorter is built, and all slots go back to black until
        ' the next selection.
        Sorter = New FileSorter(Clist)

        Kyu1.BackColor = Color.Black
        Kyu2.BackColor = Color.Black
        Yuu1.BackColor = Color.Black
        Yuu2.BackColor = Color.Black
    End Sub

    Private Sub Kyu1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kyu1.MouseEnter, Kyu2.MouseEnter, Yuu1.MouseEnter, Yuu2.MouseEnter
        Btn = sender

        ' A filled slot turns grey on hover only when nothing is selected, so clicking it then
        ' takes the branch that empties the slot.
        If Btn.Text <> "" Then
            My.Computer.Audio.Play(FolderName & "push55.wav")
            If Clist.SelectedItems.Count = 0 Then Btn.BackColor = Color.Gray
        End If
    End Sub

    Private Sub Kyu1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kyu1.MouseLeave, Kyu2.MouseLeave, Yuu1.MouseLeave, Yuu2.MouseLeave
        ' With a selection, the colours set by Clist_SelectedIndexChanged are left as they are.
        If Clist.SelectedItems.Count = 0 Then
            Btn = sender
            Btn.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Polls the position of the MCI alias MySound into the shared Buffer and restarts the track
    ''' from the start when the position equals midiLength exactly, so the music loops while the
    ''' timer runs.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim i As Double
        Dim cr As String

        cr = "status MySound position"
        mciSendString(cr, Buffer, Len(Buffer), 0)
        i = Val(Buffer)
        If i = midiLength Then
            cr = "seek MySound to start"
            mciSendString(cr, "", 0, 0)

            cr = "play MySound"
            mciSendString(cr, "", 0, 0)
        End If
    End Sub

    Private Sub JyuC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles JyuC.CheckedChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
    End Sub

    ''' <summary>
    ''' Closes the MySound MCI device, then every owned form, then the Title form.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Buf As String
        Dim BufMode As String
        Dim FileName As String = FolderName
        Buf = New String(Chr(32), 255)
        FileName &= BGMName

        Dim cr As String
        cr = "status MySound mode"
        mciSendString(cr, Buf, Len(Buf), 0)
        BufMode = Replace(Buf, Chr(0), "")

        cr = "close MySound"
        mciSendString(cr, "", 0, 0)

        For Each f As Form In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds Clist from scratch with the same scan as Subhensei_VisibleChanged. When checked, it
    ''' also requires "医療知識" in SK1, SK2 or SK3. The sorter is disposed first because every row is
    ''' replaced.
    ''' </summary>
    Private Sub Inomi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inomi.CheckedChanged
        Dim i As Integer
        Dim n As Integer
        Dim kakup As Boolean

        i = 0
        n = 1
        kakup = False

        Sorter.Dispose()

        If Inomi.Checked = True Then
            Clist.Items.Clear()

            Do
                kakup = False
                If CData(n).Name = "" Then kakup = True
                If CData(n).States2 <> "健康" Then kakup = True
                Select Case CData(n).States
                    Case "任务中", "一年生", "二年生", "三年生", "留学中", "受入留学", "看护派遣", "教师"
                        kakup = True
                End Select

                Select Case CData(n).Name
                    Case Kyu1.Text, Kyu2.Text, Yuu1.Text, Yuu2.Text
                        kakup = True
                End Select

                ' The Then branch is empty; only a member without the skill is excluded.
                If CData(n).SK1 = "医療知識" OrElse CData(n).SK2 = "医療知識" OrElse CData(n).SK3 = "医療知識" Then
                Else
                    kakup = True
                End If

                If kakup = False Then
                    PH.ParaH(Clist, n, i)

                    If CData(n).Sainou = 0 Then
                        Clist.Items.Item(i).ForeColor = Color.Cyan
                    End If
                    i += 1
                End If

                n += 1
                If n > Val(SyukuLV) * 20 Then Exit Do
            Loop

            Sorter = New FileSorter(Clist)

        Else
            ' Unchecked, the unfiltered list is restored with the same exclusions, still leaving
            ' out names held in slots.
            Clist.Items.Clear()

            Do
                kakup = False
                If CData(n).Name = "" Then kakup = True
                If CData(n).States2 <> "健康" Then kakup = True
                Select Case CData(n).States
                    Case "任务中", "一年生", "二年生", "三年生", "留学中", "受入留学", "看护派遣", "教师"
                        kakup = True
                End Select

                Select Case CData(n).Name
                    Case Kyu1.Text, Kyu2.Text, Yuu1.Text, Yuu2.Text
                        kakup = True
                End Select

                If kakup = False Then
                    PH.ParaH(Clist, n, i)

                    If CData(n).Sainou = 0 Then
                        Clist.Items.Item(i).ForeColor = Color.Cyan
                    End If
                    i += 1
                End If

                n += 1
                If n > Val(SyukuLV) * 20 Then Exit Do
            Loop

            Sorter = New FileSorter(Clist)

        End If
    End Sub
End Class
