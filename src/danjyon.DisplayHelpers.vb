' Keeps the form's per-party display controls in step with party data and picks a random roster
' entry. Each party slot index X from 0 to 4 maps to a fixed set of paired controls, a plain one
' and an S-suffixed one, and each updater writes both of them, so an X outside 0 to 4 changes
' nothing. Status, formation and floor readouts come from the Mess argument or from PTData(X).
' HelpH and HelpB build a running log in the S-suffixed help control. RGSelect only reads CData
' and SyukuLV and never changes them.
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

#Region "函数"
    ''' <summary>
    ''' Draws random indices from 1 to SyukuLV * 20 and returns the first one whose CData entry has
    ''' a nonzero Gakunen and a States value other than the two exchange states. If no draw in the
    ''' loop qualifies, RGResearch keeps its starting value and the function returns 0, so callers
    ''' must treat 0 as "nothing found".
    ''' </summary>
    Function RGSelect()
        '空きをサーチ
        Dim RGResearch As Integer = 0
        Dim RGSearch As Integer = 0
        Dim RSearch As New Random
        Dim R1 As Integer
        '処理
        R1 = SyukuLV * 20 * 4
        For RGSearch = 0 To R1
            Randomize()
            ' The upper bound of Next is exclusive, so SyukuLV = 2 yields indices 1 through 40.
            ' Index 0 of CData is never drawn.
            R1 = RSearch.Next(1, SyukuLV * 20 + 1)
            ' VB's And does not short-circuit, so all three conditions are evaluated on every
            ' draw, even when Gakunen is already 0.
            If (CData(R1).Gakunen <> 0) _
             And (CData(R1).States <> "留学中") _
             And (CData(R1).States <> "受入留学") Then
                RGResearch = R1
                Exit For
            End If

        Next
        Return RGResearch
    End Function
#End Region

