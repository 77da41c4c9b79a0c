' Turns an EXP amount or a rest turn for the party indexed by X into changes in the shared PTData,
' SPTData and CData arrays and the Meisei counters. Growth is scaled by where a member's Sainou
' sits against SainouM and by Seityo, then added to each stat still below its S cap. Every capped
' gain except Sei is also subtracted from Sainou, so repeated calls push a member into lower
' bands. Rest restores morale, rolls wound recovery, may send out the SPTData(0) squad once per
' call, and feeds IryoKeiken while that squad is out.
Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each counted member's EXP is scaled by Sainou band and Seityo, cut to Int(x/6)+5, then
    ''' weighted by slot and Syuzoku before it goes into the stats. Sainou is read before this
    ''' call's reductions, so the reductions only shift the band used by later calls.
    ''' </summary>
    Private Sub Keiken(ByVal X As Integer, ByVal EXP As Long)
        Dim Tmp4, Tmp7 As Integer
        Dim Tmp5 As Long
        ' Slots 0 to 5 are the party's six positions and 6 to 7 are the two SPTData(1) members;
        ' the slot index later picks the weighting row, so this order matters.
        Dim Tmp8(7) As Integer
        Tmp8(0) = PTData(X).Zenei1
        Tmp8(1) = PTData(X).Zenei2
        Tmp8(2) = PTData(X).Tyuei1
        Tmp8(3) = PTData(X).Tyuei2
        Tmp8(4) = PTData(X).Kouei1
        Tmp8(5) = PTData(X).Kouei2
        Tmp8(6) = SPTData(1).PTM1
        Tmp8(7) = SPTData(1).PTM2
        Dim Tmp9() As Long
        Dim Tmp, Tmp2 As Decimal()
        Dim Tmp23, Tmp24, Tmp25, Tmp26 As Integer
        Dim Tmp15 As Integer
        ' Slots 6 and 7 are only processed when YuuH is set; otherwise the loop stops at slot 5.
        If PTData(X).YuuH Then
            Tmp7 = 7
        Else
            Tmp7 = 5
        End If
        For Tmp4 = 0 To Tmp7
            ' Empty slots (id 0) and members in "战斗不能" get nothing.
            If Tmp8(Tmp4) <> 0 AndAlso CData(Tmp8(Tmp4)).States2 <> "战斗不能" Then
                ' With SainouM 100 the bands are Sainou at least 75, at least 50, at least 25, and
                ' below 25. The full EXP goes to Seityo 1, 2 and 4 in the first three bands and to
                ' Case Else in the last; other values get 3/4, 1/2 or 1/4, floored by Int.
                If Int(CData(Tmp8(Tmp4)).SainouM - CData(Tmp8(Tmp4)).SainouM / 4) <= CData(Tmp8(Tmp4)).Sainou Then
                    Select Case CData(Tmp8(Tmp4)).Seityo
                        Case 1
                            Tmp5 = EXP
                        Case 2
                            Tmp5 = Int(EXP - EXP / 4)
                        Case 3
                            Tmp5 = Int(EXP / 2)
                        Case 4
                            Tmp5 = Int(EXP / 4)
                        Case Else
                            Tmp5 = Int(EXP / 4)
                    End Select
                ElseIf Int(CData(Tmp8(Tmp4)).SainouM / 2) <= CData(Tmp8(Tmp4)).Sainou Then
                    Select Case CData(Tmp8(Tmp4)).Seityo
                        Case 1
                            Tmp5 = Int(EXP - EXP / 4)
                        Case 2
                            Tmp5 = EXP
                        Case 3
                            Tmp5 = Int(EXP - EXP / 4)
                        Case 4
                            Tmp5 = Int(EXP / 2)
                        Case Else
                            Tmp5 = Int(EXP / 4)
                    End Select
                ElseIf Int(CData(Tmp8(Tmp4)).SainouM / 4) <= CData(Tmp8(Tmp4)).Sainou Then
                    Select Case CData(Tmp8(Tmp4)).Seityo
                        Case 1
                            Tmp5 = Int(EXP / 4)
                        Case 2
                            Tmp5 = Int(EXP / 2)
                        Case 3
                            Tmp5 = Int(EXP - EXP / 4)
                        Case 4
                            Tmp5 = EXP
                        Case Else
                            Tmp5 = Int(EXP - EXP / 4)
                    End Select
                Else
                    Select Case CData(Tmp8(Tmp4)).Seityo
                        Case 1
                            Tmp5 = Int(EXP / 4)
                        Case 2
                            Tmp5 = Int(EXP / 4)
                        Case 3
                            Tmp5 = Int(EXP / 2)
                        Case 4
                            Tmp5 = Int(EXP - EXP / 4)
                        Case Else
                            Tmp5 = EXP
                    End Select
                End If                                              '6至2成に
                ' Example: EXP 120, top band, Seityo 2 gives Int(120 - 30) = 90, then Int(90 / 6)
                ' + 5 = 20. The +5 means a counted member still gets 5 when EXP is 0.
                Tmp5 = Int(Tmp5 / 6) + 5
                ReDim Tmp2(2)
                ReDim Tmp(2)
                ' Slots 0-1 favour column 0, slots 2-3 column 1 and slots 4-5 column 2, while the
                ' two SPTData(1) slots get 1.2 on every column.
                Select Case Tmp4
                    Case Is <= 1
                        Tmp2(0) = 1.4
                        Tmp2(1) = 0.8
                        Tmp2(2) = 0.8
                    Case Is <= 3
                        Tmp2(0) = 0.8
                        Tmp2(1) = 1.4
                        Tmp2(2) = 0.8
                    Case Is <= 5
                        Tmp2(0) = 0.8
                        Tmp2(1) = 0.8
                        Tmp2(2) = 1.4
                    Case Else
                        Tmp2(0) = 1.2
                        Tmp2(1) = 1.2
                        Tmp2(2) = 1.2
                End Select  '部隊毎の獲得ボーナス
                ' If Syuzoku matches none of these cases, Tmp keeps the zeros from ReDim, so
                ' columns 0 to 2 are all 0 and only Sei grows below.
                Select Case CData(Tmp8(Tmp4)).Syuzoku
                    Case "人间"
                        Tmp(0) = 1
                        Tmp(1) = 1
                        Tmp(2) = 1
                    Case "妖精"
                        Tmp(0) = 0.8
                        Tmp(1) = 1.4
                        Tmp(2) = 0.8
                    Case "龙人"
                        Tmp(0) = 1.4
                        Tmp(1) = 0.8
                        Tmp(2) = 0.8
                    Case "神龙"
                        Tmp(0) = 0.8
                        Tmp(1) = 0.8
                        Tmp(2) = 1.4
                    Case "魔人"
                        Tmp(0) = 1.2
                        Tmp(1) = 1.2
                        Tmp(2) = 1.2
                End Select          '種族ごとの獲得ボーナス
                ReDim Tmp9(3)
                For Tmp23 = 0 To 2
                    ' The Decimal product is stored in a Long and rounded: a base of 20 in slot 0
                    ' for "人间" gives 28, 16 and 16.
                    Tmp9(Tmp23) = Tmp5 * Tmp2(Tmp23) * Tmp(Tmp23)
                Next
                ' Column 3 is the rounded mean of columns 0 and 1 and feeds Syun; with 28 and 16
                ' it is 22.
                Tmp9(3) = (Tmp9(0) + Tmp9(1)) / 2
                ' Each stat grows only while below its S cap and is clamped to the cap after
                ' adding. Sainou is charged the full amount added, even when the clamp cuts part
                ' of it off.
                If CData(Tmp8(Tmp4)).Kin < CData(Tmp8(Tmp4)).KinS Then
                    CData(Tmp8(Tmp4)).Kin = CData(Tmp8(Tmp4)).Kin + Tmp9(0)
                    CData(Tmp8(Tmp4)).Sainou = CData(Tmp8(Tmp4)).Sainou - Tmp9(0)
                    If CData(Tmp8(Tmp4)).Sainou <= 0 Then CData(Tmp8(Tmp4)).Sainou = 0
                    If CData(Tmp8(Tmp4)).Kin >= CData(Tmp8(Tmp4)).KinS Then CData(Tmp8(Tmp4)).Kin = CData(Tmp8(Tmp4)).KinS
                End If
                If CData(Tmp8(Tmp4)).Syun < CData(Tmp8(Tmp4)).SyunS Then
                    CData(Tmp8(Tmp4)).Syun = CData(Tmp8(Tmp4)).Syun + Tmp9(3)
                    CData(Tmp8(Tmp4)).Sainou = CData(Tmp8(Tmp4)).Sainou - Tmp9(3)
                    If CData(Tmp8(Tmp4)).Sainou <= 0 Then CData(Tmp8(Tmp4)).Sainou = 0
                    If CData(Tmp8(Tmp4)).Syun >= CData(Tmp8(Tmp4)).SyunS Then CData(Tmp8(Tmp4)).Syun = CData(Tmp8(Tmp4)).SyunS
                End If
                If CData(Tmp8(Tmp4)).Syuu < CData(Tmp8(Tmp4)).SyuuS Then
                    CData(Tmp8(Tmp4)).Syuu = CData(Tmp8(Tmp4)).Syuu + Tmp9(1)
                    CData(Tmp8(Tmp4)).Sainou = CData(Tmp8(Tmp4)).Sainou - Tmp9(1)
                    If CData(Tmp8(Tmp4)).Sainou <= 0 Then CData(Tmp8(Tmp4)).Sainou = 0
                    If CData(Tmp8(Tmp4)).Syuu >= CData(Tmp8(Tmp4)).SyuuS Then CData(Tmp8(Tmp4)).Syuu = CData(Tmp8(Tmp4)).SyuuS
                End If
                If CData(Tmp8(Tmp4)).Ma < CData(Tmp8(Tmp4)).MaS Then
                    ' Ma and Eisyo both use column 2, so a member below both caps pays that column
                    ' to Sainou twice.
                    CData(Tmp8(Tmp4)).Ma = CData(Tmp8(Tmp4)).Ma + Tmp9(2)
                    CData(Tmp8(Tmp4)).Sainou = CData(Tmp8(Tmp4)).Sainou - Tmp9(2)
                    If CData(Tmp8(Tmp4)).Sainou <= 0 Then CData(Tmp8(Tmp4)).Sainou = 0
                    If CData(Tmp8(Tmp4)).Ma >= CData(Tmp8(Tmp4)).MaS Then CData(Tmp8(Tmp4)).Ma = CData(Tmp8(Tmp4)).MaS
                End If
                If CData(Tmp8(Tmp4)).Eisyo < CData(Tmp8(Tmp4)).EisyoS Then
                    CData(Tmp8(Tmp4)).Eisyo = CData(Tmp8(Tmp4)).Eisyo + Tmp9(2)
                    CData(Tmp8(Tmp4)).Sainou = CData(Tmp8(Tmp4)).Sainou - Tmp9(2)
                    If CData(Tmp8(Tmp4)).Sainou <= 0 Then CData(Tmp8(Tmp4)).Sainou = 0
                    If CData(Tmp8(Tmp4)).Eisyo >= CData(Tmp8(Tmp4)).EisyoS Then CData(Tmp8(Tmp4)).Eisyo = CData(Tmp8(Tmp4)).EisyoS
                End If
                If CData(Tmp8(Tmp4)).Sei < CData(Tmp8(Tmp4)).SeiS Then
                    ' Sei grows by three times the base amount, with no slot or race weight and no
                    ' Sainou cost.
                    CData(Tmp8(Tmp4)).Sei = CData(Tmp8(Tmp4)).Sei + Tmp5 * 3
                    If CData(Tmp8(Tmp4)).Sei >= CData(Tmp8(Tmp4)).SeiS Then CData(Tmp8(Tmp4)).Sei = CData(Tmp8(Tmp4)).SeiS
                End If
            End If
        Next
        ' Act is set for party X whatever the loop did, even when every slot was skipped.
        PTData(X).Act = "探索中"
    End Sub

    ''' <summary>
    ''' Grants growth to the two SPTData(0) members. Rest calls it once per injured member while
    ''' KyuuH is set. It uses Rnd without calling Randomize, so it relies on the caller's seeding.
    ''' </summary>
    Private Sub IryoKeiken(ByVal X As Integer)
        Dim Tmp5 As Integer
        Dim EXP As Long
        Dim Tmp8(1) As Integer
        Tmp8(0) = SPTData(0).PTM1
        Tmp8(1) = SPTData(0).PTM2
        ' EXP is Kaiso*10 + Kaiso^2*10 plus a random whole number from 1 to Kaiso^2*5; for Kaiso 2
        ' that is 60 plus 1 to 20, giving 61 to 80.
        EXP = Int(PTData(X).Kaiso * 10 + PTData(X).Kaiso ^ 2 * 10 + CLng(Int((((PTData(X).Kaiso ^ 2 * 10) / 2) - 1 + 1) * Rnd() + 1)))
        ' EXP is overwritten for each member, so the second member is scaled from what the first
        ' left. Example: 70 with the first member in the top band and Seityo 1 stays 70 and halves
        ' to 35. The second member in the top band with Seityo 3 gets Int(35/2) = 17, which halves
        ' to 8.
        For Tmp5 = 0 To 1
            ' Unlike Keiken, this has no "战斗不能" check and no slot or race weighting.
            If Tmp8(Tmp5) <> 0 Then
                ' Same band and Seityo table as in Keiken.
                If Int(CData(Tmp8(Tmp5)).SainouM - CData(Tmp8(Tmp5)).SainouM / 4) <= CData(Tmp8(Tmp5)).Sainou Then
                    Select Case CData(Tmp8(Tmp5)).Seityo
                        Case 1
                            EXP = EXP
                        Case 2
                            EXP = Int(EXP - EXP / 4)
                        Case 3
                            EXP = Int(EXP / 2)
                        Case 4
                            EXP = Int(EXP / 4)
                        Case Else
                            EXP = Int(EXP / 4)
                    End Select
                ElseIf Int(CData(Tmp8(Tmp5)).SainouM / 2) <= CData(Tmp8(Tmp5)).Sainou Then
                    Select Case CData(Tmp8(Tmp5)).Seityo
                        Case 1
                            EXP = Int(EXP - EXP / 4)
                        Case 2
                            EXP = EXP
                        Case 3
                            EXP = Int(EXP - EXP / 4)
                        Case 4
                            EXP = Int(EXP / 2)
                        Case Else
                            EXP = Int(EXP / 4)
                    End Select
                ElseIf Int(CData(Tmp8(Tmp5)).SainouM / 4) <= CData(Tmp8(Tmp5)).Sainou Then
                    Select Case CData(Tmp8(Tmp5)).Seityo
                        Case 1
                            EXP = Int(EXP / 4)
                        Case 2
                            EXP = Int(EXP / 2)
                        Case 3
                            EXP = Int(EXP - EXP / 4)
                        Case 4
                            EXP = EXP
                        Case Else
                            EXP = Int(EXP - EXP / 4)
                    End Select
                Else
                    Select Case CData(Tmp8(Tmp5)).Seityo
                        Case 1
                            EXP = Int(EXP / 4)
                        Case 2
                            EXP = Int(EXP / 4)
                        Case 3
                            EXP = Int(EXP / 2)
                        Case 4
                            EXP = Int(EXP - EXP / 4)
                        Case Else
                            EXP = EXP
                    End Select
                End If
                ' Every stat below its cap gets this same halved value, and each one is charged to
                ' Sainou. Sei gets three times it at no cost.
                EXP = Int(EXP / 2)
                If CData(Tmp8(Tmp5)).Kin < CData(Tmp8(Tmp5)).KinS Then
                    CData(Tmp8(Tmp5)).Kin = CData(Tmp8(Tmp5)).Kin + EXP
                    CData(Tmp8(Tmp5)).Sainou = CData(Tmp8(Tmp5)).Sainou - EXP
                    If CData(Tmp8(Tmp5)).Sainou <= 0 Then CData(Tmp8(Tmp5)).Sainou = 0
                    If CData(Tmp8(Tmp5)).Kin >= CData(Tmp8(Tmp5)).KinS Then CData(Tmp8(Tmp5)).Kin = CData(Tmp8(Tmp5)).KinS
                End If
                If CData(Tmp8(Tmp5)).Syun < CData(Tmp8(Tmp5)).SyunS Then
                    CData(Tmp8(Tmp5)).Syun = CData(Tmp8(Tmp5)).Syun + EXP
                    CData(Tmp8(Tmp5)).Sainou = CData(Tmp8(Tmp5)).Sainou - EXP
                    If CData(Tmp8(Tmp5)).Sainou <= 0 Then CData(Tmp8(Tmp5)).Sainou = 0
                    If CData(Tmp8(Tmp5)).Syun >= CData(Tmp8(Tmp5)).SyunS Then CData(Tmp8(Tmp5)).Syun = CData(Tmp8(Tmp5)).SyunS
                End If
                If CData(Tmp8(Tmp5)).Syuu < CData(Tmp8(Tmp5)).SyuuS Then
                    CData(Tmp8(Tmp5)).Syuu = CData(Tmp8(Tmp5)).Syuu + EXP
                    CData(Tmp8(Tmp5)).Sainou = CData(Tmp8(Tmp5)).Sainou - EXP
                    If CData(Tmp8(Tmp5)).Sainou <= 0 Then CData(Tmp8(Tmp5)).Sainou = 0
                    If CData(Tmp8(Tmp5)).Syuu >= CData(Tmp8(Tmp5)).SyuuS Then CData(Tmp8(Tmp5)).Syuu = CData(Tmp8(Tmp5)).SyuuS
                End If
                If CData(Tmp8(Tmp5)).Ma < CData(Tmp8(Tmp5)).MaS Then
                    CData(Tmp8(Tmp5)).Ma = CData(Tmp8(Tmp5)).Ma + EXP
                    CData(Tmp8(Tmp5)).Sainou = CData(Tmp8(Tmp5)).Sainou - EXP
                    If CData(Tmp8(Tmp5)).Sainou <= 0 Then CData(Tmp8(Tmp5)).Sainou = 0
                    If CData(Tmp8(Tmp5)).Ma >= CData(Tmp8(Tmp5)).MaS Then CData(Tmp8(Tmp5)).Ma = CData(Tmp8(Tmp5)).MaS
                End If
                If CData(Tmp8(Tmp5)).Eisyo < CData(Tmp8(Tmp5)).EisyoS Then
                    CData(Tmp8(Tmp5)).Eisyo = CData(Tmp8(Tmp5)).Eisyo + EXP
                    CData(Tmp8(Tmp5)).Sainou = CData(Tmp8(Tmp5)).Sainou - EXP
                    If CData(Tmp8(Tmp5)).Sainou <= 0 Then CData(Tmp8(Tmp5)).Sainou = 0
                    If CData(Tmp8(Tmp5)).Eisyo >= CData(Tmp8(Tmp5)).EisyoS Then CData(Tmp8(Tmp5)).Eisyo = CData(Tmp8(Tmp5)).EisyoS
                End If
                If CData(Tmp8(Tmp5)).Sei < CData(Tmp8(Tmp5)).SeiS Then
                    CData(Tmp8(Tmp5)).Sei = CData(Tmp8(Tmp5)).Sei + EXP * 3
                    If CData(Tmp8(Tmp5)).Sei >= CData(Tmp8(Tmp5)).SeiS Then CData(Tmp8(Tmp5)).Sei = CData(Tmp8(Tmp5)).SeiS
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds party X's Kaiso to the counter for the country named in MainForm.KuniL.Text; any other
    ''' text changes nothing.
    ''' </summary>
    Private Sub MeiseiUP(ByVal X As Integer)
        Dim KaisoTMP As Integer = PTData(X).Kaiso
        Select Case MainForm.KuniL.Text
            Case "人間国"
                MeiseiN = MeiseiN + KaisoTMP
            Case "妖精国"
                MeiseiY = MeiseiY + KaisoTMP
            Case "竜人国"
                MeiseiR = MeiseiR + KaisoTMP
            Case "神龙国"
                MeiseiS = MeiseiS + KaisoTMP
            Case "魔人国"
                MeiseiM = MeiseiM + KaisoTMP
        End Select
    End Sub

    ''' <summary>
    ''' Subtracts party X's Kaiso and floors the counter at 100: MeiseiN 103 minus Kaiso 5 gives 98,
    ''' which is raised to 100. A counter that was already under 100 also ends at 100.
    ''' </summary>
    Private Sub MeiseiDown(ByVal X As Integer)
        Dim KaisoTMP As Integer = PTData(X).Kaiso
        Select Case MainForm.KuniL.Text
            Case "人間国"
                MeiseiN = MeiseiN - KaisoTMP
                If MeiseiN < 100 Then MeiseiN = 100
            Case "妖精国"
                MeiseiY = MeiseiY - KaisoTMP
                If MeiseiY < 100 Then MeiseiY = 100
            Case "竜人国"
                MeiseiR = MeiseiR - KaisoTMP
                If MeiseiR < 100 Then MeiseiR = 100
            Case "神龙国"
                MeiseiS = MeiseiS - KaisoTMP
                If MeiseiS < 100 Then MeiseiS = 100
            Case "魔人国"
                MeiseiM = MeiseiM - KaisoTMP
                If MeiseiM < 100 Then MeiseiM = 100
        End Select
    End Sub

    ''' <summary>
    ''' One rest turn for party X: morale first, then a wound roll per injured member, then a
    ''' possible rescue request, then the return to exploring and the two messages.
    ''' </summary>
    Private Sub Rest(ByVal X As Integer) ' 治療全般
        Dim HelpTMp1, HelpTMp2 As String
        Dim Tmp1013, Iryou1, Iryoku(5) As Integer
        Iryoku(0) = PTData(X).Zenei1
        Iryoku(1) = PTData(X).Zenei2
        Iryoku(2) = PTData(X).Tyuei1
        Iryoku(3) = PTData(X).Tyuei2
        Iryoku(4) = PTData(X).Kouei1
        Iryoku(5) = PTData(X).Kouei2 ' 各キャラの治癒力を取ってくる
        ' Example: Siki 45 with PTSKYuuhon 3 becomes 45 + 10 + 6 = 61, and Siki 80 becomes 88;
        ' both are capped at 100.
        If PTData(X).Siki <= 50 Then ' 士気50%以下なら+10%、それ以降は+5%
            PTData(X).Siki = PTData(X).Siki + 10 + PTData(X).PTSKYuuhon * 2
            If PTData(X).Siki > 100 Then PTData(X).Siki = 100
        Else
            PTData(X).Siki = PTData(X).Siki + 5 + PTData(X).PTSKYuuhon
            If PTData(X).Siki > 100 Then PTData(X).Siki = 100
        End If ' 士気の回復
        SikiH(X) ' 士気の表示
        HelpTMp1 = "休息中…"
        HelpTMp2 = "部队的士气回复了"
        For Tmp1013 = 0 To 5 ' 軽傷にする処理
            If Iryoku(Tmp1013) <> 0 AndAlso CData(Iryoku(Tmp1013)).States2 <> "健康" Then ' 怪我人がいる
                Randomize()
                ' The roll is 1 to 100 plus PTSKIryo*5, so with PTSKIryo 1 a roll of 90 reaches 95
                ' and heals a light wound.
                Iryou1 = CLng(Int((100 * Rnd()) + 1)) + PTData(X).PTSKIryo * 5 ' 治癒力を上乗せ
                ' KyuuH is only set by the dispatch loop below, so this bonus and IryoKeiken apply
                ' from the next call. IryoKeiken runs once per injured member, so the SPTData(0)
                ' members gain more when more members are hurt.
                If PTData(X).KyuuH Then ' 出撃中なら
                    Iryou1 = Int(Iryou1 * 1.2)  ' +2割
                    IryoKeiken(X)
                End If
                ' A wound moves at most one step per call: "重伤" becomes "轻伤", never "健康" directly.
                ' Other states such as "战斗不能" are left alone.
                Select Case CData(Iryoku(Tmp1013)).States2
                    Case "轻伤"
                        If Iryou1 >= 95 Then
                            CData(Iryoku(Tmp1013)).States2 = "健康"
                            HelpTMp1 += vbCrLf + "部隊の傷が回復した。"
                            If HelpTMp2 <> "" Then
                                HelpTMp2 = HelpTMp2 + vbCrLf + CData(Iryoku(Tmp1013)).Name + "轻伤回复了"
                            Else
                                HelpTMp2 = CData(Iryoku(Tmp1013)).Name + "轻伤回复了"
                            End If
                        End If
                    Case "重伤"
                        ' With KyuuH set and PTSKIryo 0, a raw 82 becomes Int(98.4) = 98 and
                        ' passes.
                        If Iryou1 >= 98 Then
                            CData(Iryoku(Tmp1013)).States2 = "轻伤"
                            HelpTMp1 += vbCrLf + "部隊の傷が回復した。"
                            If HelpTMp2 <> "" Then
                                HelpTMp2 = HelpTMp2 + vbCrLf + CData(Iryoku(Tmp1013)).Name + "重伤变为轻伤"
                            Else
                                HelpTMp2 = CData(Iryoku(Tmp1013)).Name + "重伤变为轻伤"
                            End If
                        End If
                    Case Else
                End Select
            End If
        Next
        For Tmp1013 = 0 To 5
            ' This runs after the healing loop, so only wounds that remain count. A request needs
            ' KyuuH False and SPTData(0) in "待机中". Because a request sets KyuuH True, at most one
            ' request is made per call.
            If Iryoku(Tmp1013) <> 0 AndAlso CData(Iryoku(Tmp1013)).States2 <> "健康" AndAlso PTData(X).KyuuH = False AndAlso SPTData(0).Act <> "" AndAlso SPTData(0).Act = "待机中" Then
                ' With JyuH set only "重伤" members trigger a request; otherwise "轻伤" does too. No
                ' other non-healthy state triggers one.
                If SPTData(0).JyuH Then
                    If CData(Iryoku(Tmp1013)).States2 = "重伤" Then
                        SPTData(0).Act = "出击中"
                        KyugoStatus.Text = "出击中"
                        KyugoStatus.ForeColor = Color.Red
                        ' Setting KyuuH blocks further requests in this loop and keeps party X
                        ' from being switched back to exploring below.
                        PTData(X).KyuuH = True
                        If HelpTMp2 <> "" Then
                            HelpTMp2 = HelpTMp2 + vbCrLf + "救護隊に出撃を要請！"
                        Else
                            HelpTMp2 = "救护队出击要请！"
                        End If
                    End If
                Else
                    If CData(Iryoku(Tmp1013)).States2 = "轻伤" OrElse CData(Iryoku(Tmp1013)).States2 = "重伤" Then
                        SPTData(0).Act = "出击中"
                        KyugoStatus.Text = "出击中"
                        KyugoStatus.ForeColor = Color.Red
                        PTData(X).KyuuH = True
                        If HelpTMp2 <> "" Then
                            HelpTMp2 = HelpTMp2 + vbCrLf + "救護隊に出撃を要請！"
                        Else
                            HelpTMp2 = "救护队出击要请！"
                        End If
                    End If
                End If
            End If
        Next
        ' Party X is switched to "探索中" only when morale has reached HSiki and no rescue is out;
        ' otherwise its Act is not changed here.
        If PTData(X).Siki >= PTData(X).HSiki AndAlso PTData(X).KyuuH = False Then ActH(X, "探索中")
        ' HelpTMp1 gains one line per healed wound. HelpTMp2 starts with the morale line and gains
        ' one line per healing or request.
        HelpH(X, HelpTMp1)
        HelpB(X, HelpTMp2)
    End Sub

End Class
