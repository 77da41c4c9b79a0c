' Generates a batch of random applicants on the Kanyu form and appends each accepted one as a row
' of the Clist list view. Sinnyu draws a unique name, a race and a specialty type. It derives five
' stats and one more value from the race's base figures, then picks up to three skills. The
' positional list Listgengo carries each candidate through these steps: index 0 name, 1 race, 2–6
' stats, 7 grade, 8 last value, 9–11 skills. Ind has to track the row count of Clist. LCC also
' receives every stored value, before PH.AVG is called.
Partial Public Class Kanyu
    Inherits Form

    ''' <summary>
    ''' Makes SyukuLV*15+1 attempts, since the For bound is inclusive. An attempt whose race is
    ''' rejected adds nothing, so the number of rows added can be anything from zero to that count.
    ''' </summary>
    Private Sub Sinnyu()
        Dim monsu As Integer, Bsu(3) As String, Listgengo As New ArrayList, yo As Boolean = False, rnd As New Random, name2 As String
        Dim meisei As Long, busouhyou As Long, majutuhyou As Long, genkinr As Long, genkinjitu As Long, genmari As Long, genmajitu As Long, gentangaku As Long
        Dim i As Integer, shidou As Boolean = False, tettudo As Integer
        Randomize() : Dim ii As Integer
        For ii = 0 To SyukuLV * 15
            shidou = False
            ' Redraws until the name is neither in CData nor already in Clist. Clist includes rows
            ' added earlier in this same call, so names never repeat inside a batch either.
            Do : yo = False
                ' rnd.Next(0, 1000) yields 0–999, so Cname must have at least 1000 entries.
                name2 = Cname(rnd.Next(0, 1000))
                ' CData is scanned from index 1 up to SyukuLV*20; index 0 is not checked.
                For i = 1 To SyukuLV * 20
                    If CData(i).Name = name2 Then yo = True
                Next i
                If yo = False Then
                    ' The name is compared with the first column of each existing row.
                    For i = 0 To Clist.Items.Count - 1
                        If Clist.Items(i).SubItems(0).Text = name2 Then yo = True
                    Next i
                End If
            Loop Until yo = False
            ' rnd.Next(1, 6) gives 1–5, stored as text in the String array. Each Case compares it
            ' numerically and then overwrites it with the race label that drives the next Select.
            Bsu(0) = rnd.Next(1, 6)
            Select Case Bsu(0)
                Case 1 : Bsu(0) = "人间"
                Case 2 : Bsu(0) = "妖精"
                Case 3 : Bsu(0) = "龙人"
                Case 4 : Bsu(0) = "神龙"
                Case 5 : Bsu(0) = "魔人"
            End Select
            ' monsu is 1–200 and acts as the acceptance roll for applicants of foreign races.
            monsu = rnd.Next(1, 201)
            Select Case Bsu(0)
                Case "人间"
                    ' A race that matches the nation shown in MainForm.KuniL is always accepted.
                    ' Any other race is accepted only when monsu is below that race's Yuko
                    ' threshold. For example, a threshold of 50 passes rolls 1–49, which is 49 of
                    ' 200, about 24.5%.
                    If MainForm.KuniL.Text = "人間国" Then
                        Listgengo.Add(name2)
                        Listgengo.Add("人间")
                        ' Index 0 gets the name and index 1 the race; the eight base figures are
                        ' copied from the race-specific set.
                        meisei = MeiseiN : busouhyou = BusouhyouN : majutuhyou = MajyutuhyouN : genkinr = GKinriN : genkinjitu = GKinjituN : genmari = GMariN : genmajitu = GMajituN : gentangaku = GTangakuN
                    Else
                        If monsu < YukoN Then
                            Listgengo.Add(name2)
                            Listgengo.Add("人间")
                            meisei = MeiseiN : busouhyou = BusouhyouN : majutuhyou = MajyutuhyouN : genkinr = GKinriN : genkinjitu = GKinjituN : genmari = GMariN : genmajitu = GMajituN : gentangaku = GTangakuN
                        Else
                            ' The rejected candidate leaves Listgengo empty, so skipping the rest
                            ' of the attempt needs no cleanup.
                            shidou = True
                        End If
                    End If
                Case "妖精"
                    If MainForm.KuniL.Text = "妖精国" Then
                        Listgengo.Add(name2)
                        Listgengo.Add("妖精")
                        meisei = MeiseiY : busouhyou = BusouhyouY : majutuhyou = MajyutuhyouY : genkinr = GKinriY : genkinjitu = GKinjituY : genmari = GMariY : genmajitu = GMajituY : gentangaku = GTangakuY
                    Else
                        If monsu < YukoY Then
                            Listgengo.Add(name2)
                            Listgengo.Add("妖精")
                            meisei = MeiseiY : busouhyou = BusouhyouY : majutuhyou = MajyutuhyouY : genkinr = GKinriY : genkinjitu = GKinjituY : genmari = GMariY : genmajitu = GMajituY : gentangaku = GTangakuY
                        Else
                            shidou = True
                        End If
                    End If
                Case "龙人"
                    If MainForm.KuniL.Text = "竜人国" Then
                        Listgengo.Add(name2)
                        Listgengo.Add("龙人")
                        meisei = MeiseiR : busouhyou = BusouhyouR : majutuhyou = MajyutuhyouR : genkinr = GKinriR : genkinjitu = GKinjituR : genmari = GMariR : genmajitu = GMajituR : gentangaku = GTangakuR
                    Else
                        If monsu < YukoR Then
                            Listgengo.Add(name2)
                            Listgengo.Add("龙人")
                            meisei = MeiseiR : busouhyou = BusouhyouR : majutuhyou = MajyutuhyouR : genkinr = GKinriR : genkinjitu = GKinjituR : genmari = GMariR : genmajitu = GMajituR : gentangaku = GTangakuR
                        Else
                            shidou = True
                        End If
                    End If
                Case "神龙"
                    If MainForm.KuniL.Text = "神龙国" Then
                        Listgengo.Add(name2)
                        Listgengo.Add("神龙")
                        meisei = MeiseiS : busouhyou = BusouhyouS : majutuhyou = MajyutuhyouS : genkinr = GKinriS : genkinjitu = GKinjituS : genmari = GMariS : genmajitu = GMajituS : gentangaku = GTangakuS
                    Else
                        If monsu < YukoS Then
                            Listgengo.Add(name2)
                            Listgengo.Add("神龙")
                            meisei = MeiseiS : busouhyou = BusouhyouS : majutuhyou = MajyutuhyouS : genkinr = GKinriS : genkinjitu = GKinjituS : genmari = GMariS : genmajitu = GMajituS : gentangaku = GTangakuS
                        Else
                            shidou = True
                        End If
                    End If
                Case "魔人"
                    If MainForm.KuniL.Text = "魔人国" Then
                        Listgengo.Add(name2)
                        Listgengo.Add("魔人")
                        meisei = MeiseiM : busouhyou = BusouhyouM : majutuhyou = MajyutuhyouM : genkinr = GKinriM : genkinjitu = GKinjituM : genmari = GMariM : genmajitu = GMajituM : gentangaku = GTangakuM
                    Else
                        If monsu < YukoM Then
                            Listgengo.Add(name2)
                            Listgengo.Add("魔人")
                            meisei = MeiseiM : busouhyou = BusouhyouM : majutuhyou = MajyutuhyouM : genkinr = GKinriM : genkinjitu = GKinjituM : genmari = GMariM : genmajitu = GMajituM : gentangaku = GTangakuM
                        Else
                            shidou = True
                        End If
                    End If
            End Select
            ' Everything below runs only for an accepted candidate and fills Listgengo in strict
            ' index order, because later steps address the entries by position.
            If shidou <> True Then
                ' Picks one of four types (1–4): general, close combat, exploration or magic. The
                ' type decides which stats get a bonus.
                Bsu(1) = rnd.Next(1, 5)
                Select Case Bsu(1)
                    Case 1 : Bsu(1) = "总合能力"
                    Case 2 : Bsu(1) = "近接能力"
                    Case 3 : Bsu(1) = "探索能力"
                    Case 4 : Bsu(1) = "魔术能力"
                End Select
                ' tettudo is 50–99 and divides every base figure, so a larger draw shrinks the
                ' base contributions.
                tettudo = rnd.Next(50, 100)
                Randomize()
                ' meisei is rerolled to between half its base value and one below it. For example,
                ' a base of 100 gives 50–99.
                meisei = rnd.Next(meisei / 2, meisei)
                Select Case Bsu(1)
                    Case "总合能力"
                        ' Each stat is meisei plus an average of base ratios, minus a random
                        ' 1..(meisei + half that average − 1), plus a type bonus. The general type
                        ' adds Int(meisei/5) to all five stats. Example: meisei 80, genkinjitu
                        ' 5000, busouhyou 3000, tettudo 50 gives ratios 100 and 60, average 80, so
                        ' 160 − Next(1,120) ranges 41–159. Adding 16 gives 57–175.
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) / 2)) + Int(meisei / 5))
                        ' Index 3 averages genkinjitu with gentangaku; index 4 uses gentangaku
                        ' alone; index 5 genmajitu alone; index 6 averages genmajitu with
                        ' majutuhyou.
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2 - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) / 2))) + Int(meisei / 5))
                        Listgengo.Add(meisei + (gentangaku / tettudo) - rnd.Next(1, meisei + Int((gentangaku / tettudo) / 2)) + Int(meisei / 5))
                        Listgengo.Add(meisei + (genmajitu / tettudo) - rnd.Next(1, meisei + Int((genmajitu / tettudo) / 2)) + Int(meisei / 5))
                        Listgengo.Add(meisei + Int(((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) / 2)) + Int(meisei / 5))
                    Case "近接能力"
                        ' Close combat adds Int(meisei/2) to indices 2 and 3 only, with no bonus
                        ' on the rest.
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) / 2)) + Int(meisei / 2))
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) / 2)) + Int(meisei / 2))
                        Listgengo.Add(meisei + (gentangaku / tettudo) - rnd.Next(1, meisei + Int((gentangaku / tettudo) / 2)))
                        Listgengo.Add(meisei + (genmajitu / tettudo) - rnd.Next(1, meisei + Int((genmajitu / tettudo) / 2)))
                        Listgengo.Add(meisei + Int(((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) / 2)))
                    Case "探索能力"
                        ' Exploration puts the Int(meisei/2) bonus on indices 3 and 4.
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) / 2)))
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) / 2)) + Int(meisei / 2))
                        Listgengo.Add(meisei + (gentangaku / tettudo) - rnd.Next(1, meisei + Int((gentangaku / tettudo) / 2)) + Int(meisei / 2))
                        Listgengo.Add(meisei + (genmajitu / tettudo) - rnd.Next(1, meisei + Int((genmajitu / tettudo) / 2)))
                        Listgengo.Add(meisei + Int(((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) / 2)))
                    Case "魔术能力"
                        ' Magic puts the Int(meisei/2) bonus on indices 5 and 6.
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (busouhyou / tettudo)) / 2) / 2)))
                        Listgengo.Add(meisei + Int(((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genkinjitu / tettudo) + (gentangaku / tettudo)) / 2) / 2)))
                        Listgengo.Add(meisei + (gentangaku / tettudo) - rnd.Next(1, meisei + Int((gentangaku / tettudo) / 2)))
                        Listgengo.Add(meisei + (genmajitu / tettudo) - rnd.Next(1, meisei + Int((genmajitu / tettudo) / 2)) + Int(meisei / 2))
                        Listgengo.Add(meisei + Int(((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) - rnd.Next(1, meisei + Int((((genmajitu / tettudo) + (majutuhyou / tettudo)) / 2) / 2)) + Int(meisei / 2))
                End Select
                ' Index 7 holds the grade label, which becomes the second column of the row.
                Listgengo.Add("一年生")
                ' All five stats are divided by 5 and truncated, so 175 becomes 35.
                For i = 2 To 6
                    Listgengo(i) = Int(Listgengo(i) / 5)
                Next i
                ' Index 8 is half of meisei minus a random 1..meisei−1, truncated. With meisei 80
                ' it falls in 0–39.
                Listgengo.Add(Int((meisei - rnd.Next(1, meisei)) / 2))
                ' Indices 9–11 start empty as skill slots; an empty slot later means no skill
                ' there.
                Listgengo.Add("") : Listgengo.Add("") : Listgengo.Add("")
                ' The skill pool is chosen by comparing only indices 2, 4 and 5. Ties favour the
                ' first pool, then the second; indices 3 and 6 play no part.
                If Listgengo(2) >= Listgengo(4) AndAlso Listgengo(2) >= Listgengo(5) Then
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(9) = "乾坤一掷"
                        Case 2 : Listgengo(9) = "连击"
                        Case 3 : Listgengo(9) = "铁壁"
                    End Select
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(10) = "乾坤一掷"
                        Case 2 : Listgengo(10) = "连击"
                        Case 3 : Listgengo(10) = "铁壁"
                    End Select
                    ' Both draws come from the same three skills, so a duplicate second draw is
                    ' cleared. This leaves one or two distinct skills.
                    If Listgengo(10) = Listgengo(9) Then Listgengo(10) = ""
                ElseIf Listgengo(4) >= Listgengo(2) AndAlso Listgengo(4) >= Listgengo(5) Then
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(9) = "隐身"
                        Case 2 : Listgengo(9) = "千里眼"
                        Case 3 : Listgengo(9) = "开锭"
                    End Select
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(10) = "隐身"
                        Case 2 : Listgengo(10) = "千里眼"
                        Case 3 : Listgengo(10) = "开锭"
                    End Select
                    If Listgengo(10) = Listgengo(9) Then Listgengo(10) = ""
                Else
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(9) = "魔力觉醒"
                        Case 2 : Listgengo(9) = "精致咏唱"
                        Case 3 : Listgengo(9) = "魔术障壁"
                    End Select
                    Select Case rnd.Next(1, 4)
                        Case 1 : Listgengo(10) = "魔力觉醒"
                        Case 2 : Listgengo(10) = "精致咏唱"
                        Case 3 : Listgengo(10) = "魔术障壁"
                    End Select
                    If Listgengo(10) = Listgengo(9) Then Listgengo(10) = ""
                End If
                ' A further draw of 1–12 offers one of twelve skills. Case Else covers 12.
                Select Case rnd.Next(1, 13)
                    Case 1
                        ' The offered skill goes into slot 10 if that slot is empty and slot 9
                        ' differs; otherwise into slot 11, unless it is already held. So slots
                        ' 9–11 never repeat a skill, and an already-held skill adds nothing.
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "乾坤一掷" Then
                            Listgengo(10) = "乾坤一掷"
                        ElseIf Listgengo(10) <> "乾坤一掷" AndAlso Listgengo(9) <> "乾坤一掷" Then
                            Listgengo(11) = "乾坤一掷"
                        End If
                    Case 2
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "连击" Then
                            Listgengo(10) = "连击"
                        ElseIf Listgengo(10) <> "连击" AndAlso Listgengo(9) <> "连击" Then
                            Listgengo(11) = "连击"
                        End If
                    Case 3
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "铁壁" Then
                            Listgengo(10) = "铁壁"
                        ElseIf Listgengo(10) <> "铁壁" AndAlso Listgengo(9) <> "铁壁" Then
                            Listgengo(11) = "铁壁"
                        End If
                    Case 4
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "一闪" Then
                            Listgengo(10) = "一闪"
                        ElseIf Listgengo(10) <> "一闪" AndAlso Listgengo(9) <> "一闪" Then
                            Listgengo(11) = "一闪"
                        End If
                    Case 5
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "隐身" Then
                            Listgengo(10) = "隐身"
                        ElseIf Listgengo(10) <> "隐身" AndAlso Listgengo(9) <> "隐身" Then
                            Listgengo(11) = "隐身"
                        End If
                    Case 6
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "千里眼" Then
                            Listgengo(10) = "千里眼"
                        ElseIf Listgengo(10) <> "千里眼" AndAlso Listgengo(9) <> "千里眼" Then
                            Listgengo(11) = "千里眼"
                        End If
                    Case 7
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "开锭" Then
                            Listgengo(10) = "开锭"
                        ElseIf Listgengo(10) <> "开锭" AndAlso Listgengo(9) <> "开锭" Then
                            Listgengo(11) = "开锭"
                        End If
                    Case 8
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "魔力觉醒" Then
                            Listgengo(10) = "魔力觉醒"
                        ElseIf Listgengo(10) <> "魔力觉醒" AndAlso Listgengo(9) <> "魔力觉醒" Then
                            Listgengo(11) = "魔力觉醒"
                        End If
                    Case 9
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "精致咏唱" Then
                            Listgengo(10) = "精致咏唱"
                        ElseIf Listgengo(10) <> "精致咏唱" AndAlso Listgengo(9) <> "精致咏唱" Then
                            Listgengo(11) = "精致咏唱"
                        End If
                    Case 10
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "魔术障壁" Then
                            Listgengo(10) = "魔术障壁"
                        ElseIf Listgengo(10) <> "魔术障壁" AndAlso Listgengo(9) <> "魔术障壁" Then
                            Listgengo(11) = "魔术障壁"
                        End If
                    Case 11
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "勇者的本能" Then
                            Listgengo(10) = "勇者的本能"
                        ElseIf Listgengo(10) <> "勇者的本能" AndAlso Listgengo(9) <> "勇者的本能" Then
                            Listgengo(11) = "勇者的本能"
                        End If
                    Case Else
                        If Listgengo(10) = "" AndAlso Listgengo(9) <> "医療知識" Then
                            Listgengo(10) = "医療知識"
                        ElseIf Listgengo(10) <> "医療知識" AndAlso Listgengo(9) <> "医療知識" Then
                            Listgengo(11) = "医療知識"
                        End If
                End Select
                ' Processes the six numeric entries, indices 2–6 and 8, and skips the grade label
                ' at 7.
                For i = 2 To 8
                    If i = 7 Then 'skip
                    Else
                        ' Any value under 300 is replaced with a random 150–249. The divided stats
                        ' are usually well below 300, so this often applies.
                        If Listgengo(i) < 300 Then Listgengo(i) = rnd.Next(150, 250)
                        ' Each final value is also appended to LCC in index order, six per
                        ' accepted candidate.
                        LCC.Add(Listgengo(i))
                    End If
                Next i
                ' PH.AVG is called after LCC has received this candidate's values.
                Dim Listint2 As New List(Of String), ci As Integer = 0 : PH.AVG()
                For i = 2 To 8
                    If i = 7 Then 'skip
                    Else
                        ' Listint2 gathers the same six values in order, to fill columns 3–8 of
                        ' the row.
                        Listint2.Add(Listgengo(i)) : ci = ci + 1
                    End If
                Next i
                ' Row layout: name, grade, race, the six values, then three skill slots (which may
                ' be empty).
                Clist.Items.Add(Listgengo(0))
                ' Ind addresses the row just added, so it must equal the Clist row count before
                ' the Add, or subitems land on the wrong row.
                Clist.Items(Ind).SubItems.Add(Listgengo(7))
                Clist.Items(Ind).SubItems.Add(Listgengo(1))
                Clist.Items(Ind).SubItems.Add(Listint2(0))
                Clist.Items(Ind).SubItems.Add(Listint2(1))
                Clist.Items(Ind).SubItems.Add(Listint2(2))
                Clist.Items(Ind).SubItems.Add(Listint2(3))
                Clist.Items(Ind).SubItems.Add(Listint2(4))
                Clist.Items(Ind).SubItems.Add(Listint2(5))
                Clist.Items(Ind).SubItems.Add(Listgengo(9))
                Clist.Items(Ind).SubItems.Add(Listgengo(10))
                Clist.Items(Ind).SubItems.Add(Listgengo(11))
                ' Clearing is required because the next candidate's entries are written and read
                ' by fixed positions starting at 0.
                Listgengo.Clear()
                ' Keeps Ind in step with the number of rows in Clist for the next accepted
                ' candidate.
                Ind = Ind + 1
            End If
        Next ii
    End Sub

End Class
