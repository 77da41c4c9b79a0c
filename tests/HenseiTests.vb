''' <summary>Party formation (探索部队编成), reached from the main menu.</summary>
Public Class HenseiTests
    ''' <summary>
    ''' Every test on this screen starts from a new game and reaches 探索部队编成 through the menu, so
    ''' PTNO starts at party 0.
    ''' </summary>
    Private Shared Sub Open()
        NewGame()
        Menu(F.MainForm.syutugeki, "探索部队编成")
        Assert.True(F.Hensei.Visible)
    End Sub

    <Fact>
    Public Sub HeroesGoIntoEachRowAndComeOut()
        Ui.Run(Sub()
                   Open()
                   Dim H = F.Hensei
                   ' Skills are fixed so the counts can be predicted: heroes 1 and 2 each bring
                   ' one 连击, and hero 3 brings 医療知識.
                   CData(1).SK1 = "连击" : CData(1).SK2 = "" : CData(1).SK3 = ""
                   CData(2).SK1 = "连击" : CData(2).SK2 = "" : CData(2).SK3 = ""
                   CData(3).SK1 = "医療知識" : CData(3).SK2 = "" : CData(3).SK3 = ""
                   SelectHero(H.Clist, 1)
                   Click(H.Z1)
                   Assert.Equal(CData(1).Name, H.Z1.Text)
                   ' With hero 1 alone in the front row, KinBar shows Int((Kin + Syun) / 2), so
                   ' Kin 30 with Syun 21 gives 25. TanBar shows the front row's Int((Syuu + Syun)
                   ' / 4), and MaBar stays 0.
                   Assert.Equal(Int((CData(1).Kin + CData(1).Syun) / 2), Val(H.KinBar.Text))
                   Assert.Equal(Int((CData(1).Syuu + CData(1).Syun) / 4), Val(H.TanBar.Text))
                   Assert.Equal(0, Val(H.MaBar.Text))
                   SelectHero(H.Clist, 2)
                   Click(H.T2)
                   ' A second hero with 连击 raises PTSKRen to 2 and lights SSK2 in Lime.
                   Assert.Equal(2, PTData(0).PTSKRen)
                   Assert.Equal(Drawing.Color.Lime, H.SSK2.ForeColor)
                   SelectHero(H.Clist, 3)
                   Click(H.K1)
                   ' Three heroes are placed, so 7 of the 10 stay in the list.
                   Assert.Equal(7, H.Clist.Items.Count)
                   ' Clicking the filled Z1 again takes hero 1 out. That leaves one 连击 and returns
                   ' hero 1 to the list.
                   Click(H.Z1)
                   Assert.Equal("", H.Z1.Text)
                   Assert.Equal(1, PTData(0).PTSKRen)
                   ' Only hero 2, in the middle row, now feeds KinBar, and the middle row counts
                   ' at a quarter.
                   Assert.Equal(Int((CData(2).Kin + CData(2).Syun) / 4), Val(H.KinBar.Text))
                   Assert.Contains(CData(1).Name, H.Clist.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoFormationTakesTheBestForEachRowAndDisbandingReturnsAll()
        Ui.Run(Sub()
                   Open()
                   Dim H = F.Hensei
                   ' Auto formation is expected to put the hero with the highest Kin + Syun into
                   ' Z1.
                   Dim Best = Enumerable.Range(1, 10).Max(Function(i) CData(i).Kin + CData(i).Syun)
                   Click(H.JidoHen)
                   Dim Z1 = Enumerable.Range(1, 10).First(Function(i) CData(i).Name = H.Z1.Text)
                   Assert.Equal(Best, CData(Z1).Kin + CData(Z1).Syun)
                   Assert.All({H.Z1, H.Z2, H.T1, H.T2, H.K1, H.K2}, Sub(Slot) Assert.NotEqual("", Slot.Text))
                   ' All six slots are filled, so four heroes remain, and Kaisan must put all ten
                   ' back.
                   Assert.Equal(4, H.Clist.Items.Count)
                   Click(H.Kaisan)
                   Assert.All({H.Z1, H.Z2, H.T1, H.T2, H.K1, H.K2}, Sub(Slot) Assert.Equal("", Slot.Text))
                   Assert.Equal(10, H.Clist.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TalentBoxHidesHeroesWithoutTalent()
        Ui.Run(Sub()
                   Open()
                   CData(4).Sainou = 0
                   F.Hensei.SaiC.Checked = True
                   Assert.Equal(9, F.Hensei.Clist.Items.Count)
                   Assert.DoesNotContain(CData(4).Name, F.Hensei.Clist.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
                   ' The box is unticked again, so the shared form does not start the next test
                   ' with heroes hidden.
                   F.Hensei.SaiC.Checked = False
               End Sub)
    End Sub

    <Fact>
    Public Sub ColumnClickSorts()
        Ui.Run(Sub()
                   Open()
                   Raise(F.Hensei.Clist, "OnColumnClick", New ColumnClickEventArgs(8))
                   ' Henkan turns column 8's text into a number. After one click on that column,
                   ' the numbers must already be in descending order.
                   Dim Seis = F.Hensei.Clist.Items.Cast(Of ListViewItem).Select(Function(r) CInt(New FileSorter(Nothing).Henkan(r.SubItems(8).Text))).ToList()
                   Assert.Equal(Seis.OrderByDescending(Function(v) v).ToList(), Seis)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredFormationIsCalledBack()
        Ui.Run(Sub()
                   Try
                       Open()
                       Dim H = F.Hensei
                       Click(H.JidoHen)
                       Dim Slots = {H.Z1.Text, H.Z2.Text, H.T1.Text, H.T2.Text, H.K1.Text, H.K2.Text}
                       ' The slot number typed into HTouroku picks the file name, so slot 3 is
                       ' saved as Hdat3.txt in DataDir.
                       H.HTouroku.Text = "3"
                       Answering(Sub() Click(H.HSave), DialogResult.OK)
                       Assert.True(IO.File.Exists(IO.Path.Combine(DataDir, "Hdat3.txt")))
                       Click(H.Kaisan)
                       ' After Kaisan has emptied every slot, loading slot 3 must restore the same
                       ' six names in the same rows.
                       Answering(Sub() Click(H.HLoad), DialogResult.OK)
                       Assert.Equal(Slots, {H.Z1.Text, H.Z2.Text, H.T1.Text, H.T2.Text, H.K1.Text, H.K2.Text})
                   Finally
                       ' Finally removes the saved file even when an assert fails, so the next
                       ' test does not find an Hdat file.
                       If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmingNeedsSomeoneAndStoresTheParty()
        Ui.Run(Sub()
                   Open()
                   Dim H = F.Hensei
                   Said.Clear()
                   Answering(Sub() Click(H.Henkaku), DialogResult.OK)
                   ' Confirming an empty party must give exactly this one message and must not
                   ' open Sakusen.
                   Assert.Equal({"未编成:部队里一个人都没有"}, Said)
                   Assert.False(F.Sakusen.Visible)
                   SelectHero(H.Clist, 5)
                   Click(H.K2)
                   SelectHero(H.Clist, 6)
                   Click(H.T1)
                   Click(H.Henkaku)
                   Assert.True(F.Sakusen.Visible)
                   ' K2 is stored as Kouei2 and T1 as Tyuei1, by the hero's number.
                   Assert.Equal(5, PTData(0).Kouei2)
                   Assert.Equal(6, PTData(0).Tyuei1)
                   ' Back from Sakusen and confirmed again: the same formation, the same total.
                   Click(F.Sakusen.Modoru)
                   Assert.Equal(CData(5).Name, H.K2.Text)
                   Click(H.Henkaku)
                   ' Confirming twice must not add the Sei values twice: PTSei stays the sum for
                   ' heroes 5 and 6.
                   Assert.Equal(CData(5).Sei + CData(6).Sei, PTData(0).PTSei)
               End Sub)
    End Sub

    <Fact>
    Public Sub SentPartyIsOutAndTheNextFormationIsAnotherParty()
        Ui.Run(Sub()
                   NewGame()
                   SendParty()
                   Assert.True(F.MainForm.Visible)
                   Assert.Equal("探索中", PTData(0).Act)
                   ' The party's first member is marked 任务中 as soon as it is sent.
                   Assert.Equal("任务中", CData(PTData(0).Zenei1).States)
                   Assert.Equal("6", F.MainForm.Ninmu.Text)
                   Menu(F.MainForm.syutugeki, "探索部队编成")
                   ' With party 0 out, the next formation takes party 1. It starts with empty
                   ' slots, only four heroes left to choose from, and zero skill counts.
                   Assert.Equal(1, PTNO)
                   Assert.Equal("", F.Hensei.Z1.Text)
                   Assert.Equal(4, F.Hensei.Clist.Items.Count)
                   Assert.Equal(0, PTData(1).PTSKRen + PTData(1).PTSKKen + PTData(1).PTSKIryo)
               End Sub)
    End Sub
End Class
