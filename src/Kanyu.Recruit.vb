' Turns the candidates selected in the Clist list view into members of the CData table when Ryosyo
' is clicked, handling one selected row per pass. Each pass claims the first CData slot with an
' empty Name. It copies the row's name, base stats and three skill texts, resets the other fields,
' and adds a bonus to five stats. The bonus is built from race-specific rate fields, a random
' divisor and random draws, then reshaped by the row's status. The W text box counts members
' against the WM limit, Kiroku holds running tallies, and the LCC list, which keeps six entries
' per Clist row, is trimmed in step with Clist.
Partial Public Class Kanyu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens without a selection. The For bound is read once at the start, and each pass
    ''' removes the row it used, so SelectedItems(0) is always the next unprocessed selected row.
    ''' </summary>
    Private Sub Ryosyo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ryosyo.Click
        If Clist.SelectedItems.Count = 0 Then Exit Sub

        Dim i, k, n, u As Integer
        Dim buf As Long
        Dim danal As Boolean
        ' r is created on the first pass and reused for later passes of the same click; it is
        ' separate from the Rnd generator that Randomize reseeds.
        Dim r As Random

        For i = 0 To Clist.SelectedItems.Count - 1
            ' The cap is checked before each recruit, so a batch can be partly accepted. With WM
            ' 10 and W 9, the first row gets in and W becomes 10; the second pass then shows the
            ' message and stops, leaving the remaining rows in the list.
            If Val(WM.Text) <= Val(W.Text) Then
                MsgBox("不能让以上勇者加入", , "勇者的限界")
                Exit Sub
            End If

            ' Confirmation is asked only on the first pass, and Cancel leaves before anything
            ' changes. The cap message above can still appear before it.
            If i < 1 Then
                If MsgBox("当真要选择这些勇者加入我国？", MsgBoxStyle.OkCancel, "勇者加入了承核实") = MsgBoxResult.Ok Then
                Else
                    Exit Sub
                End If
            End If

            My.Computer.Audio.Play(FolderName & "cursor33.wav")

            Kiroku.GetSyozoku.Text = Val(Kiroku.GetSyozoku.Text) + 1

            ' The search starts at index 1, so slot 0 is never filled here. The loop has no upper
            ' bound, so some slot from 1 on must have an empty Name.
            k = 1 'データの空き番号を探す
            danal = False
            Do
                If CData(k).Name = "" Then
                    danal = True
                Else
                    k = k + 1
                End If
            Loop Until danal = True

            CData(k).Name = Clist.SelectedItems(0).SubItems(0).Text
            CData(k).NO = k
            CData(k).States2 = "健康"
            CData(k).MentalH = False
            ' Kaisi records the year currently shown on MainForm.Nen.
            CData(k).Kaisi = Int(MainForm.Nen.Text)
            CData(k).Kaityo = 0
            CData(k).Banana = False
            CData(k).Makura = False
            CData(k).Bibiri = False
            CData(k).Siken = False
            CData(k).Butai = 0
            CData(k).Matai = 0
            CData(k).Jitai = 0
            CData(k).Gakutai = 0
            CData(k).Taiketu = 0
            CData(k).KanKuni = ""
            CData(k).KanTurn = 0
            CData(k).KanKikan = False
            CData(k).RyuKuni = ""
            CData(k).RyuKikan = False
            CData(k).Touha = 0
            CData(k).Saisin = 0
            CData(k).Jitudou = 0
            CData(k).Kyounen = 0
            CData(k).Kyuunen = 0
            CData(k).Yuunen = 0

            ' Columns 3 to 8 hold the six base stats as numeric text; CLng throws if a cell is not
            ' a number.
            CData(k).Kin = CLng(Clist.SelectedItems(0).SubItems(3).Text)
            CData(k).Syun = CLng(Clist.SelectedItems(0).SubItems(4).Text)
            CData(k).Syuu = CLng(Clist.SelectedItems(0).SubItems(5).Text)
            CData(k).Ma = CLng(Clist.SelectedItems(0).SubItems(6).Text)
            CData(k).Eisyo = CLng(Clist.SelectedItems(0).SubItems(7).Text)
            CData(k).Sei = CLng(Clist.SelectedItems(0).SubItems(8).Text)

            ' Each removal at the same position shifts the following entries down, so six removals
            ' delete the row's whole block: row index 2 removes LCC entries 12 to 17. This must
            ' run before the row leaves Clist at the end of the pass, while Index still gives its
            ' old position.
            For u = 0 To 5
                LCC.RemoveAt(Clist.SelectedItems(0).Index * 6)
            Next

            CData(k).SK1 = Clist.SelectedItems(0).SubItems(9).Text
            CData(k).SK2 = Clist.SelectedItems(0).SubItems(10).Text
            CData(k).SK3 = Clist.SelectedItems(0).SubItems(11).Text

            ' Holds the bonuses for Kin, Syun, Syuu, Ma and Eisyo in that order. The array is
            ' allocated afresh as zeros each pass, so an unmatched race leaves all five at 0 and
            ' Syuzoku and Seityo untouched.
            Dim d(4) As Long
            If r Is Nothing Then r = New Random()
            ' n lies in 50 to 99 because the upper bound of Next is exclusive; every rate value
            ' below is divided by it.
            n = r.Next(50, 100)
            ' Column 2 names the race. Every case follows one pattern with its own Meisei, GKinri,
            ' GTangaku, GMari, Busouhyou and Majyutuhyou values. The cases differ in the Seityo
            ' range and in which stats get an extra share of Meisei.
            Select Case Clist.SelectedItems(0).SubItems(2).Text
                Case "人间"
                    CData(k).Syuzoku = "人间"

                    ' Int(5 * Rnd() + 1) gives 1 to 5.
                    CData(k).Seityo = CInt(Int((5 * Rnd()) + 1))

                    ' Reseeds the Rnd generator from the system timer; r is not affected.
                    Randomize()

                    ' buf is drawn between a tenth and a fifth of Meisei: with MeiseiN 100,
                    ' r.Next(10, 20) gives 10 to 19. It is the shared base of all five bonuses.
                    buf = MeiseiN
                    buf = r.Next(CInt(buf / 10), CInt(buf / 5))
                    ' Each bonus is buf plus a rate term, minus a random amount. The rate term is
                    ' two rate values divided by n and averaged, or a single one. The random
                    ' amount runs from 1 up to about half of Meisei plus that term, so a bonus can
                    ' come out negative. Humans add Meisei/5 to all five bonuses.
                    d(0) = Val(buf) + Int(((Val(GKinriN) / n) + (Val(BusouhyouN) / n)) / 2) - CLng(Int((Val(MeiseiN) + Int((Val(GKinriN) / n) + (Val(BusouhyouN) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiN) / 5)
                    d(1) = Val(buf) + Int(((Val(GKinriN) / n) + Val(GTangakuN)) / 2) - CLng(Int((Val(MeiseiN) + Int((Val(GKinriN) / n) + (Val(GTangakuN) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiN) / 5)
                    d(2) = Val(buf) + Val(GTangakuN) / n - CLng(Int((Val(MeiseiN) + (Val(GTangakuN) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiN) / 5)
                    d(3) = Val(buf) + Val(GMariN) / n - CLng(Int((Val(MeiseiN) + (Val(GMariN) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiN) / 5)
                    d(4) = Val(buf) + Int(((Val(GMariN) / n) + Val(MajyutuhyouN) / n) / 2) - CLng(Int((Val(MeiseiN) + Int((Val(GMariN) / n) + (Val(MajyutuhyouN) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiN) / 5)

                Case "妖精"
                    CData(k).Syuzoku = "妖精"

                    ' Fairies get Seityo 1 to 3 and add Meisei/2 to the Syun and Syuu bonuses
                    ' only.
                    CData(k).Seityo = CInt(Int((3 * Rnd()) + 1))

                    Randomize()

                    buf = MeiseiY
                    buf = r.Next(CInt(buf / 10), CInt(buf / 5))
                    d(0) = Val(buf) + Int(((Val(GKinriY) / n) + (Val(BusouhyouY) / n)) / 2) - CLng(Int((Val(MeiseiY) + Int((Val(GKinriY) / n) + (Val(BusouhyouY) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1)
                    d(1) = Val(buf) + Int(((Val(GKinriY) / n) + (Val(GTangakuY) / n)) / 2) - CLng(Int((Val(MeiseiY) + Int((Val(GKinriY) / n) + (Val(GTangakuY) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiY) / 2)
                    d(2) = Val(buf) + Val(GTangakuY) / n - CLng(Int((Val(MeiseiY) + (Val(GTangakuY) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiY) / 2)
                    d(3) = Val(buf) + Val(GMariY) / n - CLng(Int((Val(MeiseiY) + (Val(GMariY) / n)) / 2 - 1 + 1) * Rnd() + 1)
                    d(4) = Val(buf) + Int(((Val(GMariY) / n) + Val(MajyutuhyouY) / n) / 2) - CLng(Int((Val(MeiseiY) + Int((Val(GMariY) / n) + (Val(MajyutuhyouY) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1)

                Case "龙人"
                    CData(k).Syuzoku = "龙人"

                    ' Seityo 1 to 2; Meisei/2 is added to the Kin and Syun bonuses only.
                    CData(k).Seityo = CInt(Int((2 * Rnd()) + 1))

                    Randomize()

                    buf = MeiseiR
                    buf = r.Next(CInt(buf / 10), CInt(buf / 5))
                    d(0) = Val(buf) + Int(((Val(GKinriR) / n) + (Val(BusouhyouR) / n)) / 2) - CLng(Int((Val(MeiseiR) + Int((Val(GKinriR) / n) + (Val(BusouhyouR) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiR) / 2)
                    d(1) = Val(buf) + Int(((Val(GKinriR) / n) + (Val(GTangakuR) / n)) / 2) - CLng(Int((Val(MeiseiR) + Int((Val(GKinriR) / n) + (Val(GTangakuR) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiR) / 2)
                    d(2) = Val(buf) + Val(GTangakuR) / n - CLng(Int((Val(MeiseiR) + (Val(GTangakuR) / n)) / 2 - 1 + 1) * Rnd() + 1)
                    d(3) = Val(buf) + Val(GMariR) / n - CLng(Int((Val(MeiseiR) + (Val(GMariR) / n)) / 2 - 1 + 1) * Rnd() + 1)
                    d(4) = Val(buf) + Int(((Val(GMariR) / n) + Val(MajyutuhyouR) / n) / 2) - CLng(Int((Val(MeiseiR) + Int((Val(GMariR) / n) + (Val(MajyutuhyouR) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1)

                Case "神龙"
                    CData(k).Syuzoku = "神龙"

                    ' Seityo 4 to 5; Meisei/2 is added to the Ma and Eisyo bonuses only.
                    CData(k).Seityo = CInt(Int((2 * Rnd()) + 4))

                    Randomize()

                    buf = MeiseiS
                    buf = r.Next(CInt(buf / 10), CInt(buf / 5))
                    d(0) = Val(buf) + Int(((Val(GKinriS) / n) + (Val(BusouhyouS) / n)) / 2) - CLng(Int((Val(MeiseiS) + Int((Val(GKinriS) / n) + (Val(BusouhyouS) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1)
                    d(1) = Val(buf) + Int(((Val(GKinriS) / n) + (Val(GTangakuS) / n)) / 2) - CLng(Int((Val(MeiseiS) + Int((Val(GKinriS) / n) + (Val(GTangakuS) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1)
                    d(2) = Val(buf) + Val(GTangakuS) / n - CLng(Int((Val(MeiseiS) + (Val(GTangakuS) / n)) / 2 - 1 + 1) * Rnd() + 1)
                    d(3) = Val(buf) + Val(GMariS) / n - CLng(Int((Val(MeiseiS) + (Val(GMariS) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiS) / 2)
                    d(4) = Val(buf) + Int(((Val(GMariS) / n) + Val(MajyutuhyouS) / n) / 2) - CLng(Int((Val(MeiseiS) + Int((Val(GMariS) / n) + (Val(MajyutuhyouS) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiS) / 2)

                Case "魔人"
                    CData(k).Syuzoku = "魔人"

                    ' Seityo 3 to 5; like humans, Meisei/5 is added to all five bonuses.
                    CData(k).Seityo = CInt(Int((3 * Rnd()) + 3))

                    Randomize()

                    buf = MeiseiM
                    buf = r.Next(CInt(buf / 10), CInt(buf / 5))
                    d(0) = Val(buf) + Int(((Val(GKinriM) / n) + (Val(BusouhyouM) / n)) / 2) - CLng(Int((Val(MeiseiM) + Int((Val(GKinriM) / n) + (Val(BusouhyouM) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiM) / 5)
                    d(1) = Val(buf) + Int(((Val(GKinriM) / n) + (Val(GTangakuM) / n)) / 2) - CLng(Int((Val(MeiseiM) + Int((Val(GKinriM) / n) + (Val(GTangakuM) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiM) / 5)
                    d(2) = Val(buf) + Val(GTangakuM) / n - CLng(Int((Val(MeiseiM) + (Val(GTangakuM) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiM) / 5)
                    d(3) = Val(buf) + Val(GMariM) / n - CLng(Int((Val(MeiseiM) + (Val(GMariM) / n)) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiM) / 5)
                    d(4) = Val(buf) + Int(((Val(GMariM) / n) + Val(MajyutuhyouM) / n) / 2) - CLng(Int((Val(MeiseiM) + Int((Val(GMariM) / n) + (Val(MajyutuhyouM) / n)) / 2) / 2 - 1 + 1) * Rnd() + 1) + Int(Val(MeiseiM) / 5)
            End Select

            ' Column 1 is the status. It sets States, Gakunen and Keireki and reshapes the race
            ' bonus; an unmatched status leaves States unset and the bonuses unscaled.
            Select Case Clist.SelectedItems(0).SubItems(1).Text
                Case "一年生"
                    Randomize()

                    CData(k).States = "一年生"

                    CData(k).Gakunen = 1
                    CData(k).Keireki = False

                    Kiroku.GetNyugaku.Text = Val(Kiroku.GetNyugaku.Text) + 1 '入学统计

                    ' First-years keep 80% of each bonus, floored. Any bonus under 10, negatives
                    ' included, becomes 250 to 349: a bonus of 11 drops to Int(8.8) = 8 and is
                    ' then replaced.
                    For u = 0 To 4
                        d(u) = Int(d(u) * 0.8)

                        If d(u) < 10 Then
                            d(u) = r.Next(250, 350)
                        End If
                    Next
                Case "勇者新人"
                    Randomize()

                    CData(k).States = "待机中"

                    CData(k).Gakunen = 0
                    CData(k).Keireki = True

                    ' New heroes and veterans share the GetTotyu tally.
                    Kiroku.GetTotyu.Text = Val(Kiroku.GetTotyu.Text) + 1 '出奔统计

                    ' New heroes keep a third of each bonus, floored, and anything under 10
                    ' becomes 100 to 199. For example, 45 gives 15, which is kept, while 27 gives
                    ' 9, which is replaced.
                    For u = 0 To 4
                        d(u) = Int(d(u) / 3)

                        If d(u) < 10 Then
                            d(u) = r.Next(100, 200)
                        End If
                    Next
                Case "勇者老将"
                    Randomize()

                    CData(k).States = "待机中"

                    CData(k).Gakunen = 0
                    CData(k).Keireki = True

                    Kiroku.GetTotyu.Text = Val(Kiroku.GetTotyu.Text) + 1 '出奔统计

                    ' Veterans drop the race bonus entirely, and each of the five becomes 50 to
                    ' 99.
                    For u = 0 To 4
                        d(u) = r.Next(50, 100)
                    Next
                Case "受入留学"
                    Randomize()

                    CData(k).States = "受入留学"

                    CData(k).Gakunen = 1
                    CData(k).Keireki = True

                    ' Exchange students record the KuniL country and bump no Kiroku tally; their
                    ' bonus follows the first-year rule.
                    CData(k).RyuKuni = MainForm.KuniL.Text

                    For u = 0 To 4
                        d(u) = Int(d(u) * 0.8)

                        If d(u) < 10 Then
                            d(u) = r.Next(250, 350)
                        End If
                    Next
            End Select

            ' Each stored S stat is the base stat plus its bonus.
            CData(k).KinS = CData(k).Kin + d(0)
            CData(k).SyunS = CData(k).Syun + d(1)
            CData(k).SyuuS = CData(k).Syuu + d(2)
            CData(k).MaS = CData(k).Ma + d(3)
            CData(k).EisyoS = CData(k).Eisyo + d(4)

            ' SeiS adds the full KinS, SyuuS and MaS values, bonuses included, to Sei; Syun and
            ' Eisyo do not count. Sei 50 with KinS 120, SyuuS 80 and MaS 100 gives 350.
            CData(k).SeiS = CData(k).Sei + Int(CData(k).KinS + CData(k).SyuuS + CData(k).MaS)

            ' Each difference is just the matching bonus, so Sainou is the sum d(0) to d(4), and
            ' SainouM starts at the same value.
            CData(k).Sainou = CData(k).KinS - CData(k).Kin + (CData(k).SyunS - CData(k).Syun) + (CData(k).SyuuS - CData(k).Syuu) + (CData(k).MaS - CData(k).Ma) + (CData(k).EisyoS - CData(k).Eisyo)

            CData(k).SainouM = CData(k).Sainou

            ' Checked against WM at the top of the next pass.
            W.Text = Val(W.Text) + 1

            ' Removing the row moves the next selected row to SelectedItems(0) for the following
            ' pass.
            Clist.Items.RemoveAt(Clist.SelectedItems(0).Index)
        Next
    End Sub
End Class
