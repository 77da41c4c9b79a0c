''' <summary>The main menu's entries, reached by hovering a main label and clicking.</summary>
Public Class MenuTests
    <Fact>
    Public Sub EachEntryOpensItsScreen()
        Ui.Run(Sub()
                   NewGame()
                   Dim M = F.MainForm
                   ' The screens are fetched through lambdas, so each form is looked up only when
                   ' its entry is checked.
                   Dim Screens As New List(Of Tuple(Of Label, String, Func(Of Form))) From {
                       Tuple.Create(M.syutugeki, "探索部队编成", CType(Function() F.Hensei, Func(Of Form))),
                       Tuple.Create(M.syutugeki, "补助部队编成", CType(Function() F.Subhensei, Func(Of Form))),
                       Tuple.Create(M.syutugeki, "紧急看护派遣", CType(Function() F.Kango, Func(Of Form))),
                       Tuple.Create(M.Jinji, "新勇者探索", CType(Function() F.Sinyusya, Func(Of Form))),
                       Tuple.Create(M.Jinji, "留学要请", CType(Function() F.Ryugaku, Func(Of Form))),
                       Tuple.Create(M.Jinji, "教师任免", CType(Function() F.Kyosi, Func(Of Form))),
                       Tuple.Create(M.Jinji, "战力外通告", CType(Function() F.Intai, Func(Of Form))),
                       Tuple.Create(M.Gakko, "学校行事设置", CType(Function() F.Gyouji, Func(Of Form))),
                       Tuple.Create(M.Gakko, "施设扩张", CType(Function() F.Sisetu, Func(Of Form))),
                       Tuple.Create(M.Gakko, "学校评価详细", CType(Function() F.GakuhyoS, Func(Of Form))),
                       Tuple.Create(M.Gaiko, "援助金检讨", CType(Function() F.Enjyo, Func(Of Form))),
                       Tuple.Create(M.Gaiko, "他国要请一览", CType(Function() F.Tyousei, Func(Of Form))),
                       Tuple.Create(M.Gaiko, "勇者情报一览", CType(Function() F.Comeran, Func(Of Form))),
                       Tuple.Create(M.Gaiko, "勇者记录阅览", CType(Function() F.Kiroku, Func(Of Form)))}
                   For Each S In Screens
                       Menu(S.Item1, S.Item2)
                       ' Each entry must show its screen and hide the main screen. The screen is
                       ' then hidden and the main screen shown again, so the next entry starts
                       ' from the main screen.
                       Assert.True(S.Item3.Invoke().Visible, S.Item2)
                       Assert.False(M.Visible, S.Item2)
                       S.Item3.Invoke().Hide()
                       M.Show()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FormationTakesTheFirstFreeParty()
        Ui.Run(Sub()
                   NewGame()
                   ' A party with Kaiso set counts as out, so with party 0 on level 3 the
                   ' formation must go to party 1.
                   PTData(0).Kaiso = 3
                   Menu(F.MainForm.syutugeki, "探索部队编成")
                   Assert.Equal(1, PTNO)
                   Assert.True(F.Hensei.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FormationWithAllPartiesOutSaysSo()
        Ui.Run(Sub()
                   NewGame()
                   For i = 0 To 4
                       ' Kaiso 1 on all five parties, 0 to 4, leaves none free. The entry must
                       ' then say so once and stay on the main screen.
                       PTData(i).Kaiso = 1
                   Next
                   Said.Clear()
                   ' Answering supplies OK for the message box, so the test does not stop on it.
                   Answering(Sub() Menu(F.MainForm.syutugeki, "探索部队编成"), DialogResult.OK)
                   Assert.Single(Said)
                   Assert.False(F.Hensei.Visible)
                   Assert.True(F.MainForm.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RescueRequestNeedsAWipedOutParty()
        Ui.Run(Sub()
                   NewGame()
                   ' With no 全灭中 party, the request must leave KinKyu false. Once party 2 is
                   ' marked 全灭中, the same entry sets it.
                   Answering(Sub() Menu(F.MainForm.syutugeki, "紧急救助要请"), DialogResult.OK)
                   Assert.False(KinKyu)
                   PTData(2).Act = "全灭中"
                   Answering(Sub() Menu(F.MainForm.syutugeki, "紧急救助要请"), DialogResult.OK)
                   Assert.True(KinKyu)
               End Sub)
    End Sub

    <Fact>
    Public Sub NursingRequestNeedsAHurtHero()
        Ui.Run(Sub()
                   NewGame()
                   Answering(Sub() Menu(F.MainForm.syutugeki, "紧急看护要请"), DialogResult.OK)
                   Assert.False(KinKan)
                   ' Only a hero with States2 重伤 lets the nursing request set KinKan.
                   CData(7).States2 = "重伤"
                   Answering(Sub() Menu(F.MainForm.syutugeki, "紧急看护要请"), DialogResult.OK)
                   Assert.True(KinKan)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExplorationStateTakesWithdrawalOrdersAndGoesBack()
        Ui.Run(Sub()
                   NewGame()
                   SendParty()
                   Menu(F.MainForm.Gaiko, "探索状态核实")
                   Dim D = F.danjyon
                   Assert.True(D.Visible)
                   ' Opened from the menu, Kakunin reads 返回, so clicking it only goes back and
                   ' does not end a month.
                   Assert.Equal("返回", D.Kakunin.Text)
                   Assert.True(D.Bu1Panel.Visible)
                   Assert.False(D.Bu2Panel.Visible)
                   ' Clicking the party's label after setting Kaiso to 4 must store 4 as the
                   ' withdrawal level in Owarikai.
                   PTData(0).Kaiso = 4
                   Answering(Sub() Click(D.Bulabel1), DialogResult.OK)
                   Assert.Equal(4, PTData(0).Owarikai)
                   Click(D.Kakunin)
                   Assert.True(F.MainForm.Visible)
                   Assert.False(D.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChosenMusicIsKeptAndSaved()
        Ui.Run(Sub()
                   Try
                       NewGame()
                       F.MainForm.MidiSC.SelectedItem = "在日照的森林（妖精国之曲）"
                       Assert.Equal("forest4.mid", BGMName)
                       ' Both OK and Yes are supplied for the dialogs the save raises.
                       Answering(Sub() Click(F.MainForm.Save), DialogResult.OK, DialogResult.Yes)
                       ' The chosen file name is stored as the second line of dat.txt, at index 1.
                       Assert.Equal("forest4.mid", IO.File.ReadAllLines(IO.Path.Combine(DataDir, "dat.txt"))(1))
                       F.MainForm.MidiSC.SelectedItem = "无"
                       Assert.Equal("", BGMName)
                   Finally
                       ' Finally removes the save even if an assert fails.
                       If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainScreenClosesTheTitle()
        Ui.Run(Sub()
                   NewGame()
                   Dim Title = F.Title
                   ' Closing the main screen is expected to dispose the title form as well.
                   F.MainForm.Close()
                   Assert.True(Title.IsDisposed)
               End Sub)
    End Sub
End Class
