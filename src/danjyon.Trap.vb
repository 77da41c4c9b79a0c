' Resolves one trap encounter for party x on its current floor (Kaiso). A random roll that grows
' with floor depth is compared against the party's trap-avoidance value, and the roll decides
' whether a trap fires. A fired trap is picked at random; it may injure or incapacitate members,
' cut morale (Siki), or teleport the party deeper, with each change counted on the Kiroku form.
' The party is then checked for a wipe. Morale is always clamped at 0 and then refreshed through
' SikiH, and every outcome is reported through HelpH.
Option Explicit On
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    Private Sub Trap(ByVal x As Integer)
        ' Snapshot of the six formation slots, so random member picks can index them 0 to 5; a
        ' value of 0 marks an empty slot.
        Dim PTMPID(5) As Integer
        Randomize()

        PTMPID(0) = PTData(x).Zenei1
        PTMPID(1) = PTData(x).Zenei2
        PTMPID(2) = PTData(x).Tyuei1
        PTMPID(3) = PTData(x).Tyuei2
        PTMPID(4) = PTData(x).Kouei1
        PTMPID(5) = PTData(x).Kouei2

        ' Avoidance value: PTTan scaled up by PTSKSen tenths, e.g. PTTan 100 and PTSKSen 5 give
        ' Int(100 * 1.5) = 150.
        Dim TraptAtPar As Long = Int(PTData(x).PTTan * (1 + (PTData(x).PTSKSen / 10)))

        Dim RndMax As Integer

        ' Only floors deeper than 10 allow trap 6 (the teleport) to be drawn.
        If PTData(x).Kaiso > 10 Then
            RndMax = 6
        Else
            RndMax = 5
        End If

        ' Rolls an integer starting at K*140 + K²*30 (K = Kaiso), spanning (1050 + K²*300) - (140
        ' + K²*30) + 1 values. For K = 2 that is 400 to 2390. The trap fires only when the roll
        ' exceeds the avoidance value, so deeper floors fire far more often.
        If CLng(Int(((1050 + (PTData(x).Kaiso ^ 2) * 300) - (140 + (PTData(x).Kaiso ^ 2) * 30) + 1) * Rnd() + (PTData(x).Kaiso * 140 + (PTData(x).Kaiso ^ 2) * 30))) > TraptAtPar Then
            ' Val of an empty label gives 0, so the first increment shows 1.
            Kiroku.TrapGet.Text = Val(Kiroku.TrapGet.Text) + 1
            PTData(x).Siki = PTData(x).Siki - 5
            If PTData(x).Siki < 0 Then PTData(x).Siki = 0
            SikiH(x)
            Dim Tstr As String = ""
            ' Uniform pick from 1 to RndMax.
            Dim TraptID As Long = Int((RndMax - 1 + 1) * Rnd() + 1)
            Select Case TraptID
                Case 1
                    Tstr = "触发了冲击地板的陷阱！"
                    Dim Tpara As Integer
                    ' Redraws a slot until it holds a member who is not incapacitated.
                    Do
                        Tpara = Int(6 * Rnd())
                    Loop Until PTMPID(Tpara) <> 0 AndAlso CData(PTMPID(Tpara)).States2 <> "战斗不能"
                    ' Worsens the victim's condition one step: 健康 to 轻伤 to 重伤 to 战斗不能. Any other
                    ' state string is left unchanged.
                    Select Case CData(PTMPID(Tpara)).States2
                        Case "健康"
                            CData(PTMPID(Tpara)).States2 = "轻伤"
                            Tstr += vbCrLf & CData(PTMPID(Tpara)).Name & "负轻伤了！"
                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                        Case "轻伤"
                            CData(PTMPID(Tpara)).States2 = "重伤"
                            Tstr += vbCrLf & CData(PTMPID(Tpara)).Name & "负了重伤！"
                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                        Case "重伤"
                            CData(PTMPID(Tpara)).States2 = "战斗不能"
                            Tstr += vbCrLf & CData(PTMPID(Tpara)).Name & "战斗不能了"
                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                            ' Losing a member costs a further 5 morale on top of the 5 already
                            ' lost when the trap fired.
                            PTData(x).Siki = PTData(x).Siki - 5
                            If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                            SikiH(x)
                    End Select
                Case 2
                    Tstr = "触发翻转地板的陷阱！" & vbCrLf & "部队士气低下了"
                    PTData(x).Siki = PTData(x).Siki - 20
                    If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                    SikiH(x)
                Case 3
                    Tstr = "触发了断头之刃的陷阱！"
                    Dim Tpara As Integer
                    Tpara = Int(6 * Rnd())
                    Do
                        Tpara = Int(6 * Rnd())
                    Loop Until PTMPID(Tpara) <> 0 AndAlso CData(PTMPID(Tpara)).States2 <> "战斗不能"
                    CData(PTMPID(Tpara)).States2 = "战斗不能"
                    Tstr += vbCrLf & CData(PTMPID(Tpara)).Name & "战斗不能了"
                    Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                    PTData(x).Siki = PTData(x).Siki - 5
                    If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                    SikiH(x)
                Case 4
                    Tstr = "触发了强制黑暗领域！" & vbCrLf & "部队士气大幅度下降"
                    ' Halves morale with truncation, e.g. 25 becomes 12.
                    PTData(x).Siki = Int(PTData(x).Siki / 2)
                    If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                    SikiH(x)
                Case 5
                    Tstr = "触发了迷之泉的陷阱！"
                    Dim Tpara, RndMax2 As Integer
                    Dim TraptID2 As Long
                    If PTData(x).Kaiso > 10 Then
                        RndMax2 = 6
                    Else
                        RndMax2 = 4
                    End If
                    ' The spring's own sub-table runs 1 to 4, or 1 to 6 deeper than floor 10. The
                    ' party-wide heavy wound and total wipe outcomes can therefore only happen
                    ' deep down.
                    TraptID2 = Int((RndMax2 - 1 + 1) * Rnd() + 1)
                    Select Case TraptID2
                        Case 1
                            For Tpara = 0 To 5
                                If PTMPID(Tpara) <> 0 Then
                                    CData(PTMPID(Tpara)).States2 = "健康"
                                    ' A full recovery also clears the MentalH flag, which none of
                                    ' the harmful outcomes set.
                                    CData(PTMPID(Tpara)).MentalH = False
                                End If
                            Next
                            Tstr += vbCrLf & "全員の体調が回復した！"
                        Case 2
                            Tstr += vbCrLf & "部隊の士気が全快した！"
                            PTData(x).Siki = 100
                            SikiH(x)
                        Case 3
                            For Tpara = 0 To 5
                                If PTMPID(Tpara) <> 0 Then
                                    CData(PTMPID(Tpara)).States2 = "轻伤"
                                    Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                End If
                            Next
                            Tstr += vbCrLf & "全員の体調が軽傷になった！"
                            PTData(x).Siki = PTData(x).Siki - 30
                            If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                            SikiH(x)
                        Case 4
                            Tstr += vbCrLf & "部隊の士気が1になった！"
                            PTData(x).Siki = 1
                            SikiH(x)
                        Case 5
                            For Tpara = 0 To 5
                                If PTMPID(Tpara) <> 0 Then
                                    CData(PTMPID(Tpara)).States2 = "重伤"
                                    Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                End If
                            Next
                            Tstr += vbCrLf & "全員の体調が重傷になった！"
                            PTData(x).Siki = PTData(x).Siki - 30
                            If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                            SikiH(x)
                        Case 6
                            For Tpara = 0 To 5
                                If PTMPID(Tpara) <> 0 Then
                                    CData(PTMPID(Tpara)).States2 = "战斗不能"
                                    Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                End If
                            Next
                            PTData(x).Siki = 0
                            SikiH(x)
                            Tstr += vbCrLf & "部隊は全滅した…。"
                    End Select
                Case 6
                    ' The party is thrown 1 to 5 floors further down.
                    Dim Tpara As Integer = Int(5 * Rnd() + 1)
                    Tstr = "伪转移装置引发了陷阱" & Str(Tpara) & "层的下一层转移，部队士气下降"
                    PTData(x).Kaiso = PTData(x).Kaiso + Tpara
                    For Tpara = 0 To 5
                        ' Raises each member's deepest-floor record (Saisin) when the new floor
                        ' beats it, and counts the move in Touha.
                        If PTMPID(Tpara) <> 0 AndAlso PTData(x).Kaiso > CData(PTMPID(Tpara)).Saisin Then CData(PTMPID(Tpara)).Saisin = PTData(x).Kaiso
                        If PTMPID(Tpara) <> 0 Then
                            CData(PTMPID(Tpara)).Touha = CData(PTMPID(Tpara)).Touha + 1
                        End If
                    Next
                    If Val(Kiroku.Getsaisin.Text) < PTData(x).Kaiso Then Kiroku.Getsaisin.Text = PTData(x).Kaiso
                    PTData(x).Siki = PTData(x).Siki - 20
                    If PTData(x).Siki < 0 Then PTData(x).Siki = 0
                    ' Refreshes the floor display, since Kaiso changed.
                    KaiH(x)
                    SikiH(x)
            End Select
            ' The message is shown before the wipe check, so a wipe is reported after the trap
            ' text.
            HelpH(x, Tstr)
            ' The party counts as wiped when every slot is either empty or incapacitated; an empty
            ' party also matches.
            If (PTData(x).Zenei1 = 0 OrElse CData(PTData(x).Zenei1).States2 = "战斗不能") AndAlso (PTData(x).Zenei2 = 0 OrElse CData(PTData(x).Zenei2).States2 = "战斗不能") AndAlso (PTData(x).Tyuei1 = 0 OrElse CData(PTData(x).Tyuei1).States2 = "战斗不能") AndAlso (PTData(x).Tyuei2 = 0 OrElse CData(PTData(x).Tyuei2).States2 = "战斗不能") AndAlso (PTData(x).Kouei1 = 0 OrElse CData(PTData(x).Kouei1).States2 = "战斗不能") AndAlso (PTData(x).Kouei2 = 0 OrElse CData(PTData(x).Kouei2).States2 = "战斗不能") Then
                ' If a rescue action is running for this party (KyuuH set), it is cancelled and
                ' the rescue team goes back to standby.
                If SPTData(0).Act <> "" AndAlso PTData(x).KyuuH = True Then
                    PTData(x).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = System.Drawing.Color.White
                    SPTData(0).Act = "待机中"
                End If
                PTData(x).Siki = 0
                SikiH(x)
                PTData(x).Act = "全灭中"
                ActH(x, "全灭中")
                Kiroku.ZGet.Text = Val(Kiroku.ZGet.Text) + 1
            End If
        Else
            Dim TraptName As String
            ' On a successful avoidance the trap is still drawn from the same 1 to RndMax range,
            ' but only its name is used, for the message.
            Dim TraptID As Long = Int((RndMax - 1 + 1) * Rnd() + 1)
            Select Case TraptID
                Case 1
                    TraptName = "冲击地板"
                Case 2
                    TraptName = "回转床"
                Case 3
                    TraptName = "断头の刃"
                Case 4
                    TraptName = "强制暗黑域"
                Case 5
                    TraptName = "谜之泉"
                Case Else
                    TraptName = "伪转移装置"
            End Select
            ' A successful avoidance calls MeiseiUP for the party before reporting.
            MeiseiUP(x)
            Dim tstr As String = TraptName & "的陷阱回避成功！"
            HelpH(x, tstr)
        End If
    End Sub
End Class
