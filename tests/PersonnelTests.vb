''' <summary>
''' 人事 and 编成 screens: study abroad, nursing dispatch, support squads,
''' recruiting, teachers, dismissal.
''' </summary>
Public Class PersonnelTests
    <Fact>
    Public Sub StudentSentAbroadLeavesTheList()
        Ui.Run(Sub()
                   NewGame("ningenkoku")
                   ' Only hero 3 is made a student, so the list must hold that one name and
                   ' nothing else.
                   CData(3).States = "一年生"
                   Menu(F.MainForm.Jinji, "留学要请")
                   Dim R = F.Ryugaku
                   Assert.Equal({CData(3).Name}, Names(R.Clist))
                   ' The list offers exactly these four nations, in this order, for a 人间 game.
                   Assert.Equal({"妖精国", "竜人国", "神龙国", "魔人国"}, R.Kuniitiran.Items.Cast(Of String))
                   SelectHero(R.Clist, 3)
                   R.Kuniitiran.SelectedItem = "竜人国"
                   Answering(Sub() Click(R.Ryosyo), DialogResult.OK)
                   Assert.Equal("留学中", CData(3).States)
                   Assert.Equal("竜人国", CData(3).RyuKuni)
                   ' A hero sent abroad leaves the list at once, and the main screen counts one
                   ' student abroad.
                   Assert.Empty(Names(R.Clist))
                   Click(R.Modoru)
                   Assert.Equal("1", F.MainForm.Ryugakutyu.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudyAbroadWithoutChoiceAsksForOne()
        Ui.Run(Sub()
                   NewGame()
                   CData(3).States = "二年生"
                   Menu(F.MainForm.Jinji, "留学要请")
                   Said.Clear()
                   Answering(Sub() Click(F.Ryugaku.Ryosyo), DialogResult.OK)
                   ' Confirming with no nation chosen must give one message and leave the hero's
                   ' state as it was.
                   Assert.Single(Said)
                   Assert.Equal("二年生", CData(3).States)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentAbroadGrowsAndCostsEachMonth()
        Ui.Run(Sub()
                   NewGame()
                   CData(3).States = "留学中"
                   CData(3).RyuKuni = "神龙国"
                   Dim Before = CData(3).KinS
                   ' One 日程进行 is enough for the student to gain KinS and for the month's spending
                   ' to be above zero.
                   Click(F.MainForm.Sinkou)
                   ' The save that 日程进行 writes is removed at once, before the asserts, so a
                   ' failing assert cannot leave it behind.
                   If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   Assert.True(CData(3).KinS > Before)
                   Assert.True(Val(F.Ibento.Sisyutu.Text) > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub NurseIsSentAndRecalled()
        Ui.Run(Sub()
                   NewGame()
                   CData(2).SK2 = "医療知識"
                   Menu(F.MainForm.syutugeki, "紧急看护派遣")
                   Dim K = F.Kango
                   SelectHero(K.Clist, 2)
                   Said.Clear()
                   ' With no nation chosen, the dispatch gives one message and the hero stays 待机中.
                   Answering(Sub() Click(K.Ryosyo), DialogResult.OK)
                   Assert.Single(Said)
                   Assert.Equal("待机中", CData(2).States)
                   K.Kuniitiran.SelectedItem = "妖精国"
                   ' The fee is ((1 * 12) + 1) * 3 * YukoY, so a YukoY of 100 gives 13 * 3 * 100 =
                   ' 3900.
                   Assert.Equal(((1 * 12) + 1) * 3 * YukoY, Val(K.HousyuL.Text))
                   SelectHero(K.Clist, 2)
                   Answering(Sub() Click(K.Ryosyo), DialogResult.OK)
                   Assert.Equal("看护派遣", CData(2).States)
                   Assert.Equal("妖精国", CData(2).KanKuni)
                   ' Hiding and showing the form refreshes its list, so the hero already
                   ' dispatched can be chosen again. Dispatching that hero a second time must set
                   ' KanKikan.
                   K.Hide()
                   K.Show()
                   SelectHero(K.Clist, 2)
                   K.Kuniitiran.SelectedItem = "妖精国"
                   Answering(Sub() Click(K.Ryosyo), DialogResult.OK)
                   Assert.True(CData(2).KanKikan)
               End Sub)
    End Sub

    <Fact>
    Public Sub UntickedBoxLetsTheRescueSquadHelpAnyone()
        Ui.Run(Sub()
                   NewGame()
                   ' Hero 4 is placed in the rescue squad beforehand, with JyuH on, so the test
                   ' can see whether unticking JyuC clears it.
                   SPTData(0).PTM1 = 4
                   SPTData(0).JyuH = True
                   Menu(F.MainForm.syutugeki, "补助部队编成")
                   F.Subhensei.JyuC.Checked = False
                   Click(F.Subhensei.Ryosyo)
                   Assert.False(SPTData(0).JyuH)
               End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAMedicTakesARescueSlot()
        Ui.Run(Sub()
                   NewGame()
                   SPTData(0).PTM1 = 4
                   ' Other is the first hero from 5 to 10 with 医療知識 in neither SK2 nor SK3.
                   ' OnMouseEnter is raised before the click, as a pointer would do, and the hero
                   ' must stay in the list and out of the slot.
                   Dim Other = Enumerable.Range(5, 6).First(Function(n) CData(n).SK2 <> "医療知識" AndAlso CData(n).SK3 <> "医療知識")
                   Menu(F.MainForm.syutugeki, "补助部队编成")
                   Dim S = F.Subhensei
                   SelectHero(S.Clist, Other)
                   Raise(S.Kyu1, "OnMouseEnter")
                   Click(S.Kyu1)
                   Assert.NotEqual(CData(Other).Name, S.Kyu1.Text)
                   Assert.Contains(CData(Other).Name, Names(S.Clist))
               End Sub)
    End Sub

    <Fact>
    Public Sub OwnRaceIsRecognisedWhenRecruiting()
        Ui.Run(Sub()
                   NewGame("ningenkoku")
                   Menu(F.MainForm.Jinji, "新勇者探索")
                   ' In a ningenkoku game, picking 人间 must bring the own-race wording and not the
                   ' wording for a weaker race.
                   F.Sinyusya.SyuzokuC.SelectedItem = "人间"
                   Assert.Contains("自国的種族", F.Sinyusya.help.Text)
                   Assert.DoesNotContain("稍微逊色吧", F.Sinyusya.help.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExchangeStudentsCanHaveEveryFirstSkill()
        Ui.Run(Sub()
                   NewGame()
                   ' Every UkeRyu flag is set so that each visit to the recruiting screen offers
                   ' exchange students. SinyuTan(0) is emptied so no searched race adds rows.
                   For n = 0 To 4
                       UkeRyu(n) = True
                   Next
                   SinyuTan(0) = ""
                   Dim Firsts As New HashSet(Of String)
                   F.Ibento.Show()
                   ' RyuukeH is made visible before Ryosyo so that closing the report leads to the
                   ' recruiting screen.
                   F.Ibento.RyuukeH.Visible = True
                   Click(F.Ibento.Ryosyo)
                   For Visit = 1 To 60
                       Assert.True(F.Kanyu.Visible)
                       For Each Row As ListViewItem In F.Kanyu.Clist.Items
                           ' Column 9 of each 受入留学 row holds its first skill. Sixty visits must
                           ' turn up 铁壁, 开锭 and 魔术障壁 at least once.
                           If Row.SubItems(1).Text = "受入留学" Then Firsts.Add(Row.SubItems(9).Text)
                       Next
                       F.Kanyu.Hide()
                       ' Each visit draws from a Random seeded by the clock: let it move on.
                       Threading.Thread.Sleep(20)
                       For n = 0 To 4
                           UkeRyu(n) = True
                       Next
                       F.Kanyu.Show()
                   Next
                   Assert.Contains("铁壁", Firsts)
                   Assert.Contains("开锭", Firsts)
                   Assert.Contains("魔术障壁", Firsts)
                   For n = 0 To 4
                       ' The flags are cleared afterwards so later tests do not get exchange
                       ' students.
                       UkeRyu(n) = False
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub GuerrillaSquadResetKeepsItsOwnColour()
        Ui.Run(Sub()
                   NewGame()
                   ' Both squads are given a member. After the month, the 游击 status must be reset
                   ' to 待机中 in White, while the 救护 status keeps the Red it was given.
                   SPTData(0).PTM1 = 5
                   SPTData(1).PTM1 = 6
                   F.danjyon.KyugoStatus.Text = "出击中"
                   F.danjyon.KyugoStatus.ForeColor = Drawing.Color.Red
                   F.danjyon.YuugekiStatus.Text = ""
                   F.danjyon.YuugekiStatus.ForeColor = Drawing.Color.Red
                   Click(F.MainForm.Sinkou)
                   If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
                   Assert.Equal("待机中", F.danjyon.YuugekiStatus.Text)
                   Assert.Equal(Drawing.Color.White, F.danjyon.YuugekiStatus.ForeColor)
                   Assert.Equal(Drawing.Color.Red, F.danjyon.KyugoStatus.ForeColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchedRaceIsOfferedAndTaken()
        Ui.Run(Sub()
                   NewGame("youseikoku")
                   Menu(F.MainForm.Jinji, "新勇者探索")
                   F.Sinyusya.SyuzokuC.SelectedItem = "妖精"
                   ' Ryosyo records the search for 妖精, and the month's report then leads to the
                   ' recruiting screen.
                   Answering(Sub() Click(F.Sinyusya.Ryosyo), DialogResult.OK)
                   Click(F.Sinyusya.Modoru)
                   PlayMonth()
                   Click(F.Ibento.Ryosyo)
                   Dim K = F.Kanyu
                   Assert.True(K.Visible)
                   ' Another nation may send an exchange student in the same month.
                   Dim Offered = K.Clist.Items.Cast(Of ListViewItem).Where(Function(Row) Row.SubItems(1).Text <> "受入留学").ToList()
                   ' Exactly five searched heroes must be offered, each of race 妖精.
                   Assert.Equal(5, Offered.Count)
                   Assert.All(Offered, Sub(Row) Assert.Equal("妖精", Row.SubItems(2).Text))
                   Dim Name = Offered(0).Text
                   Offered(0).Selected = True
                   Answering(Sub() Click(K.Ryosyo), DialogResult.OK)
                   ' The hero taken becomes number 11, so Waku on the main screen reads "11".
                   Assert.Equal(Name, CData(11).Name)
                   Assert.Equal("妖精", CData(11).Syuzoku)
                   Answering(Sub() Click(K.Kanryo), DialogResult.OK)
                   Assert.True(F.MainForm.Visible)
                   Assert.Equal("11", F.MainForm.Waku.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TeacherIsAppointedAndDismissed()
        Ui.Run(Sub()
                   NewGame()
                   Menu(F.MainForm.Jinji, "教师任免")
                   Dim K = F.Kyosi
                   SelectHero(K.Clist, 4)
                   Click(K.KinriK)
                   ' Clicking an empty teacher slot with a hero selected places that hero and
                   ' takes them off the list. Clicking the filled slot again puts the hero back.
                   Assert.Equal(CData(4).Name, K.KinriK.Text)
                   Assert.DoesNotContain(CData(4).Name, Names(K.Clist))
                   Click(K.KinriK)
                   Assert.Equal("", K.KinriK.Text)
                   Assert.Contains(CData(4).Name, Names(K.Clist))
                   SelectHero(K.Clist, 4)
                   Click(K.Sogo1)
                   Click(K.Ryosyo)
                   ' After confirming, KyosiN(0) holds hero 4, KyosiN(2) stays 0, and hero 4's
                   ' state becomes 教师.
                   Assert.Equal(4, KyosiN(0))
                   Assert.Equal(0, KyosiN(2))
                   Assert.Equal("教师", CData(4).States)
               End Sub)
    End Sub

    <Fact>
    Public Sub DismissedHeroIsRememberedAndGone()
        Ui.Run(Sub()
                   NewGame()
                   Dim Name = CData(6).Name
                   Menu(F.MainForm.Jinji, "战力外通告")
                   SelectHero(F.Intai.Clist, 6)
                   Answering(Sub() Click(F.Intai.Ryosyo), DialogResult.OK)
                   ' Dismissal first shows Omoide with the hero's name. Only Kakunin there removes
                   ' the hero from CData and brings Waku down to 9.
                   Assert.True(F.Omoide.Visible)
                   Assert.Equal(Name, F.Omoide.Yname.Text)
                   Click(F.Omoide.Kakunin)
                   Assert.DoesNotContain(Name, CData.Select(Function(c) c.Name))
                   Assert.True(F.MainForm.Visible)
                   Assert.Equal("9", F.MainForm.Waku.Text)
               End Sub)
    End Sub
End Class
