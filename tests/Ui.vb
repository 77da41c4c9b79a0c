Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every test's steps on one UI thread, where the game's default form instances live, and
''' raises the controls' own events so the program's Handles wiring is what runs.
''' </summary>
Module Ui
    ''' <summary>The game's default form instances, as its own code reaches them.</summary>
    Public ReadOnly Property F As Global.solsarel.My.MyProject.MyForms
        Get
            Return Global.solsarel.My.MyProject.Forms
        End Get
    End Property
    Private UiForm As Form
    Private Failed As Exception
    Private Hung As Boolean
    ''' <summary>What each answered MsgBox said, caption then text.</summary>
    Public Said As New List(Of String)

    Public Sub Run(ByVal Steps As Action)
        SyncLock Said
            If UiForm Is Nothing Then
                ' The test host is not the game's exe: the sounds are found where the build put them.
                FolderName = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Ui).Assembly.Location), "sound") & "\"
                Dim Ready As New ManualResetEvent(False)
                Dim T As New Thread(Sub()
                                        ' An error in a timer tick or a handler fails the test that ran it.
                                        AddHandler Application.ThreadException, Sub(s, e) Failed = e.Exception
                                        UiForm = New Form
                                        Dim H = UiForm.Handle
                                        Ready.Set()
                                        Application.Run()
                                    End Sub)
                T.SetApartmentState(ApartmentState.STA)
                T.IsBackground = True
                T.Start()
                Ready.WaitOne()
            End If
            Dim Failure As Exception = Nothing
            Failed = Nothing
            ' A test whose steps never come back fails, and so do the ones after it, instead of
            ' holding the whole run.
            If Hung Then Throw New TimeoutException("an earlier test never came back")
            Dim Done = UiForm.BeginInvoke(Sub()
                                              Try
                                                  Steps()
                                              Catch ex As Exception
                                                  Failure = ex
                                              End Try
                                          End Sub)
            Hung = Not Done.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(3))
            If Hung Then Throw New TimeoutException("the test's steps did not come back: " & String.Join(" | ", Said) & " || " & String.Join(" | ", Application.OpenForms.Cast(Of Form).Select(Function(o) o.GetType().Name & ":" & o.Text & ":" & o.Visible)))
            If Failure Is Nothing Then Failure = Failed
            If Failure IsNot Nothing Then Throw New Exception(Failure.ToString())
        End SyncLock
    End Sub

    ''' <summary>Raises a control's event through its own On... method, e.g. "OnClick".</summary>
    Public Sub Raise(ByVal Target As Object, ByVal OnEvent As String, Optional ByVal Args As EventArgs = Nothing)
        Target.GetType().GetMethod(OnEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {If(Args Is Nothing, GetType(EventArgs), Args.GetType())}, Nothing).Invoke(Target, New Object() {If(Args, EventArgs.Empty)})
    End Sub

    Public Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick")
    End Sub

    ''' <summary>
    ''' Answers each MsgBox that Steps opens with the next of Answers (the last one repeats), and
    ''' records what it said.
    ''' </summary>
    Public Sub Answering(ByVal Steps As Action, ParamArray Answers() As DialogResult)
        Dim n As Integer = 0
        Dim Finished As Boolean = False
        Dim Given As New Dictionary(Of Form, DialogResult)
        ' A watcher beside the UI thread finds each box and hands its answer to the box's own
        ' message loop, again and again until the box has gone.
        Dim Watcher As New Thread(Sub()
                                      Do Until Finished
                                          Thread.Sleep(20)
                                          For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If Box.GetType().Name = "MessageBoxForm" AndAlso Box.IsHandleCreated Then
                                                  SyncLock Given
                                                      If Not Given.ContainsKey(Box) Then
                                                          Dim Text = Box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                                          Said.Add(Box.Text & ":" & If(Text Is Nothing, "", Text.GetValue(Box)))
                                                          Given(Box) = Answers(Math.Min(n, Answers.Length - 1))
                                                          n += 1
                                                      End If
                                                  End SyncLock
                                                  Try
                                                      Box.BeginInvoke(Sub() Box.DialogResult = Given(Box))
                                                  Catch ex As Exception
                                                  End Try
                                              End If
                                          Next
                                      Loop
                                  End Sub)
        Watcher.IsBackground = True
        Watcher.Start()
        ' Windows just shown or hidden settle before a box opens over them.
        For Settle = 1 To 10
            Application.DoEvents()
            Thread.Sleep(10)
        Next
        Try
            Steps()
        Finally
            Finished = True
            Watcher.Join()
            ' Answers still queued for a box that has gone are spent here, not on the next box.
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>Where the game keeps its saves; the tests remove it when they are done.</summary>
    Public ReadOnly DataDir As String = IO.Path.Combine(Application.StartupPath, "data")

    ''' <summary>
    ''' Hides every screen, forgets what earlier tests left in the game's data, and starts a new
    ''' game as a player does: Title 开始, a nation, 开始.
    ''' </summary>
    Public Sub NewGame(Optional ByVal Nation As String = "ningenkoku")
        For Each Open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If Open IsNot UiForm Then Open.Hide()
        Next
        ' Each test starts from fresh screens, as a newly started game has them; the dungeon's
        ' clock of an earlier test's month stops with its screen.
        F.danjyon.Timer.Enabled = False
        For Each Screen In F.GetType().GetProperties()
            If Screen.Name <> "Title" Then Screen.SetValue(F, Nothing)
        Next
        Array.Clear(CData, 0, CData.Length)
        Array.Clear(PTData, 0, PTData.Length)
        Array.Clear(SPTData, 0, SPTData.Length)
        Array.Clear(KinKyuT, 0, KinKyuT.Length)
        Array.Clear(KyosiN, 0, KyosiN.Length)
        Array.Clear(KinKanT, 0, KinKanT.Length)
        Array.Clear(GG, 0, GG.Length)
        Array.Clear(Made, 0, Made.Length)
        KinKyu = False
        KinKan = False
        F.Title.Show()
        Click(F.Title.Newgame)
        CType(F.Kuni.Controls(Nation), RadioButton).Checked = True
        Click(F.Kuni.Label40)
    End Sub

    ''' <summary>Hovers a main-menu label and clicks the submenu entry with that caption.</summary>
    Public Sub Menu(ByVal Main As Label, ByVal Entry As String)
        Raise(Main, "OnMouseEnter")
        For Each Item As Label In {F.MainForm.SubMenu1, F.MainForm.SubMenu2, F.MainForm.SubMenu3, F.MainForm.SubMenu4, F.MainForm.SubMenu5}
            If Item.Text = Entry Then
                Click(Item)
                Exit Sub
            End If
        Next
        Throw New Exception("no menu entry " & Entry)
    End Sub

    ''' <summary>The names in a list's rows, top to bottom.</summary>
    Public Function Names(ByVal List As ListView) As List(Of String)
        Return List.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).ToList()
    End Function

    ''' <summary>Selects the list row of the hero CData(i).</summary>
    Public Sub SelectHero(ByVal List As ListView, ByVal i As Integer)
        List.SelectedItems.Clear()
        List.Items.Cast(Of ListViewItem).First(Function(Row) Row.Text = CData(i).Name).Selected = True
    End Sub

    ''' <summary>
    ''' Plays the month out as a player does: 日程进行, 开始, the dungeon's clock until 核实, then
    ''' 核实, which brings up the month's report.
    ''' </summary>
    Public Sub PlayMonth()
        Click(F.MainForm.Sinkou)
        Click(F.danjyon.Kakunin)
        RunClock()
        Click(F.danjyon.Kakunin)
        If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
    End Sub

    ''' <summary>Runs the dungeon's clock, a tick at a time, until the month is over (核实).</summary>
    Public Sub RunClock()
        For Tick = 1 To 100
            If F.danjyon.Kakunin.Text = "核实" Then Exit For
            Raise(F.danjyon.Timer, "OnTick")
        Next
    End Sub

    ''' <summary>Forms party PTNO by 自动编成 and sends it out from Sakusen, as a player does.</summary>
    Public Sub SendParty()
        Menu(F.MainForm.syutugeki, "探索部队编成")
        Click(F.Hensei.JidoHen)
        Click(F.Hensei.Henkaku)
        Click(F.Sakusen.Syutugeki)
    End Sub
End Module
