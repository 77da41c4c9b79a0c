' Shows a retrospective for the character at index ONO in CData and plays a looping MIDI track
' while it is shown. When the form becomes visible, it opens and plays the track under the MCI
' alias MySound and fills the labels with school events, career figures and a random parting line.
' A 70 ms timer then fades each non-empty label in from black, one at a time, and finally copies
' the texts into the help label. Kakunin clears that character's record, recounts the roster
' totals on MainForm, closes MySound and returns to MainForm. MidiTimer and the closing handler
' use the same MySound alias.
Option Explicit On

Public Class Omoide

    ''' <summary>
    ''' FCR, FCG and FCB hold the gray level of the label that is fading in. They always move
    ''' together, so the color steps through shades of gray.
    ''' </summary>
    Dim FCR As Integer
    Dim FCG As Integer
    Dim FCB As Integer
    ''' <summary>
    ''' Index into the TXT array in Timer_Tick, which marks the label currently fading in.
    ''' </summary>
    Dim J As Integer

    Private Sub Omoide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Dim FileName As String = FolderName & "suiren.mid"
            ' The path is quoted so that spaces in it survive MCI command parsing. The alias lets
            ' every later command name this device.
            Dim sStr As String = String.Format("open ""{0}"" alias MySound", FileName)
            mciSendString(sStr, "", 0, 0)

            sStr = "status MySound length"
            ' The length is read into the shared Buffer, and Val parses its leading number. If
            ' nothing readable comes back, midiLength becomes 0.
            mciSendString(sStr, Buffer, Len(Buffer), 0)
            midiLength = Val(Buffer)
            sStr = "play MySound"
            mciSendString(sStr, "", 0, 0)
            ' Looping is polled only once playback has started.
            MidiTimer.Enabled = True
        Else
            ' Hiding the form stops the loop check. Closing the sound happens in Kakunin_Click.
            MidiTimer.Enabled = False
        End If

        If Me.Visible = True Then
            ' All labels are reset to black so that the fade-in starts from black on every
            ' showing.
            Yname.ForeColor = Color.Black
            Ysyu.ForeColor = Color.Black
            GOT.ForeColor = Color.Black
            GO1.ForeColor = Color.Black
            GO2.ForeColor = Color.Black
            GO3.ForeColor = Color.Black
            GO4.ForeColor = Color.Black
            YOT.ForeColor = Color.Black
            YO1.ForeColor = Color.Black
            YO2.ForeColor = Color.Black
            YO3.ForeColor = Color.Black
            YO4.ForeColor = Color.Black
            YO5.ForeColor = Color.Black
            YO6.ForeColor = Color.Black
            YO7.ForeColor = Color.Black
            ' When Keireki is True, the four school lines become a two-line message. GO3 and GO4
            ' are left empty, and the fade skips them.
            If CData(ONO).Keireki = True Then
                GO1.Text = CData(ONO).Name & "没有进入勇者学校"
                GO2.Text = "就没有见此人上过学"
                GO3.Text = ""
                GO4.Text = ""
            Else
                ' Each GO line takes the first nonzero year field in a fixed order, then a boolean
                ' flag, then a default sentence.
                If CData(ONO).Kaityo <> 0 Then
                    GO1.Text = Str(CData(ONO).Kaityo) & "年、被任命为勇学会长"
                Else
                    If CData(ONO).Siken = True Then
                        GO1.Text = "学业优秀，勇者考试成绩优良" & CData(ONO).Name & "。"
                    Else
                        GO1.Text = "学生时期很平凡" & CData(ONO).Name & "。"
                    End If
                End If
                ' The order here is Butai, then Matai, then Jitai, then Banana. For example, Butai
                ' 0 and Matai 3 shows the magic contest line for year 3.
                If CData(ONO).Butai <> 0 Then
                    GO2.Text = Str(CData(ONO).Butai) & "年、在校内武术大赛中大活跃"
                Else
                    If CData(ONO).Matai <> 0 Then
                        GO2.Text = Str(CData(ONO).Matai) & "年、在校内魔法大赛中大活跃"
                    Else
                        If CData(ONO).Jitai <> 0 Then
                            GO2.Text = Str(CData(ONO).Jitai) & "年、在校内竞走大赛中大活跃"
                        Else
                            If CData(ONO).Banana = True Then
                                GO2.Text = "春游时带香蕉让人发火了"
                            Else
                                GO2.Text = "要大力发展慈善事业"
                            End If
                        End If
                    End If
                End If
                If CData(ONO).Gakutai <> 0 Then
                    GO3.Text = Str(CData(ONO).Gakutai) & "年、被选拔参加勇猛学生联合大会"
                Else
                    If CData(ONO).Makura = True Then
                        GO3.Text = "有过在修学旅行中仍枕头大赛优胜的经验"
                    Else
                        GO3.Text = "心里的正义感比任何人都强"
                    End If
                End If
                If CData(ONO).Taiketu <> 0 Then
                    GO4.Text = Str(CData(ONO).Taiketu) & "年、现役选拔出学生中的佼佼者"
                Else
                    If CData(ONO).Bibiri = True Then
                        GO4.Text = "在试胆大会中取得了比““巨胆怯””更胆怯的成绩"
                    Else
                        GO4.Text = "保重啊，在后辈中也很有人气"
                    End If
                End If
            End If
            ' Str puts a leading space before non-negative numbers, so each figure appears with a
            ' space in front.
            YO1.Text = "已经通过的层数延伸至" & Str(CData(ONO).Touha) & "层上升"
            YO2.Text = "最深的迷宫层数为" & Str(CData(ONO).Saisin) & "层到达"
            ' The durations are stored in months. For example, Kyuunen 27 gives Int(27/12) = 2
            ' years and 27 Mod 12 = 3 months.
            YO3.Text = "作为救护队" & Str(Int(CData(ONO).Kyuunen / 12)) & "年" & Str(CData(ONO).Kyuunen Mod 12) & "个月的游击队" & Str(Int(CData(ONO).Yuunen / 12)) & "年" & Str(CData(ONO).Yuunen Mod 12) & "经过一个月"
            YO4.Text = "作为教师" & Str(Int(CData(ONO).Kyounen / 12)) & "年" & Str(CData(ONO).Kyounen Mod 12) & "个月教学"
            YO5.Text = Str(CData(ONO).Kaisi) & "年、走上勇者之路，作为勇者经过的年数为" & Str(Int(CData(ONO).Jitudou / 12)) & "年" & Str(CData(ONO).Jitudou Mod 12) & "个月"
            ' The quote set depends on States2 and MentalH. The first two sets need MentalH False.
            ' The silent line for 战斗不能 ignores MentalH. Every other case, including MentalH True,
            ' gets the last set.
            If CData(ONO).States2 = "健康" And CData(ONO).MentalH = False Then
                ' 10*Rnd()+1 lies in [1, 11), so Int gives 1 to 10, and Case Else covers 10.
                Dim AAA As Long = Int(10 * Rnd() + 1)
                Select Case AAA
                    Case 1
                        YO6.Text = "““有时间的话，我会去给前辈们扫墓的。””"
                    Case 2
                        YO6.Text = "““成为勇者真好。可以和大家还有你相会。””"
                    Case 3
                        YO6.Text = "““希望能多做一点按照自己意志的事情、没法子啊。””"
                    Case 4
                        YO6.Text = "““那么，接下来交给你和你们这些年轻人吧，加油！””"
                    Case 5
                        YO6.Text = "““别哭、我想结束的时候用笑脸来对你…我真是没用啊。””"
                    Case 6
                        YO6.Text = "““明天开始又将挑战不同的道路，这才是勇者！””"
                    Case 7
                        YO6.Text = "““承蒙你的关照，等着您下次再来玩哦””"
                    Case 8
                        YO6.Text = "““不久之后周围的其他国家也应该能看到吧。””"
                    Case 9
                        YO6.Text = "““即使不再是勇者，但是绝对不会忘记作为勇者的荣耀！””"
                    Case Else
                        YO6.Text = "““勇者、咱们玩的很愉悦嘛。下次再见。””"
                End Select

            ElseIf (CData(ONO).States2 = "轻伤" Or CData(ONO).States2 = "重伤") And CData(ONO).MentalH = False Then
                Dim AAA As Long = Int(10 * Rnd() + 1)
                Select Case AAA
                    Case 1
                        YO6.Text = "““原来如此，所谓的勇者不过是用完即抛嘛。””"
                    Case 2
                        YO6.Text = "““治疗伤势的话，我还能继续作战，为什么…っ！！””"
                    Case 3
                        YO6.Text = "““不能作战的勇者我可不要，真是很严格啊。””"
                    Case 4
                        YO6.Text = "““哟，像这样害怕到发抖的勇者我才不要呢。””"
                    Case 5
                        YO6.Text = "““脖子上！？这伤口是谁干的！呃…..！！””"
                    Case 6
                        YO6.Text = "““…上吊自尽吧。””"
                    Case 7
                        YO6.Text = "““这就是你的做法？我这下算是明白了。””"
                    Case 8
                        YO6.Text = "““不可能理解吧，这样的事情！！””"
                    Case 9
                        YO6.Text = "““因为你，让我把我不想回忆起来的事情全部回忆起来了。””"
                    Case Else
                        YO6.Text = "““我才不想知道这样过分的事情呢。””"
                End Select

            ElseIf CData(ONO).States2 = "战斗不能" Then
                YO6.Text = "““……。（因为处于战斗不能状态所以不能说话）””"
            Else
                Dim AAA As Long = Int(10 * Rnd() + 1)
                Select Case AAA
                    Case 1
                        YO6.Text = "““看我会抓到你的！啊哈哈哈！！””"
                    Case 2
                        YO6.Text = "““…呼ー呼ー！！（眼睛血丝密布身体微微颤抖）””"
                    Case 3
                        YO6.Text = "““身体流出的鲜血不管擦拭多少次都不能停止…为什么…？””"
                    Case 4
                        YO6.Text = "““大家都去死！大家都去死吧！！噫嘻嘻嘻！””"
                    Case 5
                        YO6.Text = "““有…人的鲜血…感觉真好…呵呵呵。””"
                    Case 6
                        YO6.Text = "““怎么了？伸手不见五指。谁都没有。怎么办？？””"
                    Case 7
                        YO6.Text = "““神呀、一定要幸福！办到了！办到了！！””"
                    Case 8
                        YO6.Text = "““铛——、铛——。10点了！10点了——！””"
                    Case 9
                        YO6.Text = "““喔哦ー！哦哦哦哦哦！！（看不见该和谁作战）””"
                    Case Else
                        YO6.Text = "““我小时候的梦想，就是成为一名勇者…（看不见的某人在说话）””"
                End Select
            End If
            ' The fade state is reset before the timer starts, so the fade begins at Yname (index
            ' 0) with level 0.
            J = 0
            FCR = 0
            FCG = 0
            FCB = 0
            ' help and Label4 stay hidden until every label has faded in.
            help.Visible = False
            Label4.Visible = False

            ' A label needs 26 ticks to go from 10 to 260, about 1.8 s per label at 70 ms.
            Timer.Interval = 70
            Skip.Enabled = True
            Timer.Enabled = True
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The array maps fade order to labels. Indexes 0 to 14 match the display order, and
        ' Timer_Tick uses 15 as its end marker.
        Dim TXT(14) As Label
        TXT(0) = Yname
        TXT(1) = Ysyu
        TXT(2) = GOT
        TXT(3) = GO1
        TXT(4) = GO2
        TXT(5) = GO3
        TXT(6) = GO4
        TXT(7) = YOT
        TXT(8) = YO1
        TXT(9) = YO2
        TXT(10) = YO3
        TXT(11) = YO4
        TXT(12) = YO5
        TXT(13) = YO6
        TXT(14) = YO7

        FCR = FCR + 10
        FCG = FCG + 10
        FCB = FCB + 10
        '文字の色：文字の色の変更スパン
        TXT(J).ForeColor = ColorTranslator.FromWin32(RGB(FCR, FCG, FCB))
        ' Once the level passes 255, the next label starts from 0. Labels whose Text is empty are
        ' skipped, so no time is spent on them.
        If FCR >= 255 Then
            FCR = 0
            FCG = 0
            FCB = 0
            J = J + 1
            ' The check keeps J = 15 from reading past the end of the array before the skip loop
            ' runs.
            If J < 15 Then
                Do While TXT(J).Text = ""
                    J = J + 1
                Loop
            End If
            ' J = 15 means every label has been shown.
            If J = 15 Then
                Dim i As Integer
                ' Texts from GOT onward (indexes 2 to 14) are appended to help, each on a new
                ' line. Yname and Ysyu are left out.
                For i = 2 To 14
                    help.Text = help.Text + vbCrLf + TXT(i).Text
                Next
                help.Visible = True
                Label4.Visible = True

                ' Skip and the timer are disabled together, so Skip cannot act after the fade
                ' ends.
                Skip.Enabled = False
                Timer.Enabled = False
            End If
        End If


    End Sub

    Private Sub Skip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Skip.Click
        ' Skip does not jump to the end. It drops the interval to 1 ms so the rest of the fade
        ' runs quickly.
        If Timer.Enabled = True Then
            Timer.Interval = 1
            My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Else
            Skip.Enabled = False
        End If
    End Sub
    Private Sub Skip_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Skip.MouseEnter
        'ボタンに使用する色をグレーに変更する
        Skip.BackColor = Color.Gray

        ' The sound plays on every hover.
        My.Computer.Audio.Play(FolderName & "push55.wav")

    End Sub
    Private Sub Skip_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Skip.MouseLeave
        '元の背景色に戻す
        Skip.BackColor = Color.Black
    End Sub
    ''' <summary>
    ''' Ends the retrospective. The slot at ONO is emptied, because JininCheck treats an empty Name
    ''' as a free slot.
    ''' </summary>
    Private Sub Kakunin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kakunin.Click
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        help.Visible = False
        Label4.Visible = False

        CData(ONO).NO = 0
        CData(ONO).Name = ""
        CData(ONO).States = ""
        CData(ONO).States2 = ""
        CData(ONO).Syuzoku = ""
        CData(ONO).Seityo = 0
        CData(ONO).Kin = 0
        CData(ONO).KinS = 0
        CData(ONO).Syun = 0
        CData(ONO).SyunS = 0
        CData(ONO).Syuu = 0
        CData(ONO).SyuuS = 0
        CData(ONO).Ma = 0
        CData(ONO).MaS = 0
        CData(ONO).Eisyo = 0
        CData(ONO).EisyoS = 0
        CData(ONO).Sei = 0
        CData(ONO).SeiS = 0
        CData(ONO).Sainou = 0
        CData(ONO).SainouM = 0
        CData(ONO).MentalH = False
        CData(ONO).Gakunen = 0
        ' Keireki and Kaisi are reset to True and 1, not to False and 0.
        CData(ONO).Keireki = True
        CData(ONO).Kaisi = 1
        CData(ONO).Kaityo = 0
        CData(ONO).Banana = False
        CData(ONO).Makura = False
        CData(ONO).Bibiri = False
        CData(ONO).Siken = False
        CData(ONO).Butai = 0
        CData(ONO).Matai = 0
        CData(ONO).Jitai = 0
        CData(ONO).Gakutai = 0
        CData(ONO).Taiketu = 0
        CData(ONO).Touha = 0
        CData(ONO).Saisin = 0
        CData(ONO).Jitudou = 0
        CData(ONO).Kyounen = 0
        CData(ONO).Kyuunen = 0
        CData(ONO).Yuunen = 0
        CData(ONO).SK1 = ""
        CData(ONO).SK2 = ""
        CData(ONO).SK3 = ""
        CData(ONO).KanKuni = ""
        CData(ONO).KanTurn = 0
        CData(ONO).RyuKuni = ""
        CData(ONO).RyuKikan = False
        ' The totals are recounted after the clear, so the freed slot is no longer counted.
        JininCheck()


        Dim sStr As String = "close MySound"
        ' Closing the alias here frees MySound, so the next showing can open it again.
        mciSendString(sStr, "", 0, 0)

        ' MainForm is shown at this form's position before this form hides.
        MainForm.Show()
        MainForm.Location = Location
        ' Hiding raises VisibleChanged with Visible False, which stops MidiTimer.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Rebuilds the MainForm totals. It scans slots 1 to SyukuLV*20, so SyukuLV 2 scans 40 slots
    ''' and slot 0 is never read. The counts are kept as label Text and raised through Val.
    ''' </summary>
    Sub JininCheck()
        MainForm.WakuMax.Text = SyukuLV * 20
        MainForm.Waku.Text = 0
        MainForm.Ninmu.Text = 0
        MainForm.Taiki.Text = 0
        MainForm.Gakusei.Text = 0
        MainForm.Ryugakutyu.Text = 0
        MainForm.Ukeire.Text = 0

        Dim I As Integer
        For I = 1 To SyukuLV * 20
            If CData(I).Name <> "" Then
                ' Every occupied slot counts toward Waku. A States value outside the listed cases
                ' adds to no other total.
                MainForm.Waku.Text = Val(MainForm.Waku.Text) + 1
                Select Case CData(I).States
                    ' Several states share a total: 任务中 and 看护派遣 both count as Ninmu, and 待机中 and
                    ' 教师 both count as Taiki.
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

    Private Sub Kakunin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseEnter
        Kakunin.BackColor = Color.Gray

        My.Computer.Audio.Play(FolderName & "push55.wav")
    End Sub
    Private Sub Kakunin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kakunin.MouseLeave
        Kakunin.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Loops the track. Each tick reads the current position through the shared Buffer.
    ''' </summary>
    Private Sub MidiTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        Dim sStr As String = "status MySound position"
        Dim retVal As Double

        mciSendString(sStr, Buffer, Len(Buffer), 0)
        retVal = Val(Buffer)
        ' The track restarts only when the position equals the length read at open. It seeks to
        ' the start and then plays again.
        If retVal = midiLength Then
            sStr = "seek MySound to start"
            mciSendString(sStr, "", 0, 0)
            sStr = "play MySound"
            mciSendString(sStr, "", 0, 0)
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim flag As String
        Dim form1 As Form

        Dim Path As String = FolderName & BGMName '再生するファイル名を指定
        flag = New String(" "c, 255)   'get a result buffer

        ' The flag buffer is pre-filled with 255 spaces so that mciSendString has room to write
        ' the mode string.
        mciSendString("status MySound mode", flag, Len(flag), 0)

        Dim result As String = Replace(flag, vbNullChar, "", 1, -1, CompareMethod.Binary)


        ' MySound is closed before the other forms, so the device is released when the program
        ' shuts down from this form.
        mciSendString("close MySound", "", 0, 0)


        ' Owned forms are closed first, then Title, so closing this form closes those forms as
        ' well.
        For Each form1 In Me.OwnedForms
            form1.Close()
        Next
        Title.Close()


    End Sub
End Class
