''' <summary>外交・情报 screens: aid, other nations' requests, the hero list, the records.</summary>
Public Class DiplomacyTests
    <Fact>
    Public Sub TickedAidIsAddedAndPaid()
        Ui.Run(Sub()
                   NewGame()
                   ' Menu opens an entry by its label and its text, so the test reaches the screen
                   ' the way a player would.
                   Menu(F.MainForm.Gaiko, "援助金检讨")
                   Dim E = F.Enjyo
                   E.Yenjyo.Checked = True
                   ' The aid sum is read from the checkbox's own text, and ticking the box is
                   ' expected to carry the same sum into EnjyoK.
                   Dim Aid = Val(E.Yenjyo.Text)
                   Assert.Equal(Aid, Val(E.EnjyoK.Text))
                   Click(E.Ryosyo)
                   PlayMonth()
                   Assert.Contains("给妖精国援助金" & Aid, F.Ibento.help.Text)
                   ' Spending is expected to be the upkeep plus the aid: an Ijihi of 1000 with aid
                   ' of 300 must show 1300 in Sisyutu.
                   Assert.Equal(Val(F.MainForm.Ijihi.Text) + Aid, Val(F.Ibento.Sisyutu.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub OtherNationsRequestsAreListed()
        Ui.Run(Sub()
                   NewGame()
                   ' Only these two requests are set, so only the KyouY, KyouKY and KanYouS labels
                   ' may differ, and every other label must read 无.
                   KinKyuT(1, 0) = 3
                   KinKanT(3) = True
                   Menu(F.MainForm.Gaiko, "他国要请一览")
                   Dim T = F.Tyousei
                   Assert.Equal("有", T.KyouY.Text)
                   Assert.Equal("3", T.KyouKY.Text)
                   Assert.Equal("有", T.KanYouS.Text)
                   Assert.All({T.KyouN, T.KyouR, T.KyouS, T.KyouM, T.KanYouN, T.KanYouY, T.KanYouR, T.KanYouM}, Sub(L) Assert.Equal("无", L.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub HeroListSortsAndComments()
        Ui.Run(Sub()
                   NewGame()
                   ' Every stat of hero 5 except Sei is raised a hundredfold, so that hero earns
                   ' the comment checked at the end.
                   CData(5).Kin *= 100 : CData(5).Syun *= 100 : CData(5).Syuu *= 100 : CData(5).Ma *= 100 : CData(5).Eisyo *= 100
                   Menu(F.MainForm.Gaiko, "勇者情报一览")
                   Dim C = F.Comeran
                   Dim Heroes = Enumerable.Range(1, 10).Select(Function(i) CData(i).Name).ToList()
                   ' Sorting both sides first checks only that every hero is listed. After the
                   ' click on column 0, the list's own order must match the current culture's
                   ' ordering of the names.
                   Assert.Equal(Heroes.OrderBy(Function(n) n), Names(C.Clist).OrderBy(Function(n) n))
                   Raise(C.Clist, "OnColumnClick", New ColumnClickEventArgs(0))
                   Assert.Equal(Heroes.OrderBy(Function(n) n, StringComparer.CurrentCulture), Names(C.Clist))
                   SelectHero(C.Clist, 5)
                   Assert.StartsWith("各项能力优秀，可以说是我国的骄傲的勇者！", C.help.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecordsShowTheMonthsWinsAndBestChest()
        Ui.Run(Sub()
                   DanjyonTests.Depart(1)
                   Dim Team = DanjyonTests.Members(0)
                   RunClock()
                   ' Each member keeps the deepest floor he has reached; the party starts on floor 1.
                   Dim Deepest = Math.Max(1, Team.Max(Function(m) CData(m).Saisin))
                   Dim Log = F.danjyon.Bu1helpS.Text
                   ' Matches are counted by the characters they remove. A log holding three 战斗胜利！
                   ' loses 15 characters, and 15 \ 5 gives 3.
                   Dim Wins = (Log.Length - Log.Replace("战斗胜利！", "").Length) \ "战斗胜利！".Length
                   Assert.True(Wins > 0)
                   Click(F.danjyon.Kakunin)
                   Click(F.Ibento.Ryosyo)
                   ' A recruiting screen may come up after the report, and closing it with Kanryo
                   ' brings the test back to the main screen.
                   If F.Kanyu.Visible Then Answering(Sub() Click(F.Kanyu.Kanryo), DialogResult.OK)
                   Menu(F.MainForm.Gaiko, "勇者记录阅览")
                   Assert.True(F.Kiroku.Visible)
                   Assert.Equal(Wins, Val(F.Kiroku.GetWins.Text))
                   ' A chest is one search in ten: the best chest is checked against what the month found.
                   If Log.Contains("宝箱打开中") Then
                       ' The upper bound grows with the deepest floor: with Deepest 3 the best
                       ' chest may hold at most 3 * 1500 + 5000 = 9500.
                       Assert.InRange(Val(F.Kiroku.SaidaiSikin.Text), 1, Deepest * 1500 + 5000)
                   Else
                       Assert.Equal(0, Val(F.Kiroku.SaidaiSikin.Text))
                   End If
               End Sub)
    End Sub
End Class
