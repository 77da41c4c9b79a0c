''' <summary>
''' Shows a list of the non-empty CData records and writes a text assessment of the selected one
''' against averages over the whole list. Each time the form becomes visible, the list is rebuilt
''' and eight averages are recomputed into the Long fields; the selection handler reads those
''' fields. So the assessment is only meaningful after a show has filled them. HKiri switches
''' columns 3–8 between raw numbers and PH.PHantei text, and column clicks sort through a FileSorter
''' that is recreated on each show and disposed on each hide. While visible, a timer restarts the
''' MCI alias MySound when it reaches midiLength, and closing the form closes that alias, the owned
''' forms and Title.
''' </summary>
Public Class Comeran

#Region "Variables"
    ''' <summary>
    ''' PH.ParaH writes the row at a given index into Clist, and PH.PHantei converts one value to
    ''' its display text for a given column index 0–5.
    ''' </summary>
    Private PH As New PAVG
    ''' <summary>
    ''' The four NK fields hold list averages of the plain fields: Kin+Syun, Ma+Eisyo and Syuu+Syun
    ''' halved, and all five summed and divided by five.
    ''' </summary>
    Dim KinNK As Long
    Dim MaNK As Long
    Dim TanNK As Long
    Dim SouNK As Long
    ''' <summary>
    ''' The four SK fields average the matching S-suffixed fields in the same way, and feed the
    ''' second group of messages.
    ''' </summary>
    Dim KinSK As Long
    Dim MaSK As Long
    Dim TanSK As Long
    Dim SouSK As Long
    ''' <summary>
    ''' Bound to Clist on every show and disposed on every hide.
    ''' </summary>
    Private Sorter As FileSorter
#End Region

#Region "Constructor and Destructor"
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '初期化はこの呼び出しのあとで行ないます。

    End Sub
#End Region

#Region "Methods"
    Private Sub Modoru_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")  'カーソル移動音
        ' Hiding this form raises VisibleChanged, which stops the timer, clears HKiri and disposes
        ' the sorter.
        MainForm.Show()
        MainForm.Location = Me.Location 'このフォームにMainFormの位置を合わせる。
        Me.Hide()
    End Sub

    Private Sub Modoru_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseEnter
        Modoru.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav") 'カーソル変更音
    End Sub

    Private Sub Modoru_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseLeave
        Modoru.BackColor = Color.Black
    End Sub

    Private Sub Comeran_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' The prompt text is restored only while no row is selected, so it does not overwrite an
        ' assessment already shown.
        If Clist.SelectedItems.Count = 0 Then
            help.Text = "在下列菜单选择需要处理的勇者、" & vbCrLf & "关于他的评论会显示在这里。"
        End If
    End Sub

    Private Sub Comeran_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then  '開いたとき
            MidiTimer.Enabled = True
        Else
            ' Unchecking raises HKiri_CheckedChanged, so the rows revert to PHantei text before
            ' the form is hidden.
            HKiri.Checked = False
            MidiTimer.Enabled = False
        End If

        If Me.Visible = True Then  '開いたとき
            'リストをクリアする。
            Dim Kazu As Integer = 0  '追加した数
            Dim HCount As Integer = 1  '勇者の登録Ｎｏ
            'Hメンバーの平均値を初期化
            KinNK = 0 : MaNK = 0 : TanNK = 0 : SouNK = 0
            KinSK = 0 : MaSK = 0 : TanSK = 0 : SouSK = 0
            Clist.Items.Clear()
            Dim Ninzuu As Integer  '人数
            ' Scans CData indexes from 1 through SyukuLV*20, skipping records whose Name is empty,
            ' and the body runs at least once.
            Do
                Dim Skip As Boolean = False
                If CData(HCount).Name = "" Then
                    Skip = True
                End If
                If Skip = False Then
                    PH.ParaH(Clist, HCount, Kazu)
                    ' Relies on ParaH having just created row Kazu, and adds the States2 text
                    ' after the subitems ParaH wrote.
                    Clist.Items(Kazu).SubItems.Add(CData(HCount).States2) '名前の全く同じようなものが
                    ' The colour checks run in sequence, so later ones win. A record with nonzero
                    ' Gakunen is always yellow, even if its state is one of the HotPink states.
                    If CData(HCount).States2 <> "健康" Then '2件ついててややこしいが、add(0)は名前、
                        Clist.Items(Kazu).ForeColor = Color.Lime '行の追加時に
                    End If                          'add(1)は状態(冒険中・宿屋にいる、・・など)
                    If CData(HCount).States2 = "战斗不能" Or CData(HCount).States2 = "精神病" Then '追加の
                        Clist.Items(Kazu).ForeColor = Color.HotPink   'add(2)は健在なとき、「健康」、
                    End If                                               '毒とかなってたらそれを表示
                    If CData(HCount).Gakunen <> 0 Then '学年が
                        Clist.Items(Kazu).ForeColor = Color.Yellow     '０ならば初級レベルで登録されてるので、
                    End If                                  '他サブで（。）をadd(2)の次に登録
                    ' Int floors each record's pair average before it is added, so the sums and
                    ' the later averages are whole numbers. For example, Kin 7 and Syun 8
                    ' contribute 7.
                    KinNK += Int((CData(HCount).Kin + CData(HCount).Syun) / 2)
                    MaNK += Int((CData(HCount).Ma + CData(HCount).Eisyo) / 2)
                    TanNK += Int((CData(HCount).Syuu + CData(HCount).Syun) / 2)
                    SouNK += Int((CData(HCount).Kin + CData(HCount).Syun + CData(HCount).Syuu + CData(HCount).Ma + CData(HCount).Eisyo) / 5)

                    KinSK += Int((CData(HCount).KinS + CData(HCount).SyunS) / 2)
                    MaSK += Int((CData(HCount).MaS + CData(HCount).EisyoS) / 2)
                    TanSK += Int((CData(HCount).SyuuS + CData(HCount).SyunS) / 2)
                    SouSK += Int((CData(HCount).KinS + CData(HCount).SyunS + CData(HCount).SyuuS + CData(HCount).MaS + CData(HCount).EisyoS) / 5)

                    Kazu += 1
                End If

                HCount += 1
            Loop While HCount <= Val(SyukuLV) * 20  '宿のレシートまで
            Sorter = New FileSorter(Clist)
            ' When no record is listed, the sums stay 0, and the division by Kazu is skipped.
            If Kazu > 0 Then
                ' For example, three records contributing 7, 10 and 12 give KinNK = Int(29/3) = 9.
                KinNK = Int(KinNK / Kazu)
                MaNK = Int(MaNK / Kazu)
                TanNK = Int(TanNK / Kazu)
                SouNK = Int(SouNK / Kazu)

                KinSK = Int(KinSK / Kazu)
                MaSK = Int(MaSK / Kazu)
                TanSK = Int(TanSK / Kazu)
                SouSK = Int(SouSK / Kazu)
            End If
        Else
            Sorter.Dispose()
        End If
    End Sub

    Private Sub Clist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Clist.ColumnClick
        Dim Start As Integer = 1
        Dim Last As Integer = 12
        Me.Clist.BeginUpdate()
        ' Columns 1 through 12 are passed as the sort range, and BeginUpdate/EndUpdate keep the
        ' list from repainting row by row while rows move.
        Me.Sorter.Execute(e.Column, Start, Last)
        Me.Clist.EndUpdate()
    End Sub

    Private Sub Clist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clist.SelectedIndexChanged
        If Clist.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        My.Computer.Audio.Play(FolderName & "cursor33.wav")  'カーソル移動音
        Dim c As Integer
        Dim Found As Boolean
        ' The CData index is found by matching the selected row's first column to Name, starting
        ' from index 0, because sorting reorders rows away from CData order.
        Do  '選択された勇者を捜す
            If CData(c).Name = Clist.SelectedItems(0).SubItems(0).Text Then
                Found = True
            Else
                c += 1
            End If
        Loop While Found = False
        help.Text = ""
        Dim KinTotal As Double = Int((CData(c).Syuu + CData(c).Syun + _
        CData(c).Ma + CData(c).Eisyo + CData(c).Kin) / 5)
        ' Each tier compares against floored multiples of the average, and the low tiers are
        ' checked half-first. With SouNK = 40, the cut-offs are 60, 52, 20 and 32, so 55 lands in
        ' the second message, 25 in the fourth and 20 in the middle one, since 20 is not below 20.
        If KinTotal > Int(SouNK * 1.5) Then
            help.Text &= "各项能力优秀，可以说是我国的骄傲的勇者！"
        ElseIf KinTotal > Int(SouNK * 1.3) Then
            help.Text &= "可以说是我国比较优秀的勇者"
        ElseIf KinTotal < Int(SouNK / 2) Then
            help.Text &= "不及我国一般实力"
        ElseIf KinTotal < Int(SouNK * 0.8) Then
            help.Text &= "作为我国的勇者还是有点弱了"
        Else
            help.Text &= "拥有的能力可以说是我国勇者的平均水平"
        End If
        help.Text &= vbCrLf

        ' The second line applies the same five-way banding to the S-suffixed fields against
        ' SouSK.
        Dim KinTSyou As Double = Int((CData(c).SyuuS + CData(c).SyunS + _
        CData(c).MaS + CData(c).EisyoS + CData(c).KinS) / 5)
        If KinTSyou > Int(SouSK * 1.5) Then
            help.Text &= "将来一定能成为肩负我国重要使命的勇者！"
        ElseIf KinTSyou > Int(SouSK * 1.3) Then
            help.Text &= "将来一定会成为我国的战力的"
        ElseIf KinTSyou < Int(SouSK / 2) Then
            help.Text &= "恐怕今后要作为我国的勇者严格点了吧"
        ElseIf KinTSyou < Int(SouSK * 0.8) Then
            help.Text &= "将来也许稍微难了"
        Else
            help.Text &= "估计也就是个不好不坏平凡的人哪！"
        End If
        help.Text &= vbCrLf

        ' Sainou is banded by fractions of SainouM. With SainouM = 100, 80 exceeds 75 and gets the
        ' first message, 60 the second, 30 the third and 20 the last. A Sainou of 0 gets a message
        ' of its own instead.
        If CData(c).Sainou <> 0 Then
            Select Case CData(c).Sainou
                Case Is > Int((CData(c).SainouM - CData(c).SainouM / 4))
                    help.Text &= "还有很多的潜在能力隐藏起来！"
                Case Is > Int(CData(c).SainouM / 2)
                    help.Text &= "成长的余地没有多少了"
                Case Is > Int(CData(c).SainouM / 4)
                    help.Text &= "已经走出了成长的谷底，以后还能成长"
                Case Else
                    help.Text &= "实际能力已经接近完成"
            End Select
        Else
            help.Text &= "遗憾的是这个以上的增长是没指望了"
        End If
        help.Text &= vbCrLf

        ' The three ability lines use the same thresholds as the total, each against its own
        ' average: Kin+Syun against KinNK, Syuu+Syun against TanNK, and Ma+Eisyo against MaNK.
        Dim Kinsetu As Double = Int((CData(c).Kin + CData(c).Syun) / 2)
        If Kinsetu > Int(KinNK * 1.5) Then
            help.Text &= "近战能力是压倒性的！"
        ElseIf Kinsetu > Int(KinNK * 1.3) Then
            help.Text &= "近战能力相当出色"
        ElseIf Kinsetu < Int(KinNK / 2) Then
            help.Text &= "近战能力完全不能期待啊"
        ElseIf Kinsetu < Int(KinNK * 0.8) Then
            help.Text &= "近战能力很低啊"
        Else
            help.Text &= "近战能力很平凡"
        End If
        help.Text &= vbCrLf

        Dim Tankensetu As Double = Int((CData(c).Syuu + CData(c).Syun) / 2)
        If Tankensetu > Int(TanNK * 1.5) Then
            help.Text &= "迷宫探索能力是压倒性的！"
        ElseIf Tankensetu > Int(TanNK * 1.3) Then
            help.Text &= "迷宫探索能力相当出色"
        ElseIf Tankensetu < Int(TanNK / 2) Then
            help.Text &= "迷宫探索能力完全不能期待啊"
        ElseIf Tankensetu < Int(TanNK * 0.8) Then
            help.Text &= "迷宫探索能力很低啊"
        Else
            help.Text &= "迷宫探索能力很平凡"
        End If
        help.Text &= vbCrLf

        Dim Maryokusetu As Double = Int((CData(c).Ma + CData(c).Eisyo) / 2)
        If Maryokusetu > Int(MaNK * 1.5) Then
            help.Text &= "魔术战斗能力是压倒性的！"
        ElseIf Maryokusetu > Int(MaNK * 1.3) Then
            help.Text &= "魔术战斗能力相当出色"
        ElseIf Maryokusetu < Int(MaNK / 2) Then
            help.Text &= "魔术战斗能力是完全不能期待啊"
        ElseIf Maryokusetu < Int(MaNK * 0.8) Then
            help.Text &= "魔术战斗能力很低啊"
        Else
            help.Text &= "魔术战斗能力很平凡"
        End If
        help.Text &= vbCrLf
        '-----Einou 西洋笔----
        Dim Kinsetu2 As Double = Int((CData(c).KinS + CData(c).SyunS) / 2)
        ' The pairs built from S-suffixed fields are banded against the SK averages, in the same
        ' order and with the same multipliers as the lines above.
        If Kinsetu2 > Int(KinSK * 1.5) Then
            help.Text &= "近战能力是压倒性的素质！"
        ElseIf Kinsetu2 > Int(KinSK * 1.3) Then
            help.Text &= "近战能力是相当优秀的素质"
        ElseIf Kinsetu2 < Int(KinSK / 2) Then
            help.Text &= "近战能力今后完全不能期待啊"
        ElseIf Kinsetu2 < Int(KinSK * 0.8) Then
            help.Text &= "近战能力不太能成长了"
        Else
            help.Text &= "近战能力平凡的素质"
        End If
        help.Text &= vbCrLf

        Dim Tankensetu2 As Double = Int((CData(c).SyuuS + CData(c).SyunS) / 2)
        If Tankensetu2 > Int(TanSK * 1.5) Then
            help.Text &= "迷宫探索能力是压倒性的素质！"
        ElseIf Tankensetu2 > Int(TanSK * 1.3) Then
            help.Text &= "迷宮探索能力是相当优秀的素质"
        ElseIf Tankensetu2 < Int(TanSK / 2) Then
            help.Text &= "迷宮探索能力今后完全不能期待啊"
        ElseIf Tankensetu2 < Int(TanSK * 0.8) Then
            help.Text &= "迷宮探索能力不太能成长了"
        Else
            help.Text &= "迷宮探索能力平凡的素质"
        End If
        help.Text &= vbCrLf

        ' The final line gets no trailing vbCrLf, so help ends without an empty line.
        Dim Maryokusetu2 As Double = Int((CData(c).MaS + CData(c).EisyoS) / 2)
        If Maryokusetu2 > Int(MaSK * 1.5) Then
            help.Text &= "魔术战斗能力是压倒性的素质！"
        ElseIf Maryokusetu2 > Int(MaSK * 1.3) Then
            help.Text &= "魔術戦闘能力是相当优秀的素质"
        ElseIf Maryokusetu2 < Int(MaSK / 2) Then
            help.Text &= "魔術戦闘能力今后完全不能期待啊"
        ElseIf Maryokusetu2 < Int(MaSK * 0.8) Then
            help.Text &= "魔術戦闘能力不太能成长了"
        Else
            help.Text &= "魔術戦闘能力平凡的素质"
        End If
    End Sub

    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick

        Dim midiPosition As Double  '時間情報
        ' Reads the MCI playback position of MySound into the shared Buffer as text, and Val turns
        ' it into a number.
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        midiPosition = Val(Buffer)   '時間を数値に変換
        ' Equality with midiLength means the track finished, so it is rewound and played again.
        ' While the form is hidden, the timer is disabled and this check does not run.
        If midiPosition = midiLength Then  'ループする場合
            mciSendString("seek MySound to start", "", 0, 0)
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim MidiPath As String = FolderName
        Dim ModeStr As String = Space(255)
        MidiPath &= BGMName
        Dim ModeName As String
        Dim stPlaying As String, stVolume As String
        mciSendString("status MySound mode", ModeStr, Len(ModeStr), 0)
        ModeName = Replace(ModeStr, Chr(0), "")  '長さを限定する
        ' Closing MySound here releases the MCI device before the owned forms and Title are
        ' closed.
        mciSendString("close MySound", "", 0, 0)
        Dim OneForm As Form
        For Each OneForm In Me.OwnedForms
            OneForm.Close()
        Next
        Title.Close()
    End Sub

    Private Sub HKiri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HKiri.CheckedChanged
        ' NF.GetID maps the name shown in a row back to its CData index.
        Dim NF As New NameGet
        Dim Kazu As Integer = 0  '追加した数
        Dim HCount As Integer = 1  '勇者の登録Ｎｏ
        ' Both branches walk the same index range with the same skip rule only to count how many
        ' rows to update. Each row's own name picks its record, so the rows stay correct after
        ' sorting.
        If HKiri.Checked Then
            Do
                Dim Skip As Boolean = False
                If CData(HCount).Name = "" Then
                    Skip = True
                End If
                If Skip = False Then
                    Dim str_ID As String = Clist.Items(Kazu).SubItems(0).Text
                    str_ID = CStr(NF.GetID(str_ID))
                    ' Columns 3–8 receive the raw Kin, Syun, Syuu, Ma, Eisyo and Sei values.
                    Clist.Items(Kazu).SubItems(3).Text = CData(CInt(str_ID)).Kin
                    Clist.Items(Kazu).SubItems(4).Text = CData(CInt(str_ID)).Syun
                    Clist.Items(Kazu).SubItems(5).Text = CData(CInt(str_ID)).Syuu
                    Clist.Items(Kazu).SubItems(6).Text = CData(CInt(str_ID)).Ma
                    Clist.Items(Kazu).SubItems(7).Text = CData(CInt(str_ID)).Eisyo
                    Clist.Items(Kazu).SubItems(8).Text = CData(CInt(str_ID)).Sei
                    Kazu += 1
                End If
                HCount += 1
            Loop While HCount <= Val(SyukuLV) * 20  '宿のレシートまで
        Else
            Do
                Dim Skip As Boolean = False
                If CData(HCount).Name = "" Then
                    Skip = True
                End If
                If Skip = False Then
                    Dim str_ID As String = Clist.Items(Kazu).SubItems(0).Text
                    str_ID = CStr(NF.GetID(str_ID))
                    ' The second argument 0–5 tells PHantei which of the six fields is being
                    ' converted.
                    Clist.Items(Kazu).SubItems(3).Text = PH.PHantei(CData(CInt(str_ID)).Kin, 0)
                    Clist.Items(Kazu).SubItems(4).Text = PH.PHantei(CData(CInt(str_ID)).Syun, 1)
                    Clist.Items(Kazu).SubItems(5).Text = PH.PHantei(CData(CInt(str_ID)).Syuu, 2)
                    Clist.Items(Kazu).SubItems(6).Text = PH.PHantei(CData(CInt(str_ID)).Ma, 3)
                    Clist.Items(Kazu).SubItems(7).Text = PH.PHantei(CData(CInt(str_ID)).Eisyo, 4)
                    Clist.Items(Kazu).SubItems(8).Text = PH.PHantei(CData(CInt(str_ID)).Sei, 5)
                    Kazu += 1
                End If
                HCount += 1
            Loop While HCount <= Val(SyukuLV) * 20  '宿のレシートまで
        End If
    End Sub

#End Region

End Class