#Region "活动显示更新"
    ''' <summary>
    ''' Sets both status labels of party slot X to Mess and colours them by state: yellow for
    ''' exploring, hot pink for fighting, lime for resting, cyan for retreating and crimson for
    ''' wiped out. A Mess outside these five states still updates the text but leaves the previous
    ''' colour in place.
    ''' </summary>
    Private Sub ActH(ByVal X As Integer, ByVal Mess As String)
        '活动开始前的显示 在战斗开始前的状态显示更新 从CalToがスタート
        Select Case X

            ' The five Case blocks differ only in which Bu controls they touch. Any change to a
            ' colour or a state string must be repeated in every block, or the slots will show the
            ' same state differently.
            Case 0
                Select Case Mess
                    Case "探索中"
                        Bu1Status.ForeColor = Color.Yellow
                        Bu1StatusS.ForeColor = Color.Yellow
                    Case "交战中"
                        Bu1Status.ForeColor = Color.HotPink
                        Bu1StatusS.ForeColor = Color.HotPink
                    Case "休息中"
                        Bu1Status.ForeColor = Color.Lime
                        Bu1StatusS.ForeColor = Color.Lime
                    Case "撤退中"
                        Bu1Status.ForeColor = Color.Cyan
                        Bu1StatusS.ForeColor = Color.Cyan
                    Case "全灭中"
                        Bu1Status.ForeColor = Color.Crimson
                        Bu1StatusS.ForeColor = Color.Crimson
                End Select
                Bu1Status.Text = Mess
                Bu1StatusS.Text = Mess
            Case 1
                Select Case Mess
                    Case "探索中"
                        Bu2Status.ForeColor = Color.Yellow
                        Bu2StatusS.ForeColor = Color.Yellow
                    Case "交战中"
                        Bu2Status.ForeColor = Color.HotPink
                        Bu2StatusS.ForeColor = Color.HotPink
                    Case "休息中"
                        Bu2Status.ForeColor = Color.Lime
                        Bu2StatusS.ForeColor = Color.Lime
                    Case "撤退中"
                        Bu2Status.ForeColor = Color.Cyan
                        Bu2StatusS.ForeColor = Color.Cyan
                    Case "全灭中"
                        Bu2Status.ForeColor = Color.Crimson
                        Bu2StatusS.ForeColor = Color.Crimson
                End Select
                Bu2Status.Text = Mess
                Bu2StatusS.Text = Mess
            Case 2
                Select Case Mess
                    Case "探索中"
                        Bu3Status.ForeColor = Color.Yellow
                        Bu3StatusS.ForeColor = Color.Yellow
                    Case "交战中"
                        Bu3Status.ForeColor = Color.HotPink
                        Bu3StatusS.ForeColor = Color.HotPink
                    Case "休息中"
                        Bu3Status.ForeColor = Color.Lime
                        Bu3StatusS.ForeColor = Color.Lime
                    Case "撤退中"
                        Bu3Status.ForeColor = Color.Cyan
                        Bu3StatusS.ForeColor = Color.Cyan
                    Case "全灭中"
                        Bu3Status.ForeColor = Color.Crimson
                        Bu3StatusS.ForeColor = Color.Crimson
                End Select
                Bu3Status.Text = Mess
                Bu3StatusS.Text = Mess
            Case 3
                Select Case Mess
                    Case "探索中"
                        Bu4Status.ForeColor = Color.Yellow
                        Bu4StatusS.ForeColor = Color.Yellow
                    Case "交战中"
                        Bu4Status.ForeColor = Color.HotPink
                        Bu4StatusS.ForeColor = Color.HotPink
                    Case "休息中"
                        Bu4Status.ForeColor = Color.Lime
                        Bu4StatusS.ForeColor = Color.Lime
                    Case "撤退中"
                        Bu4Status.ForeColor = Color.Cyan
                        Bu4StatusS.ForeColor = Color.Cyan
                    Case "全灭中"
                        Bu4Status.ForeColor = Color.Crimson
                        Bu4StatusS.ForeColor = Color.Crimson
                End Select
                Bu4Status.Text = Mess
                Bu4StatusS.Text = Mess
            Case 4
                Select Case Mess
                    Case "探索中"
                        Bu5Status.ForeColor = Color.Yellow
                        Bu5StatusS.ForeColor = Color.Yellow
                    Case "交战中"
                        Bu5Status.ForeColor = Color.HotPink
                        Bu5StatusS.ForeColor = Color.HotPink
                    Case "休息中"
                        Bu5Status.ForeColor = Color.Lime
                        Bu5StatusS.ForeColor = Color.Lime
                    Case "撤退中"
                        Bu5Status.ForeColor = Color.Cyan
                        Bu5StatusS.ForeColor = Color.Cyan
                    Case "全灭中"
                        Bu5Status.ForeColor = Color.Crimson
                        Bu5StatusS.ForeColor = Color.Crimson
                End Select
                Bu5Status.Text = Mess
                Bu5StatusS.Text = Mess
        End Select
    End Sub
#End Region

