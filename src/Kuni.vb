' Runs the country-selection screen that starts a new game. Five radio buttons pick a country,
' hovering one writes a description into help, and the start label seeds the shared game state
' before handing over to MainForm. On start, the click handler first resets fame, armament, magic
' and school values for all five countries, then applies only the checked country's values. Those
' set funds, friendship levels and the MainForm labels, and ten freshly rolled heroes go into
' CData(1..10), which then get names, status fields and skills; a BGM file name is chosen from the
' country label. The cancel label returns to Title instead, a timer loops the MCI alias MySound
' only while this form is visible, and closing the form closes that alias, the owned forms and
' Title.
Imports System.IO           'テキスト出し入れ用
''' <summary>
''' Both exit labels hide this form rather than close it, so the instance and its radio-button state
''' survive a trip to Title and back, and VisibleChanged switches the MIDI timer each time.
''' </summary>
Public Class Kuni
    ''' <summary>
    ''' Set from sender on every MouseMove over a country button and kept between events, so it only
    ''' ever holds the last button the cursor passed over.
    ''' </summary>
    Dim Btn As RadioButton
    ''' <summary>
    ''' Built from FolderName when the form instance is constructed, so FolderName has to be set
    ''' before Kuni is first created; later changes to FolderName do not reach this value.
    ''' </summary>
    Dim FileName As String = FolderName & "suiren.mid"

    ''' <summary>
    ''' 魔人国にカーソルを合わせた場合の表示指定するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub majinnkoku_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles majinnkoku.MouseLeave, ningenkoku.MouseLeave, sinnryuukoku.MouseLeave, ryuujinnkoku.MouseLeave, youseikoku.MouseLeave
        'ヘルプに代入する文字列等を設定する
        help.Text = "光标移动到各个国家，即可显示出各个国家的特征。" & vbCrLf & _
                    "因为国家的不同初始能力值也不同。" & vbCrLf & _
                    "此外，加入该国的勇者又以该国种族为主。" & vbCrLf & _
                    "除此之外没有什么不同"
    End Sub

    ''' <summary>
    ''' 人間国にカーソルを合わせた場合の表示指定するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub ningenkoku_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ningenkoku.MouseMove, majinnkoku.MouseMove, sinnryuukoku.MouseMove, ryuujinnkoku.MouseMove, youseikoku.MouseMove
        'Btnの長さにテキストにカーソルが合った時の名前を設定
        Btn = CType(sender, RadioButton)    'senderが定義されてるクリックしたコントロールのテキストをBTNに代入
        'カーソルがあってる名前ならその名前の長所を説明する
        Select Case Btn.Text
            ' The Case strings must equal Btn.Text exactly; a caption that differs in any
            ' character matches no Case, and help then keeps whatever text it already showed.
            Case "人間国"
                help.Text = "各项能力平均的人类之国。" & vbCrLf & _
                            "成长类型很均衡。" & vbCrLf & _
                            "资金普通。学校评价以接近、魔法等理论指导为优秀。" & vbCrLf & _
                            "武装评价以及魔法评价也很高。" & vbCrLf & _
                            "特征是和神龙国友好度高、和魔人国友好度低"
            ' Each description is shown in full in help as soon as the cursor moves over the
            ' button, and replaced by the general text when it leaves.
            Case "妖精国"
                help.Text = "战斗能力低但是探索能力强的妖精之国。" & vbCrLf & _
                            "成长的类型以早熟居多。" & vbCrLf & _
                            "资金最为丰富，学校评价与迷宫探索学进展最快。" & vbCrLf & _
                            "此外，武装评价和魔法评价最低。" & vbCrLf & _
                            "特征是和所有国家的友好度均很高"
            ' Strings in this Select are display text only; nothing else in the class reads
            ' help.Text back.
            Case "竜人国"
                help.Text = "最大程度发挥近战威力的龙人之国。" & vbCrLf & _
                            "成长的类型为早熟型。" & vbCrLf & _
                            "资金最低，其学校评价是近战理论和实战理论高。" & vbCrLf & _
                            "因此，武力评价相当的高。" & vbCrLf & _
                            "特征是和神龙国友好度低，和魔人国友好度不低"
            ' This Case uses 龙, the same character written into KuniL and matched by the BGM
            ' selection further down.
            Case "神龙国"
                help.Text = "持有极高魔力的神龙之国。" & vbCrLf & _
                            "成长类型大多为大器晚成型。" & vbCrLf & _
                            "资金中上等，学校评价中和魔法有关系的指导力特别高。" & vbCrLf & _
                            "国家本身的魔法能力出众。" & vbCrLf & _
                            "特征是和人间国友好度高，和龙人国、魔人国友好度低"
            ' With no Case Else, a button whose text matches none of these leaves help unchanged.
            Case "魔人国"
                help.Text = "各项能力很高的魔人之国。" & vbCrLf & _
                            "成长类型多为大器晚成。" & vbCrLf & _
                            "资金很少。学校评价以接近、魔法等理论指导为优秀。" & vbCrLf & _
                            "武装评价以及魔法评价很低。" & vbCrLf & _
                            "特征是除龙人国、妖精国以外，和其他的国家友好度均低"
        End Select
    End Sub

    ''' <summary>
    ''' 開始ラベルにカーソルを合わせクリックした時に表示指定するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">セレクト</param>
    ''' <remarks></remarks>
    Private Sub Label40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label40.Click
        'クリック音
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        '初期設定
        Dim i As Integer, j As Integer, Name As String, Same As Boolean
        ' Rand1, Rand2 and Rand4 hold skill rolls of 1 to 3 or 1 to 12 and are reused for every
        ' hero in the naming loop below.
        Dim Rand1 As Long
        Dim Rand2 As Long
        Dim Rand4 As Long

        ' Randomize with no argument seeds Rnd from the system timer, so each start rolls a
        ' different set of heroes; without it every run would repeat the same sequence.
        Randomize()             '乱数の種を乱数発生させる

        ' Every country's values are reset on each start, not only the chosen one's, so these
        ' shared variables always hold the full table whichever button is checked.
        MeiseiN = 100                       '人間国の名声初期値
        MeiseiY = 100                       '妖精国の名声初期値
        MeiseiR = 100                       '竜人国の名声初期値
        MeiseiS = 100                       '神龍国の名声初期値
        MeiseiM = 100                       '魔人国の名声初期値

        ' Armament and magic ratings are shown on MainForm for the chosen country and also feed
        ' the Kin/KinS and Eisyo/EisyoS rolls below.
        BusouhyouN = 300                    '人間国の武装評価初期値
        MajyutuhyouN = 300                  '人間国の魔法評価初期値

        BusouhyouY = 50                     '妖精国の武装評価初期値
        MajyutuhyouY = 50                   '妖精国の魔法評価初期値

        BusouhyouR = 500                    '竜人国の武装評価初期値
        MajyutuhyouR = 10                   '竜人国の魔法評価初期値

        BusouhyouS = 10                     '神龍国の武装評価初期値
        MajyutuhyouS = 500                  '神龍国の魔法評価初期値

        BusouhyouM = 100                    '魔人国の武装評価初期値
        MajyutuhyouM = 100                  '魔人国の魔法評価初期値

        ' The practice values (GKinjitu, GMajitu) feed the base stats, the theory values (GKinri,
        ' GMari) feed the S stats, and GTangaku feeds both.
        GKinriN = 300                       '人間国の近接理論初期値
        GKinjituN = 100                     '人間国の近接実践初期値
        GMariN = 300                        '人間国の魔法理論初期値
        GMajituN = 100                      '人間国の魔法実践初期値
        GTangakuN = 100                     '人間国の探索学初期値
        ' The school rating is the truncated mean of the five school values: Int((300 + 100 + 300
        ' + 100 + 100) / 5) = Int(900 / 5) = 180.
        GakuhyouN = Int((GKinriN + GKinjituN + GMariN + GMajituN + GTangakuN) / 5)

        GKinriY = 100                       '妖精国の近接理論初期値
        GKinjituY = 100                     '妖精国の近接実践初期値
        GMariY = 100                        '妖精国の魔法理論初期値
        GMajituY = 100                      '妖精国の魔法実践初期値
        GTangakuY = 400                     '妖精国の探索学初期値
        ' (100 + 100 + 100 + 100 + 400) / 5 = 160.
        GakuhyouY = Int((GKinriY + GKinjituY + GMariY + GMajituY + GTangakuY) / 5)

        GKinriR = 400                       '竜人国の近接理論初期値
        GKinjituR = 400                     '竜人国の近接実践初期値
        GMariR = 10                         '竜人国の魔法理論初期値
        GMajituR = 10                       '竜人国の魔法実践初期値
        GTangakuR = 10                      '竜人国の探索学初期値
        ' (400 + 400 + 10 + 10 + 10) / 5 = 830 / 5 = 166.
        GakuhyouR = Int((GKinriR + GKinjituR + GMariR + GMajituR + GTangakuR) / 5)

        GKinriS = 200                       '神龍国の近接理論初期値
        GKinjituS = 200                     '神龍国の近接実践初期値
        GMariS = 500                        '神龍国の魔法理論初期値
        GMajituS = 500                      '神龍国の魔法実践初期値
        GTangakuS = 200                     '神龍国の探索学初期値
        ' (200 + 200 + 500 + 500 + 200) / 5 = 1600 / 5 = 320, the highest of the five.
        GakuhyouS = Int((GKinriS + GKinjituS + GMariS + GMajituS + GTangakuS) / 5)

        GKinriM = 100                       '魔人国の近接理論初期値
        GKinjituM = 300                     '魔人国の近接実践初期値
        GMariM = 100                        '魔人国の魔法理論初期値
        GMajituM = 300                      '魔人国の魔法実践初期値
        GTangakuM = 100                     '魔人国の探索学初期値
        ' (100 + 300 + 100 + 300 + 100) / 5 = 180, the same as the N rating although the values
        ' are spread differently.
        GakuhyouM = Int((GKinriM + GKinjituM + GMariM + GMajituM + GTangakuM) / 5)

        '選択された国により各国毎の値を設定する
        If ningenkoku.Checked = True Then   ' 選択された国が人間国の場合
            ' Each branch writes the country name into MainForm.KuniL, and the BGM Select Case at
            ' the end matches that same text, so the two strings must stay identical. If no button
            ' is checked, no branch runs: MainForm labels, Sikin, the friendship values and the
            ' CData stats keep whatever they held before.
            MainForm.KuniL.Text = "人間国"          '国名表記を人間国に設定
            ' SikinLabel only displays the funds while Sikin holds the number the rest of the game
            ' uses; the two are set separately and have to be changed together (15000, 30000,
            ' 5000, 20000, 10000 across the branches).
            MainForm.SikinLabel.Text = 15000        '初期資金は15000と設定
            Sikin = 15000
            MainForm.Meisei.Text = MeiseiN
            MainForm.Gakuhyou.Text = GakuhyouN
            MainForm.Busouhyou.Text = BusouhyouN
            MainForm.Majyutuhyou.Text = MajyutuhyouN

            '友好度初期化
            YukoN = 0
            ' In every branch the chosen country's own friendship entry is 0 (YukoN here, YukoY
            ' for 妖精国, YukoR for 竜人国, YukoS for 神龙国, YukoM for 魔人国).
            YukoY = 50
            YukoR = 30
            YukoS = 70
            YukoM = 0


            'キャラクターデータの設定
            For i = 1 To 10
                ' Only slots 1 to 10 are rolled; slot 0 is never filled here and only has its NO
                ' field cleared later.
                CData(i).Syuzoku = "人间"
                ' Rnd returns a value in [0, 1), so Int(5 * Rnd() + 1) gives a growth type of 1 to
                ' 5; the other branches narrow this to 1–3, 1–2, 4–5 and 3–5.
                CData(i).Seityo = Int(5 * Rnd() + 1)
                ' 生成する勇者の各種能力の計算をする
                CData(i).Kin = MeiseiN + Int(((GKinjituN + BusouhyouN) / 2)) - CLng(Int(((MeiseiN + Int(GKinjituN + BusouhyouN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).Syun = MeiseiN + Int(((GKinjituN + GTangakuN) / 2)) - CLng(Int(((MeiseiN + Int(GKinjituN + GTangakuN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).Syuu = MeiseiN + GTangakuN - CLng(Int(((MeiseiN + GTangakuN) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).Ma = MeiseiN + GMajituN - CLng(Int(((MeiseiN + GMajituN) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).Eisyo = MeiseiN + Int(((GMajituN + MajyutuhyouN) / 2)) - CLng(Int(((MeiseiN + Int(GMajituN + MajyutuhyouN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                ' Int(100 * Rnd() + 1) is 1 to 100, so Sei = 100 - that + 100 lands between 100
                ' and 199; with every Meisei at 100 this range is the same in all branches.
                CData(i).Sei = MeiseiN - Int(((MeiseiN - 1 + 1) * Rnd() + 1)) + 100
                ' Each S stat adds to its base a second roll of the same shape using the theory
                ' value. Here (300 + 300) / 2 = 300, the inner term is (100 + 300) / 2 = 200, r is
                ' 1 to 201, and the added amount is 100 + 300 - r + 20 + 100 = 520 - r, so 319 to
                ' 519.
                CData(i).KinS = CData(i).Kin + MeiseiN + Int(((GKinriN + BusouhyouN) / 2)) - CLng(Int(((MeiseiN + Int(GKinriN + BusouhyouN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).SyunS = CData(i).Syun + MeiseiN + Int(((GKinriN + GTangakuN) / 2)) - CLng(Int(((MeiseiN + Int(GKinriN + GTangakuN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).SyuuS = CData(i).Syuu + MeiseiN + GTangakuN - CLng(Int(((MeiseiN + GTangakuN) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).MaS = CData(i).Ma + MeiseiN + GMariN - CLng(Int(((MeiseiN + GMariN) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                CData(i).EisyoS = CData(i).Eisyo + MeiseiN + Int(((GMariN + MajyutuhyouN) / 2)) - CLng(Int(((MeiseiN + Int(GMariN + MajyutuhyouN) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiN) / 5) + 100
                ' SeiS adds only KinS, SyuuS and MaS to Sei; SyunS and EisyoS do not enter it.
                CData(i).SeiS = CData(i).Sei + Int(CData(i).KinS + CData(i).SyuuS + CData(i).MaS) + 300
                ' Each difference is exactly the second roll added in the S formulas, so Sainou is
                ' the sum of those five gains.
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                ' SainouM starts equal to Sainou for every new hero.
                CData(i).SainouM = CData(i).Sainou
            Next
        ElseIf youseikoku.Checked = True Then   ' 選択された国が妖精国の場合
            MainForm.KuniL.Text = "妖精国"          '国名表記を妖精国に設定
            MainForm.SikinLabel.Text = 30000        '初期資金は30000と設定
            Sikin = 30000
            MainForm.Meisei.Text = MeiseiY
            MainForm.Gakuhyou.Text = GakuhyouY
            MainForm.Busouhyou.Text = BusouhyouY
            MainForm.Majyutuhyou.Text = MajyutuhyouY

            '友好度初期化
            YukoN = 50
            YukoY = 0
            YukoR = 50
            YukoS = 50
            YukoM = 50

            'キャラクターデータの設定
            For i = 1 To 10
                CData(i).Syuzoku = "妖精"
                ' Growth type 1 to 3.
                CData(i).Seityo = Int(3 * Rnd() + 1)
                ' 生成する勇者の各種能力の計算をする
                CData(i).Kin = MeiseiY + Int(((GKinjituY + BusouhyouY) / 2)) - CLng(Int(((MeiseiY + Int(GKinjituY + BusouhyouY) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Syun = MeiseiY + Int(((GKinjituY + GTangakuY) / 2)) - CLng(Int(((MeiseiY + Int(GKinjituY + GTangakuY) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiY) / 2) + 100
                CData(i).Syuu = MeiseiY + GTangakuY - CLng(Int(((MeiseiY + GTangakuY) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiY) / 2) + 100
                CData(i).Ma = MeiseiY + GMajituY - CLng(Int(((MeiseiY + GMajituY) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Eisyo = MeiseiY + Int(((GMajituY + MajyutuhyouY) / 2)) - CLng(Int(((MeiseiY + Int(GMajituY + MajyutuhyouY) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Sei = MeiseiY - Int(((MeiseiY - 1 + 1) * Rnd() + 1)) + 100
                CData(i).KinS = CData(i).Kin + MeiseiY + Int(((GKinriY + BusouhyouY) / 2)) - CLng(Int(((MeiseiY + Int(GKinriY + BusouhyouY) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).SyunS = CData(i).Syun + MeiseiY + Int(((GKinriY + GTangakuY) / 2)) - CLng(Int(((MeiseiY + Int(GKinriY + GTangakuY) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiY) / 2) + 100
                CData(i).SyuuS = CData(i).Syuu + MeiseiY + GTangakuY - CLng(Int(((MeiseiY + GTangakuY) / 2) - 1 + 1) * Rnd() + 1) + Int((MeiseiY) / 2) + 100
                CData(i).MaS = CData(i).Ma + MeiseiY + GMariY - CLng(Int(((MeiseiY + GMariY) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).EisyoS = CData(i).Eisyo + MeiseiY + Int(((GMariY + MajyutuhyouY) / 2)) - CLng(Int(((MeiseiY + Int(GMariY + MajyutuhyouY) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).SeiS = CData(i).Sei + Int(CData(i).KinS + CData(i).SyuuS + CData(i).MaS) + 300
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                CData(i).SainouM = CData(i).Sainou
            Next
        ElseIf ryuujinnkoku.Checked = True Then     ' 選択された国が竜人国の場合
            MainForm.KuniL.Text = "竜人国"          '国名表記を竜人国に設定
            MainForm.SikinLabel.Text = 5000         '初期資金は5000と設定
            Sikin = 5000
            MainForm.Meisei.Text = MeiseiR
            MainForm.Gakuhyou.Text = GakuhyouR
            MainForm.Busouhyou.Text = BusouhyouR
            MainForm.Majyutuhyou.Text = MajyutuhyouR

            '友好度初期化
            YukoN = 30
            YukoY = 50
            YukoR = 0
            YukoS = 0
            YukoM = 30

            'キャラクターデータの設定
            For i = 1 To 10
                CData(i).Syuzoku = "龙人"
                ' Growth type 1 or 2.
                CData(i).Seityo = Int(2 * Rnd() + 1)
                ' 生成する勇者の各種能力の計算をする
                CData(i).Kin = MeiseiR + Int(((GKinjituR + BusouhyouR) / 2)) - CLng(Int(((MeiseiR + Int(GKinjituR + BusouhyouR) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiR / 2) + 100
                CData(i).Syun = MeiseiR + Int(((GKinjituR + GTangakuR) / 2)) - CLng(Int(((MeiseiR + Int(GKinjituR + GTangakuR) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiR / 2) + 100
                CData(i).Syuu = MeiseiR + GTangakuR - CLng(Int(((MeiseiR + GTangakuR) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Ma = MeiseiR + GMajituR - CLng(Int(((MeiseiR + GMajituR) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Eisyo = MeiseiR + Int(((GMajituR + MajyutuhyouR) / 2)) - CLng(Int(((MeiseiR + Int(GMajituR + MajyutuhyouR) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Sei = MeiseiR - Int(((MeiseiR - 1 + 1) * Rnd() + 1)) + 100
                CData(i).KinS = CData(i).Kin + MeiseiR + Int(((GKinriR + BusouhyouR) / 2)) - CLng(Int(((MeiseiR + Int(GKinriR + BusouhyouR) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiR / 2) + 100
                CData(i).SyunS = CData(i).Syun + MeiseiR + Int(((GKinriR + GTangakuR) / 2)) - CLng(Int(((MeiseiR + Int(GKinriR + GTangakuR) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiR / 2) + 100
                CData(i).SyuuS = CData(i).Syuu + MeiseiR + GTangakuR - CLng(Int(((MeiseiR + GTangakuR) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).MaS = CData(i).Ma + MeiseiR + GMariR - CLng(Int(((MeiseiR + GMariR) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).EisyoS = CData(i).Eisyo + MeiseiR + Int(((GMariR + MajyutuhyouR) / 2)) - CLng(Int(((MeiseiR + Int(GMariR + MajyutuhyouR) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).SeiS = CData(i).Sei + Int(CData(i).KinS + CData(i).SyuuS + CData(i).MaS) + 300
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                CData(i).SainouM = CData(i).Sainou
            Next
        ElseIf sinnryuukoku.Checked = True Then     ' 選択された国が神龍国の場合
            MainForm.KuniL.Text = "神龙国"          '国名表記を神龍国に設定
            MainForm.SikinLabel.Text = 20000        '初期資金は20000と設定
            Sikin = 20000
            MainForm.Meisei.Text = MeiseiS
            MainForm.Gakuhyou.Text = GakuhyouS
            MainForm.Busouhyou.Text = BusouhyouS
            MainForm.Majyutuhyou.Text = MajyutuhyouS

            '友好度初期化
            YukoN = 70
            YukoY = 50
            YukoR = 0
            YukoS = 0
            YukoM = 0

            'キャラクターデータの設定
            For i = 1 To 10
                CData(i).Syuzoku = "神龙"
                ' Int(2 * Rnd() + 4) gives 4 or 5, so this country never rolls the low growth
                ' types.
                CData(i).Seityo = Int(2 * Rnd() + 4)
                ' 生成する勇者の各種能力の計算をする
                CData(i).Kin = MeiseiS + Int(((GKinjituS + BusouhyouS) / 2)) - CLng(Int(((MeiseiS + Int(GKinjituS + BusouhyouS) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Syun = MeiseiS + Int(((GKinjituS + GTangakuS) / 2)) - CLng(Int(((MeiseiS + Int(GKinjituS + GTangakuS) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Syuu = MeiseiS + GTangakuS - CLng(Int(((MeiseiS + GTangakuS) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).Ma = MeiseiS + GMajituS - CLng(Int(((MeiseiS + GMajituS) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiS / 2) + 100
                CData(i).Eisyo = MeiseiS + Int(((GMajituS + MajyutuhyouS) / 2)) - CLng(Int(((MeiseiS + Int(GMajituS + MajyutuhyouS) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiS / 2) + 100
                CData(i).Sei = MeiseiS - Int(((MeiseiS - 1 + 1) * Rnd() + 1)) + 100
                CData(i).KinS = CData(i).Kin + MeiseiS + Int(((GKinriS + BusouhyouS) / 2)) - CLng(Int(((MeiseiS + Int(GKinriS + BusouhyouS) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).SyunS = CData(i).Syun + MeiseiS + Int(((GKinriS + GTangakuS) / 2)) - CLng(Int(((MeiseiS + Int(GKinriS + GTangakuS) / 2) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).SyuuS = CData(i).Syuu + MeiseiS + GTangakuS - CLng(Int(((MeiseiS + GTangakuS) / 2) - 1 + 1) * Rnd() + 1) + 100
                CData(i).MaS = CData(i).Ma + MeiseiS + GMariS - CLng(Int(((MeiseiS + GMariS) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiS / 2) + 100
                CData(i).EisyoS = CData(i).Eisyo + MeiseiS + Int(((GMariS + MajyutuhyouS) / 2)) - CLng(Int(((MeiseiS + Int(GMariS + MajyutuhyouS) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiS / 2) + 100
                CData(i).SeiS = CData(i).Sei + Int(CData(i).KinS + CData(i).SyuuS + CData(i).MaS) + 300
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                CData(i).SainouM = CData(i).Sainou
            Next
        ElseIf majinnkoku.Checked = True Then       ' 選択された国が魔人国の場合
            MainForm.KuniL.Text = "魔人国"          '国名表記を魔人国に設定
            MainForm.SikinLabel.Text = 10000        '初期資金は10000と設定
            Sikin = 10000
            MainForm.Meisei.Text = MeiseiM
            MainForm.Gakuhyou.Text = GakuhyouM
            MainForm.Busouhyou.Text = BusouhyouM
            MainForm.Majyutuhyou.Text = MajyutuhyouM

            '友好度初期化
            YukoN = 0
            YukoY = 50
            YukoR = 30
            YukoS = 0
            YukoM = 0

            'キャラクターデータの設定
            For i = 1 To 10
                CData(i).Syuzoku = "魔人"
                ' Growth type 3 to 5.
                CData(i).Seityo = Int(3 * Rnd() + 3)
                ' 生成する勇者の各種能力の計算をする
                CData(i).Kin = MeiseiM + Int(((GKinjituM + BusouhyouM) / 2)) - CLng(Int(((MeiseiM + Int(GKinjituM + BusouhyouM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).Syun = MeiseiM + Int(((GKinjituM + GTangakuM) / 2)) - CLng(Int(((MeiseiM + Int(GKinjituM + GTangakuM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).Syuu = MeiseiM + GTangakuM - CLng(Int(((MeiseiM + GTangakuM) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).Ma = MeiseiM + GMajituM - CLng(Int(((MeiseiM + GMajituM) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).Eisyo = MeiseiM + Int(((GMajituM + MajyutuhyouM) / 2)) - CLng(Int(((MeiseiM + Int(GMajituM + MajyutuhyouM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).Sei = MeiseiM - Int(((MeiseiM - 1 + 1) * Rnd() + 1)) + 100
                CData(i).KinS = CData(i).Kin + MeiseiM + Int(((GKinriM + BusouhyouM) / 2)) - CLng(Int(((MeiseiM + Int(GKinriM + BusouhyouM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).SyunS = CData(i).Syun + MeiseiM + Int(((GKinriM + GTangakuM) / 2)) - CLng(Int(((MeiseiM + Int(GKinriM + GTangakuM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).SyuuS = CData(i).Syuu + MeiseiM + GTangakuM - CLng(Int(((MeiseiM + GTangakuM) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).MaS = CData(i).Ma + MeiseiM + GMariM - CLng(Int(((MeiseiM + GMariM) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).EisyoS = CData(i).Eisyo + MeiseiM + Int(((GMariM + MajyutuhyouM) / 2)) - CLng(Int(((MeiseiM + Int(GMariM + MajyutuhyouM) / 2) / 2) - 1 + 1) * Rnd() + 1) + Int(MeiseiM / 5) + 100
                CData(i).SeiS = CData(i).Sei + Int(CData(i).KinS + CData(i).SyuuS + CData(i).MaS) + 300
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                CData(i).SainouM = CData(i).Sainou
            Next
        End If

        '勇者番号の初期化
        For i = 0 To 10
            ' The loop covers slots 0 to 10, but the naming loop below only assigns 1 to 10, so
            ' slot 0 keeps NO = 0.
            CData(i).NO = 0
        Next
        ' 選択された国によって初期メンバーの作成をする
        For i = 1 To 10
            ' Do While 1 has no exit other than Exit Do, so the loop ends only once a drawn name
            ' is held by none of the scanned slots.
            Do While 1
                Same = False
                ' Int(1000 * Rnd() + 0) picks an index from 0 to 999 into Cname.
                Name = Cname(Int(1000 * Rnd() + 0))
                ' The scan covers CData(1) to CData(SyukuLV * 20), which includes slots i to 10
                ' not yet rewritten in this loop, so a name they still hold from earlier data is
                ' rejected too; if SyukuLV * 20 is below 1 the scan runs zero times and the first
                ' draw is taken.
                For j = 1 To SyukuLV * 20
                    If CData(j).Name = Name Then
                        Same = True
                    End If
                Next
                If Same = False Then Exit Do
            Loop
            ' NO matches the slot index 1 to 10.
            CData(i).NO = i                     '一応番号をつけておく
            CData(i).Name = Name                '状態を初期化
            ' These status and unit fields start the same for every hero, whichever country was
            ' chosen.
            CData(i).States = "待机中"         '状態を初期化
            CData(i).States2 = "健康"           '状態を初期化
            CData(i).MentalH = False
            CData(i).Gakunen = 0
            CData(i).Keireki = True             '経歴を表示するか否か
            CData(i).Kaisi = 1
            CData(i).Kaityo = 0
            CData(i).Banana = False             'バナナ状態を解除
            CData(i).Makura = False             '枕状態を解除
            CData(i).Bibiri = False             'びびり状態を解除
            CData(i).Siken = False
            CData(i).Butai = 0                  '部隊番号を初期化
            CData(i).Matai = 0                  '部隊番号を初期化
            CData(i).Jitai = 0                  '部隊番号を初期化
            CData(i).Gakutai = 0                '部隊番号を初期化
            CData(i).Taiketu = 0                '対決を初期化
            CData(i).KanKuni = ""
            CData(i).KanTurn = 0
            CData(i).KanKikan = False
            CData(i).RyuKuni = ""
            CData(i).RyuKikan = False
            CData(i).Touha = 0
            CData(i).Saisin = 0
            CData(i).Jitudou = 0
            CData(i).Kyounen = 0
            CData(i).Kyuunen = 0
            CData(i).Yuunen = 0

            '生成する勇者のスキル判定
            If CData(i).KinS >= CData(i).SyuuS And CData(i).KinS >= CData(i).MaS Then
                ' Int(3 * Rnd() + 1) is always 1, 2 or 3, so SK1 always receives one of the three
                ' skills in the pool.
                Rand1 = Int(3 * Rnd() + 1)
                If Rand1 = 1 Then
                    CData(i).SK1 = "乾坤一掷"
                ElseIf Rand1 = 2 Then
                    CData(i).SK1 = "连击"
                ElseIf Rand1 = 3 Then
                    CData(i).SK1 = "铁壁"
                End If
                ' SK2 is rolled independently from the same pool, so it equals SK1 one time in
                ' three and is then cleared by the duplicate check below.
                Rand2 = Int(3 * Rnd() + 1)
                If Rand2 = 1 Then
                    CData(i).SK2 = "乾坤一掷"
                ElseIf Rand2 = 2 Then
                    CData(i).SK2 = "连击"
                Else
                    CData(i).SK2 = "铁壁"
                End If
            ElseIf CData(i).SyuuS >= CData(i).KinS And CData(i).SyuuS >= CData(i).MaS Then
                Rand1 = Int(3 * Rnd() + 1)
                If Rand1 = 1 Then
                    CData(i).SK1 = "隐身"
                ElseIf Rand1 = 2 Then
                    CData(i).SK1 = "千里眼"
                ElseIf Rand1 = 3 Then
                    CData(i).SK1 = "开锭"
                End If
                Rand2 = Int(3 * Rnd() + 1)
                If Rand2 = 1 Then
                    CData(i).SK2 = "隐身"
                ElseIf Rand2 = 2 Then
                    CData(i).SK2 = "千里眼"
                Else
                    CData(i).SK2 = "开锭"
                End If
            Else
                Rand1 = Int(3 * Rnd() + 1)
                If Rand1 = 1 Then
                    CData(i).SK1 = "魔力觉醒"
                ElseIf Rand1 = 2 Then
                    CData(i).SK1 = "精致咏唱"
                ElseIf Rand1 = 3 Then
                    CData(i).SK1 = "魔术障壁"
                End If
                Rand2 = Int(3 * Rnd() + 1)
                If Rand2 = 1 Then
                    CData(i).SK2 = "魔力觉醒"
                ElseIf Rand2 = 2 Then
                    CData(i).SK2 = "精致咏唱"
                Else
                    CData(i).SK2 = "魔术障壁"
                End If
            End If
            ' After this step SK2 is either a different skill from the same pool or empty.
            If CData(i).SK1 = CData(i).SK2 Then CData(i).SK2 = ""   '既に生成されたスキル1と2が重複してる場合、スキル2を削除
            CData(i).SK3 = ""
            '生成する勇者のスキル3を設定 スキル1から3のいずれかを空欄のスキルに登録
            Rand4 = Int(12 * Rnd() + 1)
            If Rand4 = 1 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "乾坤一掷" Then
                    CData(i).SK2 = "乾坤一掷"
                ElseIf CData(i).SK1 <> "乾坤一掷" And CData(i).SK2 <> "乾坤一掷" Then
                    CData(i).SK3 = "乾坤一掷"
                End If
            ElseIf Rand4 = 2 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "连击" Then
                    CData(i).SK2 = "连击"
                ElseIf CData(i).SK1 <> "连击" And CData(i).SK2 <> "连击" Then
                    CData(i).SK3 = "连击"
                End If
            ElseIf Rand4 = 3 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "铁壁" Then
                    CData(i).SK2 = "铁壁"
                ElseIf CData(i).SK1 <> "铁壁" And CData(i).SK2 <> "铁壁" Then
                    CData(i).SK3 = "铁壁"
                End If
            ElseIf Rand4 = 4 Then
                ' 一闪, 勇者的本能 and 医療知識 belong to none of the three starting pools, so this roll is
                ' the only way a new hero gets them.
                If CData(i).SK2 = "" And CData(i).SK1 <> "一闪" Then
                    CData(i).SK2 = "一闪"
                ElseIf CData(i).SK1 <> "一闪" And CData(i).SK2 <> "一闪" Then
                    CData(i).SK3 = "一闪"
                End If
            ElseIf Rand4 = 5 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "隐身" Then
                    CData(i).SK2 = "隐身"
                ElseIf CData(i).SK1 <> "隐身" And CData(i).SK2 <> "隐身" Then
                    CData(i).SK3 = "隐身"
                End If
            ElseIf Rand4 = 6 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "千里眼" Then
                    CData(i).SK2 = "千里眼"
                ElseIf CData(i).SK1 <> "千里眼" And CData(i).SK2 <> "千里眼" Then
                    CData(i).SK3 = "千里眼"
                End If
            ElseIf Rand4 = 7 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "开锭" Then
                    CData(i).SK2 = "开锭"
                ElseIf CData(i).SK1 <> "开锭" And CData(i).SK2 <> "开锭" Then
                    CData(i).SK3 = "开锭"
                End If
            ElseIf Rand4 = 8 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "魔力觉醒" Then
                    CData(i).SK2 = "魔力觉醒"
                ElseIf CData(i).SK1 <> "魔力觉醒" And CData(i).SK2 <> "魔力觉醒" Then
                    CData(i).SK3 = "魔力觉醒"
                End If
            ElseIf Rand4 = 9 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "精致咏唱" Then
                    CData(i).SK2 = "精致咏唱"
                ElseIf CData(i).SK1 <> "精致咏唱" And CData(i).SK2 <> "精致咏唱" Then
                    CData(i).SK3 = "精致咏唱"
                End If
            ElseIf Rand4 = 10 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "魔术障壁" Then
                    CData(i).SK2 = "魔术障壁"
                ElseIf CData(i).SK1 <> "魔术障壁" And CData(i).SK2 <> "魔术障壁" Then
                    CData(i).SK3 = "魔术障壁"
                End If
            ElseIf Rand4 = 11 Then
                If CData(i).SK2 = "" And CData(i).SK1 <> "勇者的本能" Then
                    CData(i).SK2 = "勇者的本能"
                ElseIf CData(i).SK1 <> "勇者的本能" And CData(i).SK2 <> "勇者的本能" Then
                    CData(i).SK3 = "勇者的本能"
                End If
            Else
                If CData(i).SK2 = "" And CData(i).SK1 <> "医療知識" Then
                    CData(i).SK2 = "医療知識"
                ElseIf CData(i).SK1 <> "医療知識" And CData(i).SK2 <> "医療知識" Then
                    CData(i).SK3 = "医療知識"
                End If
            End If
        Next i

        ' The game clock starts at year 1, month 1.
        MainForm.Nen.Text = 1
        MainForm.Tuki.Text = 1
        ' Both Kiroku counters are set to 10, the number of heroes just created.
        Kiroku.GetTotyu.Text = 10
        Kiroku.GetSyozoku.Text = 10
        'Midi再生中止
        MidiTimer.Enabled = False
        'Midiセット
        Select Case MainForm.KuniL.Text
            ' Matches the text written into KuniL above; if no country branch ran and KuniL holds
            ' some other text, no Case matches and BGMName keeps its previous value.
            Case "人間国"
                BGMName = "sorato.mid"
            Case "妖精国"
                BGMName = "forest4.mid"
            Case "竜人国"
                BGMName = "inori.mid"
            Case "神龙国"
                BGMName = "yomi.mid"
            Case "魔人国"
                BGMName = "forest_mayoi.mid"
        End Select

        ' MainForm is shown first and then moved onto this form's position, so it appears where
        ' this screen was.
        MainForm.Show()                         ' メインフォームを表示
        MainForm.Location = Me.Location         ' このフォームを閉じる時、その位置にメインフォームを表示
        ' Hiding fires VisibleChanged, which disables MidiTimer again.
        Me.Hide()                               ' このフォームを非表示にする
    End Sub

    ''' <summary>
    ''' 決定ボタンにカーソルを当てた時に色を変更するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Label40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label40.MouseEnter
        ' Hovering plays push55.wav and greys the start label; MouseLeave sets it back to black.
        My.Computer.Audio.Play(FolderName & "push55.wav")
        Label40.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' 決定ボタンからカーソルを放した時に色を変更するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Label40_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label40.MouseLeave
        ' Black is set directly, so any other background the label had before hovering is not
        ' restored.
        Label40.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' キャンセルボタンを押した時、表示を変更するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Label19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label19.Click
        ' Cancel leaves all shared game values untouched and returns to Title at this form's
        ' position.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")
        Title.Show()                            'タイトル画面を表示
        Title.Location = Me.Location            '現在の位置にて表示
        ' Hiding instead of closing keeps this instance for a later return from Title, and stops
        ' MidiTimer through VisibleChanged.
        Me.Hide()                               '今のフォームを非表示にする
    End Sub

    ''' <summary>
    ''' キャンセルボタンにカーソルが当たった時に色を変えるサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Label19_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label19.MouseEnter
        ' Same hover feedback as the start label: push55.wav plus a grey background.
        My.Computer.Audio.Play(FolderName & "push55.wav")
        Label19.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' キャンセルボタンからカーソルが離れた時に色を変えるサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Label19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label19.MouseLeave
        ' Returns the cancel label to black when the cursor leaves.
        Label19.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' 国選択フォームが表示されたか隠れたかでMIDIタイマーを操作するサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub Kuni_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' MidiTimer runs only while this form is visible, so the loop check stops whenever another
        ' screen takes over.
        If Me.Visible = True Then
            MidiTimer.Enabled = True
        Else
            MidiTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' midiを一定間隔で呼び出すサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        'MidiのLoop処理
        Dim ret As Integer, Position As Double
        ' Asks MCI for the playback position of the device opened as MySound, written into Buffer
        ' as text; Val reads the leading number. The comparison with midiLength is exact equality,
        ' so the track only restarts on a tick that reads exactly that value.
        ret = mciSendString("status MySound position", Buffer, Len(Buffer), 0)
        Position = Val(Buffer)
        If Position = midiLength Then
            ' Seeks back to the start first so that play begins from the top of the track rather
            ' than from the end position.
            ret = mciSendString("seek MySound to start", "", 0, 0)
            ret = mciSendString("play MySound", "", 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' ラジオボタンにカーソルが当たった時に音を鳴らすサブ
    ''' </summary>
    ''' <param name="sender">勇者</param>
    ''' <param name="e">クリック</param>
    ''' <remarks></remarks>
    Private Sub ningenkoku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ningenkoku.CheckedChanged, youseikoku.CheckedChanged, sinnryuukoku.CheckedChanged, ryuujinnkoku.CheckedChanged, majinnkoku.CheckedChanged
        ' CheckedChanged fires for the button losing its check as well as the one gaining it, so
        ' one selection raises it twice; My.Computer.Audio.Play stops a sound still playing in the
        ' background, so the two play as a single click.
        My.Computer.Audio.Play(FolderName & "cursor33.wav")

    End Sub

    ''' <summary>
    ''' Despite its name this handles this form's FormClosing. It reads the MCI mode of MySound,
    ''' closes that alias to release the MIDI device, closes each owned form, then closes Title.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim retst As String, Frm As Form, MidiPath As String = FolderName
        Dim retst2 As String
        ' Filled with 255 spaces because mciSendString writes its reply into the supplied string
        ' and is given Len(retst) as the size.
        retst = New String(Chr(32), 255)
        MidiPath = MidiPath & BGMName
        'MIDIの状態を取得
        mciSendString("status MySound mode", retst, Len(retst), 0)
        retst2 = Replace(retst, Chr(0), "")
        'MIDIファイル閉じる
        mciSendString("close MySound", "", 0, 0)
        ' Each form owned by this one is closed before Title.
        For Each Frm In OwnedForms
            Frm.Close()
        Next
        Title.Close()
    End Sub

    ''' <summary>
    ''' InitializeComponent creates the controls that the Handles clauses above attach to; field
    ''' initializers such as FileName have already run by the time this body starts.
    ''' </summary>
    Public Sub New()
        'このコールは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        'InitializeComponent() 呼び出しの後で初期化の処理を追加します。
    End Sub
End Class
