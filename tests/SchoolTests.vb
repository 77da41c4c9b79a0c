''' <summary>学校施设 screens: school events, facility expansion, the school evaluation.</summary>
Public Class SchoolTests
    <Fact>
    Public Sub TickedEventIsChargedInItsMonth()
        Ui.Run(Sub()
                   NewGame()
                   Menu(F.MainForm.Gakko, "学校行事设置")
                   Dim G = F.Gyouji
                   G.Nyugaku.Checked = True
                   ' The fee grows with the square of KouteiLV: at level 1 it is 1^2 * 2000 =
                   ' 2000, at level 3 it is 9 * 2000 = 18000.
                   Dim Cost = KouteiLV ^ 2 * 2000
                   Assert.Equal(Cost, Val(G.Ghiyou.Text))
                   ' NewGame cleared GG, so ticking the entrance-ceremony box alone sets its first
                   ' entry.
                   Assert.True(GG(0))
                   Click(G.Ryosyo)
                   PlayMonth()
                   Assert.Contains("新勇学生举行了开学典礼！", F.Ibento.help.Text)
                   ' The month's spending is the upkeep shown on the main screen plus the event
                   ' fee, so upkeep 500 with fee 2000 must show 2500.
                   Assert.Equal(Val(F.MainForm.Ijihi.Text) + Cost, Val(F.Ibento.Sisyutu.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpansionIsPaidOnceAndNeedsTheMoney()
        Ui.Run(Sub()
                   NewGame()
                   Menu(F.MainForm.Gakko, "施设扩张")
                   Dim S = F.Sisetu
                   ' Read before any click, since that label's value is what one expansion takes
                   ' from the funds.
                   Dim Cost = Val(S.Kakuhi8.Text)
                   Dim Before = Sikin
                   ' A click acts on the facility hovered last, and the screen may open under the
                   ' pointer: each click comes straight after its own hover.
                   Dim Expand = Sub(Facility As Label)
                                    Answering(Sub()
                                                  Raise(Facility, "OnMouseEnter")
                                                  Click(Facility)
                                              End Sub, DialogResult.OK)
                                End Sub
                   Said.Clear()
                   Expand(S.ImuL)
                   ' A second order for a facility already being expanded is refused with its own
                   ' message and charges nothing.
                   Expand(S.ImuL)
                   Assert.Equal({"扩张开始:扩张接受了，请等待完成", "扩张中:現在扩张中"}, Said)
                   Assert.Equal(Before - Cost, Sikin)
                   Click(S.Ryosyo)
                   ' 100 is set below the expansion price so the next order must be turned down.
                   Sikin = 100
                   Menu(F.MainForm.Gakko, "施设扩张")
                   Said.Clear()
                   Expand(S.SyukuL)
                   Assert.Equal({"资金不足:扩张的资金不足"}, Said)
                   ' The refused order leaves the first Made entry at the zero NewGame cleared it
                   ' to, and the funds untouched.
                   Assert.Equal(0, Made(0))
                   Assert.Equal(100, Sikin)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachScoreIsTheMeanOfItsFigures()
        Ui.Run(Sub()
                   NewGame()
                   Menu(F.MainForm.Gakko, "学校评価详细")
                   Dim G = F.GakuhyoS
                   Dim Shown = Function(Name As String) Val(G.Controls.Find(Name, True).Single().Text)
                   Dim Nations = "人間国妖精国竜人国神龙国魔人国"
                   For i = 1 To 5
                       Dim Nation = G.Controls.Find("GHK" & i, True).Single().Text
                       ' Each nation name is three characters, so IndexOf \ 3 gives its place 0 to
                       ' 4 and picks the figure prefix: 妖精国 at index 3 gives 1, "Y".
                       Dim P = "NYRSM"(Nations.IndexOf(Nation) \ 3)
                       Dim Sum = {"kinri", "kinjitu", "mari", "majitu", "tan"}.Sum(Function(Figure) Shown(P & Figure))
                       Assert.True(Sum > 0, Nation)
                       ' The score shown is the floor of the mean of five figures: a sum of 23
                       ' gives Int(4.6) = 4.
                       Assert.Equal(Int(Sum / 5), Shown("GH" & i))
                       If Nation = F.MainForm.KuniL.Text Then Assert.Equal(Val(F.MainForm.Gakuhyou.Text), Shown("GH" & i))
                   Next
               End Sub)
    End Sub
End Class