#Region "式の表示"
    ''' <summary>
    ''' Shows PTData(X).Siki both as text and as the control width, so the two controls act as a bar
    ''' whose length tracks the value. For example, Siki 50 gives a width of 100, and Siki 0 gives a
    ''' zero-width bar with its text hidden.
    ''' </summary>
    Private Sub SikiH(ByVal X As Integer)
        '在这里进行式的表示，チェンジ从バトル処理开始可进行更新
        '改成从CalTo开始进行更新
        Select Case X

            Case 0
                Bu1Siki.Text = PTData(X).Siki
                Bu1SikiS.Text = PTData(X).Siki
                Bu1Siki.Width = PTData(X).Siki * 2
                Bu1SikiS.Width = PTData(X).Siki * 2
            Case 1
                Bu2Siki.Text = PTData(X).Siki
                Bu2SikiS.Text = PTData(X).Siki
                Bu2Siki.Width = PTData(X).Siki * 2
                Bu2SikiS.Width = PTData(X).Siki * 2
            Case 2
                Bu3Siki.Text = PTData(X).Siki
                Bu3SikiS.Text = PTData(X).Siki
                Bu3Siki.Width = PTData(X).Siki * 2
                Bu3SikiS.Width = PTData(X).Siki * 2
            Case 3
                Bu4Siki.Text = PTData(X).Siki
                Bu4SikiS.Text = PTData(X).Siki
                Bu4Siki.Width = PTData(X).Siki * 2
                Bu4SikiS.Width = PTData(X).Siki * 2
            Case 4
                Bu5Siki.Text = PTData(X).Siki
                Bu5SikiS.Text = PTData(X).Siki
                Bu5Siki.Width = PTData(X).Siki * 2
                Bu5SikiS.Width = PTData(X).Siki * 2
        End Select
    End Sub
#End Region

#Region "階層表示"
    ''' <summary>
    ''' Writes PTData(X).Kaiso followed by 层 to both floor labels. Str adds a leading space for
    ''' non-negative numbers, so floor 3 displays as " 3层" with a blank before the digit.
    ''' </summary>
    Private Sub KaiH(ByVal X As Integer)
        '这个进行了更新
        Select Case X

            Case 0
                Bu1kai.Text = Str(PTData(X).Kaiso) & "层"
                Bu1KaiS.Text = Str(PTData(X).Kaiso) & "层"
            Case 1
                Bu2kai.Text = Str(PTData(X).Kaiso) & "层"
                Bu2kaiS.Text = Str(PTData(X).Kaiso) & "层"
            Case 2
                Bu3kai.Text = Str(PTData(X).Kaiso) & "层"
                Bu3kaiS.Text = Str(PTData(X).Kaiso) & "层"
            Case 3
                Bu4kai.Text = Str(PTData(X).Kaiso) & "层"
                Bu4kaiS.Text = Str(PTData(X).Kaiso) & "层"
            Case 4
                Bu5kai.Text = Str(PTData(X).Kaiso) & "层"
                Bu5kaiS.Text = Str(PTData(X).Kaiso) & "层"
        End Select
    End Sub
#End Region

#Region "活动日志"
    ''' <summary>
    ''' Replaces the single-message label with Mess and appends Mess on a new line to the S-suffixed
    ''' running log, so the short label always shows only the latest event while the log keeps the
    ''' history.
    ''' </summary>
    Private Sub HelpH(ByVal X As Integer, ByVal Mess As String)
        Select Case X
            Case 0
                '第一行开始
                Bu1help.Text = Mess
                ' Seeds an empty log with a start header before appending. On a fresh log, the
                ' first call produces "探索开始！", a line break, and then Mess. Clearing the log text
                ' to empty makes the next HelpH call write the header again.
                If Bu1helpS.Text = "" Then Bu1helpS.Text = "探索开始！"
                Bu1helpS.Text = Bu1helpS.Text & vbCrLf & Mess
            Case 1
                '第一行开始
                Bu2help.Text = Mess
                If Bu2helpS.Text = "" Then Bu2helpS.Text = "探索开始！"
                Bu2helpS.Text = Bu2helpS.Text & vbCrLf & Mess
            Case 2
                '第一行开始
                Bu3help.Text = Mess
                If Bu3helpS.Text = "" Then Bu3helpS.Text = "探索开始！"
                Bu3helpS.Text = Bu3helpS.Text & vbCrLf & Mess
            Case 3
                '第一行开始
                Bu4help.Text = Mess
                If Bu4helpS.Text = "" Then Bu4helpS.Text = "探索开始！"
                Bu4helpS.Text = Bu4helpS.Text & vbCrLf & Mess
            Case 4
                '第一行开始
                Bu5help.Text = Mess
                If Bu5helpS.Text = "" Then Bu5helpS.Text = "探索开始！"
                Bu5helpS.Text = Bu5helpS.Text & vbCrLf & Mess

        End Select
    End Sub
#End Region

#Region "活动日志《简单版》"
    ''' <summary>
    ''' Appends Mess only to the running log, leaving the single-message label unchanged and never
    ''' adding the start header. On an empty log the text begins with a line break, so HelpH must
    ''' run first for a slot if the header should appear at the top.
    ''' </summary>
    Private Sub HelpB(ByVal X As Integer, ByVal Mess As String)
        Select Case X

            Case 0
                Bu1helpS.Text = Bu1helpS.Text & vbCrLf & Mess
            Case 1
                Bu2helpS.Text = Bu2helpS.Text & vbCrLf & Mess
            Case 2
                Bu3helpS.Text = Bu3helpS.Text & vbCrLf & Mess
            Case 3
                Bu4helpS.Text = Bu4helpS.Text & vbCrLf & Mess
            Case 4
                Bu5helpS.Text = Bu5helpS.Text & vbCrLf & Mess

        End Select
    End Sub
#End Region

End Class
