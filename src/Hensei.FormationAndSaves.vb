' Lets the player fill six slot labels (Z1, Z2, T1, T2, K1, K2) from the Clist candidate list,
' confirm them into PTData(PTNO), and save or load slot layouts as numbered text files. Showing
' the form resets the slots and skill counters, rebuilds the list through SaiC_CheckedChanged, and
' puts back members who are still available; hiding it disposes the sorter. Confirming with
' Henkaku turns each slot name into a CData index, sums Sei, records TanBar, then hands control to
' Sakusen. The shared Sorter must be disposed before Clist is rebuilt and created again
' afterwards, and HSave and HLoad must use the same slot order in the file.
Imports System.IO

Partial Public Class Hensei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up each filled slot's name to get its CData index, stores the indices in PTData(PTNO),
    ''' then opens Sakusen at this form's screen position with the party number and hides this form.
    ''' </summary>
    Private Sub Henkaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Henkaku.Click
        My.Computer.Audio.Play(FolderName + "cursor33.wav")
        ' Confirming is refused when all six slots are empty, so a confirmed party always has at
        ' least one member.
        If Z1.Text = "" AndAlso Z2.Text = "" AndAlso T1.Text = "" AndAlso T2.Text = "" AndAlso K1.Text = "" AndAlso K2.Text = "" Then
            MsgBox("部队里一个人都没有", , "未编成")
            Exit Sub
        End If

        Dim i As Integer
        Dim JFlag As Boolean
        PTData(PTNO).PTSei = 0

        If Z1.Text <> "" Then
            JFlag = False
            i = 0
            ' Linear search from index 0 that stops only on a name match, so the slot text must be
            ' a name present in CData. The same search repeats for every slot below.
            Do
                If CData(i).Name = Z1.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Zenei1 = i
            ' PTSei starts from 0 above, so the party total is the sum of Sei over the filled
            ' slots, however often the party is confirmed.
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            ' An empty slot is stored as index 0 and adds nothing to PTSei.
            PTData(PTNO).Zenei1 = 0
        End If

        If Z2.Text <> "" Then
            JFlag = False
            i = 0
            Do
                If CData(i).Name = Z2.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Zenei2 = i
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            PTData(PTNO).Zenei2 = 0
        End If

        If T1.Text <> "" Then
            JFlag = False
            i = 0
            Do
                If CData(i).Name = T1.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Tyuei1 = i
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            PTData(PTNO).Tyuei1 = 0
        End If

        If T2.Text <> "" Then
            JFlag = False
            i = 0
            Do
                If CData(i).Name = T2.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Tyuei2 = i
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            PTData(PTNO).Tyuei2 = 0
        End If

        If K1.Text <> "" Then
            JFlag = False
            i = 0
            Do
                If CData(i).Name = K1.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Kouei1 = i
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            PTData(PTNO).Kouei1 = 0
        End If

        If K2.Text <> "" Then
            JFlag = False
            i = 0
            Do
                If CData(i).Name = K2.Text Then
                    JFlag = True
                Else
                    i += 1
                End If
            Loop Until JFlag = True
            PTData(PTNO).Kouei2 = i
            PTData(PTNO).PTSei += CData(i).Sei
        Else
            PTData(PTNO).Kouei2 = 0
        End If
        ' Val reads only the leading number of TanBar's text, and any other text gives 0. CLng
        ' then rounds, so "12.6" is stored as 13.
        PTData(PTNO).PTTan = CLng(Val(TanBar.Text))

        ' The party number is shown 1-based, so PTNO 0 displays as 1. Both counters on Sakusen
        ' start at 1.
        Sakusen.ButaiNO.Text = (PTNO + 1)
        Sakusen.Saiten.Text = TSaisin
        Sakusen.Totukai.Text = 1
        Sakusen.OwarikaiC.Text = 1

        Sakusen.Show()
        Sakusen.Location = Me.Location
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Uses the same name search as Henkaku_Click and returns the CData index of X. It stops only
    ''' on a match, so X must be a name present in CData. There is no declared return type, so the
    ''' Integer comes back as an Object.
    ''' </summary>
    Public Function CNOSet(ByVal X As String)
        Dim i = 0
        Dim State As Boolean
        Do
            If CData(i).Name = X Then
                State = True
            Else
                i += 1
            End If
        Loop Until State = True
        Return i
    End Function

    ''' <summary>
    ''' On show, the slots' members are taken out and PTNO's skill counters start from zero; the
    ''' list is rebuilt, and the members still in it (not sent out meanwhile) are put back as 呼出
    ''' puts them, so the counters, bars and list match the slots shown.
    ''' </summary>
    Private Sub Hensei_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The slot texts are copied here, before Kaisan_Click empties the slots below, so the
        ' members can be placed again afterwards.
        Dim Slots() As Label = {Z1, Z2, T1, T2, K1, K2}
        Dim Names() As String = {Z1.Text, Z2.Text, T1.Text, T2.Text, K1.Text, K2.Text}
        ' The BGM loop check in MidiTimer_Tick runs only while this form is shown.
        MidiTimer.Enabled = Visible
        If Visible Then
            ' Kaisan and SaiC_CheckedChanged dispose the sorter before they touch the list.
            Sorter = New FileSorter(Clist)
            Kaisan_Click(Nothing, Nothing)
            PTData(PTNO).PTSKKen = 0
            PTData(PTNO).PTSKRen = 0
            PTData(PTNO).PTSKTep = 0
            PTData(PTNO).PTSKIssen = 0
            PTData(PTNO).PTSKSino = 0
            PTData(PTNO).PTSKSen = 0
            PTData(PTNO).PTSKKaijyo = 0
            PTData(PTNO).PTSKMaka = 0
            PTData(PTNO).PTSKSeiti = 0
            PTData(PTNO).PTSKMasyo = 0
            PTData(PTNO).PTSKYuuhon = 0
            PTData(PTNO).PTSKIryo = 0
            ' Every control whose name matches the Like pattern SSK* has its text cleared, so
            ' those labels agree with the counters just set to 0.
            For Each Ctrl As Control In Controls
                If Ctrl.Name Like "SSK*" Then Ctrl.Text = ""
            Next
            ' At this point every slot is empty, so the previous members can appear in the rebuilt
            ' list again unless the other filters exclude them.
            SaiC_CheckedChanged(Nothing, Nothing)
            ' Slots are refilled in order 0 to 5 using the first row whose text equals the saved
            ' name. If a name is no longer in the list, its slot stays empty.
            For i As Integer = 0 To 5
                For Each Item As ListViewItem In Clist.Items
                    If Names(i) <> "" AndAlso Item.Text = Names(i) Then
                        Item.Selected = True
                        InvokeOnClick(Slots(i), EventArgs.Empty)
                        Exit For
                    End If
                Next
            Next
        Else
            ' Hiding the form disposes the sorter, and the next show creates a new one.
            Sorter.Dispose()
        End If
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        Clist.BeginUpdate()
        ' BeginUpdate and EndUpdate stop repainting while the rows are reordered by the clicked
        ' column.
        Sorter.Execute(e.Column, 1, 12)
        Clist.EndUpdate()
    End Sub

    ''' <summary>
    ''' A selected row marks the empty slots grey as the places it can go.
    ''' </summary>
    Private Sub Clist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        ' When the selection is cleared, the count is 0 and nothing happens, so the sound and grey
        ' marking follow only a real selection.
        If Clist.SelectedItems.Count = 0 Then Exit Sub
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        For Each Slot As Label In New Label() {Z1, Z2, T1, T2, K1, K2}
            If Slot.Text = "" Then Slot.BackColor = Color.Gray
        Next
    End Sub

    ''' <summary>
    ''' Puts the button's background back to black when the pointer leaves it.
    ''' </summary>
    Private Sub Henkaku_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Henkaku.MouseLeave
        Henkaku.BackColor = Color.Black
    End Sub

    Private Sub modoru_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modoru.MouseLeave
        modoru.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Polls the MCI device MySound. When the reported position equals midiLength, the track is
    ''' rewound to the start and played again, which loops the BGM.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim rt As Double

        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        ' Val takes the leading number from the status string in the shared Buffer.
        rt = Val(Buffer)

        If rt = midiLength Then
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Buffer As String
        Dim f As Form
        Dim tmp As String
        tmp = FolderName
        ' The 255 spaces give mciSendString room to write its reply into Buffer.
        Buffer = Space(255)
        tmp = tmp & BGMName
        Dim Mode As String
        mciSendString("status MySound mode", Buffer, Len(Buffer), 0)
        Mode = Replace(Buffer, Chr(0), "")
        ' The device is closed before the owned forms and Title close, so the music stops with
        ' this form.
        mciSendString("close MySound", "", 0, 0)
        For Each f In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds Clist from CData indices 0 through Val(SyukuLV) * 20, inclusive. For example,
    ''' SyukuLV "3" scans 61 entries. An entry is skipped if its name is empty, its States2 is not
    ''' 健康, its States is in the listed set, its index is a PTM1 or PTM2 member of SPTData(0) or
    ''' SPTData(1), or it already sits in a slot. Cnt counts the rows added and tells PH.ParaH where
    ''' the next row goes.
    ''' </summary>
    Private Sub SaiC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaiC.CheckedChanged
        Dim Cnt As Integer
        Dim i As Integer
        Dim c As Boolean
        My.Computer.Audio.Play(FolderName + "cursor33.wav")
        Sorter.Dispose()
        ' When SaiC is checked, the loop has one extra rule: entries whose Sainou equals Nothing
        ' are also left out. Otherwise the two loops are the same.
        If SaiC.Checked = True Then
            Clist.Items.Clear()
            Do
                c = False
                If CData(i).Name = "" Then c = True
                If CData(i).States2 <> "健康" Then c = True
                Select Case CData(i).States
                    Case "任务中", "一年生", "二年生", "三年生", "留学中", "受入留学", "看护派遣", "教师"
                        c = True
                End Select
                Select Case i
                    Case SPTData(0).PTM1, SPTData(0).PTM2, SPTData(1).PTM1, SPTData(1).PTM2
                        c = True
                End Select
                Select Case CData(i).Name
                    Case Z1.Text, Z2.Text, T1.Text, T2.Text, K1.Text, K2.Text
                        c = True
                End Select
                If CData(i).Sainou = Nothing Then c = True
                If c = False Then
                    PH.ParaH(Clist, i, Cnt)
                    Cnt += 1
                End If
                i += 1
            Loop Until i > Val(SyukuLV) * 20
        Else
            Clist.Items.Clear()
            Do
                c = False
                If CData(i).Name = "" Then c = True
                If CData(i).States2 <> "健康" Then c = True
                Select Case CData(i).States
                    Case "任务中", "一年生", "二年生", "三年生", "留学中", "受入留学", "看护派遣", "教师"
                        c = True
                End Select
                Select Case i
                    Case SPTData(0).PTM1, SPTData(0).PTM2, SPTData(1).PTM1, SPTData(1).PTM2
                        c = True
                End Select
                Select Case CData(i).Name
                    Case Z1.Text, Z2.Text, T1.Text, T2.Text, K1.Text, K2.Text
                        c = True
                End Select
                If c = False Then
                    PH.ParaH(Clist, i, Cnt)
                    Cnt += 1
                End If
                i += 1
            Loop Until i > Val(SyukuLV) * 20
        End If
        Sorter = New FileSorter(Clist)
    End Sub

    ''' <summary>
    ''' After the user confirms, writes six ID/name line pairs in the order Z1, Z2, T1, T2, K1, K2
    ''' to data\Hdat&lt;N&gt;.txt under the startup path. HLoad_Click reads them back in this same
    ''' order.
    ''' </summary>
    Private Sub HSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HSave.Click
        Dim HB As NameGet
        Dim sPTbox As StreamWriter

        If MsgBox("现在编成了的部队注册表到" + HTouroku.Text + "号。" _
                  + vbCrLf + "数据已经存在，是否复盖？", MsgBoxStyle.OkCancel, "编成登录核实") = MsgBoxResult.Ok Then
            HB = New NameGet
            My.Computer.Audio.Play(FolderName + "cursor33.wav")
            If Directory.Exists(Application.StartupPath + "\data\") = False Then
                Directory.CreateDirectory(Application.StartupPath + "\data\")
            End If
            ' The file name comes from HTouroku's text, so "3" writes data\Hdat3.txt. Opening a
            ' StreamWriter on a path replaces any existing file.
            sPTbox = New StreamWriter(Application.StartupPath + "\data\Hdat" + HTouroku.Text + ".txt")
            With sPTbox
                .WriteLine(HB.GetID(Z1.Text))
                .WriteLine(Z1.Text)

                .WriteLine(HB.GetID(Z2.Text))
                .WriteLine(Z2.Text)

                .WriteLine(HB.GetID(T1.Text))
                .WriteLine(T1.Text)

                .WriteLine(HB.GetID(T2.Text))
                .WriteLine(T2.Text)

                .WriteLine(HB.GetID(K1.Text))
                .WriteLine(K1.Text)

                .WriteLine(HB.GetID(K2.Text))
                .WriteLine(K2.Text)

                .Close()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Any key that is not a digit is marked handled, so only the characters 0 to 9 reach the box.
    ''' </summary>
    Private Sub HTouroku_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HTouroku.KeyPress
        If IsNumeric(e.KeyChar) AndAlso Val(e.KeyChar) <= 9 Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, and only if the file exists, empties the slots and reads back the
    ''' six ID/name pairs. For each pair, it selects the matching Clist row and calls the slot's
    ''' click handler with that label as sender. Z1_Click serves Z1 and Z2, T1_Click serves T1 and
    ''' T2, and K1_Click serves K1 and K2.
    ''' </summary>
    Private Sub HLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLoad.Click
        Dim No As List(Of Integer)
        Dim N As List(Of String)
        Dim SPT As StreamReader
        Dim i As Integer
        Dim j As Integer

        If MsgBox("现在编成的部队解散，把登录的" + HTouroku.Text + "号部队呼叫。" _
                  + vbCrLf + "注册表的勇者编成不能是空白。" _
                  + vbCrLf + "可以吗？", MsgBoxStyle.OkCancel, "编成呼出核实") = MsgBoxResult.Ok Then
            My.Computer.Audio.Play(FolderName + "cursor33.wav")
            If File.Exists(Application.StartupPath + "\data\Hdat" + HTouroku.Text + ".txt") = True Then
                Kaisan_Click(Nothing, Nothing)

                No = New List(Of Integer)
                N = New List(Of String)
                SPT = New StreamReader(Application.StartupPath + "\data\Hdat" + HTouroku.Text + ".txt")
                With SPT
                    ' No is a List(Of Integer), so each ID line is converted from text as it is
                    ' added.
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    No.Add(.ReadLine)
                    N.Add(.ReadLine)
                    .Close()
                End With

                For i = 0 To 5
                    ' A saved pair is used only if its ID still points to a CData entry with the
                    ' same name, and only if that name is currently in Clist. Otherwise the slot
                    ' stays empty.
                    If CData(No.Item(i)).Name = N.Item(i) Then
                        For j = 0 To Clist.Items.Count - 1
                            If N.Item(i) = Clist.Items(j).SubItems(0).Text Then
                                Clist.Items(j).Selected = True
                                Select Case i
                                    Case 0
                                        Z1_Click(Z1, Nothing)
                                        Exit For
                                    Case 1
                                        Z1_Click(Z2, Nothing)
                                        Exit For
                                    Case 2
                                        T1_Click(T1, Nothing)
                                        Exit For
                                    Case 3
                                        T1_Click(T2, Nothing)
                                        Exit For
                                    Case 4
                                        K1_Click(K1, Nothing)
                                        Exit For
                                    Case 5
                                        K1_Click(K2, Nothing)
                                        Exit For
                                End Select
                            End If
                        Next
                    End If
                Next
                ' Each selection made during loading greys the empty slots through
                ' Clist_SelectedIndexChanged, so all six are set back to black here.
                Z1.BackColor = Color.Black
                Z2.BackColor = Color.Black
                T1.BackColor = Color.Black
                T2.BackColor = Color.Black
                K1.BackColor = Color.Black
                K2.BackColor = Color.Black
            Else
                ' If no file exists for that number, the current slots are left as they were.
                MsgBox("没有发现編成登録档案", , "没有编成登录档案")
            End If
        End If
    End Sub

End Class
