''' <summary>The start, a new game, a save and a load, as a player reaches them.</summary>
Public Class StartTests
    <Fact>
    Public Sub TitleLoadsWithNewGameDefaults()
        Ui.Run(Sub()
                   F.Title.Show()
                   ' Showing the title loads the defaults a new game starts from: both facility
                   ' levels at 1 and the first name list entry filled.
                   Assert.Equal(1, SyukuLV)
                   Assert.Equal(1, ImuLV)
                   Assert.False(String.IsNullOrEmpty(Cname(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGameOpensNationsAndReturnGoesBack()
        Ui.Run(Sub()
                   F.Title.Show()
                   Click(F.Title.Newgame)
                   Assert.True(F.Kuni.Visible)
                   Assert.False(F.Title.Visible)
                   ' Label19 is the nation screen's way back, and it must hide that screen again.
                   Click(F.Kuni.Label19)
                   Assert.True(F.Title.Visible)
                   Assert.False(F.Kuni.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartingWithANationShowsTenHeroes()
        Ui.Run(Sub()
                   ' The argument is the name of the nation screen's radio button, not its
                   ' caption.
                   NewGame("youseikoku")
                   Assert.True(F.MainForm.Visible)
                   Assert.Equal("妖精国", F.MainForm.KuniL.Text)
                   For i = 1 To 10
                       Assert.Contains(CData(i).Name, Cname)
                   Next
                   ' Appending "" turns a Nothing name into "", so an unset eleventh slot and an
                   ' empty one both pass.
                   Assert.Equal("", CData(11).Name & "")
                   Assert.Equal("1", F.MainForm.Nen.Text)
                   Assert.Equal("1", F.MainForm.Tuki.Text)
                   Assert.Equal("30000", F.MainForm.SikinLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadWithoutSaveSaysSoAndStays()
        Ui.Run(Sub()
                   ' With the save folder gone, loading has nothing to find.
                   If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   Said.Clear()
                   F.Title.Show()
                   Answering(Sub() Click(F.Title.Loadgame), DialogResult.OK)
                   Assert.Equal({"没有保存的数据:没有发现存档"}, Said)
                   Assert.True(F.Title.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenLoadBringsTheGameBack()
        Ui.Run(Sub()
                   Try
                       NewGame("majinnkoku")
                       Dim Names = Enumerable.Range(1, 10).Select(Function(i) CData(i).Name).ToList()
                       ' Party logs live only on the dungeon screen, so they are filled here to
                       ' prove the save carries them.
                       F.danjyon.Bu4helpS.Text = "party four's log"
                       F.danjyon.Bu5helpS.Text = "party five's log"
                       ' The save asks twice: the first box gets OK, and every box after it gets
                       ' Yes.
                       Answering(Sub() Click(F.MainForm.Save), DialogResult.OK, DialogResult.Yes)
                       For Each Name In {"dat.txt", "dat1.txt", "dat2.txt", "dat3.txt", "dat4.txt", "dat5.txt"}
                           Assert.True(IO.File.Exists(IO.Path.Combine(DataDir, Name)), Name)
                       Next
                       Assert.True(F.MainForm.Visible)

                       ' A different nation and blank logs make sure the values checked below can
                       ' only come from the save.
                       NewGame("ningenkoku")
                       F.danjyon.Bu4helpS.Text = ""
                       F.danjyon.Bu5helpS.Text = ""
                       F.MainForm.Hide()
                       F.Title.Show()
                       Click(F.Title.Loadgame)
                       Assert.True(F.MainForm.Visible)
                       Assert.Equal("魔人国", F.MainForm.KuniL.Text)
                       Assert.Equal("1", F.MainForm.Tuki.Text)
                       ' After loading, the funds variable and its label must agree.
                       Assert.Equal(Sikin.ToString(), F.MainForm.SikinLabel.Text)
                       Assert.Equal(Names, Enumerable.Range(1, 10).Select(Function(i) CData(i).Name).ToList())
                       Assert.Equal("party four's log", F.danjyon.Bu4helpS.Text)
                       Assert.Equal("party five's log", F.danjyon.Bu5helpS.Text)
                   Finally
                       ' Runs even when an assertion fails, so this test's saves never reach the
                       ' tests that run after it.
                       If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   End Try
               End Sub)
    End Sub
End Class
