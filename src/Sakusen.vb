''' <summary>
''' Runs the sortie setup screen for the party indexed by PTNO. The player picks a target, start and
''' end floors, two numeric thresholds, retreat counts and three battle toggles, and a two-part star
''' rating in Risk is recomputed whenever either floor changes. Syutugeki validates the choices,
''' writes them into PTData(PTNO), marks the assigned members in CData as on a mission, refreshes
''' MainForm's roster tallies through JininCheck and swaps to MainForm. Modoru swaps back to Hensei
''' instead. MidiTimer loops the MCI alias MySound only while the form is visible, and closing the
''' form closes that alias, the owned forms and Title.
''' </summary>
Public Class Sakusen
#Region "----フォーム内で使う変数----"
    ''' <summary>
    ''' Set to the step button that raised the current MouseUp at the start of each such handler, so
    ''' its value matters only within that call.
    ''' </summary>
    Private Btn As Button
    ''' <summary>
    ''' Set to the combo box whose text just changed, for the range check in KSikiC_TextChanged
    ''' only.
    ''' </summary>
    Private Btn2 As ComboBox
#End Region


#Region "----フォームロード----"
    ''' <summary>
    ''' Rebuilds MainForm's roster tallies from scratch. Capacity is SyukuLV*20, and each slot from
    ''' 1 to that limit with a non-empty Name adds one to Waku and, by its States text, to one of
    ''' five category labels; a state outside those cases counts toward Waku only. All counters are
    ''' zeroed first, so repeated calls never double count. Example: SyukuLV 2 gives WakuMax 40 and
    ''' scans CData(1) to CData(40).
    ''' </summary>
    Public Sub JininCheck()
        MainForm.WakuMax.Text = CStr((SyukuLV * 20))
        MainForm.Waku.Text = CStr(0)
        MainForm.Ninmu.Text = CStr(0)
        MainForm.Taiki.Text = CStr(0)
        MainForm.Gakusei.Text = CStr(0)
        MainForm.Ryugakutyu.Text = CStr(0)
        MainForm.Ukeire.Text = CStr(0)
        ' Starts at 1; party positions use 0 to mean an empty slot, so index 0 is never a member.
        For i As Integer = 1 To SyukuLV * 20
            If CData(i).Name <> "" Then
                MainForm.Waku.Text = CStr(Val(MainForm.Waku.Text) + 1)
                Select Case CData(i).States
                    Case "任务中", "看护派遣"
                        MainForm.Ninmu.Text = CStr(Val(MainForm.Ninmu.Text) + 1)
                    Case "待机中", "教师"
                        MainForm.Taiki.Text = CStr(Val(MainForm.Taiki.Text) + 1)
                    Case "一年生", "二年生", "三年生"
                        MainForm.Gakusei.Text = CStr(Val(MainForm.Gakusei.Text) + 1)
                    Case "留学中"
                        MainForm.Ryugakutyu.Text = CStr(Val(MainForm.Ryugakutyu.Text) + 1)
                    Case "受入留学"
                        MainForm.Ukeire.Text = CStr(Val(MainForm.Ukeire.Text) + 1)
                End Select
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message and returns with nothing written:
    ''' a rescue target with nobody to rescue, a target text outside the four accepted ones, then a
    ''' start floor above Saiten. Past those checks the party record is reset and filled from the
    ''' current controls.
    ''' </summary>
    Private Sub Syutugeki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Syutugeki.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Dim Buttai As Integer
        Dim Zannsi1 As Boolean = False, Zannsi2 As Boolean = False
        Dim strSyudan As String
        If MokuhyoC.Text = "自国全灭部队救助" Then
            ' The own-country rescue needs at least one of parties 0 to 4 in the wiped-out Act
            ' state. The other-country rescue instead needs a nonzero entry in column 0 of
            ' KinKyuT.
            For Buttai = 0 To 4
                If PTData(Buttai).Act = "全灭中" Then Zannsi1 = True
            Next
        ElseIf MokuhyoC.Text = "他国全灭部队救助" Then
            For Buttai = 0 To 4
                If KinKyuT(Buttai, 0) <> 0 Then Zannsi2 = True
            Next
        End If
        If MokuhyoC.Text = "自国全灭部队救助" AndAlso Zannsi1 = False Then
            MsgBox("没有全灭的部队", MsgBoxStyle.OkOnly, "设置不备")
        ElseIf MokuhyoC.Text = "他国全灭部队救助" AndAlso Zannsi2 = False Then
            MsgBox("他国的紧急援助请求", MsgBoxStyle.OkOnly, "设置不备")
        ElseIf MokuhyoC.Text <> "自国全灭部队救助" AndAlso _
            MokuhyoC.Text <> "实力向上" AndAlso _
            MokuhyoC.Text <> "财宝探求" AndAlso _
            MokuhyoC.Text <> "他国全灭部队救助" Then
            MsgBox("目标没有被正确选择", MsgBoxStyle.OkOnly, "设置不备")
        ElseIf Val(Totukai.Text) > Val(Saiten.Text) Then
            MsgBox("探索开始阶层的转移装置还没发现", MsgBoxStyle.OkOnly, "设置不备")
        ElseIf Val(Totukai.Text) <= Val(Saiten.Text) OrElse Val(Totukai.Text) <= Val(OwarikaiC.Text) Then
            '//正常に行動を開始する場合

            PTData(PTNO).Kaiso = CInt(Val(Totukai.Text))
            'Totukaiを1に設定
            If PTData(PTNO).Kaiso = 0 Then PTData(PTNO).Kaiso = 1
            ' Siki starts at 100 and Act switches to the exploring state for the new sortie.
            PTData(PTNO).Siki = 100
            PTData(PTNO).Act = "探索中"

            ' Tankai, the three flags and the three gain totals below all restart at zero or
            ' False, so nothing from an earlier sortie carries over.
            PTData(PTNO).Tankai = 0
            PTData(PTNO).ZKaisyu = False
            PTData(PTNO).YuuH = False
            PTData(PTNO).KyuuH = False

            PTData(PTNO).GetSikin = 0
            PTData(PTNO).GetBuhyou = 0
            PTData(PTNO).GetMahyou = 0

            '全隊員の状況を見て探索中にする
            If PTData(PTNO).Zenei1 <> 0 Then CData(PTData(PTNO).Zenei1).States = "任务中"
            ' Each of the six positions holds a CData index, with 0 meaning empty and skipped.
            ' Every filled position goes into the on-mission state, which JininCheck counts under
            ' Ninmu.
            If PTData(PTNO).Zenei2 <> 0 Then CData(PTData(PTNO).Zenei2).States = "任务中"
            If PTData(PTNO).Tyuei1 <> 0 Then CData(PTData(PTNO).Tyuei1).States = "任务中"
            If PTData(PTNO).Tyuei2 <> 0 Then CData(PTData(PTNO).Tyuei2).States = "任务中"
            If PTData(PTNO).Kouei1 <> 0 Then CData(PTData(PTNO).Kouei1).States = "任务中"
            If PTData(PTNO).Kouei2 <> 0 Then CData(PTData(PTNO).Kouei2).States = "任务中"

            '探索中の段階を上書きする
            If PTData(PTNO).Zenei1 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Zenei1).Saisin Then CData(PTData(PTNO).Zenei1).Saisin = PTData(PTNO).Kaiso
            ' Saisin only ever rises: a member with Saisin 12 sent to floor 8 keeps 12, while one
            ' with Saisin 5 becomes 8.
            If PTData(PTNO).Zenei2 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Zenei2).Saisin Then CData(PTData(PTNO).Zenei2).Saisin = PTData(PTNO).Kaiso
            If PTData(PTNO).Tyuei1 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Tyuei1).Saisin Then CData(PTData(PTNO).Tyuei1).Saisin = PTData(PTNO).Kaiso
            If PTData(PTNO).Tyuei2 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Tyuei2).Saisin Then CData(PTData(PTNO).Tyuei2).Saisin = PTData(PTNO).Kaiso
            If PTData(PTNO).Kouei1 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Kouei1).Saisin Then CData(PTData(PTNO).Kouei1).Saisin = PTData(PTNO).Kaiso
            If PTData(PTNO).Kouei2 <> 0 AndAlso PTData(PTNO).Kaiso > CData(PTData(PTNO).Kouei2).Saisin Then CData(PTData(PTNO).Kouei2).Saisin = PTData(PTNO).Kaiso

            ' Each filled position's Touha goes up by one per launch, whatever the floor.
            If PTData(PTNO).Zenei1 <> 0 Then CData(PTData(PTNO).Zenei1).Touha += 1
            If PTData(PTNO).Zenei2 <> 0 Then CData(PTData(PTNO).Zenei2).Touha += 1
            If PTData(PTNO).Tyuei1 <> 0 Then CData(PTData(PTNO).Tyuei1).Touha += 1
            If PTData(PTNO).Tyuei2 <> 0 Then CData(PTData(PTNO).Tyuei2).Touha += 1
            If PTData(PTNO).Kouei1 <> 0 Then CData(PTData(PTNO).Kouei1).Touha += 1
            If PTData(PTNO).Kouei2 <> 0 Then CData(PTData(PTNO).Kouei2).Touha += 1

            ' Called after the state changes, so MainForm's tallies already include the members
            ' just sent out.
            JininCheck()

            ' Maps the target text to Mokuhyo codes 1 to 4. The earlier validation guarantees one
            ' of the four texts matches, so Mokuhyo is always overwritten here.
            strSyudan = MokuhyoC.Text
            If strSyudan = "实力向上" Then
                PTData(PTNO).Mokuhyo = 1
            ElseIf strSyudan = "财宝探求" Then
                PTData(PTNO).Mokuhyo = 2
            ElseIf strSyudan = "自国全灭部队救助" Then
                PTData(PTNO).Mokuhyo = 3
            ElseIf strSyudan = "他国全灭部队救助" Then
                PTData(PTNO).Mokuhyo = 4
            End If
            ' Val gives 0 for blank or non-numeric text, so an empty threshold is stored as 0.
            ' KSikiC_TextChanged only warns about values outside 0 to 100 and does not stop them
            ' from reaching this point.
            PTData(PTNO).KSiki = CInt(Val(KSikiC.Text))
            PTData(PTNO).HSiki = CInt(Val(HSikiC.Text))
            '戦闘方針設定
            If BackGC.Checked = True Then
                PTData(PTNO).BackG = True
            Else
                PTData(PTNO).BackG = False
            End If
            If TyuuMaC.Checked = True Then
                PTData(PTNO).TyuuMa = True
            Else
                PTData(PTNO).TyuuMa = False
            End If
            If KakuMaC.Checked = True Then
                PTData(PTNO).KakuMa = True
            Else
                PTData(PTNO).KakuMa = False
            End If
            ' Totukai_TextChanged raises OwarikaiC to Totukai whenever the start floor moves past
            ' it, so the end floor stored here is not below the start text.
            PTData(PTNO).Owarikai = CInt(Val(OwarikaiC.Text))
            PTData(PTNO).HunouOut = CInt(Val(HunouOutC.Text))
            PTData(PTNO).JyuOut = CInt(Val(JyuOutC.Text))
            ' MainForm opens at this form's position so the swap looks like a single window. This
            ' form is hidden rather than closed, so its control values remain for the next sortie.
            MainForm.Show()
            MainForm.Location = Location
            Me.Hide()
        ElseIf Val(Totukai.Text) > Val(Saiten.Text) Then
            MsgBox("开始了探索阶层的转移装置没有发现", MsgBoxStyle.OkOnly, "设置不备")
        Else
            '//撤退予定階から行動開始する場合
            MsgBox("撤退预定阶层开始探索，更浅的阶层被设定", MsgBoxStyle.OkOnly, "设置不备")
        End If
    End Sub

    ''' <summary>
    ''' Hover highlight with a sound; MouseLeave restores the black background.
    ''' </summary>
    Private Sub Syutugeki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Syutugeki.MouseEnter
        Syutugeki.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Syutugeki_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Syutugeki.MouseLeave
        Syutugeki.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Goes back to Hensei at the same screen position without writing anything to PTData.
    ''' </summary>
    Private Sub Modoru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Hensei.Show()
        Hensei.Location = Location
        Me.Hide()
    End Sub

    Private Sub Modoru_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modoru.MouseEnter
        Modoru.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub

    Private Sub Modoru_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseLeave
        Modoru.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Shared by four combo boxes. IsNumeric on a single typed character accepts only digits, so
    ''' minus signs and decimal points are rejected along with letters. Pasted text does not pass
    ''' through KeyPress.
    ''' </summary>
    Private Sub KSikiC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KSikiC.KeyPress, HSikiC.KeyPress, HunouOutC.KeyPress, JyuOutC.KeyPress
        '半角数字の入力を許可する
        '押されたキーが 0～9（テンキーも含む）、バックスペースキー以外の時は、イベントをキャンセルする
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler plays the click sound for selection changes in all five combo boxes.
    ''' </summary>
    Private Sub HSikiC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MokuhyoC.SelectedIndexChanged, HSikiC.SelectedIndexChanged, KSikiC.SelectedIndexChanged, HunouOutC.SelectedIndexChanged, JyuOutC.SelectedIndexChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
    End Sub

    ''' <summary>
    ''' Warns about values below 0 or above 100 but leaves the text as typed; for example, typing
    ''' 150 shows the message and keeps 150.
    ''' </summary>
    Private Sub KSikiC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KSikiC.TextChanged, HSikiC.TextChanged
        Btn2 = CType(sender, ComboBox)
        If Val(Btn2.Text) < 0 OrElse Val(Btn2.Text) > 100 Then MsgBox("半角数字0～100", MsgBoxStyle.OkOnly, "输入的超过范围")
    End Sub

    ''' <summary>
    ''' Loops the music. Each tick reads the playback position of MySound into the shared Buffer,
    ''' and when it equals midiLength the handler seeks back to the start and plays again.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim strMessage As String = "status MySound position"
        mciSendString(strMessage, Buffer, Len(Buffer), 0)
        '数値に変換
        Dim Position As Double = Val(Buffer)
        'もし最後まできていれば先頭に戻す
        If Position = midiLength Then
            strMessage = "seek MySound to start"
            mciSendString(strMessage, "", 0, 0)
            strMessage = "play MySound"
            mciSendString(strMessage, "", 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Showing the form starts the music poll and recomputes the risk line. Hiding it stops the
    ''' poll, so this form does not poll while hidden.
    ''' </summary>
    Private Sub Sakusen_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            MidiTimer.Enabled = True
            ' Reuses the risk calculation by calling its handler directly; that handler reads only
            ' the controls, not its sender or event arguments.
            Totukai_TextChanged(OwarikaiC, Nothing)
            Dim ButaiCount As Integer = 0
            Dim i As Integer
            Label1.Text = ""
            ' A nonzero KinKyuT(i, 0) adds one entry naming country i with that floor. A line
            ' break follows the third entry, so with four requests the fourth sits on a second
            ' line.
            For i = 0 To 4
                If KinKyuT(i, 0) <> 0 Then
                    ButaiCount += 1
                    Select Case i
                        Case 0
                            Label1.Text &= "人间国" & CStr(KinKyuT(i, 0)) & "阶：战斗危险度"
                        Case 1
                            Label1.Text &= "妖精国　" & CStr(KinKyuT(i, 0)) & "阶：战斗危险度"
                        Case 2
                            Label1.Text &= "龙人国" & CStr(KinKyuT(i, 0)) & "阶：战斗危险度"
                        Case 3
                            Label1.Text &= "神龙国" & CStr(KinKyuT(i, 0)) & "阶：战斗危险度"
                        Case 4
                            Label1.Text &= "魔人国　" & CStr(KinKyuT(i, 0)) & "阶：战斗危险度"

                    End Select
                    If ButaiCount = 3 Then
                        Label1.Text &= vbCrLf
                    End If
                End If
            Next
            ' With no requests the label gets a fixed message; otherwise a closing phrase is
            ' appended after the last entry.
            If ButaiCount = 0 Then
                Label1.Text = "没有紧急救援请求"
            Else
                Label1.Text &= "紧急救援请求"
            End If
        Else
            MidiTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closing this form shuts down the shared pieces: the MySound MCI alias is closed, then every
    ''' owned form, then Title.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim songName As String = FolderName

        Dim strStatus As String
        Dim Buffer As String = New String(" "c, 255)
        songName &= BGMName

        mciSendString("status MySound mode", Buffer, Len(Buffer), 0)
        strStatus = Replace(Buffer, Chr(0), "")

        Dim strMessage As String = "close MySound"
        mciSendString(strMessage, "", 0, 0)
        Dim f As Form
        For Each f In Me.OwnedForms
            f.Close()
        Next
        Title.Close()
    End Sub

    ''' <summary>
    ''' Computes the two star ratings in Risk from the end floor OwarikaiC and the front-row
    ''' members. Raising OwarikaiC to Totukai fires this handler again; the nested pass sees no gap
    ''' between the floors and finishes normally before the outer pass continues.
    ''' </summary>
    Private Sub Totukai_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Totukai.TextChanged, OwarikaiC.TextChanged
        Dim straiken As String
        Dim straiken2 As String
        Dim intPT1 As Integer, intPT2 As Integer
        Dim sngPTKin As Long, intdebuff As Double
        Dim lngsaigen As Long, lngkinkyu As Long, lngGOi As Long
        If Val(Totukai.Text) > Val(OwarikaiC.Text) Then OwarikaiC.Text = Totukai.Text
        intPT1 = PTData(PTNO).Zenei1
        intPT2 = PTData(PTNO).Zenei2
        intdebuff = 1
        ' With only one front-row member, that member fills both slots and the 0.7 factor applies,
        ' so the result is 0.7 times that member's Kin. With both present it is their plain
        ' average.
        If intPT1 = 0 AndAlso intPT2 <> 0 Then
            intPT1 = intPT2
            intdebuff = 0.7
        ElseIf intPT1 <> 0 AndAlso intPT2 = 0 Then
            intPT2 = intPT1
            intdebuff = 0.7
        End If
        sngPTKin = (CData(intPT1).Kin + CData(intPT2).Kin) * intdebuff / 2
        ' The combat threshold grows with the square of the end floor; floor 10 gives (70 +
        ' 100*20)*1.5 = 3105.
        lngsaigen = CLng((70 + Val(OwarikaiC.Text) ^ 2 * 20) * 1.5)
        ' Scales PTTan by the mean of 1 + PTSKSen/10 and 1 + PTSKKaijyo/10. For example, PTTan
        ' 20000 with PTSKSen 2 and PTSKKaijyo 0 gives 20000*1.1 = 22000.
        lngkinkyu = Int(PTData(PTNO).PTTan * ((1 + PTData(PTNO).PTSKSen / 10 + (1 + PTData(PTNO).PTSKKaijyo / 10)) / 2))
        ' Simplifies to 1191 + 330 * floor^2; floor 10 gives 34191.
        lngGOi = Int(1050 + Val(OwarikaiC.Text) ^ 2 * 300 + (140 + Val(OwarikaiC.Text) ^ 2 * 30) + 1)

        ' Five stars when the averaged Kin is below the threshold. Each later test scales Kin down
        ' further, so only a party well above the threshold reaches one star. With threshold 3105
        ' and Kin 5000, 5000 and 3500 are not below it but 2500 is, giving three stars.
        If sngPTKin < lngsaigen Then
            straiken = "★★★★★"
        ElseIf CLng(sngPTKin * 0.7) < lngsaigen Then
            straiken = "★★★★☆"
        ElseIf CLng(sngPTKin * 0.5) < lngsaigen Then
            straiken = "★★★☆☆"
        ElseIf CLng(sngPTKin * 0.3) < lngsaigen Then
            straiken = "★★☆☆☆"
        Else
            straiken = "★☆☆☆☆"
        End If

        ' Runs the other way: stars increase as lngkinkyu falls short of lngGOi. With lngGOi 34191
        ' the cut points after CLng rounding are 34191, 27353, 20515 and 13676, so lngkinkyu 22000
        ' exceeds only 20515 and gets three stars.
        If lngkinkyu > lngGOi Then
            straiken2 = "★☆☆☆☆"
        ElseIf lngkinkyu > CLng(lngGOi * 0.8) Then
            straiken2 = "★★☆☆☆"
        ElseIf lngkinkyu > CLng(lngGOi * 0.6) Then
            straiken2 = "★★★☆☆"
        ElseIf lngkinkyu > CLng(lngGOi * 0.4) Then
            straiken2 = "★★★★☆"
        Else
            straiken2 = "★★★★★"
        End If
        ' Both ratings go into a single line together with the end floor text.
        Risk.Text = OwarikaiC.Text & "阶层开始探索" & straiken & " 探索危険度" & straiken2

    End Sub

    ''' <summary>
    ''' Click sound for any of the three battle toggles.
    ''' </summary>
    Private Sub BackGC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackGC.CheckedChanged, TyuuMaC.CheckedChanged, KakuMaC.CheckedChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
    End Sub

    ''' <summary>
    ''' Steps the start floor by the amount printed on the clicked button. A right click subtracts
    ''' with a floor of 1, so Totukai 7 with +10 becomes 1. A left click adds, capped at Saiten. An
    ''' uncapped step also sets OwarikaiC equal to the new start even if the end floor was deeper:
    ''' Totukai 3, OwarikaiC 30, Saiten 20 with +10 gives 13 and 13.
    ''' </summary>
    Private Sub Pura10000T_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pura1T.MouseUp, Pura5T.MouseUp, Pura10T.MouseUp, Pura100T.MouseUp, Pura1000T.MouseUp, Pura10000T.MouseUp
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Btn = CType(sender, Button)

        If e.Button = MouseButtons.Right Then
            Select Case Btn.Text
                Case "+1"
                    If Val(Totukai.Text) - 1 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 1)
                    Else
                        Totukai.Text = CStr(1)
                    End If
                Case "+5"
                    If Val(Totukai.Text) - 5 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 5)
                    Else
                        Totukai.Text = CStr(1)
                    End If
                Case "+10"
                    If Val(Totukai.Text) - 10 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 10)
                    Else
                        Totukai.Text = CStr(1)
                    End If
                Case "+100"
                    If Val(Totukai.Text) - 100 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 100)
                    Else
                        Totukai.Text = CStr(1)
                    End If
                Case "+1000"
                    If Val(Totukai.Text) - 1000 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 1000)
                    Else
                        Totukai.Text = CStr(1)
                    End If
                Case "+10000"
                    If Val(Totukai.Text) - 10000 > 1 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 10000)
                    Else
                        Totukai.Text = CStr(1)
                    End If
            End Select
        Else
            Select Case Btn.Text
                Case "+1"
                    ' When capped, OwarikaiC is left to Totukai_TextChanged, which only ever
                    ' raises it; for example, Totukai 18 with +5 and Saiten 20 gives 20.
                    If Val(Totukai.Text) + 1 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 1)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+5"
                    If Val(Totukai.Text) + 5 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 5)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+10"
                    If Val(Totukai.Text) + 10 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 10)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+100"
                    If Val(Totukai.Text) + 100 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 100)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+1000"
                    If Val(Totukai.Text) + 1000 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 1000)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+10000"
                    If Val(Totukai.Text) + 10000 > Val(Saiten.Text) Then
                        Totukai.Text = CStr(Val(Saiten.Text))
                    Else
                        Totukai.Text = CStr(Val(Totukai.Text) + 10000)
                        OwarikaiC.Text = Totukai.Text
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Steps the end floor. A left click adds, capped at 999999. A right click subtracts: if the
    ''' result is still at or above Totukai, only OwarikaiC moves; if it drops below Totukai but
    ''' stays positive, Totukai drops to that value and OwarikaiC follows; otherwise both end at the
    ''' smallest allowed value. Example: Totukai 8, OwarikaiC 15 with +10 gives both 5.
    ''' </summary>
    Private Sub Pura10000E_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pura10E.MouseUp, Pura100E.MouseUp, Pura1000E.MouseUp, Pura10000E.MouseUp, Pura1E.MouseUp, Pura5E.MouseUp
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Btn = CType(sender, Button)
        If e.Button = MouseButtons.Right Then
            Select Case Btn.Text
                Case "+1"
                    ' Since OwarikaiC is kept at or above Totukai, the middle branch of the +1
                    ' case runs only when the two are equal, so decrementing Totukai gives the
                    ' same value as OwarikaiC - 1.
                    If Val(OwarikaiC.Text) - 1 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 1)
                    ElseIf Val(OwarikaiC.Text) - 1 > 0 Then
                        Totukai.Text = CStr(Val(Totukai.Text) - 1)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+5"
                    If Val(OwarikaiC.Text) - 5 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 5)
                    ElseIf Val(OwarikaiC.Text) - 5 > 0 Then
                        ' Totukai is set first, and its TextChanged sees a start floor below the
                        ' old end floor and leaves OwarikaiC alone; the next line then makes the
                        ' two equal.
                        Totukai.Text = CStr(Val(OwarikaiC.Text) - 5)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        Totukai.Text = CStr(1)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+10"
                    If Val(OwarikaiC.Text) - 10 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 10)
                    ElseIf Val(OwarikaiC.Text) - 10 > 0 Then
                        Totukai.Text = CStr(Val(OwarikaiC.Text) - 10)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        Totukai.Text = CStr(1)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+100"
                    If Val(OwarikaiC.Text) - 100 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 100)
                    ElseIf Val(OwarikaiC.Text) - 100 > 0 Then
                        Totukai.Text = CStr(Val(OwarikaiC.Text) - 100)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        Totukai.Text = CStr(1)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+1000"
                    If Val(OwarikaiC.Text) - 1000 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 1000)
                    ElseIf Val(OwarikaiC.Text) - 1000 > 0 Then
                        Totukai.Text = CStr(Val(OwarikaiC.Text) - 1000)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        Totukai.Text = CStr(1)
                        OwarikaiC.Text = Totukai.Text
                    End If
                Case "+10000"
                    If Val(OwarikaiC.Text) - 10000 >= Val(Totukai.Text) Then
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) - 10000)
                    ElseIf Val(OwarikaiC.Text) - 10000 > 0 Then
                        Totukai.Text = CStr(Val(OwarikaiC.Text) - 10000)
                        OwarikaiC.Text = Totukai.Text
                    Else
                        Totukai.Text = CStr(1)
                        OwarikaiC.Text = Totukai.Text
                    End If
            End Select
        Else
            Select Case Btn.Text
                Case "+1"
                    ' Left clicks never push the end floor past 999999; for example, 999995 with
                    ' +10 gives 999999.
                    If Val(OwarikaiC.Text) + 1 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 1)
                    End If
                Case "+5"
                    If Val(OwarikaiC.Text) + 5 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 5)
                    End If
                Case "+10"
                    If Val(OwarikaiC.Text) + 10 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 10)
                    End If
                Case "+100"
                    If Val(OwarikaiC.Text) + 100 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 100)
                    End If
                Case "+1000"
                    If Val(OwarikaiC.Text) + 1000 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 1000)
                    End If
                Case "+10000"
                    If Val(OwarikaiC.Text) + 10000 > 999999 Then
                        OwarikaiC.Text = CStr(999999)
                    Else
                        OwarikaiC.Text = CStr(Val(OwarikaiC.Text) + 10000)
                    End If
            End Select
        End If
    End Sub
End Class
