' Runs the school event block for the current month and applies its cost, its message text and its
' stat changes to the student records in CData. The month comes from MainForm.Tuki. Each event has
' its own GG entry that decides whether it runs. Every event that runs adds a cost to the number
' in Ibento.Sisyutu.Text and appends text to Ibento.help.Text, then changes stats either for every
' student index in the loop range, for a single index returned by RGSelect, or for both.
' Single-pick awards are one-time, marked by a boolean flag or a stored year. Each time a max or
' current stat changes, Sainou and SainouM are recomputed from the five stat pairs.
Partial Public Class danjyon
    Inherits Form

    ''' <summary>
    ''' Only Case 1 uses WMax and WN, and only the gate below uses GakuS. Messages are appended to
    ''' Ibento.help.Text with no separator, so when several events run in one call, their texts form
    ''' one continuous string.
    ''' </summary>
    Private Sub GGS(ByVal WMax As Integer, ByVal WN As Integer, ByVal GakuS As Integer)
        Dim G As Integer
        ' Gt is the month shown on MainForm minus one, so Tuki "5" gives Gt 4 and runs Case 4, and
        ' Tuki "1" gives Gt 0 and runs Case 0. Val returns 0 for text with no leading digits,
        ' which makes Gt -1; no Case matches -1, so nothing runs.
        Dim Gt As Integer = Val(MainForm.Tuki.Text) - 1
        Dim GitiM As Integer
        ' GitiM is 1 unless GakuS is zero or negative, with one exception: Gt = 1 always passes.
        ' For example, GakuS 0 with Gt 1 still runs the Case 1 block, while GakuS 0 with Gt 4 runs
        ' nothing.
        If GakuS <= 0 AndAlso Gt <> 1 Then
            GitiM = 0
        Else
            GitiM = 1
        End If

        Dim I As Integer
        Dim G1 As Integer
        Dim G2 As Integer
        Dim G3 As Integer
        Dim G4 As Integer
        Dim G5 As Integer
        Dim G6 As Integer
        Dim G7 As Integer
        Dim G8 As Integer
        Dim G9 As Integer
        Dim G10 As Integer
        Dim G11 As Integer
        Dim G12 As Integer
        Dim G13 As Integer
        Dim GSM As String

        ' When GitiM is 0, everything below is skipped, so that month brings no cost, no message
        ' and no stat change.
        If GitiM = 1 Then

            ' Each Case is one month offset. Cases 5, 6, 7 and 0 hold two event blocks each; each
            ' block checks its own GG entry and runs in order, independent of the other block.
            Select Case Gt
                Case 1
                    ' Case 1 alone also requires WMax to be greater than WN.
                    If WMax > WN AndAlso GG(0) = True Then
                        Ibento.SinyuH.Visible = True
                        ' The cost grows with the square of KouteiLV. At KouteiLV 3 this adds 9 *
                        ' 2000 = 18000 to the number parsed from Sisyutu.Text, and the sum is
                        ' written back as text. Every event below charges its cost this way with
                        ' its own multiplier.
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "新勇学生举行了开学典礼！"
                    End If

                Case 2
                    ' The cost and the header message are applied before the pick, so they count
                    ' even when nobody is elected.
                    If GG(1) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 1000
                        Ibento.help.Text &= "举办勇猛学生联合会选举"
                        ' G is the index returned by RGSelect. Every award branch treats 0 as no
                        ' pick and tests G <> 0 before it reads or writes CData(G).
                        G = RGSelect()
                        ' Kaityo is both the award flag and the award year. A value of 0 means the
                        ' student has never been awarded; storing Val(MainForm.Nen.Text) marks the
                        ' award, so the same student cannot win it again.
                        If G <> 0 AndAlso CData(G).Kaityo = 0 Then
                            CData(G).Kaityo = Val(MainForm.Nen.Text)
                            ' Each max stat grows by KouteiLV*2/200 of itself, truncated by Int.
                            ' For example, KinS 250 at KouteiLV 3 gains Int(250 * 0.03) = Int(7.5)
                            ' = 7. At that rate, any value below 34 gains nothing.
                            CData(G).KinS += Int(CData(G).KinS * ((KouteiLV * 2) / 200))
                            CData(G).SyunS += Int(CData(G).SyunS * ((KouteiLV * 2) / 200))
                            CData(G).SyuuS += Int(CData(G).SyuuS * ((KouteiLV * 2) / 200))
                            CData(G).MaS += Int(CData(G).MaS * ((KouteiLV * 2) / 200))
                            CData(G).EisyoS += Int(CData(G).EisyoS * ((KouteiLV * 2) / 200))
                            ' Sei is capped only after SeiS has been raised on the next line, so
                            ' the cap is checked against the raised SeiS.
                            CData(G).Sei += Int(CData(G).Sei * ((KouteiLV * 2) / 200))
                            ' SeiS is increased by the current KinS + SyuuS + MaS, not set to that
                            ' sum. For example, SeiS 500 with KinS 100, SyuuS 80 and MaS 60
                            ' becomes 740. Every block below that touches Sei repeats this step
                            ' before capping.
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            ' Sainou is the total headroom across the five stat pairs, each pair
                            ' counted as max minus current. For example, 110/100, 90/90, 80/70,
                            ' 60/60 and 50/40 give 10+0+10+0+10 = 30. It has to be recomputed
                            ' after any max or current change, or it keeps its old value.
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            ' SainouM receives the same fresh total, so after each award or loop
                            ' pass both fields are equal.
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "被选为勇学会会长！"
                        ElseIf G = 0 OrElse CData(G).Kaityo <> 0 Then
                            Ibento.help.Text &= "但是勇学会会长还没有决定谁来担当…"
                        End If
                    End If

                Case 3
                    If GG(2) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 500
                        Ibento.help.Text &= "勇学生开始进行慈善清扫活动"
                        ' The loop covers indices 1 through SyukuLV*20 - 1. Because the test is at
                        ' the bottom, index 1 is processed even when SyukuLV is 0 or less.
                        G1 = 1
                        Do
                            ' This is the only per-student loop that also skips records whose
                            ' States is "留学中"; the other loops check only for a nonzero Gakunen.
                            If CData(G1).Gakunen <> 0 AndAlso CData(G1).States <> "留学中" Then
                                ' KouteiLV/2000 is a small fraction. For example, Sei 800 at
                                ' KouteiLV 5 gains Int(800 * 0.0025) = 2.
                                CData(G1).Sei += Int(CData(G1).Sei * (KouteiLV / 2000))
                                ' Only Sei changes in this loop, and Sainou does not include Sei,
                                ' so Sainou is not recomputed here.
                                If CData(G1).Sei > CData(G1).SeiS Then CData(G1).Sei = CData(G1).SeiS
                            End If
                            G1 += 1
                        Loop While G1 < SyukuLV * 20
                    End If

                Case 4
                    If GG(3) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 1500
                        Ibento.help.Text &= "去春游了"
                        G2 = 1
                        Do
                            If CData(G2).Gakunen <> 0 Then
                                ' Max values rise by KouteiLV/2000 and current values by the
                                ' larger KouteiLV/1500. Each current value is capped right after
                                ' at the new max, so Kin can close the gap to KinS but never pass
                                ' it.
                                CData(G2).KinS += Int(CData(G2).KinS * (KouteiLV / 2000))
                                CData(G2).Kin += Int(CData(G2).Kin * (KouteiLV / 1500))
                                If CData(G2).Kin > CData(G2).KinS Then CData(G2).Kin = CData(G2).KinS
                                CData(G2).SyunS += Int(CData(G2).SyunS * (KouteiLV / 2000))
                                CData(G2).Syun += Int(CData(G2).Syun * (KouteiLV / 1500))
                                If CData(G2).Syun > CData(G2).SyunS Then CData(G2).Syun = CData(G2).SyunS
                                CData(G2).SeiS += CData(G2).KinS + CData(G2).SyuuS + CData(G2).MaS
                                CData(G2).Sainou = (CData(G2).KinS - CData(G2).Kin) + (CData(G2).SyunS - CData(G2).Syun) + (CData(G2).SyuuS - CData(G2).Syuu) + (CData(G2).MaS - CData(G2).Ma) + (CData(G2).EisyoS - CData(G2).Eisyo)
                                CData(G2).SainouM = CData(G2).Sainou
                            End If
                            G2 += 1
                        Loop While G2 < SyukuLV * 20
                        ' After the class-wide loop, one student is drawn. Banana is a one-time
                        ' boolean, so a student who is already marked gets neither the flag nor a
                        ' message.
                        G = RGSelect()
                        If G <> 0 AndAlso CData(G).Banana = False Then
                            CData(G).Banana = True
                            Ibento.help.Text &= CData(G).Name & "再这样随便的带香蕉进来我发火了"
                        End If
                    End If

                Case 5
                    If GG(4) = True Then
                        ' At multiplier 4000 this is the costliest event outside Cases 11 and 0;
                        ' at KouteiLV 2 it adds 16000.
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 4000
                        Ibento.help.Text &= "去了修学旅行"
                        G3 = 1
                        Do
                            If CData(G3).Gakunen <> 0 Then
                                ' Every pair here is raised the same way: the max by
                                ' KouteiLV*2/2000, and the current value by KouteiLV/1500
                                ' (KouteiLV*2/1500 for Ma, Eisyo and Sei), each followed by its
                                ' cap. For example, at KouteiLV 4, Kin 300 gains Int(300 * 4/1500)
                                ' = Int(0.8) = 0, so small values can stay unchanged.
                                CData(G3).KinS += Int(CData(G3).KinS * (KouteiLV * 2 / 2000))
                                CData(G3).Kin += Int(CData(G3).Kin * (KouteiLV / 1500))
                                If CData(G3).Kin > CData(G3).KinS Then CData(G3).Kin = CData(G3).KinS
                                CData(G3).SyunS += Int(CData(G3).SyunS * (KouteiLV * 2 / 2000))
                                CData(G3).Syun += Int(CData(G3).Syun * (KouteiLV / 1500))
                                If CData(G3).Syun > CData(G3).SyunS Then CData(G3).Syun = CData(G3).SyunS
                                CData(G3).SyuuS += Int(CData(G3).SyuuS * (KouteiLV * 2 / 2000))
                                CData(G3).Syuu += Int(CData(G3).Syuu * (KouteiLV / 1500))
                                If CData(G3).Syuu > CData(G3).SyuuS Then CData(G3).Syuu = CData(G3).SyuuS
                                CData(G3).MaS += Int(CData(G3).MaS * (KouteiLV * 2 / 2000))
                                CData(G3).Ma += Int(CData(G3).Ma * (KouteiLV * 2 / 1500))
                                If CData(G3).Ma > CData(G3).MaS Then CData(G3).Ma = CData(G3).MaS
                                CData(G3).EisyoS += Int(CData(G3).EisyoS * (KouteiLV * 2 / 2000))
                                CData(G3).Eisyo += Int(CData(G3).Eisyo * (KouteiLV * 2 / 1500))
                                If CData(G3).Eisyo > CData(G3).EisyoS Then CData(G3).Eisyo = CData(G3).EisyoS
                                CData(G3).Sei += Int(CData(G3).Sei * (KouteiLV * 2 / 1500))
                                CData(G3).SeiS += CData(G3).KinS + CData(G3).SyuuS + CData(G3).MaS
                                If CData(G3).Sei > CData(G3).SeiS Then CData(G3).Sei = CData(G3).SeiS
                                CData(G3).Sainou = (CData(G3).KinS - CData(G3).Kin) + (CData(G3).SyunS - CData(G3).Syun) + (CData(G3).SyuuS - CData(G3).Syuu) + (CData(G3).MaS - CData(G3).Ma) + (CData(G3).EisyoS - CData(G3).Eisyo)
                                CData(G3).SainouM = CData(G3).Sainou
                            End If
                            G3 += 1
                        Loop While G3 < SyukuLV * 20
                        G = RGSelect()
                        ' Makura is read and set only here, so a student picked again in a later
                        ' year is left as is.
                        If G <> 0 AndAlso CData(G).Makura = False Then
                            CData(G).Makura = True
                            Ibento.help.Text &= CData(G).Name & "获得了扔枕头大会的优胜"
                        End If
                    End If

                    ' This is a second, separate block in the same month. It runs whether or not
                    ' the block above ran, and its cost is added on top.
                    If GG(5) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "一日迷宫体验"
                        G4 = 1
                        Do
                            If CData(G4).Gakunen <> 0 Then
                                ' Every current value is raised and clamped to its max, but no max
                                ' changes here except SeiS, so this block can only shrink headroom
                                ' and therefore Sainou.
                                CData(G4).Kin += Int(CData(G4).Kin * (KouteiLV / 1500))
                                If CData(G4).Kin > CData(G4).KinS Then CData(G4).Kin = CData(G4).KinS
                                CData(G4).Syun += Int(CData(G4).Syun * (KouteiLV / 1500))
                                If CData(G4).Syun > CData(G4).SyunS Then CData(G4).Syun = CData(G4).SyunS
                                CData(G4).Syuu += Int(CData(G4).Syuu * (KouteiLV / 1500))
                                If CData(G4).Syuu > CData(G4).SyuuS Then CData(G4).Syuu = CData(G4).SyuuS
                                CData(G4).Ma += Int(CData(G4).Ma * (KouteiLV / 1500))
                                If CData(G4).Ma > CData(G4).MaS Then CData(G4).Ma = CData(G4).MaS
                                CData(G4).Eisyo += Int(CData(G4).Eisyo * (KouteiLV / 1500))
                                If CData(G4).Eisyo > CData(G4).EisyoS Then CData(G4).Eisyo = CData(G4).EisyoS
                                CData(G4).Sei += Int(CData(G4).Sei * (KouteiLV / 1500))
                                CData(G4).SeiS += CData(G4).KinS + CData(G4).SyuuS + CData(G4).MaS
                                If CData(G4).Sei > CData(G4).SeiS Then CData(G4).Sei = CData(G4).SeiS
                                CData(G4).Sainou = (CData(G4).KinS - CData(G4).Kin) + (CData(G4).SyunS - CData(G4).Syun) + (CData(G4).SyuuS - CData(G4).Syuu) + (CData(G4).MaS - CData(G4).Ma) + (CData(G4).EisyoS - CData(G4).Eisyo)
                                CData(G4).SainouM = CData(G4).Sainou
                            End If
                            G4 += 1
                        Loop While G4 < SyukuLV * 20
                    End If

                Case 6
                    If GG(6) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "去了林間学校"
                        G5 = 1
                        Do
                            If CData(G5).Gakunen <> 0 Then
                                ' KinS, SyunS and SyuuS grow while their current values stay the
                                ' same, which widens headroom and raises Sainou for those pairs.
                                CData(G5).KinS += Int(CData(G5).KinS * (KouteiLV / 2000))
                                CData(G5).SyunS += Int(CData(G5).SyunS * (KouteiLV / 2000))
                                CData(G5).SyuuS += Int(CData(G5).SyuuS * (KouteiLV / 2000))
                                CData(G5).MaS += Int(CData(G5).MaS * (KouteiLV * 2 / 2000))
                                CData(G5).Ma += Int(CData(G5).Ma * (KouteiLV / 1500))
                                If CData(G5).Ma > CData(G5).MaS Then CData(G5).Ma = CData(G5).MaS
                                CData(G5).EisyoS += Int(CData(G5).EisyoS * (KouteiLV * 2 / 2000))
                                CData(G5).Eisyo += Int(CData(G5).Eisyo * (KouteiLV / 1500))
                                If CData(G5).Eisyo > CData(G5).EisyoS Then CData(G5).Eisyo = CData(G5).EisyoS
                                CData(G5).Sei += Int(CData(G5).Sei * (KouteiLV * 2 / 1500))
                                CData(G5).SeiS += CData(G5).KinS + CData(G5).SyuuS + CData(G5).MaS
                                If CData(G5).Sei > CData(G5).SeiS Then CData(G5).Sei = CData(G5).SeiS
                                CData(G5).Sainou = (CData(G5).KinS - CData(G5).Kin) + (CData(G5).SyunS - CData(G5).Syun) + (CData(G5).SyuuS - CData(G5).Syuu) + (CData(G5).MaS - CData(G5).Ma) + (CData(G5).EisyoS - CData(G5).Eisyo)
                                CData(G5).SainouM = CData(G5).Sainou
                            End If
                            G5 += 1
                        Loop While G5 < SyukuLV * 20
                    End If

                    If GG(7) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 1500
                        Ibento.help.Text &= "去了试胆大会"
                        G6 = 1
                        Do
                            If CData(G6).Gakunen <> 0 Then
                                ' Here the caps come after all increments rather than right after
                                ' each one. The result is the same, because each cap reads only
                                ' its own pair.
                                CData(G6).SyunS += Int(CData(G6).SyunS * (KouteiLV * 2 / 2000))
                                CData(G6).Syun += Int(CData(G6).Syun * (KouteiLV / 1500))
                                CData(G6).SyuuS += Int(CData(G6).SyuuS * (KouteiLV * 2 / 2000))
                                CData(G6).Syuu += Int(CData(G6).Syuu * (KouteiLV / 1500))
                                CData(G6).Sei += Int(CData(G6).Sei * (KouteiLV * 2 / 1500))
                                CData(G6).SeiS += CData(G6).KinS + CData(G6).SyuuS + CData(G6).MaS
                                If CData(G6).Syun > CData(G6).SyunS Then CData(G6).Syun = CData(G6).SyunS
                                If CData(G6).Syuu > CData(G6).SyuuS Then CData(G6).Syuu = CData(G6).SyuuS
                                If CData(G6).Sei > CData(G6).SeiS Then CData(G6).Sei = CData(G6).SeiS
                                CData(G6).Sainou = (CData(G6).KinS - CData(G6).Kin) + (CData(G6).SyunS - CData(G6).Syun) + (CData(G6).SyuuS - CData(G6).Syuu) + (CData(G6).MaS - CData(G6).Ma) + (CData(G6).EisyoS - CData(G6).Eisyo)
                                CData(G6).SainouM = CData(G6).Sainou
                            End If
                            G6 += 1
                        Loop While G6 < SyukuLV * 20
                        G = RGSelect()
                        ' Bibiri is a one-time boolean like Banana and Makura; a repeat pick is
                        ' ignored without a message.
                        If G <> 0 AndAlso CData(G).Bibiri = False Then
                            CData(G).Bibiri = True
                            Ibento.help.Text &= CData(G).Name & "在试胆大会中得到了““巨胆怯””大奖"
                        End If
                    End If

                Case 7
                    If GG(8) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 1000
                        Ibento.help.Text &= "中间试验实行完毕"
                        G7 = 1
                        Do
                            If CData(G7).Gakunen <> 0 Then
                                CData(G7).KinS += Int(CData(G7).KinS * (KouteiLV / 2000))
                                CData(G7).SyunS += Int(CData(G7).SyunS * (KouteiLV / 2000))
                                CData(G7).SyuuS += Int(CData(G7).SyuuS * (KouteiLV / 2000))
                                CData(G7).MaS += Int(CData(G7).MaS * (KouteiLV / 2000))
                                CData(G7).EisyoS += Int(CData(G7).EisyoS * (KouteiLV / 2000))
                                ' Every max grows, but of the current values only Sei does, so
                                ' Sainou rises across all five pairs.
                                CData(G7).Sei += Int(CData(G7).Sei * (KouteiLV / 1500))
                                CData(G7).SeiS += CData(G7).KinS + CData(G7).SyuuS + CData(G7).MaS
                                If CData(G7).Sei > CData(G7).SeiS Then CData(G7).Sei = CData(G7).SeiS
                                CData(G7).Sainou = (CData(G7).KinS - CData(G7).Kin) + (CData(G7).SyunS - CData(G7).Syun) + (CData(G7).SyuuS - CData(G7).Syuu) + (CData(G7).MaS - CData(G7).Ma) + (CData(G7).EisyoS - CData(G7).Eisyo)
                                CData(G7).SainouM = CData(G7).Sainou
                            End If
                            G7 += 1
                        Loop While G7 < SyukuLV * 20
                        G = RGSelect()
                        ' Siken is shared with the final block in Case 0. A student who gets this
                        ' award cannot get that one later, because both require Siken to be False.
                        If G <> 0 AndAlso CData(G).Siken = False Then
                            CData(G).Siken = True
                            ' The winner's boost uses /200 and /150, ten times the class-wide
                            ' rates above. For example, at KouteiLV 3, MaS 400 gains Int(400 *
                            ' 0.015) = 6.
                            CData(G).MaS += Int(CData(G).MaS * (KouteiLV / 200))
                            CData(G).EisyoS += Int(CData(G).EisyoS * (KouteiLV / 200))
                            CData(G).Sei += Int(CData(G).Sei * (KouteiLV / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "得到了相当骄人的成绩呢"
                        End If
                    End If

                    If GG(9) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 3000
                        Ibento.help.Text &= "进行了学校开放"
                        ' Fame goes to one of five counters, chosen by the exact text of
                        ' MainForm.KuniL. Any other text still pays the cost above but adds no
                        ' fame.
                        GSM = MainForm.KuniL.Text
                        Select Case GSM
                            Case "人間国"
                                ' The gain is KouteiLV squared times 100, so KouteiLV 3 adds 900
                                ' to the matching counter.
                                MeiseiN += Int((KouteiLV ^ 2) * 100)
                            Case "妖精国"
                                MeiseiY += Int((KouteiLV ^ 2) * 100)
                            Case "竜人国"
                                MeiseiR += Int((KouteiLV ^ 2) * 100)
                            Case "神龙国"
                                MeiseiS += Int((KouteiLV ^ 2) * 100)
                            Case "魔人国"
                                MeiseiM += Int((KouteiLV ^ 2) * 100)
                        End Select
                    End If

                Case 8
                    If GG(10) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "参加了校内武术大赛"
                        G8 = 1
                        Do
                            If CData(G8).Gakunen <> 0 Then
                                ' The Kin pair gets triple rates and the Syun pair 1.5 times; the
                                ' 1.5 factor gives a fractional value that Int truncates like the
                                ' rest.
                                CData(G8).KinS += Int(CData(G8).KinS * ((KouteiLV * 3) / 2000))
                                CData(G8).Kin += Int(CData(G8).Kin * ((KouteiLV * 3) / 1500))
                                CData(G8).SyunS += Int(CData(G8).SyunS * ((KouteiLV * 1.5) / 2000))
                                CData(G8).Syun += Int(CData(G8).Syun * ((KouteiLV * 1.5) / 1500))
                                CData(G8).Sei += Int(CData(G8).Sei * (KouteiLV / 1500))
                                CData(G8).SeiS += CData(G8).KinS + CData(G8).SyuuS + CData(G8).MaS
                                If CData(G8).Syun > CData(G8).SyunS Then CData(G8).Syun = CData(G8).SyunS
                                If CData(G8).Kin > CData(G8).KinS Then CData(G8).Kin = CData(G8).KinS
                                If CData(G8).Sei > CData(G8).SeiS Then CData(G8).Sei = CData(G8).SeiS
                                CData(G8).Sainou = (CData(G8).KinS - CData(G8).Kin) + (CData(G8).SyunS - CData(G8).Syun) + (CData(G8).SyuuS - CData(G8).Syuu) + (CData(G8).MaS - CData(G8).Ma) + (CData(G8).EisyoS - CData(G8).Eisyo)
                                CData(G8).SainouM = CData(G8).Sainou
                            End If
                            G8 += 1
                        Loop While G8 < SyukuLV * 20
                        G = RGSelect()
                        ' Butai stores the award year, as Kaityo does; 0 means the award has not
                        ' been given yet.
                        If G <> 0 AndAlso CData(G).Butai = 0 Then
                            CData(G).Butai = Val(MainForm.Nen.Text)
                            CData(G).KinS += Int(CData(G).KinS * (KouteiLV / 200))
                            CData(G).SyunS += Int(CData(G).SyunS * (KouteiLV / 200))
                            CData(G).Sei += Int(CData(G).Sei * (KouteiLV / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "的活跃特别关注！"
                        ElseIf G = 0 OrElse CData(G).Butai <> 0 Then
                            Ibento.help.Text &= "但是这次没有什么特别值得注意的勇学生呢"
                        End If
                    End If

                Case 9
                    If GG(11) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "参加了校内魔法大赛"
                        G9 = 1
                        Do
                            If CData(G9).Gakunen <> 0 Then
                                ' This block is the Ma and Eisyo counterpart of the Case 8 loop
                                ' above, at triple rates.
                                CData(G9).MaS += Int(CData(G9).MaS * ((KouteiLV * 3) / 2000))
                                CData(G9).Ma += Int(CData(G9).Ma * ((KouteiLV * 3) / 1500))
                                CData(G9).EisyoS += Int(CData(G9).EisyoS * ((KouteiLV * 3) / 2000))
                                CData(G9).Eisyo += Int(CData(G9).Eisyo * ((KouteiLV * 3) / 1500))
                                CData(G9).Sei += Int(CData(G9).Sei * (KouteiLV / 1500))
                                CData(G9).SeiS += CData(G9).KinS + CData(G9).SyuuS + CData(G9).MaS
                                If CData(G9).Ma > CData(G9).MaS Then CData(G9).Ma = CData(G9).MaS
                                If CData(G9).Eisyo > CData(G9).EisyoS Then CData(G9).Eisyo = CData(G9).EisyoS
                                If CData(G9).Sei > CData(G9).SeiS Then CData(G9).Sei = CData(G9).SeiS
                                CData(G9).Sainou = (CData(G9).KinS - CData(G9).Kin) + (CData(G9).SyunS - CData(G9).Syun) + (CData(G9).SyuuS - CData(G9).Syuu) + (CData(G9).MaS - CData(G9).Ma) + (CData(G9).EisyoS - CData(G9).Eisyo)
                                CData(G9).SainouM = CData(G9).Sainou
                            End If
                            G9 += 1
                        Loop While G9 < SyukuLV * 20
                        G = RGSelect()
                        ' Matai marks this award with the year in the same way Butai does.
                        If G <> 0 AndAlso CData(G).Matai = 0 Then
                            CData(G).Matai = Val(MainForm.Nen.Text)
                            CData(G).MaS += Int(CData(G).MaS * (KouteiLV / 200))
                            CData(G).EisyoS += Int(CData(G).EisyoS * (KouteiLV / 200))
                            CData(G).Sei += Int(CData(G).Sei * (KouteiLV / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "的活跃特别关注！"
                        ElseIf G = 0 OrElse CData(G).Matai <> 0 Then
                            Ibento.help.Text &= "但是这次没有什么特别值得注意的勇学生呢"
                        End If
                    End If

                Case 10
                    If GG(12) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 2000
                        Ibento.help.Text &= "参加了校内竞走大赛"
                        G10 = 1
                        Do
                            If CData(G10).Gakunen <> 0 Then
                                ' The Syuu pair gets triple rates and the Syun pair double.
                                CData(G10).SyuuS += Int(CData(G10).SyuuS * ((KouteiLV * 3) / 2000))
                                CData(G10).Syuu += Int(CData(G10).Syuu * ((KouteiLV * 3) / 1500))
                                CData(G10).SyunS += Int(CData(G10).SyunS * ((KouteiLV * 2) / 2000))
                                CData(G10).Syun += Int(CData(G10).Syun * ((KouteiLV * 2) / 1500))
                                CData(G10).Sei += Int(CData(G10).Sei * (KouteiLV / 1500))
                                CData(G10).SeiS += CData(G10).KinS + CData(G10).SyuuS + CData(G10).MaS
                                If CData(G10).Syun > CData(G10).SyunS Then CData(G10).Syun = CData(G10).SyunS
                                If CData(G10).Syuu > CData(G10).SyuuS Then CData(G10).Syuu = CData(G10).SyuuS
                                If CData(G10).Sei > CData(G10).SeiS Then CData(G10).Sei = CData(G10).SeiS
                                CData(G10).Sainou = (CData(G10).KinS - CData(G10).Kin) + (CData(G10).SyunS - CData(G10).Syun) + (CData(G10).SyuuS - CData(G10).Syuu) + (CData(G10).MaS - CData(G10).Ma) + (CData(G10).EisyoS - CData(G10).Eisyo)
                                CData(G10).SainouM = CData(G10).Sainou
                            End If
                            G10 += 1
                        Loop While G10 < SyukuLV * 20
                        G = RGSelect()
                        ' Jitai marks this award with the year in the same way Butai and Matai do.
                        If G <> 0 AndAlso CData(G).Jitai = 0 Then
                            CData(G).Jitai = Val(MainForm.Nen.Text)
                            CData(G).SyuuS += Int(CData(G).SyuuS * (KouteiLV / 200))
                            CData(G).SyunS += Int(CData(G).SyunS * (KouteiLV / 200))
                            CData(G).Sei += Int(CData(G).Sei * (KouteiLV / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "的活跃特别关注！"
                        ElseIf G = 0 OrElse CData(G).Jitai <> 0 Then
                            Ibento.help.Text &= "但是这次没有什么特别值得注意的勇学生呢"
                        End If
                    End If

                Case 11
                    If GG(13) = True Then
                        ' At KouteiLV 2 this block adds 4 * 6000 = 24000.
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 6000
                        Ibento.help.Text &= "进行勇猛学生联合大会"
                        I = 0
                        ' There are ten independent draws. A student drawn twice is awarded only
                        ' once, because the first award sets Gakutai and the second draw then
                        ' fails the test; between 0 and 10 students can be chosen.
                        For G11 = 0 To 9
                            G = RGSelect()
                            If G <> 0 AndAlso CData(G).Gakutai = 0 Then
                                CData(G).Gakutai = Val(MainForm.Nen.Text)
                                ' All five maxima grow by KouteiLV*3/200 and all current values by
                                ' KouteiLV*3/150; the six caps below then run together.
                                CData(G).KinS += Int(CData(G).KinS * ((KouteiLV * 3) / 200))
                                CData(G).Kin += Int(CData(G).Kin * ((KouteiLV * 3) / 150))
                                CData(G).SyunS += Int(CData(G).SyunS * ((KouteiLV * 3) / 200))
                                CData(G).Syun += Int(CData(G).Syun * ((KouteiLV * 3) / 150))
                                CData(G).SyuuS += Int(CData(G).SyuuS * ((KouteiLV * 3) / 200))
                                CData(G).Syuu += Int(CData(G).Syuu * ((KouteiLV * 3) / 150))
                                CData(G).MaS += Int(CData(G).MaS * ((KouteiLV * 3) / 200))
                                CData(G).Ma += Int(CData(G).Ma * ((KouteiLV * 3) / 150))
                                CData(G).EisyoS += Int(CData(G).EisyoS * ((KouteiLV * 3) / 200))
                                CData(G).Eisyo += Int(CData(G).Eisyo * ((KouteiLV * 3) / 150))
                                CData(G).Sei += Int(CData(G).Sei * ((KouteiLV * 3) / 150))
                                CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                                If CData(G).Kin > CData(G).KinS Then CData(G).Kin = CData(G).KinS
                                If CData(G).Syun > CData(G).SyunS Then CData(G).Syun = CData(G).SyunS
                                If CData(G).Syuu > CData(G).SyuuS Then CData(G).Syuu = CData(G).SyuuS
                                If CData(G).Ma > CData(G).MaS Then CData(G).Ma = CData(G).MaS
                                If CData(G).Eisyo > CData(G).EisyoS Then CData(G).Eisyo = CData(G).EisyoS
                                If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                                CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                                CData(G).SainouM = CData(G).Sainou
                                Ibento.help.Text &= CData(G).Name & "被这次勇猛勇学生联合大会选上了！"
                                I += 1
                            End If
                        Next
                        ' The fallback message appears only when none of the ten draws gave an
                        ' award.
                        If I = 0 Then
                            Ibento.help.Text &= "但是这次我校谁也没有选拨出来…"
                        End If
                    End If

                Case 0
                    If GG(14) = True Then
                        ' This block has the largest cost multiplier in the method: at KouteiLV 2
                        ' it adds 4 * 8000 = 32000.
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 8000
                        Ibento.help.Text &= "进行了現役選抜対学生選抜"
                        G = RGSelect()
                        ' Taiketu is a year-valued one-time marker, like Kaityo.
                        If G <> 0 AndAlso CData(G).Taiketu = 0 Then
                            CData(G).Taiketu = Val(MainForm.Nen.Text)
                            ' This award uses the strongest multiplier, KouteiLV*5. For example,
                            ' at KouteiLV 2, KinS 400 gains Int(400 * 10/200) = 20 and Kin 300
                            ' gains Int(300 * 10/150) = 20, with Kin then capped at the new KinS.
                            CData(G).KinS += Int(CData(G).KinS * ((KouteiLV * 5) / 200))
                            CData(G).Kin += Int(CData(G).Kin * ((KouteiLV * 5) / 150))
                            If CData(G).Kin > CData(G).KinS Then CData(G).Kin = CData(G).KinS
                            CData(G).SyunS += Int(CData(G).SyunS * ((KouteiLV * 5) / 200))
                            CData(G).Syun += Int(CData(G).Syun * ((KouteiLV * 5) / 150))
                            If CData(G).Syun > CData(G).SyunS Then CData(G).Syun = CData(G).SyunS
                            CData(G).SyuuS += Int(CData(G).SyuuS * ((KouteiLV * 5) / 200))
                            CData(G).Syuu += Int(CData(G).Syuu * ((KouteiLV * 5) / 150))
                            If CData(G).Syuu > CData(G).SyuuS Then CData(G).Syuu = CData(G).SyuuS
                            CData(G).MaS += Int(CData(G).MaS * ((KouteiLV * 5) / 200))
                            CData(G).Ma += Int(CData(G).Ma * ((KouteiLV * 5) / 150))
                            If CData(G).Ma > CData(G).MaS Then CData(G).Ma = CData(G).MaS
                            CData(G).EisyoS += Int(CData(G).EisyoS * ((KouteiLV * 5) / 200))
                            CData(G).Eisyo += Int(CData(G).Eisyo * ((KouteiLV * 5) / 150))
                            If CData(G).Eisyo > CData(G).EisyoS Then CData(G).Eisyo = CData(G).EisyoS
                            CData(G).Sei += Int(CData(G).Sei * ((KouteiLV * 5) / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "从学生中被选拔出来！"
                        ElseIf G = 0 OrElse CData(G).Taiketu <> 0 Then
                            Ibento.help.Text &= "但是这次我校谁也没有选拨出来…"
                        End If
                    End If

                    ' This block runs after the Taiketu block in the same month, whether or not
                    ' that block ran or gave an award.
                    If GG(15) = True Then
                        Ibento.Sisyutu.Text = Val(Ibento.Sisyutu.Text) + (KouteiLV ^ 2) * 3000
                        Ibento.help.Text &= "进行了期末考试"
                        G13 = 1
                        Do
                            If CData(G13).Gakunen <> 0 Then
                                ' All maxima grow at KouteiLV*2/2000 and Sei at KouteiLV*2/1500,
                                ' so headroom and Sainou rise for every pair.
                                CData(G13).KinS += Int(CData(G13).KinS * ((KouteiLV * 2) / 2000))
                                CData(G13).SyunS += Int(CData(G13).SyunS * ((KouteiLV * 2) / 2000))
                                CData(G13).SyuuS += Int(CData(G13).SyuuS * ((KouteiLV * 2) / 2000))
                                CData(G13).MaS += Int(CData(G13).MaS * ((KouteiLV * 2) / 2000))
                                CData(G13).EisyoS += Int(CData(G13).EisyoS * ((KouteiLV * 2) / 2000))
                                CData(G13).Sei += Int(CData(G13).Sei * ((KouteiLV * 2) / 1500))
                                CData(G13).SeiS += CData(G13).KinS + CData(G13).SyuuS + CData(G13).MaS
                                If CData(G13).Sei > CData(G13).SeiS Then CData(G13).Sei = CData(G13).SeiS
                                CData(G13).Sainou = (CData(G13).KinS - CData(G13).Kin) + (CData(G13).SyunS - CData(G13).Syun) + (CData(G13).SyuuS - CData(G13).Syuu) + (CData(G13).MaS - CData(G13).Ma) + (CData(G13).EisyoS - CData(G13).Eisyo)
                                CData(G13).SainouM = CData(G13).Sainou
                            End If
                            G13 += 1
                        Loop While G13 < SyukuLV * 20
                        G = RGSelect()
                        ' This uses the same Siken flag as the Case 7 award, so it can go only to
                        ' a student who has never been marked. A picked student who is already
                        ' marked gets no bonus and no message.
                        If G <> 0 AndAlso CData(G).Siken = False Then
                            CData(G).Siken = True
                            ' These bonus rates match the Case 7 award, so whichever of the two
                            ' awards a student receives, the gains are the same.
                            CData(G).MaS += Int(CData(G).MaS * (KouteiLV / 200))
                            CData(G).EisyoS += Int(CData(G).EisyoS * (KouteiLV / 200))
                            CData(G).Sei += Int(CData(G).Sei * (KouteiLV / 150))
                            CData(G).SeiS += CData(G).KinS + CData(G).SyuuS + CData(G).MaS
                            If CData(G).Sei > CData(G).SeiS Then CData(G).Sei = CData(G).SeiS
                            CData(G).Sainou = (CData(G).KinS - CData(G).Kin) + (CData(G).SyunS - CData(G).Syun) + (CData(G).SyuuS - CData(G).Syuu) + (CData(G).MaS - CData(G).Ma) + (CData(G).EisyoS - CData(G).Eisyo)
                            CData(G).SainouM = CData(G).Sainou
                            Ibento.help.Text &= CData(G).Name & "得到了相当骄人的成绩呢"
                        End If
                    End If

            End Select
        End If
    End Sub
End Class
