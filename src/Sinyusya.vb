''' <summary>
''' Runs the hero-search settings screen: four combo boxes choose age group, race, ability focus and
''' skill, and the confirm button copies those choices into the shared SinyuTan array for use
''' elsewhere. Changing the race rebuilds the help label, first from the race's Yuko value and
''' whether it is the current country's own race, then by comparing the current country's stats with
''' the chosen race's country stats. A timer polls the MCI device aliased MySound and restarts it at
''' its end, and runs only while the form is visible. Closing the form shuts that device and closes
''' owned forms and Title.
''' </summary>
Public Class Sinyusya


    ''' <summary>
    ''' Slot 0 is set to 1 and slots 1 to 4 take the combo texts, but only texts in each listed set
    ''' are copied; anything else, such as "不指定" or typed text, is stored as an empty string.
    ''' </summary>
    Private Sub Ryosyo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        SinyuTan(0) = 1

        Select Case NenreiC.Text
            Case "勇者学生"
                SinyuTan(1) = "勇者学生"
            Case "勇者新人"
                SinyuTan(1) = "勇者新人"
            Case "勇者老将"
                SinyuTan(1) = "勇者老将"
            Case Else
                SinyuTan(1) = ""
        End Select

        Select Case SyuzokuC.Text
            Case "人间"
                SinyuTan(2) = "人间"
            Case "妖精"
                SinyuTan(2) = "妖精"
            Case "龙人"
                SinyuTan(2) = "龙人"
            Case "神龙"
                SinyuTan(2) = "神龙"
            Case "魔人"
                SinyuTan(2) = "魔人"
            Case Else
                SinyuTan(2) = ""
        End Select

        Select Case NouC.Text
            Case "总合能力"
                SinyuTan(3) = "总合能力"
            Case "近接能力"
                SinyuTan(3) = "近接能力"
            Case "探索能力"
                SinyuTan(3) = "探索能力"
            Case "魔术能力"
                SinyuTan(3) = "魔术能力"
            Case Else
                SinyuTan(3) = ""
        End Select

        Select Case SKC.Text
            Case "乾坤一掷"
                SinyuTan(4) = "乾坤一掷"
            Case "连击"
                SinyuTan(4) = "连击"
            Case "铁壁"
                SinyuTan(4) = "铁壁"
            Case "一闪"
                SinyuTan(4) = "一闪"
            Case "隐身"
                SinyuTan(4) = "隐身"
            Case "千里眼"
                SinyuTan(4) = "千里眼"
            Case "开锭"
                SinyuTan(4) = "开锭"
            Case "魔力觉醒"
                SinyuTan(4) = "魔力觉醒"
            Case "精致咏唱"
                SinyuTan(4) = "精致咏唱"
            Case "魔术障壁"
                SinyuTan(4) = "魔术障壁"
            Case "勇者的本能"
                SinyuTan(4) = "勇者的本能"
            Case "医療知識"
                SinyuTan(4) = "医療知識"
            Case Else
                SinyuTan(4) = ""
        End Select
        MsgBox("以这个条件进行勇者探索。" & vbCrLf & "请期待下个月的报告", , "探索条件设置")


    End Sub


    Private Sub Ryosyo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseEnter
        ' The button turns gray and plays a sound on hover; MouseLeave puts back black.
        Ryosyo.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub


    Private Sub Ryosyo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ryosyo.MouseLeave
        Ryosyo.BackColor = Color.Black
    End Sub


    Private Sub Modoru_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        ' MainForm is shown and moved to this form's position before this form hides, so the
        ' window seems to stay in place.
        MainForm.Show()
        MainForm.Location = Me.Location
        Me.Hide()

    End Sub


    Private Sub Modoru_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseEnter
        Modoru.BackColor = Color.Gray
        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub


    Private Sub Modoru_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Modoru.MouseLeave
        Modoru.BackColor = Color.Black
    End Sub

    '種族選択が移ったときに発動（SelectedIndexChanced）
    Private Sub SyuzokuC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyuzokuC.SelectedIndexChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")

        '各初期値等々の定義
        Dim ENON As Long
        ' The NON variables hold the current country's stats and the NOM variables the chosen
        ' race's country stats; a variable that no case assigns stays 0.
        Dim KNON As Long
        Dim MNON As Long
        Dim NNON As Long
        Dim JNON As Long
        Dim DNON As Long
        Dim TangakuNON As Long

        ' Stays 0 when the chosen race is the current country's own race or "不指定", because the NOM
        ' case then assigns nothing.
        Dim ENOM As Long
        Dim KNOM As Long
        Dim MNOM As Long
        Dim NNOM As Long
        Dim JNOM As Long
        Dim DNOM As Long
        Dim TangakuNOM As Long

        Dim Sikaku As String

        Select Case SyuzokuC.Text

            '種族の設定と「help」への表示
            Case "不指定"
                help.Text = "种族设定、" & vbCrLf & _
                    "这里是探索相关的说明。" & vbCrLf _
                    & "点击「了承」、就以这个条件进行探索、" & vbCrLf _
                    & "下个月会对发现的勇者进行报告"
            Case "人间"
                ' The same ladder is repeated for each race: outside the race's home country the
                ' message is picked by its Yuko value in bands of 20 or less, 40 or less, 60 or
                ' less and above 60, while the home country always gets the last message.
                If MainForm.KuniL.Text <> "人間国" AndAlso YukoN <= 20 Then
                    help.Text = "这个种族的勇者劝诱的被认为是相当难的"
                ElseIf MainForm.KuniL.Text <> "人間国" AndAlso YukoN <= 40 Then
                    help.Text = "这个种族的勇者劝诱的也许稍微难了"
                ElseIf MainForm.KuniL.Text <> "人間国" AndAlso YukoN <= 60 Then
                    help.Text = "这个种族的勇者的话一定会找到吧"
                ElseIf MainForm.KuniL.Text <> "人間国" AndAlso YukoN > 60 Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                ElseIf MainForm.KuniL.Text = "人間国" Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                End If
            Case "妖精"
                If MainForm.KuniL.Text <> "妖精国" AndAlso YukoY <= 20 Then
                    help.Text = "这个种族的勇者劝诱的被认为是相当难的"
                ElseIf MainForm.KuniL.Text <> "妖精国" AndAlso YukoY <= 40 Then
                    help.Text = "这个种族的勇者劝诱的也许稍微难了"
                ElseIf MainForm.KuniL.Text <> "妖精国" AndAlso YukoY <= 60 Then
                    help.Text = "这个种族的勇者的话一定会找到吧"
                ElseIf MainForm.KuniL.Text <> "妖精国" AndAlso YukoY > 60 Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                ElseIf MainForm.KuniL.Text = "妖精国" Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                End If
            Case "龙人"
                If MainForm.KuniL.Text <> "竜人国" AndAlso YukoR <= 20 Then
                    help.Text = "这个种族的勇者劝诱的被认为是相当难的"
                ElseIf MainForm.KuniL.Text <> "竜人国" AndAlso YukoR <= 40 Then
                    help.Text = "这个种族的勇者劝诱的也许稍微难了"
                ElseIf MainForm.KuniL.Text <> "竜人国" AndAlso YukoR <= 60 Then
                    help.Text = "这个种族的勇者的话一定会找到吧"
                ElseIf MainForm.KuniL.Text <> "竜人国" AndAlso YukoR > 60 Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                ElseIf MainForm.KuniL.Text = "竜人国" Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                End If
            Case "神龙"
                If MainForm.KuniL.Text <> "神龙国" AndAlso YukoS <= 20 Then
                    help.Text = "这个种族的勇者劝诱的被认为是相当难的"
                ElseIf MainForm.KuniL.Text <> "神龙国" AndAlso YukoS <= 40 Then
                    help.Text = "这个种族的勇者劝诱的也许稍微难了"
                ElseIf MainForm.KuniL.Text <> "神龙国" AndAlso YukoS <= 60 Then
                    help.Text = "这个种族的勇者的话一定会找到吧"
                ElseIf MainForm.KuniL.Text <> "神龙国" AndAlso YukoS > 60 Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                ElseIf MainForm.KuniL.Text = "神龙国" Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                End If
            Case "魔人"
                If MainForm.KuniL.Text <> "魔人国" AndAlso YukoM <= 20 Then
                    help.Text = "这个种族的勇者劝诱的被认为是相当难的"
                ElseIf MainForm.KuniL.Text <> "魔人国" AndAlso YukoM <= 40 Then
                    help.Text = "这个种族的勇者劝诱的也许稍微难了"
                ElseIf MainForm.KuniL.Text <> "魔人国" AndAlso YukoM <= 60 Then
                    help.Text = "这个种族的勇者的话一定会找到吧"
                ElseIf MainForm.KuniL.Text <> "魔人国" AndAlso YukoM > 60 Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                ElseIf MainForm.KuniL.Text = "魔人国" Then
                    help.Text = "这个种族的勇者的话一定会找到的吧"
                End If
        End Select

        '現在いる国のパラメータを抽出
        Select Case MainForm.KuniL.Text
            ' If KuniL shows none of these five names, every NON value stays 0.
            Case "人間国"
                ENON = GakuhyouN
                KNON = GKinriN
                DNON = GKinjituN
                MNON = GMariN
                JNON = GMajituN
                TangakuNON = GTangakuN
            Case "妖精国"
                ENON = GakuhyouY
                KNON = GKinriY
                DNON = GKinjituY
                MNON = GMariY
                JNON = GMajituY
                TangakuNON = GTangakuY
            Case "竜人国"
                ENON = GakuhyouR
                KNON = GKinriR
                DNON = GKinjituR
                MNON = GMariR
                JNON = GMajituR
                TangakuNON = GTangakuR
            Case "神龙国"
                ENON = GakuhyouS
                KNON = GKinriS
                DNON = GKinjituS
                MNON = GMariS
                JNON = GMajituS
                TangakuNON = GTangakuS
            Case "魔人国"
                ENON = GakuhyouM
                KNON = GKinriM
                DNON = GKinjituM
                MNON = GMariM
                JNON = GMajituM
                TangakuNON = GTangakuM
        End Select

        '選択された種族を変数「sikaku」(string)へ
        Sikaku = Replace(Replace(SyuzokuC.Text & "国", "人间", "人間"), "龙人", "竜人")

        '選択された種族の国が同じならメッセージを「help」へ移し、他の種族なら同じ手順でパラメータを抽出
        Select Case Sikaku
            ' Sikaku was built by appending "国" and swapping "人间" for "人間" and "龙人" for "竜人", so
            ' it matches the KuniL spellings; "妖精", "神龙" and "魔人" pass through unchanged, and
            ' "不指定" becomes "不指定国", which matches no case.
            Case "人間国"
                If MainForm.KuniL.Text = Sikaku Then
                    help.Text &= "自国的種族"
                Else
                    ENOM = GakuhyouN
                    KNOM = GKinriN
                    DNOM = GKinjituN
                    MNOM = GMariN
                    JNOM = GMajituN
                    TangakuNOM = GTangakuN
                End If
            Case "妖精国"
                If MainForm.KuniL.Text = Sikaku Then
                    help.Text &= "自国的種族"
                Else
                    ENOM = GakuhyouY
                    KNOM = GKinriY
                    DNOM = GKinjituY
                    MNOM = GMariY
                    JNOM = GMajituY
                    TangakuNOM = GTangakuY
                End If
            Case "竜人国"
                If MainForm.KuniL.Text = Sikaku Then
                    help.Text &= "自国的種族"
                Else
                    ENOM = GakuhyouR
                    KNOM = GKinriR
                    DNOM = GKinjituR
                    MNOM = GMariR
                    JNOM = GMajituR
                    TangakuNOM = GTangakuR
                End If
            Case "神龙国"
                If MainForm.KuniL.Text = Sikaku Then
                    help.Text &= "自国的種族"
                Else
                    ENOM = GakuhyouS
                    KNOM = GKinriS
                    DNOM = GKinjituS
                    MNOM = GMariS
                    JNOM = GMajituS
                    TangakuNOM = GTangakuS
                End If
            Case "魔人国"
                If MainForm.KuniL.Text = Sikaku Then
                    help.Text &= "自国的種族"
                Else
                    ENOM = GakuhyouM
                    KNOM = GKinriM
                    DNOM = GKinjituM
                    MNOM = GMariM
                    JNOM = GMajituM
                    TangakuNOM = GTangakuM
                End If
        End Select

        ' Starts a new line, so the comparison messages appear below the race message or the
        ' home-race note.
        help.Text &= vbCrLf

        '現在いる国と選択している国が異なるか
        If MainForm.KuniL.Text <> Sikaku AndAlso SyuzokuC.Text <> "不指定" Then
            '近接能力の平均量の計算(計算結果を小数点第1位以下で切り捨て)
            NNON = Int((KNON + DNON) / 2.0)
            NNOM = Int((KNOM + DNOM) / 2.0)
            ' Example: KNON 30 and DNON 41 give NNON Int(35.5) = 35. If NNOM is 60, Int(52.5) = 52
            ' < 60 picks the first message; if it is 40, 42 < 40 fails but 35 < 40 picks the
            ' third; if it is 20, 35 > 10 picks the fourth. The Else branch needs NNON both at
            ' least NNOM and at most Int(NNOM / 2), which for non-negative values happens only
            ' when both are 0.
            If Int(NNON * 1.5) < NNOM Then
                help.Text &= "能找到近战能力极高的勇者！"
            ElseIf Int(NNON * 1.2) < NNOM Then
                help.Text &= "能找到近战能力是相当高的勇者"
            ElseIf NNON < NNOM Then
                help.Text &= "近战能力是相当高的勇者不太可能"
            ElseIf NNON > Int(NNOM / 2.0) Then
                help.Text &= "近战能力比同种族其他人稍微逊色吧"
            Else
                help.Text &= "近战能力是同种族的人中相当优秀的"
            End If
            '迷宮探索能力の平均量の計算は不要(既にint値のため)
            NNON = TangakuNON
            NNOM = TangakuNOM
            ' NNON and NNOM are reused for the dungeon stat, which goes through the same 1.5, 1.2,
            ' equal and half thresholds as the melee check.
            If Int(NNON * 1.5) < NNOM Then
                help.Text &= "能找到迷宮探索能力极高的勇者！"
            ElseIf Int(NNON * 1.2) < NNOM Then
                help.Text &= "能找到迷宮探索能力是相当高的勇者"
            ElseIf NNON < NNOM Then
                help.Text &= "迷宮探索能力是相当高的勇者不太可能"
            ElseIf NNON > Int(NNOM / 2.0) Then
                help.Text &= "迷宮探索能力比同种族其他人稍微逊色吧"
            Else
                help.Text &= "迷宮探索能力比同种族其他人稍微逊色吧"
            End If
            '魔術戦闘能力の平均量の計算(計算結果を小数点第1位以下で切り捨て)
            NNON = Int((MNON + JNON) / 2.0)
            ' The magic stat averages the two magic values and floors the result, as the melee
            ' stat does, before the same threshold ladder.
            NNOM = Int((MNOM + JNOM) / 2.0)
            If Int(NNON * 1.5) < NNOM Then
                help.Text &= "能找到魔術戦闘能力极高的勇者！"
            ElseIf Int(NNON * 1.2) < NNOM Then
                help.Text &= "能找到魔術戦闘能力是相当高的勇者"
            ElseIf NNON < NNOM Then
                help.Text &= "魔術戦闘能力是相当高的勇者不太可能"
            ElseIf NNON > Int(NNOM / 2.0) Then
                help.Text &= "魔術戦闘能力比同种族其他人稍微逊色吧"
            Else
                help.Text &= "能找到魔術戦闘能力极高的勇者！"
            End If
        End If
    End Sub


    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        '演奏位置を取得
        'このポジションプロパティは、tickタイマーと同じ間隔で取得
        Dim midiPosition As Double

        '状態コマンド。ここでは、演奏位置を取得するために使用。
        mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        '結果をdoubleに変換
        midiPosition = Val(Buffer)

        ' Val reads the leading number from the MCI reply in Buffer. When the reported position
        ' equals midiLength, the device is seeked to the start and played again, so the music
        ' loops as long as this timer runs.
        If midiPosition = midiLength Then
            'シークコマンド。演奏位置を指定位置に移動。
            mciSendString("seek MySound to start", "", 0, 0)
            'プレイコマンド。保留せずに再生を開始。
            mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    '現在の画面のフォームが表示中の時にタイマーも自動起動する動作
    Private Sub Sinyusya_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The timer runs only while this form is shown, so this form's loop polling stops once the
        ' form is hidden.
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' One handler serves the age, ability and skill combo boxes and only plays the selection
    ''' sound; unlike the race box, they do not change the help text.
    ''' </summary>
    Private Sub NenreiC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NenreiC.SelectedIndexChanged, NouC.SelectedIndexChanged, SKC.SelectedIndexChanged
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim mode As String
        ' MCI writes its reply into the string it is given, so a 255-space buffer is set up first
        ' and its length is passed along with it.
        mode = Space$(255)
        Dim bgmMode As String
        '状態コマンド
        'モードを取得
        mciSendString("status MySound mode", mode, Len(mode), 0)
        'NULL文字を除去
        bgmMode = Replace$(mode, Chr(0), "", 1, -1)
        'クローズコマンド
        mciSendString("close MySound", "", 0, 0)

        ' Forms owned by this one are closed first, and then Title is closed as well.
        For Each form1 As Form In OwnedForms()
            form1.Close()
        Next
        Title.Close()
    End Sub
End Class
