''' <summary>The month in the dungeon: parties coming home, rescues, the speed buttons, 核实.</summary>
Public Class DanjyonTests
    ''' <summary>
    ''' A new game whose heroes are strong enough to come through the dungeon, Parties of them sent
    ''' out, and the month started: 日程进行, then 开始.
    ''' </summary>
    Friend Shared Sub Depart(ByVal Parties As Integer)
        NewGame()
        ' Only heroes 1 to 10 are scaled, and each stat listed grows a hundredfold, so a Kin of 12
        ' becomes 1200.
        For i = 1 To 10
            CData(i).Kin *= 100 : CData(i).Syun *= 100 : CData(i).Syuu *= 100
            CData(i).Ma *= 100 : CData(i).Eisyo *= 100 : CData(i).Sei *= 100
        Next
        ' Each SendParty call sends out one more party, so Depart(2) leaves parties 0 and 1 out,
        ' which the rescue test needs.
        For P = 1 To Parties
            SendParty()
        Next
        Click(F.MainForm.Sinkou)
        Click(F.danjyon.Kakunin)
        ' Clicking 日程进行 writes save files into DataDir, so the directory is removed here to keep
        ' those files from reaching later tests, which check DataDir for files of their own.
        If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
    End Sub

    ''' <summary>Runs the dungeon's timer, a tick at a time, until Done (at most 3000 ticks).</summary>
    Private Shared Sub TickUntil(ByVal Done As Func(Of Boolean))
        ' Done is checked before each tick, so a condition that already holds costs no tick. After
        ' 3000 ticks the closing Assert fails the test if Done is still false.
        For t = 1 To 3000
            If Done() Then Exit Sub
            ' The bar width is set back to 500 before every tick, so each OnTick starts from the
            ' same width, whatever the previous tick left.
            F.danjyon.KeikaBar.Width = 500
            Raise(F.danjyon.Timer, "OnTick")
        Next
        Assert.True(Done())
    End Sub

    Friend Shared Function Members(ByVal P As Integer) As Integer()
        ' A zero slot is empty and is dropped, so a party of two gives a two-element array in
        ' Zenei1, Zenei2, Tyuei1, Tyuei2, Kouei1, Kouei2 order.
        Return {PTData(P).Zenei1, PTData(P).Zenei2, PTData(P).Tyuei1, PTData(P).Tyuei2, PTData(P).Kouei1, PTData(P).Kouei2}.Where(Function(m) m <> 0).ToArray()
    End Function

    <Fact>
    Public Sub WithdrawingPartyComesHomeWithItsTakings()
        Ui.Run(Sub()
                   Depart(1)
                   Dim Team = Members(0)
                   PTData(0).Act = "撤退中"
                   ' The takings are set to 500 both in PTData and on the SSikin label. Coming
                   ' home must then pay at least 500 into TanSikin, show the same sum as Syunyu,
                   ' and reset SSikin to "0".
                   PTData(0).GetSikin = 500
                   F.danjyon.SSikin.Text = 500
                   ' Kaiso falling to 0 is the sign that the party is home.
                   TickUntil(Function() PTData(0).Kaiso = 0)
                   Assert.All(Team, Sub(m) Assert.Equal("待机中", CData(m).States))
                   Assert.Equal("", PTData(0).Act)
                   Assert.True(Val(F.Ibento.TanSikin.Text) >= 500)
                   Assert.Equal(F.Ibento.TanSikin.Text, F.Ibento.Syunyu.Text)
                   Assert.Equal("0", F.danjyon.SSikin.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecoveryBringsTheWipedOutPartyHomeToo()
        Ui.Run(Sub()
                   Depart(2)
                   Dim Wiped = Members(0)
                   ' Both parties stand on level 2: party 0 is wiped out, and party 1 withdraws
                   ' with ZKaisyu set and Mokuhyo 3. When party 1 reaches home, party 0 is
                   ' expected home too, its members 待机中, and the help text is expected to report
                   ' the rescue of 部队1.
                   PTData(0).Act = "全灭中" : PTData(0).Kaiso = 2
                   PTData(1).Act = "撤退中" : PTData(1).Kaiso = 2
                   PTData(1).Mokuhyo = 3 : PTData(1).ZKaisyu = True
                   TickUntil(Function() PTData(1).Kaiso = 0)
                   Assert.Equal(0, PTData(0).Kaiso)
                   Assert.Equal("", PTData(0).Act)
                   Assert.All(Wiped, Sub(m) Assert.Equal("待机中", CData(m).States))
                   Assert.Contains("救助了全灭的部队1", F.Ibento.help.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecoveryForANationClearsItsRequest()
        Ui.Run(Sub()
                   Depart(1)
                   ' A request of 2 is stored at KinKyuT(2, 0), and the withdrawing party is given
                   ' Mokuhyo 4 with ZKaisyu. Coming home is then expected to zero that request and
                   ' to name 龙人国 in the help text.
                   KinKyuT(2, 0) = 2
                   PTData(0).Act = "撤退中" : PTData(0).Kaiso = 2
                   PTData(0).Mokuhyo = 4 : PTData(0).ZKaisyu = True
                   TickUntil(Function() PTData(0).Kaiso = 0)
                   Assert.Equal(0, KinKyuT(2, 0))
                   Assert.Contains("龙人国", F.Ibento.help.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RescuedPartyIsClearedAtTheMonthEnd()
        Ui.Run(Sub()
                   Depart(1)
                   Dim Team = Members(0)
                   PTData(0).Act = "全灭中"
                   ' KinKyu is set, and every Yuko value is raised to 200, before the month is
                   ' ended with a 全灭中 party still out. That party must then be emptied: no Act, no
                   ' Kaiso, no members and no skill counts.
                   KinKyu = True
                   YukoN = 200 : YukoY = 200 : YukoR = 200 : YukoS = 200 : YukoM = 200
                   ' The button's text is forced to 核实 because the same button only returns to the
                   ' main screen while it reads 返回.
                   F.danjyon.Kakunin.Text = "核实"
                   Click(F.danjyon.Kakunin)
                   Assert.True(F.Ibento.Visible)
                   Assert.Equal("", PTData(0).Act)
                   Assert.Equal(0, PTData(0).Kaiso)
                   Assert.Equal(0, PTData(0).Zenei1)
                   Assert.Equal(0, PTData(0).PTSKKen + PTData(0).PTSKRen + PTData(0).PTSKIryo + PTData(0).PTSKSen)
                   Assert.All(Team, Sub(m) Assert.Equal("待机中", CData(m).States))
               End Sub)
    End Sub

    <Fact>
    Public Sub SpeedButtonsSetTheTimer()
        Ui.Run(Sub()
                   Depart(1)
                   ' Ticking a speed button must set the timer's Interval to that speed straight
                   ' away, with no tick in between.
                   F.danjyon.Speed300.Checked = True
                   Assert.Equal(300, F.danjyon.Timer.Interval)
                   F.danjyon.Speed1000.Checked = True
                   Assert.Equal(1000, F.danjyon.Timer.Interval)
               End Sub)
    End Sub

    <Fact>
    Public Sub AMonthEndsWithTheReportAndTheMainScreen()
        Ui.Run(Sub()
                   Depart(1)
                   ' The bar width is not reset here, and 50 ticks are expected to finish the
                   ' month and turn Kakunin's text to 核实.
                   For t = 1 To 50
                       Raise(F.danjyon.Timer, "OnTick")
                   Next
                   Assert.Equal("核实", F.danjyon.Kakunin.Text)
                   Click(F.danjyon.Kakunin)
                   Assert.True(F.Ibento.Visible)
                   Click(F.Ibento.Ryosyo)
                   Assert.True(F.MainForm.Visible OrElse F.Kanyu.Visible)
                   ' Tuki reading "2" shows that the report moved the game on from the first
                   ' month.
                   Assert.Equal("2", F.MainForm.Tuki.Text)
                   ' The next 日程进行 saves first, each party's log into its own autodat file.
                   F.danjyon.Bu4helpS.Text = "party four's log"
                   ' Parties four and five have no logs of their own here, so text is written into
                   ' their log boxes to be found later in autodat4.txt and autodat5.txt.
                   F.danjyon.Bu5helpS.Text = "party five's log"
                   Click(F.MainForm.Sinkou)
                   Assert.Equal("party four's log", IO.File.ReadAllText(IO.Path.Combine(DataDir, "autodat4.txt")))
                   Assert.Equal("party five's log", IO.File.ReadAllText(IO.Path.Combine(DataDir, "autodat5.txt")))
                   IO.Directory.Delete(DataDir, True)
               End Sub)
    End Sub
End Class
