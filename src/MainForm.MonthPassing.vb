' Keika advances the in-game month by one and then runs the monthly updates in a set order. The
' updates are: promotion at year end, experience counters, party counters and status labels, and
' teacher training for the player's country. Then come random growth for the other four countries,
' emergency-rescue bookkeeping, per-character stat growth with study-abroad money, injury
' recovery, and research growth. All state is shared through form members: CData is looped up to
' SyukuLV * 20, country figures sit in fields ending in N, Y, R, S or M, and messages are appended
' to Ibento.help.Text. KuniL.Text decides which country is the player's. Order matters: country
' totals rise before characters draw on them, and Yusyaryou is counted before the recovery rolls
' read it.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; every effect lands on form controls such as Tuki,
    ''' Nen and Ibento, or on shared arrays and counters, so each call moves the game forward by one
    ''' month.
    ''' </summary>
    Private Sub Keika()

        Dim i As Integer
        Randomize()
        ' B collects this month's teacher gains for the player's country: indices 0 to 4 go to
        ' GKinri, GKinjitu, GMari, GMajitu and GTangaku in that order, and index 5 is never
        ' written.
        Dim B(5) As Integer

        ' Yusyaryou stays 0 unless KinKan is still set when the rescuer count runs below; the
        ' recovery rolls add it to ImuLV, so each rescuer widens the success range.
        Dim Yusyaryou As Integer

        ' Kikan, Y and Z are reused: Kikan and Y first act as the fixed divisor 100 and offset 50
        ' for country growth, then as a random divisor and growth weight per character.
        Dim Kikan, Y, Z, CYukoR, Imu As Integer
        Dim H0, K0, H1, J0S, H2 As Double
        Dim j0, i0, j1, K1, K0M, K1M, i0S, i1, K0R, K1R As Long

        ' Syuzoku holds the country name whose figures feed one character's growth, taken either
        ' from RyuKuni or from KuniL.Text.
        Dim Syuzoku As String


        '□●■グ　年月進行
        For i = 0 To 5
            B(i) = 0
        Next

        ' Val turns the label text into a number, so an empty or non-numeric month counts as 0 and
        ' becomes 1.
        Tuki.Text = Val(Tuki.Text) + 1
        ' Only the rollover from month 12 to 1 raises the year and runs promotion, so promotion
        ' happens once every twelve calls.
        If Val(Tuki.Text) > 12 Then
            Tuki.Text = 1
            Nen.Text = Val(Nen.Text) + 1

            '　　　’進級システム
            For i = 1 To SyukuLV * 20
                ' Entries with Gakunen 0 are skipped, including graduates, whose Gakunen is set to
                ' 0 below.
                If CData(i).Gakunen <> 0 Then
                    ' The Select reads States once per entry, so a first-year moves up exactly one
                    ' grade and cannot also graduate in the same pass.
                    Select Case CData(i).States
                        Case "一年生"
                            CData(i).States = "二年生"
                            CData(i).Gakunen += 1
                        Case "二年生"
                            CData(i).States = "三年生"
                            CData(i).Gakunen += 1
                        ' A graduate becomes "待机中" right away, so later in this same call it skips
                        ' the growth block and enters the recovery block instead.
                        Case "三年生"
                            CData(i).States = "待机中"
                            CData(i).Gakunen = 0
                            Ibento.help.Text &= CData(i).Name & "从勇者学校毕业，成为了勇者！"
                        ' Characters in "留学中" or "受入留学" keep their state; only Gakunen counts up.
                        Case "留学中", "受入留学"
                            CData(i).Gakunen += 1
                    End Select

                End If
            Next

        End If

        'Exerienceポイントの加算
        For i = 0 To SyukuLV * 20
            ' Every named entry, enrolled or not, gains one Jitudou per month.
            If CData(i).Name <> "" Then
                CData(i).Jitudou += 1
            End If
        Next

        '勇者生徒組み換え
        If SPTData(0).PTM1 <> 0 OrElse SPTData(0).PTM2 <> 0 Then
            '実働勇者更新
            If SPTData(0).PTM1 <> 0 Then
                ' PTM1 and PTM2 are CData indices, with 0 meaning an empty slot; each assigned
                ' member of party 0 gains one Kyuunen per month.
                CData(SPTData(0).PTM1).Kyuunen += 1
            End If
            If SPTData(0).PTM2 <> 0 Then
                CData(SPTData(0).PTM2).Kyuunen += 1
            End If
            ' Only an empty status label is set to "待机中"; a label already showing another status
            ' is left alone, and Act changes only together with it.
            If danjyon.KyugoStatus.Text = "" Then
                SPTData(0).Act = "待机中"
                danjyon.KyugoStatus.Text = "待机中"
                danjyon.KyugoStatus.ForeColor = Color.White
            End If
        End If

        ' The second party is handled the same way, counted in Yuunen and shown in YuugekiStatus.
        If SPTData(1).PTM1 <> 0 OrElse SPTData(1).PTM2 <> 0 Then
            '実働勇者更新
            If SPTData(1).PTM1 <> 0 Then
                CData(SPTData(1).PTM1).Yuunen += 1
            End If
            If SPTData(1).PTM2 <> 0 Then
                CData(SPTData(1).PTM2).Yuunen += 1
            End If
            If danjyon.YuugekiStatus.Text = "" Then
                SPTData(1).Act = "待机中"
                danjyon.YuugekiStatus.Text = "待机中"
                danjyon.YuugekiStatus.ForeColor = Color.White
            End If
        End If

        ' When both slots are empty, the party's Act and label are cleared; a party therefore ends
        ' the month either counted or cleared, never both.
        If SPTData(0).PTM1 = 0 AndAlso SPTData(0).PTM2 = 0 Then
            SPTData(0).Act = ""
            danjyon.KyugoStatus.Text = ""
            danjyon.KyugoStatus.ForeColor = Color.White
        End If

        If SPTData(1).PTM1 = 0 AndAlso SPTData(1).PTM2 = 0 Then
            SPTData(1).Act = ""
            danjyon.YuugekiStatus.Text = ""
            danjyon.YuugekiStatus.ForeColor = Color.White
        End If

        '/ 教師増加訓練

        For i = 0 To 6
            ' KyosiN holds seven CData indices for teacher posts, with 0 meaning empty; each
            ' filled post adds one Kyounen and feeds B.
            If KyosiN(i) <> 0 Then
                CData(KyosiN(i)).Kyounen += 1

                Select Case i
                    ' Posts 0 and 1 spread small gains over all five slots: Kin 100, Eisyo 64 and
                    ' Syun 36 give Int(10 / 4) = 2 to B(0) and B(1), 2 to B(2) and B(3), and Int(6
                    ' / 4) = 1 to B(4).
                    Case 0, 1
                        B(0) += Int(Math.Sqrt(CData(KyosiN(i)).Kin) / 4)
                        B(1) += Int(Math.Sqrt(CData(KyosiN(i)).Kin) / 4)
                        B(2) += Int(Math.Sqrt(CData(KyosiN(i)).Eisyo) / 4)
                        B(3) += Int(Math.Sqrt(CData(KyosiN(i)).Eisyo) / 4)
                        B(4) += Int(Math.Sqrt(CData(KyosiN(i)).Syun) / 4)
                    ' Posts 2 to 6 each feed one slot with the mean of two square roots; post 2
                    ' with Kin 100 and Syun 36 adds Int((10 + 6) / 2) = 8 to B(0).
                    Case 2
                        B(0) += Int((Math.Sqrt(CData(KyosiN(i)).Kin) + Math.Sqrt(CData(KyosiN(i)).Syun)) / 2)
                    Case 3
                        B(1) += Int((Math.Sqrt(CData(KyosiN(i)).Kin) + Math.Sqrt(CData(KyosiN(i)).Syun)) / 2)
                    Case 4
                        B(2) += Int((Math.Sqrt(CData(KyosiN(i)).Ma) + Math.Sqrt(CData(KyosiN(i)).Eisyo)) / 2)
                    Case 5
                        B(3) += Int((Math.Sqrt(CData(KyosiN(i)).Ma) + Math.Sqrt(CData(KyosiN(i)).Eisyo)) / 2)
                    ' Because the loop ends at 6, Case Else handles post 6 only.
                    Case Else
                        B(4) += Int((Math.Sqrt(CData(KyosiN(i)).Syuu) + Math.Sqrt(CData(KyosiN(i)).Syun)) / 2)

                End Select

            End If
        Next

        ' Teacher gains go only to the player's country named by KuniL.Text; if the text matches
        ' none of the five names, B is discarded.
        Select Case KuniL.Text
            Case "人間国"
                GKinriN += B(0)
                GKinjituN += B(1)
                GMariN += B(2)
                GMajituN += B(3)
                GTangakuN += B(4)
                ' Gakuhyou is the floored mean of the five figures: 100, 80, 60, 40 and 20 give
                ' 300 / 5 = 60.
                GakuhyouN = Int((Val(GKinriN) + Val(GKinjituN) + Val(GMariN) + Val(GMajituN) + Val(GTangakuN)) / 5)
            Case "妖精国"
                GKinriY += B(0)
                GKinjituY += B(1)
                GMariY += B(2)
                GMajituY += B(3)
                GTangakuY += B(4)
                GakuhyouY = Int((Val(GKinriY) + Val(GKinjituY) + Val(GMariY) + Val(GMajituY) + Val(GTangakuY)) / 5)
            Case "竜人国"
                GKinriR += B(0)
                GKinjituR += B(1)
                GMariR += B(2)
                GMajituR += B(3)
                GTangakuR += B(4)
                GakuhyouR = Int((Val(GKinriR) + Val(GKinjituR) + Val(GMariR) + Val(GMajituR) + Val(GTangakuR)) / 5)
            Case "神龙国"
                GKinriS += B(0)
                GKinjituS += B(1)
                GMariS += B(2)
                GMajituS += B(3)
                GTangakuS += B(4)
                GakuhyouS = Int((Val(GKinriS) + Val(GKinjituS) + Val(GMariS) + Val(GMajituS) + Val(GTangakuS)) / 5)
            Case "魔人国"
                GKinriM += B(0)
                GKinjituM += B(1)
                GMariM += B(2)
                GMajituM += B(3)
                GTangakuM += B(4)
                GakuhyouM = Int((Val(GKinriM) + Val(GKinjituM) + Val(GMariM) + Val(GMajituM) + Val(GTangakuM)) / 5)
        End Select

        '//////////////////////////////////////////国ステータス更新関連

        Kikan = 100
        ' Every country growth term is scaled by (Yuko + Y) / Kikan: Yuko 50 gives (50 + 50) / 100
        ' = 1.0, and Yuko 0 gives 0.5.
        Y = 50

        ' Each of the four countries the player does not hold grows at random this way; the
        ' player's own country grows only from teachers and research.
        If KuniL.Text <> "人間国" Then
            H0 = 1.2
            For i = 0 To 4
                Randomize()
                ' Both values are redrawn on every pass, so each of the five figures gets its own
                ' draw; with BusouhyouN 400 the bounds are CInt(20 / 2) = 10 and CInt(20 * 1.3) =
                ' 26.
                j0 = Rnd.Next(CInt(Math.Sqrt(BusouhyouN) / 2), CInt(Math.Sqrt(BusouhyouN) * 1.3))
                i0 = Rnd.Next(CInt(Math.Sqrt(MajyutuhyouN) / 2), CInt(Math.Sqrt(MajyutuhyouN) * 1.3))

                Select Case i
                    Case 0
                        ' With j0 = 20 and a factor of 1.0, GKinriN gains Int(20 * 1.2) = 24,
                        ' while the unweighted figures take half, e.g. Int(20 / 2) = 10.
                        GKinriN += Int(j0 * H0 * ((YukoN + Y) / Kikan))
                    Case 1
                        GKinjituN += Int(j0 * ((YukoN + Y) / Kikan) / 2)
                    Case 2
                        GMariN += Int(i0 * H0 * ((YukoN + Y) / Kikan))
                    Case 3
                        GMajituN += Int(i0 * ((YukoN + Y) / Kikan) / 2)
                    Case 4
                        ' GTangaku uses the mean of both draws at half weight: j0 20 and i0 30
                        ' with factor 1.0 give Int(25 / 2) = 12.
                        GTangakuN += Int((j0 + i0) / 2 * ((YukoN + Y) / Kikan) / 2) '不安定す ぎるか？
                End Select
            Next
            ' Gakuhyou is recomputed after the loop, so it reflects all five increases.
            GakuhyouN = Int((Val(GKinriN) + Val(GKinjituN) + Val(GMariN) + Val(GMajituN) + Val(GTangakuN)) / 5)
            Randomize()
            ' Meisei is redrawn between 0.9 and 1.1 times Meisei.Text; for 200 the bounds are 180
            ' and 220.
            MeiseiN = Rnd.Next(CInt(Val(Meisei.Text) * 0.9), CInt(Val(Meisei.Text) * 1.1))
            ' These assignments come after the loop, so this month's draws used the values from
            ' before them.
            BusouhyouN = CLng(Val(Busouhyou.Text))
            MajyutuhyouN = CLng(Val(Majyutuhyou.Text))

        End If

        If KuniL.Text <> "妖精国" Then
            ' K0 weights only GTangakuY, and the other four take half. The upper bound uses 1.02
            ' rather than 1.3, so 400 gives bounds 10 and CInt(20.4) = 20.
            K0 = 1.4
            For i = 0 To 4
                Randomize()
                j1 = Rnd.Next(CInt(Math.Sqrt(BusouhyouY) / 2), CInt(Math.Sqrt(BusouhyouY) * 1.02))
                K1 = Rnd.Next(CInt(Math.Sqrt(MajyutuhyouY) / 2), CInt(Math.Sqrt(MajyutuhyouY) * 1.02))

                Select Case i
                    Case 0
                        GKinriY += Int(j1 * ((YukoY + Y) / Kikan) / 2)
                    Case 1
                        GKinjituY += Int(j1 * ((YukoY + Y) / Kikan) / 2)
                    Case 2
                        GMariY += Int(K1 * ((YukoY + Y) / Kikan) / 2)
                    Case 3
                        GMajituY += Int(K1 * ((YukoY + Y) / Kikan) / 2)
                    Case 4
                        GTangakuY += Int((j1 + K1) / 2 * K0 * ((YukoY + Y) / Kikan))
                End Select
            Next
            GakuhyouY = Int((Val(GKinriY) + Val(GKinjituY) + Val(GMariY) + Val(GMajituY) + Val(GTangakuY)) / 5)
            Randomize()
            MeiseiY = Rnd.Next(CInt(Val(Meisei.Text) * 0.9), CInt(Val(Meisei.Text) * 1.1))
            BusouhyouY = CLng(Val(Busouhyou.Text))
            MajyutuhyouY = CLng(Val(Majyutuhyou.Text))

        End If

        If KuniL.Text <> "竜人国" Then
            ' H1 weights GKinriR and GKinjituR; the magic and GTangaku figures take half.
            H1 = 1.2
            For i = 0 To 4
                Randomize()
                K0M = Rnd.Next(CInt(Math.Sqrt(BusouhyouR) / 2), CInt(Math.Sqrt(BusouhyouR) * 1.02))
                K1M = Rnd.Next(CInt(Math.Sqrt(MajyutuhyouR) / 2), CInt(Math.Sqrt(MajyutuhyouR) * 1.02))

                Select Case i
                    Case 0
                        GKinriR += Int(K0M * H1 * ((YukoR + Y) / Kikan))
                    Case 1
                        GKinjituR += Int(K0M * H1 * ((YukoR + Y) / Kikan))
                    Case 2
                        GMariR += Int(K1M * ((YukoR + Y) / Kikan) / 2)
                    Case 3
                        GMajituR += Int(K1M * ((YukoR + Y) / Kikan) / 2)
                    Case 4
                        GTangakuR += Int((K0M + K1M) / 2 * ((YukoR + Y) / Kikan) / 2)
                End Select
            Next
            GakuhyouR = Int((Val(GKinriR) + Val(GKinjituR) + Val(GMariR) + Val(GMajituR) + Val(GTangakuR)) / 5)
            Randomize()
            MeiseiR = Rnd.Next(CInt(Val(Meisei.Text) * 0.9), CInt(Val(Meisei.Text) * 1.1))
            BusouhyouR = CLng(Val(Busouhyou.Text))
            MajyutuhyouR = CLng(Val(Majyutuhyou.Text))

        End If

        If KuniL.Text <> "神龙国" Then
            ' J0S weights GMariS and GMajituS; the other three take half.
            J0S = 1.2
            For i = 0 To 4
                Randomize()
                i0S = Rnd.Next(CInt(Math.Sqrt(BusouhyouS) / 2), CInt(Math.Sqrt(BusouhyouS) * 1.02))
                i1 = Rnd.Next(CInt(Math.Sqrt(MajyutuhyouS) / 2), CInt(Math.Sqrt(MajyutuhyouS) * 1.02))

                Select Case i
                    Case 0
                        GKinriS += Int(i0S * ((YukoS + Y) / Kikan) / 2)
                    Case 1
                        GKinjituS += Int(i0S * ((YukoS + Y) / Kikan) / 2)
                    Case 2
                        GMariS += Int(i1 * J0S * ((YukoS + Y) / Kikan))
                    Case 3
                        GMajituS += Int(i1 * J0S * ((YukoS + Y) / Kikan))
                    Case 4
                        GTangakuS += Int((i0S + i1) / 2 * ((YukoS + Y) / Kikan) / 2)
                End Select
            Next
            GakuhyouS = Int((Val(GKinriS) + Val(GKinjituS) + Val(GMariS) + Val(GMajituS) + Val(GTangakuS)) / 5)
            Randomize()
            MeiseiS = Rnd.Next(CInt(Val(Meisei.Text) * 0.9), CInt(Val(Meisei.Text) * 1.1))
            BusouhyouS = CLng(Val(Busouhyou.Text))
            MajyutuhyouS = CLng(Val(Majyutuhyou.Text))

        End If

        If KuniL.Text <> "魔人国" Then
            ' H2 weights GKinjituM and GMajituM; GKinriM, GMariM and GTangakuM take half.
            H2 = 1.2
            For i = 0 To 4
                Randomize()
                K0R = Rnd.Next(CInt(Math.Sqrt(BusouhyouM) / 2), CInt(Math.Sqrt(BusouhyouM) * 1.02))
                K1R = Rnd.Next(CInt(Math.Sqrt(MajyutuhyouM) / 2), CInt(Math.Sqrt(MajyutuhyouM) * 1.02))

                Select Case i
                    Case 0
                        GKinriM += Int(K0R * ((YukoM + Y) / Kikan) / 2)
                    Case 1
                        GKinjituM += Int(K0R * H2 * ((YukoM + Y) / Kikan))
                    Case 2
                        GMariM += Int(K1R * ((YukoM + Y) / Kikan) / 2)
                    Case 3
                        GMajituM += Int(K1R * H2 * ((YukoM + Y) / Kikan))
                    Case 4
                        GTangakuM += Int((K0R + K1R) / 2 * ((YukoM + Y) / Kikan) / 2)
                End Select
            Next
            GakuhyouM = Int((Val(GKinriM) + Val(GKinjituM) + Val(GMariM) + Val(GMajituM) + Val(GTangakuM)) / 5)
            Randomize()
            MeiseiM = Rnd.Next(CInt(Val(Meisei.Text) * 0.9), CInt(Val(Meisei.Text) * 1.1))
            BusouhyouM = CLng(Val(Busouhyou.Text))
            MajyutuhyouM = CLng(Val(Majyutuhyou.Text))

        End If

        '////////////////////////ＩＢＥＮＴシステム

        'ZyotaihenkouActシステム
        '勇者緊急チェック
        Dim KinKanCheck As Boolean = False
        For i = 1 To SyukuLV * 20
            ' Any named entry whose States2 is not "健康" keeps the emergency going; KinKanCheck is
            ' only ever set, never reset, inside this loop.
            If CData(i).Name <> "" AndAlso CData(i).States2 <> "健康" Then
                KinKanCheck = True
            End If
        Next

        ' The emergency ends only when no one is hurt; the message is appended only if KinKan was
        ' on, so it appears once.
        If Not KinKanCheck Then
            If KinKan = True Then
                Ibento.help.Text &= "没有需要緊急救护的勇者、緊急救护要求解除"
            End If
            KinKan = False
        End If

        '緊急救護員帰還システム
        If Not KinKan Then
            ' With KinKan off, each nonzero KangoTou slot, 0 to 4 in the order the messages name
            ' the countries, reports its return and is reset to 0.
            For i = 0 To 4
                If KangoTou(i) <> 0 Then
                    Select Case i
                        Case 0
                            Ibento.help.Text &= "緊急救护完成、人間国的緊急救护员返回了"
                        Case 1
                            Ibento.help.Text &= "緊急救护完成、妖精国的緊急救护员返回了"
                        Case 2
                            Ibento.help.Text &= "緊急救护完成、龙人国的緊急救护员返回了"
                        Case 3
                            Ibento.help.Text &= "緊急救护完成、神龙国的緊急救护员返回了"
                        Case 4
                            Ibento.help.Text &= "緊急救护完成、魔人国的緊急救护员返回了"
                    End Select
                    KangoTou(i) = 0
                End If
            Next
        Else
            '緊急救護員のカウント
            Yusyaryou = 0

            ' While KinKan stays on, the five slots are summed into Yusyaryou, e.g. 1, 0, 2, 0, 0
            ' give 3.
            For i = 0 To 4
                Yusyaryou += KangoTou(i)
            Next

        End If

        'ZyotaihenkouActシステム
        For i = 1 To SyukuLV * 20

            '留学時と短期留学時の終了部分
            If CData(i).States = "一年生" OrElse CData(i).States = "二年生" OrElse CData(i).States = "三年生" OrElse CData(i).States = "受入留学" OrElse CData(i).States = "留学中" Then

                ' Kikan now becomes a per-character divisor drawn from Rnd.Next(10, 20), so gains
                ' vary each month; a larger draw gives smaller gains.
                Kikan = Rnd.Next(10, 20)
                ' Abroad statuses learn from RyuKuni with weights 8 and 5, and enrolled students
                ' from the player's country with weights 4 and 2; Y scales the maximum stats and Z
                ' the current ones.
                If CData(i).States = "留学中" OrElse CData(i).States = "受入留学" Then
                    Syuzoku = CData(i).RyuKuni
                    Y = 8
                    Z = 5
                Else
                    Syuzoku = KuniL.Text
                    Y = 4
                    Z = 2
                End If

                ' If Syuzoku matches none of the five names, no stat changes here and CYukoR keeps
                ' its earlier value, 0 on the first entry.
                Select Case Syuzoku
                    Case "人間国"
                        ' With GKinriN 400, Kikan 16 and Y 4, KinS gains Int(Math.Sqrt(25) * 4) =
                        ' 20.
                        CData(i).KinS += Int(Math.Sqrt(GKinriN / Kikan) * Y)
                        CData(i).Kin += Int(Math.Sqrt(GKinjituN / Kikan) * Z)
                        ' Each current stat is clamped to its maximum right after it grows,
                        ' keeping Kin <= KinS; the same pattern follows for each pair.
                        If CData(i).Kin > CData(i).KinS Then
                            CData(i).Kin = CData(i).KinS
                        End If
                        ' Syun grows twice per branch, at half weight from Kinri and Kinjitu here
                        ' and from Tangaku below, and each time it is clamped.
                        CData(i).SyunS += Int(Math.Sqrt(GKinriN / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GKinjituN / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).MaS += Int(Math.Sqrt(GMariN / Kikan) * Y)
                        CData(i).Ma += Int(Math.Sqrt(GMajituN / Kikan) * Z)
                        If CData(i).Ma > CData(i).MaS Then
                            CData(i).Ma = CData(i).MaS
                        End If
                        CData(i).EisyoS += Int(Math.Sqrt(GMariN / Kikan) * Y)
                        CData(i).Eisyo += Int(Math.Sqrt(GMajituN / Kikan) * Z)
                        If CData(i).Eisyo > CData(i).EisyoS Then
                            CData(i).Eisyo = CData(i).EisyoS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GTangakuN / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GTangakuN / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).SyuuS += Int(Math.Sqrt(GTangakuN / Kikan) * Y)
                        CData(i).Syuu += Int(Math.Sqrt(GTangakuN / Kikan) * Z)
                        If CData(i).Syuu > CData(i).SyuuS Then
                            CData(i).Syuu = CData(i).SyuuS
                        End If
                        ' SeiS grows by the sum of three maxima, while Sei grows by a root of
                        ' Gakuhyou.
                        CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)
                        CData(i).Sei += Int(Math.Sqrt(GakuhyouN / Kikan) * Z)
                        If CData(i).Sei > CData(i).SeiS Then
                            CData(i).Sei = CData(i).SeiS
                        End If
                        ' Sainou is the total headroom, the sum over the five stats of maximum
                        ' minus current: KinS 120 and Kin 100, with the others at their caps, give
                        ' 20.
                        CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                        CData(i).SainouM = CData(i).Sainou
                        ' CYukoR keeps the teaching country's Yuko for the tuition cost below.
                        CYukoR = YukoN
                    ' This and the next three branches repeat the formulas above using the
                    ' matching country's figures.
                    Case "妖精国"
                        CData(i).KinS += Int(Math.Sqrt(GKinriY / Kikan) * Y)
                        CData(i).Kin += Int(Math.Sqrt(GKinjituY / Kikan) * Z)
                        If CData(i).Kin > CData(i).KinS Then
                            CData(i).Kin = CData(i).KinS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GKinriY / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GKinjituY / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If

                        CData(i).MaS += Int(Math.Sqrt(GMariY / Kikan) * Y)
                        CData(i).Ma += Int(Math.Sqrt(GMajituY / Kikan) * Z)
                        If CData(i).Ma > CData(i).MaS Then
                            CData(i).Ma = CData(i).MaS
                        End If
                        CData(i).EisyoS += Int(Math.Sqrt(GMariY / Kikan) * Y)
                        CData(i).Eisyo += Int(Math.Sqrt(GMajituY / Kikan) * Z)
                        If CData(i).Eisyo > CData(i).EisyoS Then
                            CData(i).Eisyo = CData(i).EisyoS
                        End If

                        CData(i).SyunS += Int(Math.Sqrt(GTangakuY / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GTangakuY / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).SyuuS += Int(Math.Sqrt(GTangakuY / Kikan) * Y)
                        CData(i).Syuu += Int(Math.Sqrt(GTangakuY / Kikan) * Z)
                        If CData(i).Syuu > CData(i).SyuuS Then
                            CData(i).Syuu = CData(i).SyuuS
                        End If
                        CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)
                        CData(i).Sei += Int(Math.Sqrt(GakuhyouY / Kikan) * Z)
                        If CData(i).Sei > CData(i).SeiS Then
                            CData(i).Sei = CData(i).SeiS
                        End If
                        CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                        CData(i).SainouM = CData(i).Sainou
                        CYukoR = YukoY
                    Case "竜人国"
                        CData(i).KinS += Int(Math.Sqrt(GKinriR / Kikan) * Y)
                        CData(i).Kin += Int(Math.Sqrt(GKinjituR / Kikan) * Z)
                        If CData(i).Kin > CData(i).KinS Then
                            CData(i).Kin = CData(i).KinS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GKinriR / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GKinjituR / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).MaS += Int(Math.Sqrt(GMariR / Kikan) * Y)
                        CData(i).Ma += Int(Math.Sqrt(GMajituR / Kikan) * Z)
                        If CData(i).Ma > CData(i).MaS Then
                            CData(i).Ma = CData(i).MaS
                        End If
                        CData(i).EisyoS += Int(Math.Sqrt(GMariR / Kikan) * Y)
                        CData(i).Eisyo += Int(Math.Sqrt(GMajituR / Kikan) * Z)
                        If CData(i).Eisyo > CData(i).EisyoS Then
                            CData(i).Eisyo = CData(i).EisyoS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GTangakuR / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GTangakuR / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).SyuuS += Int(Math.Sqrt(GTangakuR / Kikan) * Y)
                        CData(i).Syuu += Int(Math.Sqrt(GTangakuR / Kikan) * Z)
                        If CData(i).Syuu > CData(i).SyuuS Then
                            CData(i).Syuu = CData(i).SyuuS
                        End If
                        CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)
                        CData(i).Sei += Int(Math.Sqrt(GakuhyouR / Kikan) * Z)
                        If CData(i).Sei > CData(i).SeiS Then
                            CData(i).Sei = CData(i).SeiS
                        End If
                        CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                        CData(i).SainouM = CData(i).Sainou
                        CYukoR = YukoR
                    Case "神龙国"
                        CData(i).KinS += Int(Math.Sqrt(GKinriS / Kikan) * Y)
                        CData(i).Kin += Int(Math.Sqrt(GKinjituS / Kikan) * Z)
                        If CData(i).Kin > CData(i).KinS Then
                            CData(i).Kin = CData(i).KinS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GKinriS / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GKinjituS / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).MaS += Int(Math.Sqrt(GMariS / Kikan) * Y)
                        CData(i).Ma += Int(Math.Sqrt(GMajituS / Kikan) * Z)
                        If CData(i).Ma > CData(i).MaS Then
                            CData(i).Ma = CData(i).MaS
                        End If
                        CData(i).EisyoS += Int(Math.Sqrt(GMariS / Kikan) * Y)
                        CData(i).Eisyo += Int(Math.Sqrt(GMajituS / Kikan) * Z)
                        If CData(i).Eisyo > CData(i).EisyoS Then
                            CData(i).Eisyo = CData(i).EisyoS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GTangakuS / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GTangakuS / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).SyuuS += Int(Math.Sqrt(GTangakuS / Kikan) * Y)
                        CData(i).Syuu += Int(Math.Sqrt(GTangakuS / Kikan) * Z)
                        If CData(i).Syuu > CData(i).SyuuS Then
                            CData(i).Syuu = CData(i).SyuuS
                        End If
                        CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)
                        CData(i).Sei += Int(Math.Sqrt(GakuhyouS / Kikan) * Z)
                        If CData(i).Sei > CData(i).SeiS Then
                            CData(i).Sei = CData(i).SeiS
                        End If
                        CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                        CData(i).SainouM = CData(i).Sainou
                        CYukoR = YukoS
                    Case "魔人国"
                        CData(i).KinS += Int(Math.Sqrt(GKinriM / Kikan) * Y)
                        CData(i).Kin += Int(Math.Sqrt(GKinjituM / Kikan) * Z)
                        If CData(i).Kin > CData(i).KinS Then
                            CData(i).Kin = CData(i).KinS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GKinriM / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GKinjituM / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).MaS += Int(Math.Sqrt(GMariM / Kikan) * Y)
                        CData(i).Ma += Int(Math.Sqrt(GMajituM / Kikan) * Z)
                        If CData(i).Ma > CData(i).MaS Then
                            CData(i).Ma = CData(i).MaS
                        End If
                        CData(i).EisyoS += Int(Math.Sqrt(GMariM / Kikan) * Y)
                        CData(i).Eisyo += Int(Math.Sqrt(GMajituM / Kikan) * Z)
                        If CData(i).Eisyo > CData(i).EisyoS Then
                            CData(i).Eisyo = CData(i).EisyoS
                        End If
                        CData(i).SyunS += Int(Math.Sqrt(GTangakuM / Kikan) / 2 * Y)
                        CData(i).Syun += Int(Math.Sqrt(GTangakuM / Kikan) / 2 * Z)
                        If CData(i).Syun > CData(i).SyunS Then
                            CData(i).Syun = CData(i).SyunS
                        End If
                        CData(i).SyuuS += Int(Math.Sqrt(GTangakuM / Kikan) * Y)
                        CData(i).Syuu += Int(Math.Sqrt(GTangakuM / Kikan) * Z)
                        If CData(i).Syuu > CData(i).SyuuS Then
                            CData(i).Syuu = CData(i).SyuuS
                        End If

                        CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)
                        CData(i).Sei += Int(Math.Sqrt(GakuhyouM / Kikan) * Z)
                        If CData(i).Sei > CData(i).SeiS Then
                            CData(i).Sei = CData(i).SeiS
                        End If
                        CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                        CData(i).SainouM = CData(i).Sainou
                        CYukoR = YukoM

                End Select

                If CData(i).States = "留学中" Then
                    ' The cost grows with elapsed months and falls with host Yuko: Nen 2 and Tuki
                    ' 3 give 27 months, and CYukoR 60 adds 27 * 5 * 41 = 5535 to Sisyutu.
                    Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (Val(Nen.Text) * 12 + Val(Tuki.Text)) * 5 * (101 - CYukoR)
                ElseIf CData(i).States = "受入留学" Then
                    ' For incoming students CYukoR is chosen again from the character's Syuzoku;
                    ' any value other than the first four listed uses YukoM.
                    Select Case CData(i).Syuzoku
                        Case "人间"
                            CYukoR = YukoN
                        Case "妖精"
                            CYukoR = YukoY
                        Case "龙人"
                            CYukoR = YukoR
                        Case "神龙"
                            CYukoR = YukoS
                        Case Else
                            CYukoR = YukoM
                    End Select
                    ' Income uses the same month count: 27 months and CYukoR 60 add 27 * 5 * 61 /
                    ' 2 = 4117.5, floored together with the running total.
                    Ibento.Syunyu.Text = Int(Val(Ibento.Syunyu.Text) + (Val(Nen.Text) * 12 + Val(Tuki.Text)) * 5 * (CYukoR + 1) / 2)

                End If

                ' Facility levels raise each maximum by level/2000 and each current stat by
                ' level/1500. KinS 300 with BuenLV 10 gains Int(1.5) = 1, and Kin 200 gains
                ' Int(1.33) = 1.
                CData(i).KinS += Int(CData(i).KinS * (BuenLV / 2000))
                CData(i).Kin += Int(CData(i).Kin * (BuenLV / 1500))
                ' Syun takes half-rate gains from both BuenLV and MomeiLV.
                CData(i).SyunS += Int(CData(i).SyunS * (BuenLV / 2000) / 2)
                CData(i).Syun += Int(CData(i).Syun * (BuenLV / 1500) / 2)
                CData(i).MaS += Int(CData(i).MaS * (MaenLV / 2000))
                CData(i).Ma += Int(CData(i).Ma * (MaenLV / 1500))
                CData(i).EisyoS += Int(CData(i).EisyoS * (MaenLV / 2000))
                CData(i).Eisyo += Int(CData(i).Eisyo * (MaenLV / 1500))
                CData(i).SyuuS += Int(CData(i).SyuuS * (MomeiLV / 2000))
                CData(i).SyunS += Int(CData(i).SyunS * (MomeiLV / 2000) / 2)
                CData(i).Syuu += Int(CData(i).Syuu * (MomeiLV / 1500))
                CData(i).Syun += Int(CData(i).Syun * (MomeiLV / 1500) / 2)

                ' Current stats grow at the faster rate, so they are clamped again to keep each at
                ' or below its maximum.
                If CData(i).Kin > CData(i).KinS Then
                    CData(i).Kin = CData(i).KinS
                End If
                If CData(i).Syun > CData(i).SyunS Then
                    CData(i).Syun = CData(i).SyunS
                End If
                If CData(i).Syuu > CData(i).SyuuS Then
                    CData(i).Syuu = CData(i).SyuuS
                End If
                If CData(i).Ma > CData(i).MaS Then
                    CData(i).Ma = CData(i).MaS
                End If
                If CData(i).Eisyo > CData(i).EisyoS Then
                    CData(i).Eisyo = CData(i).EisyoS
                End If


                ' SeiS grows a second time this month, now using the maxima after facility growth;
                ' Sei is not clamped again here.
                CData(i).SeiS += (CData(i).KinS + CData(i).SyuuS + CData(i).MaS)

                ' Sainou is recomputed after facility growth and clamping, overwriting the value
                ' set in the branch.
                CData(i).Sainou = CData(i).KinS - CData(i).Kin + (CData(i).SyunS - CData(i).Syun) + (CData(i).SyuuS - CData(i).Syuu) + (CData(i).MaS - CData(i).Ma) + (CData(i).EisyoS - CData(i).Eisyo)
                CData(i).SainouM = CData(i).Sainou

            End If

            ' Only "待机中" characters recover. States2 is read once, so a character moves at most
            ' one step per month, and "战斗不能" needs at least three months to reach "健康".
            If CData(i).States = "待机中" Then
                Select Case CData(i).States2
                    Case "轻伤"
                        ' A light injury always heals, but if MentalH is set it turns into "精神病"
                        ' and is counted in Kiroku.SeiGet.
                        If CData(i).MentalH = False Then
                            CData(i).States2 = "健康"
                            Ibento.help.Text &= CData(i).Name & "从轻伤变成健康了"
                        Else
                            CData(i).States2 = "精神病"
                            Ibento.help.Text &= CData(i).Name & "从轻伤变成健康了，但是得了精神病…"
                            Kiroku.SeiGet.Text = Val(Kiroku.SeiGet.Text) + 1
                        End If
                    Case "重伤"
                        Randomize()
                        Imu = Rnd.Next(1, 3)

                        ' A heavy injury becomes light when the draw is at most ImuLV + Yusyaryou,
                        ' so a higher level or more rescuers raise the odds.
                        If Imu <= ImuLV + Yusyaryou Then
                            CData(i).States2 = "轻伤"
                            Ibento.help.Text &= CData(i).Name & "从重伤变成轻伤了"
                        End If
                    Case "战斗不能"
                        Randomize()
                        Imu = Rnd.Next(1, 6)

                        ' Yusyaryou counts double here and five times for "精神病" below, where the
                        ' draw ranges are wider.
                        If Imu <= ImuLV + Yusyaryou * 2 Then
                            CData(i).States2 = "重伤"
                            Ibento.help.Text &= CData(i).Name & "从战斗不能变成重伤了"
                        End If
                    Case "精神病"
                        Randomize()
                        Imu = Rnd.Next(1, 21)

                        If Imu <= (ImuLV + Yusyaryou * 5) Then
                            CData(i).States2 = "健康"
                            ' Clearing MentalH lets a later light injury heal straight to "健康".
                            CData(i).MentalH = False
                            Ibento.help.Text &= CData(i).Name & "克服了精神病"
                        End If
                End Select
            End If

        Next

        ' Research growth runs last and only for the player's country: Busouhyou 400 with BukenLV
        ' 3 gains Int(20 * 3 / 2) = 30, giving 430.
        Select Case KuniL.Text
            Case "人間国"
                BusouhyouN += Int(Math.Sqrt(BusouhyouN) * BukenLV / 2)
                MajyutuhyouN += Int(Math.Sqrt(MajyutuhyouN) * MakenLV / 2)
            Case "妖精国"
                BusouhyouY += Int(Math.Sqrt(BusouhyouY) * BukenLV / 2)
                MajyutuhyouY += Int(Math.Sqrt(MajyutuhyouY) * MakenLV / 2)
            Case "竜人国"
                BusouhyouR += Int(Math.Sqrt(BusouhyouR) * BukenLV / 2)
                MajyutuhyouR += Int(Math.Sqrt(MajyutuhyouR) * MakenLV / 2)
            Case "神龙国"
                BusouhyouS += Int(Math.Sqrt(BusouhyouS) * BukenLV / 2)
                MajyutuhyouS += Int(Math.Sqrt(MajyutuhyouS) * MakenLV / 2)
            Case "魔人国"
                BusouhyouM += Int(Math.Sqrt(BusouhyouM) * BukenLV / 2)
                MajyutuhyouM += Int(Math.Sqrt(MajyutuhyouM) * MakenLV / 2)
        End Select

    End Sub
End Class
