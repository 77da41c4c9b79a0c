Partial Public Class danjyon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves one step of the battle between party X and its enemy Edata(X); BTurn(X) decides
    ''' whose step it is. It changes enemy HP, unit states, party morale, support-squad status and
    ''' the counters on the Kiroku form, and posts messages through HelpH and HelpB.
    ''' </summary>
    Private Sub Battle(ByVal X As Integer)
        '自军とのバトル
        Dim Att As Long
        ' Gar holds the random chant roll in the party's casting rows, and in the enemy magic turn
        ' it is reused for the struck unit's magic defence. The two uses never meet within one
        ' call, because the Select Case on BTurn runs at most one case.
        Dim Gar As Long
        ' Temp starts as the enemy's name and is the prefix of the engagement and enemy-turn
        ' headers. Only the enemy magic turn overwrites it, and it does so after its header has
        ' been built from it.
        Dim Temp As String
        ' Temp2 carries the header line and, in the enemy turns, every injury line. It is the text
        ' HelpH posts at the end of a call that does not end the fight, and on a win it is put in
        ' front of the attack lines.
        Dim Temp2 As String
        ' ATFlg is the front row's combined strength and is used only in the enemy melee turns.
        ' There it decides whether the blow stays on the front row or spills over to the other
        ' rows.
        Dim ATFlg As Long
        ' Up multiplies attack values and the enemy Kin; at 1 those steps keep values as they are.
        Dim Up As Integer = 1

        ' Hitflg is the only route to a victory. It is set only in the party's own attack turns,
        ' so an enemy turn can never end the fight in the party's favour.
        Dim Hitflg As Boolean

        ' Cleared on entry and set only after a unit's damage has been subtracted, so a turn in
        ' which no unit acts cannot produce a win.
        Hitflg = False
        ' Seeds Rnd from the system timer; every random roll below draws from it.
        Randomize()
        ' EName is indexed by the party and by the enemy's Tan value. The name it returns heads
        ' the engagement line and every enemy-turn header.
        Temp = EName(X, Edata(X).Tan)
        ' Fin is a scratch integer. It holds a random slot pick in the enemy turns, and later the
        ' 0..5 position in the healing and call-out loops.
        Dim Fin As Integer
        ' EF stays False until an enemy blow has been resolved on some unit. The Do loops of the
        ' enemy turns repeat on it.
        Dim EF As Boolean
        ' Built once per call. The enemy turns rebuild Temp2 from Temp, and the party rows
        ' overwrite it only when one of their units acts.
        Temp2 = Temp & "交战中！"
        'メッセージクリア
        Dim Msg As String = ""

        ' LifeLost is used only by the healing roll at the end, where it holds 1..100 plus the
        ' PTSKIryo bonus.
        Dim LifeLost As Long
        ' Conditiontmp holds the struck unit's state as it was before the blow. It is read only to
        ' cut the unit's defence for injury.
        Dim Conditiontmp As String
        '--------------------------
        Select Case BTurn(X)
            ' Turn 1: front row strikes. The first front unit's attack is Kin * (1 + PTSKKen / 10)
            ' plus Syun * (1 + PTSKRen / 10) / 3. Kin 40, PTSKKen 5, Syun 30 and PTSKRen 0 give 60
            ' + 10 = 70.
            Case 1
                '-----前衛部隊攻撃-----
                '前衛１部隊
                If PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能" Then
                    'キン=キン*((自分の剣技/10)+1)+シュン*((自分の連技/10)+1))/3
                    Att = Int(CData(PTData(X).Zenei1).Kin * (1 + PTData(X).PTSKKen / 10) + CData(PTData(X).Zenei1).Syun * (1 + PTData(X).PTSKRen / 10) / 3)

                    ' Each modifier is truncated by Int before the next, so their order changes
                    ' the rounding. 70 with the skirmish bonus, back guard and light injury
                    ' becomes 84, then 67, then 53.
                    If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                        ' The condition checks only that SPTData(1).Act is non-empty, and that
                        ' value is "待机中" while the squad waits. So it is PTData(X).YuuH that
                        ' actually decides whether this party gets the 20 percent bonus.
                        Att = Int(Att * 1.2)
                    End If
                    ' BackG cuts front attack by 20 percent here but raises the front row's
                    ' strength by 20 percent in the enemy melee turns.
                    If PTData(X).BackG = True Then
                        Att = Int(Att * 0.8)
                    End If
                    Select Case CData(PTData(X).Zenei1).States2
                        ' Only "轻伤" and "重伤" reduce the attack, and "健康" or any other state keeps
                        ' it whole. A unit in "战斗不能" never reaches this point because of the row
                        ' guard.
                        Case "轻伤" : Att = Int(Att * 0.8)
                        Case "重伤" : Att = Int(Att * 0.5)
                    End Select
                    ' Siki is morale as a percentage in 0..100; at morale 60 an attack of 70
                    ' becomes 42.
                    Att = Int((Att * (PTData(X).Siki / 100)))
                    'キン=キン*ブースト
                    Att = Int(Att * Up)
                    ' HP may go below zero; any value of 0 or less counts as a kill.
                    Edata(X).HP = Edata(X).HP - Att
                    ' Hitflg marks the enemy as beaten. The second unit of a row strikes only
                    ' while it is still False, so a kill by the first unit ends the row.
                    If Edata(X).HP <= 0 Then
                        ' An HP of exactly 0 counts as a kill: an enemy with 42 HP that is hit for
                        ' 42 is beaten.
                        Hitflg = True
                    End If
                    ' If no unit in the row can act, Temp2 keeps the engagement text set at the
                    ' start.
                    Temp2 = "前卫部队攻击中！"
                    ' Msg is assigned rather than appended, because the first unit of a row always
                    ' posts first and Msg is still empty at this point.
                    Msg = CData(PTData(X).Zenei1).Name & "攻击！"
                End If
                '前衛２部隊
                If Hitflg = False AndAlso PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能" Then
                    ' The second front unit uses (Kin * (1 + PTSKKen / 10) + Syun * (1 + PTSKRen /
                    ' 10)) / 2. Kin 40, PTSKKen 5, Syun 20 and PTSKRen 0 give (60 + 20) / 2 = 40.
                    Att = Int((CData(PTData(X).Zenei2).Kin * (1 + PTData(X).PTSKKen / 10) + CData(PTData(X).Zenei2).Syun * (1 + PTData(X).PTSKRen / 10)) / 2)
                    ' The second unit repeats the first unit's modifiers in the same order:
                    ' skirmish bonus, BackG cut, injury, morale, then Up. Only the base formula
                    ' differs, dividing the whole Kin and Syun sum by 2.
                    If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                        Att = Int(Att * 1.2)
                    End If
                    If PTData(X).BackG = True Then
                        Att = Int(Att * 0.8)
                    End If
                    ' Same injury cut as the first unit, written with If and ElseIf instead of
                    ' Select Case. Both forms leave any other state untouched.
                    If CData(PTData(X).Zenei2).States2 = "轻伤" Then
                        Att = Int(Att * 0.8)
                    ElseIf CData(PTData(X).Zenei2).States2 = "重伤" Then
                        Att = Int(Att * 0.5)
                    End If
                    ' At morale 0 this attack becomes 0 whatever the unit's stats. The unit still
                    ' posts an attack line, and the zero is still subtracted.
                    Att = Int((Att * (PTData(X).Siki / 100)))
                    'キン=キン*ブースト
                    Att = Int(Att * Up)
                    ' Both front units take from the same Edata(X).HP, so together they can finish
                    ' an enemy that neither could alone. An enemy at 40 HP hit for 25 and then 20
                    ' ends at -5.
                    Edata(X).HP = Edata(X).HP - Att
                    If Edata(X).HP <= 0 Then
                        Hitflg = True
                    End If
                    ' The header is set here too, so it is right when only the second unit acts
                    ' because the first slot is empty or down.
                    Temp2 = "前卫部队攻击中！"
                    ' Later units' lines are joined with a line break only when earlier text
                    ' exists.
                    If Msg <> "" Then
                        ' The line break keeps each unit's line separate in the posted text.
                        Msg = Msg & vbCrLf & CData(PTData(X).Zenei2).Name & "攻击！"
                    Else
                        ' This branch runs when the first front unit did not act. Unlike the
                        ' middle and rear rows it still begins with a line break. Temp2 and Msg
                        ' are later joined with no separator, so this break puts the header and
                        ' the unit's line on separate lines.
                        Msg = vbCrLf & CData(PTData(X).Zenei2).Name & "攻击！"
                    End If
                End If
            ' Turn 3 is the middle row. The kill check, and the rule that the second unit acts
            ' only while Hitflg is False, work as in the front row.
            Case 3
                '-----中衛部隊攻撃-----
                '中衛1部隊
                If PTData(X).Tyuei1 <> 0 AndAlso CData(PTData(X).Tyuei1).States2 <> "战斗不能" Then
                    ' The header is set before the attack here and after it in the other rows. The
                    ' order within the block has no effect, because Temp2 is read only after the
                    ' case block.
                    Temp2 = "中卫部队攻击中！"
                    ' TyuuMa is a party setting, so both middle units cast or both use weapons in
                    ' the same turn.
                    If PTData(X).TyuuMa = True Then
                        '魔攻
                        Att = Int(CData(PTData(X).Tyuei1).Ma * (1 + PTData(X).PTSKMaka / 10))
                        ' Gar is a random chant roll between half and all of the unit's chant
                        ' power E = Eisyo * (1 + PTSKSeiti / 10). With Eisyo 40 and PTSKSeiti 5, E
                        ' is 60 and Gar falls in 30..60, so the same caster can land in a
                        ' different tier each round.
                        Gar = Int(((CData(PTData(X).Tyuei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) - Int(CData(PTData(X).Tyuei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2) + 1) * Rnd()) + Int(CData(PTData(X).Tyuei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2))
                        ' With the skirmish squad out for this party, power and chant roll both
                        ' rise by 20 percent. The tier a roll lands in stays nearly the same, but
                        ' the damage grows.
                        If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                            ' Power and roll both grow by 20 percent. A roll of 55 against Att 50
                            ' becomes 66 against 60, and both before and after the raise it is a
                            ' half chant, since Att <= Gar < Int(Att * 1.2) holds either way.
                            Att = Int(Att * 1.2)
                            ' Gar is truncated again after the raise, so a roll of 31 becomes 37.
                            Gar = Int(Gar * 1.2)
                        End If
                        ' The four tiers are tested strongest first because their ranges nest.
                        ' With Att 50: a Gar of 60 or more adds all of E, 50..59 adds half of E,
                        ' 26..49 keeps Att as it is, and 25 or less makes the cast fail with zero
                        ' damage. Reordering the tests would let a weaker tier catch rolls meant
                        ' for a stronger one.
                        If Int(Att * 1.2) <= Gar Then
                            '不発
                            Att = Att + Int(CData(PTData(X).Tyuei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10))
                            ' In the full and half tiers the injury cut comes after the chant
                            ' bonus is added, so it shrinks the bonus as well. Att 50 plus a chant
                            ' power of 60 is 110, and "轻伤" makes it 88.
                            If CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            ' Assigned rather than appended, because this is the first middle unit
                            ' and Msg is still empty.
                            Msg = CData(PTData(X).Tyuei1).Name & "大魔术完全咏唱！"
                        ElseIf Att <= Gar Then
                            '小破
                            Att = Att + Int(CData(PTData(X).Tyuei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2)
                            If CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            Msg = CData(PTData(X).Tyuei1).Name & "大魔术咏唱成功！"
                        ElseIf Int(Att / 2) < Gar Then
                            '大破
                            If CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            ' The plain tier adds nothing from the chant. A caster whose Ma far
                            ' exceeds its chant power rarely gets past it: with Att 100 and chant
                            ' power 60, Gar is 30..60, the two stronger tiers are out of reach,
                            ' rolls 51..60 land here, and 30..50 fail, so 10 of the 31 values
                            ' succeed.
                            Msg = CData(PTData(X).Tyuei1).Name & "魔法咏唱成功！"
                        Else
                            ' A failed cast deals nothing. The HP subtraction below still runs
                            ' with zero, and the message still names the caster.
                            Att = 0
                            Msg = CData(PTData(X).Tyuei1).Name & "魔法咏唱失败！"
                        End If
                        'キン=キン*シキ/100
                        Att = Int((Att * (PTData(X).Siki / 100)))
                    Else
                        '魔攻じゃない
                        Att = Int((CData(PTData(X).Tyuei1).Kin * (1 + PTData(X).PTSKKen / 10) + CData(PTData(X).Tyuei1).Syun * (1 + PTData(X).PTSKRen / 10)) / 3)
                        ' Middle units without TyuuMa use the same Kin and Syun mix as the second
                        ' front unit, but divided by 3 and with no BackG change.
                        If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                            ' Worked number: Kin 40, PTSKKen 5, Syun 30 and PTSKRen 0 give (60 +
                            ' 30) / 3 = 30, and the skirmish bonus makes that 36.
                            Att = Int(Att * 1.2)
                        End If
                        If CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        'キン=キン*シキ/100
                        Att = Int((Att * (PTData(X).Siki / 100)))
                        'キン=キン*ブースト
                        Att = Int(Att * Up)
                        Msg = CData(PTData(X).Tyuei1).Name & "攻击！"
                    End If
                    ' This subtraction serves both paths. The casting path scales by morale but
                    ' skips the Up step that the weapon path applies; with Up at 1, both give the
                    ' same numbers.
                    Edata(X).HP = Edata(X).HP - Att
                    If Edata(X).HP <= 0 Then
                        Hitflg = True
                    End If
                End If
                '中衛2部隊
                If Hitflg = False AndAlso PTData(X).Tyuei2 <> 0 AndAlso CData(PTData(X).Tyuei2).States2 <> "战斗不能" Then
                    Temp2 = "中卫部队攻击中！"
                    ' TyuuMa is read again here rather than kept from the first unit. Both middle
                    ' units therefore follow the party setting as it stands during this call.
                    If PTData(X).TyuuMa = True Then
                        '魔攻
                        Att = Int(CData(PTData(X).Tyuei2).Ma * (1 + PTData(X).PTSKMaka / 10))
                        ' The roll uses this unit's own chant power, which may be fractional.
                        ' Eisyo 45 with PTSKSeiti 3 gives 58.5, half of it truncates to 29, and
                        ' Gar then falls in 29..59.
                        Gar = Int(((CData(PTData(X).Tyuei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) - Int(CData(PTData(X).Tyuei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2) + 1) * Rnd()) + Int(CData(PTData(X).Tyuei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2))
                        If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                            Att = Int(Att * 1.2)
                            Gar = Int(Gar * 1.2)
                        End If
                        ' Same tier order and thresholds as the first middle unit; keep the two
                        ' blocks in step.
                        If Int(Att * 1.2) <= Gar Then
                            '不発
                            Att = Att + Int(CData(PTData(X).Tyuei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10))
                            If CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            ' Appends to the first middle unit's line if it wrote one. When that
                            ' slot was empty or down, this line stands alone.
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & CData(PTData(X).Tyuei2).Name & "大魔术完全咏唱！"
                            Else
                                Msg = CData(PTData(X).Tyuei2).Name & "大魔术完全咏唱！"
                            End If
                        ElseIf Att <= Gar Then
                            '小破
                            Att = Att + Int(CData(PTData(X).Tyuei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2)
                            If CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & CData(PTData(X).Tyuei2).Name & "大魔术咏唱成功！"
                            Else
                                Msg = CData(PTData(X).Tyuei2).Name & "大魔术咏唱成功！"
                            End If
                        ElseIf Int(Att / 2) < Gar Then
                            '大破
                            If CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                                Att = Int(Att * 0.8)
                            ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                                Att = Int(Att * 0.5)
                            End If
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & CData(PTData(X).Tyuei2).Name & "魔法咏唱成功！"
                            Else
                                Msg = CData(PTData(X).Tyuei2).Name & "魔法咏唱成功！"
                            End If
                        Else
                            Att = 0
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & CData(PTData(X).Tyuei2).Name & "魔法咏唱失败！"
                            Else
                                Msg = CData(PTData(X).Tyuei2).Name & "魔法咏唱失败！"
                            End If
                        End If
                        'キン=キン*シキ/100
                        Att = Int((Att * (PTData(X).Siki / 100)))
                    Else
                        '魔攻じゃない
                        Att = Int((CData(PTData(X).Tyuei2).Kin * (1 + PTData(X).PTSKKen / 10) + CData(PTData(X).Tyuei2).Syun * (1 + PTData(X).PTSKRen / 10)) / 3)
                        ' The weapon path for the second middle unit is the same as the first
                        ' unit's, except that it appends to Msg.
                        If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                            Att = Int(Att * 1.2)
                        End If
                        If CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        'キン=キン*シキ/100
                        Att = Int((Att * (PTData(X).Siki / 100)))
                        'キン=キン*ブースト
                        Att = Int(Att * Up)
                        If Msg <> "" Then
                            Msg = Msg & vbCrLf & CData(PTData(X).Tyuei2).Name & "攻击！"
                        Else
                            Msg = CData(PTData(X).Tyuei2).Name & "攻击！"
                        End If
                    End If
                    ' This is the unit's only effect on the enemy, whichever path it took. The
                    ' Hitflg set below makes this call a win.
                    Edata(X).HP = Edata(X).HP - Att
                    If Edata(X).HP <= 0 Then
                        Hitflg = True
                    End If
                End If
            ' Turn 5 is the rear row: two casters, and the second acts only if the first did not
            ' beat the enemy.
            Case 5
                '-----後衛部隊攻撃-----
                '後衛１部隊
                If PTData(X).Kouei1 <> 0 AndAlso CData(PTData(X).Kouei1).States2 <> "战斗不能" Then

                    ' Rear units always cast; this row has no weapon path.
                    Att = Int(CData(PTData(X).Kouei1).Ma * (1 + PTData(X).PTSKMaka / 10))
                    ' Rear rolls use the same half-to-full chant range as the middle row, from
                    ' this unit's Eisyo and the party's PTSKSeiti.
                    Gar = Int(((CData(PTData(X).Kouei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) - Int(CData(PTData(X).Kouei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2) + 1) * Rnd()) + Int(CData(PTData(X).Kouei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2))
                    If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                        Att = Int(Att * 1.2)
                        Gar = Int(Gar * 1.2)
                    End If
                    ' KakuMa lowers Att and raises Gar, and both push the cast toward the stronger
                    ' tiers. Att 50 with Gar 50 becomes Att 40 with Gar 60, which is a full chant
                    ' instead of a half one.
                    If PTData(X).KakuMa = True Then
                        ' Applied after the skirmish bonus, so with both active Gar is raised
                        ' twice. A roll of 50 becomes 60 and then 72, while Att 50 becomes 60 and
                        ' then 48. Int(48 * 1.2) is 57, which is at most 72, so the cast is a full
                        ' chant.
                        Att = Int(Att * 0.8)
                        Gar = Int(Gar * 1.2)
                    End If
                    ' Same tier order as the middle row, tested after the KakuMa change so that
                    ' change can move a cast into a stronger tier.
                    If Int(Att * 1.2) <= Gar Then
                        '不発
                        Att = Att + Int(CData(PTData(X).Kouei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10))
                        ' As in the middle row, the injury cut is applied after the chant bonus
                        ' has been added.
                        If CData(PTData(X).Kouei1).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei1).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        Msg = CData(PTData(X).Kouei1).Name & "大魔术完全咏唱！"
                    ElseIf Att <= Gar Then
                        '小破
                        Att = Att + Int(CData(PTData(X).Kouei1).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2)
                        If CData(PTData(X).Kouei1).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei1).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        Msg = CData(PTData(X).Kouei1).Name & "大魔术咏唱成功！"
                    ElseIf Int(Att / 2) < Gar Then
                        '大破
                        If CData(PTData(X).Kouei1).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei1).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        Msg = CData(PTData(X).Kouei1).Name & "魔法咏唱成功！"
                    Else
                        Att = 0
                        Msg = CData(PTData(X).Kouei1).Name & "魔法咏唱失败！"
                    End If
                    'キン=キン*シキ/100
                    Att = Int((Att * (PTData(X).Siki / 100)))
                    ' Rear damage also comes off the shared enemy HP. A kill here sets Hitflg and
                    ' keeps the second rear unit from acting.
                    Edata(X).HP = Edata(X).HP - Att
                    If Edata(X).HP <= 0 Then
                        Hitflg = True
                    End If
                    ' The rear header is written after the attack, and only when this unit acted.
                    Temp2 = "后卫部队攻击中！"
                End If
                '後衛2部隊
                If Hitflg = False AndAlso PTData(X).Kouei2 <> 0 AndAlso CData(PTData(X).Kouei2).States2 <> "战斗不能" Then

                    ' The second rear unit recomputes everything from its own Ma and Eisyo.
                    ' Nothing carries over from the first unit except Hitflg and Msg.
                    Att = Int(CData(PTData(X).Kouei2).Ma * (1 + PTData(X).PTSKMaka / 10))
                    Gar = Int(((CData(PTData(X).Kouei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) - Int(CData(PTData(X).Kouei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2) + 1) * Rnd()) + Int(CData(PTData(X).Kouei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2))
                    If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                        Att = Int(Att * 1.2)
                        Gar = Int(Gar * 1.2)
                    End If
                    ' KakuMa is a party setting read for each unit, so both rear casters get the
                    ' same shift when it is set.
                    If PTData(X).KakuMa = True Then
                        Att = Int(Att * 0.8)
                        Gar = Int(Gar * 1.2)
                    End If
                    ' Same tier order as the first rear unit; keep the two blocks in step.
                    If Int(Att * 1.2) <= Gar Then
                        '不発
                        Att = Att + Int(CData(PTData(X).Kouei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10))
                        If CData(PTData(X).Kouei2).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei2).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        ' Appended lines keep one unit per line. When the first rear slot did not
                        ' act, this line stands alone.
                        If Msg <> "" Then
                            Msg = Msg & vbCrLf & CData(PTData(X).Kouei2).Name & "大魔术完全咏唱！"
                        Else
                            Msg = CData(PTData(X).Kouei2).Name & "大魔术完全咏唱！"
                        End If
                    ElseIf Att <= Gar Then
                        '小破
                        Att = Att + Int(CData(PTData(X).Kouei2).Eisyo * (1 + PTData(X).PTSKSeiti / 10) / 2)
                        If CData(PTData(X).Kouei2).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei2).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        If Msg <> "" Then
                            Msg = Msg & vbCrLf & CData(PTData(X).Kouei2).Name & "大魔术咏唱成功！"
                        Else
                            Msg = CData(PTData(X).Kouei2).Name & "大魔术咏唱成功！"
                        End If
                    ElseIf Int(Att / 2) < Gar Then
                        '大破
                        If CData(PTData(X).Kouei2).States2 = "轻伤" Then
                            Att = Int(Att * 0.8)
                        ElseIf CData(PTData(X).Kouei2).States2 = "重伤" Then
                            Att = Int(Att * 0.5)
                        End If
                        If Msg <> "" Then
                            Msg = Msg & vbCrLf & CData(PTData(X).Kouei2).Name & "魔法咏唱成功！"
                        Else
                            Msg = CData(PTData(X).Kouei2).Name & "魔法咏唱成功！"
                        End If
                    Else
                        Att = 0
                        If Msg <> "" Then
                            Msg = Msg & vbCrLf & CData(PTData(X).Kouei2).Name & "魔法咏唱失败！"
                        Else
                            Msg = CData(PTData(X).Kouei2).Name & "魔法咏唱失败！"
                        End If
                    End If
                    'キン=キン*シキ/100
                    Att = Int((Att * (PTData(X).Siki / 100)))
                    Edata(X).HP = Edata(X).HP - Att
                    If Edata(X).HP <= 0 Then
                        Hitflg = True
                    End If
                    Temp2 = "后卫部队攻击中！"
                End If
            ' Turns 2 and 4: enemy melee. ATFlg is built from the front units' Kin, cut by injury,
            ' then raised by the skirmish bonus, BackG and PTSKTep, and scaled by morale.
            Case 2, 4
                '-----接近攻撃-----
                ATFlg = 0
                ' Enemy turns rebuild the header from the enemy name and drop the engagement text.
                ' Injury lines are appended to this header below.
                Temp2 = Temp & "自部队接近攻击中！"
                ' Only units able to fight add strength, so an empty or downed slot contributes 0.
                If PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能" Then
                    'キン
                    If CData(PTData(X).Zenei1).States2 = "轻伤" Then
                        ' ATFlg is Long, so the injured strength is rounded on assignment instead
                        ' of cut by Int as the party's attack values are. Kin 25 in "重伤" gives
                        ' 12.5, which rounds to 12, and Kin 35 gives 17.5, which rounds to 18.
                        ATFlg = CData(PTData(X).Zenei1).Kin * 0.8
                    ElseIf CData(PTData(X).Zenei1).States2 = "重伤" Then
                        ATFlg = CData(PTData(X).Zenei1).Kin * 0.5
                    Else
                        ATFlg = CData(PTData(X).Zenei1).Kin
                    End If
                End If
                If PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能" Then
                    'キン
                    If CData(PTData(X).Zenei2).States2 = "轻伤" Then
                        ' The second unit's strength is added to the first's, so the row acts as
                        ' one: Kin 40 healthy and Kin 30 in "轻伤" give 64.
                        ATFlg = ATFlg + CData(PTData(X).Zenei2).Kin * 0.8
                    ElseIf CData(PTData(X).Zenei2).States2 = "重伤" Then
                        ATFlg = ATFlg + CData(PTData(X).Zenei2).Kin * 0.5
                    Else
                        ATFlg = ATFlg + CData(PTData(X).Zenei2).Kin
                    End If
                End If

                ' The raises compound, with truncation between them: 64 becomes 76 with the
                ' skirmish squad and 91 with BackG as well.
                If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                    ATFlg = Int(ATFlg * 1.2)
                End If
                If PTData(X).BackG = True Then
                    ATFlg = Int(ATFlg * 1.2)
                End If
                ' PTSKTep adds 10 percent per point: ATFlg 80 with PTSKTep 3 becomes 104.
                ATFlg = Int(ATFlg * (1 + PTData(X).PTSKTep / 10))

                'キン=キン*シキ/100
                ATFlg = Int((ATFlg * (PTData(X).Siki / 100)))

                ' EF is reset before the target loops, and the magic turn resets it as well, so
                ' each enemy turn resolves one blow.
                EF = False
                ' ATFlg is the front row's strength. The threshold is Edata(X).Kin plus a random
                ' 1..Edata(X).Kin, so it lies between Kin + 1 and 2 * Kin; with enemy Kin 50, a
                ' front of 51..100 may or may not meet it. Meeting it confines the blow to the
                ' front units; otherwise the blow goes to the middle or rear, with the front as
                ' fallback. With both front slots empty or down, ATFlg stays 0, so for a
                ' non-negative enemy Kin this branch is not taken.
                If ATFlg >= Edata(X).Kin + Int(((Edata(X).Kin - 1 + 1) * Rnd()) + 1) Then
                    ' Rerolls between the two front slots until one holds a unit able to fight. EF
                    ' turns True once a unit has been resolved, whether or not it was hurt.
                    Do
                        ' Int(2 * Rnd() + 1) gives 1 or 2 with equal chance, so the blow is split
                        ' evenly between the two front slots whenever both can fight.
                        Fin = Int((2 * Rnd()) + 1)
                        If Fin = 1 Then
                            ' Being chosen needs only a filled slot that is not down. The blow may
                            ' still do nothing if the unit's defence holds.
                            If PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能" Then

                                ' The unit's own Kin is its defence. It is cut by injury and then
                                ' by morale, in the same order as the party's attack values.
                                Att = CData(PTData(X).Zenei1).Kin
                                ' The state is taken before the blow, so the defence reflects the
                                ' unit's condition at the moment it is struck.
                                Conditiontmp = CData(PTData(X).Zenei1).States2
                                If Conditiontmp = "轻伤" Then
                                    Att = Int(Att * 0.8)
                                ElseIf Conditiontmp = "重伤" Then
                                    Att = Int(Att * 0.5)
                                End If
                                Att = Int((Att * (PTData(X).Siki / 100)))

                                ' The struck unit's own Kin, cut by injury and then by morale, is
                                ' its defence against the enemy Kin. Below a third of it the blow
                                ' is severe, below it the state worsens one step, and at or above
                                ' it nothing happens. Example: defender Kin 30 at morale 80 gives
                                ' 24. Enemy Kin 100 is severe (72 < 100); enemy Kin 50 worsens one
                                ' step (24 < 50 but 72 >= 50); enemy Kin 20 does no harm.
                                If Att * 3 < Int(Edata(X).Kin * Up) Then
                                    ' A severe blow sends a unit to "重伤" only while morale is at
                                    ' least 20 and it is not already "重伤". Otherwise the unit is
                                    ' put out of the fight, which costs 5 morale and calls
                                    ' MeiseiDown.
                                    If CData(PTData(X).Zenei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                        '重体になる
                                        CData(PTData(X).Zenei1).States2 = "重伤"
                                        ' A severe blow on a healthy or lightly hurt unit skips
                                        ' "轻伤" and goes straight to "重伤" while morale is 20 or
                                        ' more.
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                        ' JyuGet counts every move into "重伤", whichever branch
                                        ' caused it.
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    Else
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        ' Morale is clamped at 0 after every cut, because the Siki
                                        ' / 100 scaling expects a value in 0..100.
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        ' The state is set after morale is cut. MeiseiDown is then
                                        ' called with the party index, once for each unit put out
                                        ' of the fight.
                                        CData(PTData(X).Zenei1).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        ' HunoGet counts each unit put out of the fight.
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                ElseIf Att < Int(Edata(X).Kin * Up) Then
                                    ' A lesser blow moves the state one step: "健康" to "轻伤", "轻伤"
                                    ' to "重伤", "重伤" to "战斗不能".
                                    If CData(PTData(X).Zenei1).States2 = "健康" Then
                                        ' A lesser blow on a healthy unit only reaches "轻伤", and
                                        ' KeiGet counts it.
                                        CData(PTData(X).Zenei1).States2 = "轻伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负轻伤"
                                        Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                    ElseIf CData(PTData(X).Zenei1).States2 = "轻伤" Then
                                        ' A "轻伤" unit hit by a lesser blow reaches "重伤" through
                                        ' this step rather than the severe branch, but JyuGet
                                        ' counts it the same way.
                                        CData(PTData(X).Zenei1).States2 = "重伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    ElseIf CData(PTData(X).Zenei1).States2 = "重伤" Then

                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        CData(PTData(X).Zenei1).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                    ' Every lesser blow costs 5 morale on top of any loss from
                                    ' going down, so a unit knocked out this way costs 10 in all.
                                    ' The severe branch never takes this extra 5.
                                    PTData(X).Siki = PTData(X).Siki - 5
                                    If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                    ' SikiH runs only in this branch. The severe branch's morale
                                    ' cuts reach the display through the SikiH calls after the
                                    ' case block, one of which runs on every call.
                                    SikiH(X)
                                End If
                                EF = True
                            End If
                        Else
                            ' Same resolution as the first front unit, applied to the second.
                            If PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能" Then
                                Att = CData(PTData(X).Zenei2).Kin
                                Conditiontmp = CData(PTData(X).Zenei2).States2
                                If Conditiontmp = "轻伤" Then
                                    Att = Int(Att * 0.8)
                                ElseIf Conditiontmp = "重伤" Then
                                    Att = Int(Att * 0.5)
                                End If
                                Att = Int((Att * (PTData(X).Siki / 100)))
                                If Att * 3 < Int(Edata(X).Kin * Up) Then
                                    If CData(PTData(X).Zenei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                        '重体になる
                                        CData(PTData(X).Zenei2).States2 = "重伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    Else
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        CData(PTData(X).Zenei2).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                ElseIf Att < Int(Edata(X).Kin * Up) Then
                                    If CData(PTData(X).Zenei2).States2 = "健康" Then
                                        CData(PTData(X).Zenei2).States2 = "轻伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负轻伤"
                                        Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                    ElseIf CData(PTData(X).Zenei2).States2 = "轻伤" Then
                                        CData(PTData(X).Zenei2).States2 = "重伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    ElseIf CData(PTData(X).Zenei2).States2 = "重伤" Then
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        CData(PTData(X).Zenei2).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                    PTData(X).Siki = PTData(X).Siki - 5
                                    If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                    SikiH(X)
                                End If
                                EF = True
                            End If
                        End If
                    Loop While EF = False
                Else
                    ' Each pass picks one middle or rear slot and, if that fails, one front slot.
                    ' The loop repeats while neither pick held a unit able to fight.
                    Do
                        Fin = Int((4 * Rnd()) + 1)
                        ' Fin in 1..4 gives each middle and rear slot the same chance; 4 falls to
                        ' the else branch and the second rear unit.
                        If Fin <= 3 AndAlso Fin >= 1 Then
                            '中衛もしくは後衛１
                            Select Case Fin
                                ' Middle units also defend with Kin, even when the party has them
                                ' casting. Their Ma plays no part against melee.
                                Case 1
                                    '中衛１
                                    If PTData(X).Tyuei1 <> 0 AndAlso CData(PTData(X).Tyuei1).States2 <> "战斗不能" Then
                                        Att = CData(PTData(X).Tyuei1).Kin
                                        Conditiontmp = CData(PTData(X).Tyuei1).States2
                                        If Conditiontmp = "轻伤" Then
                                            Att = Int(Att * 0.8)
                                        ElseIf Conditiontmp = "重伤" Then
                                            Att = Int(Att * 0.5)
                                        End If
                                        Att = Int((Att * (PTData(X).Siki / 100)))
                                        If Att * 3 < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Tyuei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                                '重体になる
                                                CData(PTData(X).Tyuei1).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            Else
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Tyuei1).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                        ElseIf Att < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Tyuei1).States2 = "健康" Then
                                                CData(PTData(X).Tyuei1).States2 = "轻伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负轻伤"
                                                Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                            ElseIf CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                                                CData(PTData(X).Tyuei1).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Tyuei1).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            SikiH(X)
                                        End If
                                        EF = True
                                    End If
                                Case 2
                                    '中衛２
                                    If PTData(X).Tyuei2 <> 0 AndAlso CData(PTData(X).Tyuei2).States2 <> "战斗不能" Then
                                        Att = CData(PTData(X).Tyuei2).Kin
                                        Conditiontmp = CData(PTData(X).Tyuei2).States2
                                        If Conditiontmp = "轻伤" Then
                                            Att = Int(Att * 0.8)
                                        ElseIf Conditiontmp = "重伤" Then
                                            Att = Int(Att * 0.5)
                                        End If
                                        Att = Int((Att * (PTData(X).Siki / 100)))
                                        If Att * 3 < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Tyuei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                                '重体になる
                                                CData(PTData(X).Tyuei2).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            Else
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Tyuei2).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                        ElseIf Att < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Tyuei2).States2 = "健康" Then
                                                CData(PTData(X).Tyuei2).States2 = "轻伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负轻伤"
                                                Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                            ElseIf CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                                                CData(PTData(X).Tyuei2).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Tyuei2).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            SikiH(X)
                                        End If
                                        EF = True
                                    End If
                                ' Rear units, who only cast in their own turn, also defend against
                                ' melee with Kin, so a low-Kin caster drawn here is easily hurt.
                                ' Kin 10 at morale 100 against enemy Kin 40 gives 30, which is
                                ' below 40, so the blow is severe.
                                Case 3
                                    '後衛１
                                    If PTData(X).Kouei1 <> 0 AndAlso CData(PTData(X).Kouei1).States2 <> "战斗不能" Then
                                        Att = CData(PTData(X).Kouei1).Kin
                                        Conditiontmp = CData(PTData(X).Kouei1).States2
                                        If Conditiontmp = "轻伤" Then
                                            Att = Int(Att * 0.8)
                                        ElseIf Conditiontmp = "重伤" Then
                                            Att = Int(Att * 0.5)
                                        End If
                                        Att = Int((Att * (PTData(X).Siki / 100)))
                                        If Att * 3 < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Kouei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                                '重体になる
                                                CData(PTData(X).Kouei1).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            Else
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Kouei1).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                        ElseIf Att < Int(Edata(X).Kin * Up) Then
                                            If CData(PTData(X).Kouei1).States2 = "健康" Then
                                                CData(PTData(X).Kouei1).States2 = "轻伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负轻伤"
                                                Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                            ElseIf CData(PTData(X).Kouei1).States2 = "轻伤" Then
                                                CData(PTData(X).Kouei1).States2 = "重伤"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负重伤了！"
                                                Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                            ElseIf CData(PTData(X).Kouei1).States2 = "重伤" Then
                                                PTData(X).Siki = PTData(X).Siki - 5
                                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                                CData(PTData(X).Kouei1).States2 = "战斗不能"
                                                Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "战斗不能了"
                                                MeiseiDown(X)
                                                Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                            End If
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            SikiH(X)
                                        End If
                                        EF = True
                                    End If
                            End Select
                        Else
                            '後衛２
                            If PTData(X).Kouei2 <> 0 AndAlso CData(PTData(X).Kouei2).States2 <> "战斗不能" Then
                                Att = CData(PTData(X).Kouei2).Kin
                                Conditiontmp = CData(PTData(X).Kouei2).States2
                                If Conditiontmp = "轻伤" Then
                                    Att = Int(Att * 0.8)
                                ElseIf Conditiontmp = "重伤" Then
                                    Att = Int(Att * 0.5)
                                End If
                                Att = Int((Att * (PTData(X).Siki / 100)))
                                If Att * 3 < Int(Edata(X).Kin * Up) Then
                                    If CData(PTData(X).Kouei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                        '重体になる
                                        CData(PTData(X).Kouei2).States2 = "重伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负重伤了！"
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    Else
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        CData(PTData(X).Kouei2).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                ElseIf Att < Int(Edata(X).Kin * Up) Then
                                    If CData(PTData(X).Kouei2).States2 = "健康" Then
                                        CData(PTData(X).Kouei2).States2 = "轻伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负轻伤"
                                        Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                    ElseIf CData(PTData(X).Kouei2).States2 = "轻伤" Then
                                        CData(PTData(X).Kouei2).States2 = "重伤"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负重伤了！"
                                        Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                    ElseIf CData(PTData(X).Kouei2).States2 = "重伤" Then
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        CData(PTData(X).Kouei2).States2 = "战斗不能"
                                        Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "战斗不能了"
                                        MeiseiDown(X)
                                        Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                    End If
                                    PTData(X).Siki = PTData(X).Siki - 5
                                    If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                    SikiH(X)
                                End If
                                EF = True
                            End If
                        End If
                        ' If the chosen middle or rear slot is empty or down, a random front unit
                        ' is tried in the same pass. The loop ends only once some unit has been
                        ' struck, so the party must still have one able to fight when this turn
                        ' runs.
                        If EF = False Then
                            '前衛
                            Fin = Int((2 * Rnd()) + 1)
                            ' The fallback picks one of the two front slots at random. If that
                            ' slot too is empty or down, the loop starts over with a fresh
                            ' middle-or-rear pick.
                            If Fin = 1 Then
                                If PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能" Then
                                    Att = CData(PTData(X).Zenei1).Kin
                                    Conditiontmp = CData(PTData(X).Zenei1).States2
                                    If Conditiontmp = "轻伤" Then
                                        Att = Int(Att * 0.8)
                                    ElseIf Conditiontmp = "重伤" Then
                                        Att = Int(Att * 0.5)
                                    End If
                                    Att = Int((Att * (PTData(X).Siki / 100)))
                                    If Att * 3 < Int(Edata(X).Kin * Up) Then
                                        If CData(PTData(X).Zenei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Zenei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Att < Int(Edata(X).Kin * Up) Then
                                        If CData(PTData(X).Zenei1).States2 = "健康" Then
                                            CData(PTData(X).Zenei1).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei1).States2 = "轻伤" Then
                                            CData(PTData(X).Zenei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei1).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            Else
                                If PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能" Then
                                    Att = CData(PTData(X).Zenei2).Kin
                                    Conditiontmp = CData(PTData(X).Zenei2).States2
                                    If Conditiontmp = "轻伤" Then
                                        Att = Int(Att * 0.8)
                                    ElseIf Conditiontmp = "重伤" Then
                                        Att = Int(Att * 0.5)
                                    End If
                                    Att = Int((Att * (PTData(X).Siki / 100)))
                                    If Att * 3 < Int(Edata(X).Kin * Up) Then
                                        If CData(PTData(X).Zenei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Zenei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Att < Int(Edata(X).Kin * Up) Then
                                        If CData(PTData(X).Zenei2).States2 = "健康" Then
                                            CData(PTData(X).Zenei2).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei2).States2 = "轻伤" Then
                                            CData(PTData(X).Zenei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei2).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            End If
                        End If
                    Loop While EF = False
                End If

            ' Turn 6 is the enemy spell. The struck unit defends with Ma rather than Kin, and
            ' front-row strength plays no part in choosing the target.
            Case 6
                '-----魔法攻撃-----
                EF = False
                Temp2 = Temp & "自部队魔法攻击中！"
                ' PTSKMasyo takes 10 percent of the enemy's Ma per point before truncation. Ma 55
                ' with PTSKMasyo 3 gives 55 - 16.5 = 38.5, so Att is 38. At 10 points Att is 0,
                ' and no comparison below can pass for a non-negative defence, so the spell harms
                ' no one.
                Att = Int(Edata(X).Ma - (Edata(X).Ma * (PTData(X).PTSKMasyo / 10)))


                Do
                    ' Fin in 1..6 gives all six slots the same chance, and there is no fallback
                    ' row. Empty or downed slots are rerolled until a living unit is hit, so at
                    ' least one must exist.
                    Fin = Int((6 * Rnd()) + 1)
                    If Fin <= 5 AndAlso Fin >= 1 Then
                        '魔法攻撃
                        Select Case Fin
                            ' Fin 1 and 2 are the front slots, 3 and 4 the middle slots, and 5 the
                            ' first rear slot; 6 goes to the else branch.
                            Case 1
                                '前衛１
                                If PTData(X).Zenei1 <> 0 AndAlso CData(PTData(X).Zenei1).States2 <> "战斗不能" Then
                                    ' The unit's Ma is its defence against the spell, cut by
                                    ' injury and then by morale: Ma 20 in "轻伤" at morale 75 gives
                                    ' 16 and then 12.
                                    Gar = CData(PTData(X).Zenei1).Ma
                                    ' Temp is reused here to hold the struck unit's state. Temp2
                                    ' already carries the enemy name, so nothing later reads the
                                    ' old value.
                                    Temp = CData(PTData(X).Zenei1).States2
                                    If Temp = "轻伤" Then
                                        Gar = Int(Gar * 0.8)
                                    ElseIf Temp = "重伤" Then
                                        Gar = Int(Gar * 0.5)
                                    End If
                                    ' Morale scales this defence, so a party at low morale is hurt
                                    ' more easily by spells as well as by blows.
                                    Gar = Int((Gar * (PTData(X).Siki / 100)))
                                    ' Same thresholds as the melee blow, but the unit's Ma, cut by
                                    ' injury and morale, is set against the enemy magic power Att.
                                    ' Below a third is severe, below Att worsens one step, and Att
                                    ' or more leaves the unit unharmed.
                                    If Gar * 3 < Att Then
                                        ' With Att 48, a defence of 12 gives 36, which is below
                                        ' 48, so the blow is severe. A defence of 20 gives 60,
                                        ' past the third, so only the one-step rule below applies.
                                        If CData(PTData(X).Zenei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Zenei1).States2 = "重伤"
                                            ' Temp2 gathers every injury line of the spell turn,
                                            ' and HelpH posts them at the end of the call.
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Gar < Att Then
                                        ' A defence of 50 against Att 48 fails both tests. The
                                        ' unit is untouched, but EF still ends the loop.
                                        If CData(PTData(X).Zenei1).States2 = "健康" Then
                                            CData(PTData(X).Zenei1).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei1).States2 = "轻伤" Then
                                            CData(PTData(X).Zenei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei1).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        ' The same extra 5 as in the melee turns: a spell that
                                        ' only worsens a unit costs the party 5 morale, and one
                                        ' that knocks the unit out costs 10.
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            Case 2
                                '前衛２
                                If PTData(X).Zenei2 <> 0 AndAlso CData(PTData(X).Zenei2).States2 <> "战斗不能" Then
                                    Gar = CData(PTData(X).Zenei2).Ma
                                    Temp = CData(PTData(X).Zenei2).States2
                                    If Temp = "轻伤" Then
                                        Gar = Int(Gar * 0.8)
                                    ElseIf Temp = "重伤" Then
                                        Gar = Int(Gar * 0.5)
                                    End If
                                    Gar = Int((Gar * (PTData(X).Siki / 100)))
                                    If Gar * 3 < Att Then
                                        If CData(PTData(X).Zenei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Zenei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1

                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Gar < Att Then
                                        If CData(PTData(X).Zenei2).States2 = "健康" Then
                                            CData(PTData(X).Zenei2).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei2).States2 = "轻伤" Then
                                            CData(PTData(X).Zenei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Zenei2).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Zenei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Zenei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            Case 3
                                '中衛１
                                If PTData(X).Tyuei1 <> 0 AndAlso CData(PTData(X).Tyuei1).States2 <> "战斗不能" Then
                                    ' Middle and rear units face the spell with the same Ma-based
                                    ' defence as the front row, so row position does not change
                                    ' the outcome here.
                                    Gar = CData(PTData(X).Tyuei1).Ma
                                    Temp = CData(PTData(X).Tyuei1).States2
                                    If Temp = "轻伤" Then
                                        Gar = Int(Gar * 0.8)
                                    ElseIf Temp = "重伤" Then
                                        Gar = Int(Gar * 0.5)
                                    End If
                                    Gar = Int((Gar * (PTData(X).Siki / 100)))
                                    If Gar * 3 < Att Then
                                        If CData(PTData(X).Tyuei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Tyuei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Tyuei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Gar < Att Then
                                        If CData(PTData(X).Tyuei1).States2 = "健康" Then
                                            CData(PTData(X).Tyuei1).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Tyuei1).States2 = "轻伤" Then
                                            CData(PTData(X).Tyuei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Tyuei1).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Tyuei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            Case 4
                                '中衛２
                                If PTData(X).Tyuei2 <> 0 AndAlso CData(PTData(X).Tyuei2).States2 <> "战斗不能" Then
                                    Gar = CData(PTData(X).Tyuei2).Ma
                                    Temp = CData(PTData(X).Tyuei2).States2
                                    If Temp = "轻伤" Then
                                        Gar = Int(Gar * 0.8)
                                    ElseIf Temp = "重伤" Then
                                        Gar = Int(Gar * 0.5)
                                    End If
                                    Gar = Int((Gar * (PTData(X).Siki / 100)))
                                    If Gar * 3 < Att Then
                                        If CData(PTData(X).Tyuei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Tyuei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Tyuei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Gar < Att Then
                                        If CData(PTData(X).Tyuei2).States2 = "健康" Then
                                            CData(PTData(X).Tyuei2).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Tyuei2).States2 = "轻伤" Then
                                            CData(PTData(X).Tyuei2).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Tyuei2).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Tyuei2).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Tyuei2).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                            Case 5
                                '後衛１
                                If PTData(X).Kouei1 <> 0 AndAlso CData(PTData(X).Kouei1).States2 <> "战斗不能" Then
                                    Gar = CData(PTData(X).Kouei1).Ma
                                    Temp = CData(PTData(X).Kouei1).States2
                                    If Temp = "轻伤" Then
                                        Gar = Int(Gar * 0.8)
                                    ElseIf Temp = "重伤" Then
                                        Gar = Int(Gar * 0.5)
                                    End If
                                    Gar = Int((Gar * (PTData(X).Siki / 100)))
                                    If Gar * 3 < Att Then
                                        If CData(PTData(X).Kouei1).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                            '重体になる
                                            CData(PTData(X).Kouei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        Else
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Kouei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                    ElseIf Gar < Att Then
                                        If CData(PTData(X).Kouei1).States2 = "健康" Then
                                            CData(PTData(X).Kouei1).States2 = "轻伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负轻伤"
                                            Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                        ElseIf CData(PTData(X).Kouei1).States2 = "轻伤" Then
                                            CData(PTData(X).Kouei1).States2 = "重伤"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "负重伤了！"
                                            Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                        ElseIf CData(PTData(X).Kouei1).States2 = "重伤" Then
                                            PTData(X).Siki = PTData(X).Siki - 5
                                            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                            CData(PTData(X).Kouei1).States2 = "战斗不能"
                                            Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei1).Name & "战斗不能了"
                                            MeiseiDown(X)
                                            Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                        End If
                                        PTData(X).Siki = PTData(X).Siki - 5
                                        If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                        SikiH(X)
                                    End If
                                    EF = True
                                End If
                        End Select
                    Else
                        '後衛２
                        If PTData(X).Kouei2 <> 0 AndAlso CData(PTData(X).Kouei2).States2 <> "战斗不能" Then
                            ' The sixth slot, reached when Fin is 6, with the same resolution as
                            ' the five cases above.
                            Gar = CData(PTData(X).Kouei2).Ma
                            Temp = CData(PTData(X).Kouei2).States2
                            If Temp = "轻伤" Then
                                Gar = Int(Gar * 0.8)
                            ElseIf Temp = "重伤" Then
                                Gar = Int(Gar * 0.5)
                            End If
                            Gar = Int((Gar * (PTData(X).Siki / 100)))
                            If Gar * 3 < Att Then
                                If CData(PTData(X).Kouei2).States2 <> "重伤" AndAlso PTData(X).Siki >= 20 Then
                                    '重体になる
                                    CData(PTData(X).Kouei2).States2 = "重伤"
                                    Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负重伤了！"
                                    Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                Else
                                    PTData(X).Siki = PTData(X).Siki - 5
                                    If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                    CData(PTData(X).Kouei2).States2 = "战斗不能"
                                    Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "战斗不能了"
                                    MeiseiDown(X)
                                    Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                End If
                            ElseIf Gar < Att Then
                                If CData(PTData(X).Kouei2).States2 = "健康" Then
                                    CData(PTData(X).Kouei2).States2 = "轻伤"
                                    Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负轻伤"
                                    Kiroku.KeiGet.Text = Val(Kiroku.KeiGet.Text) + 1
                                ElseIf CData(PTData(X).Kouei2).States2 = "轻伤" Then
                                    CData(PTData(X).Kouei2).States2 = "重伤"
                                    Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "负重伤了！"
                                    Kiroku.JyuGet.Text = Val(Kiroku.JyuGet.Text) + 1
                                ElseIf CData(PTData(X).Kouei2).States2 = "重伤" Then
                                    PTData(X).Siki = PTData(X).Siki - 5
                                    If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                    CData(PTData(X).Kouei2).States2 = "战斗不能"
                                    Temp2 = Temp2 & vbCrLf & CData(PTData(X).Kouei2).Name & "战斗不能了"
                                    MeiseiDown(X)
                                    Kiroku.HunoGet.Text = Val(Kiroku.HunoGet.Text) + 1
                                End If
                                PTData(X).Siki = PTData(X).Siki - 5
                                If PTData(X).Siki < 0 Then PTData(X).Siki = 0
                                SikiH(X)
                            End If
                            ' EF is set only when the chosen slot held a unit able to fight, so an
                            ' empty slot just costs another roll.
                            EF = True
                        End If
                    End If
                Loop While EF = False
        End Select
        ' BTurn walks 1 to 6 and wraps. Turns 1, 3 and 5 are the party's front, middle and rear
        ' rows; 2 and 4 are enemy melee and 6 is enemy magic. A value of 0 matches no case above
        ' and becomes 1 here.
        BTurn(X) = BTurn(X) + 1
        ' Any value of 7 or more wraps to 1, so after the enemy spell the party's front row
        ' strikes again.
        If BTurn(X) >= 7 Then
            BTurn(X) = 1
        End If
        '戦闘終了
        If Hitflg = True Then
            ' A victory sets BTurn to 0 after the wrap above, so this must stay after the
            ' increment or the next fight would not start at turn 1.
            BTurn(X) = 0
            ' MeiseiUP and Keiken run only on a win. Both get the party index, and Keiken also
            ' gets the beaten enemy's EXP.
            MeiseiUP(X)
            Keiken(X, Edata(X).EXP)
            ' The skirmish squad is released only by the party it was helping, which lets a later
            ' call-out find its label back at "待机中".
            If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                ' Clearing YuuH ends the 20 percent bonus for this party.
                PTData(X).YuuH = False
                YuugekiStatus.Text = "待机中"
                YuugekiStatus.ForeColor = Color.White
                ' SPTData(1) goes with the YuugekiStatus label and SPTData(0) with KyugoStatus.
                ' Each Act value and its label are set together, and the call-out check reads the
                ' label.
                SPTData(1).Act = "待机中"
            End If
            '士気上昇
            PTData(X).Siki = PTData(X).Siki + 3
            ' A win gives back 3 morale, capped at 100.
            If PTData(X).Siki > 100 Then
                PTData(X).Siki = 100
            End If
            ' The display is refreshed once the 3-point gain has been applied and capped.
            SikiH(X)
            ' The counters are kept as text on the Kiroku form; Val reads the current text and the
            ' sum is written back.
            Kiroku.GetWins.Text = Val(Kiroku.GetWins.Text) + 1
            ' The row header in Temp2 goes in front of the attack lines before posting; Temp2 is
            ' then reused for the victory line.
            Msg = Temp2 & Msg
            ' A win posts the header and all attack lines through HelpB. HelpH then gets only the
            ' victory line.
            HelpB(X, Msg)

            Temp2 = "战斗胜利！"
            HelpH(X, Temp2)
            ' Clearing Act ends the party's current action. The healing block below still runs for
            ' this call.
            PTData(X).Act = ""
        Else
            '士気低下
            PTData(X).Siki = PTData(X).Siki - 5
            ' Morale falls 5 on every call that does not end the fight, including the party's own
            ' attack turns.
            If PTData(X).Siki < 0 Then PTData(X).Siki = 0
            ' The display is refreshed before the call-out test, so it shows the cut even when no
            ' squad is called.
            SikiH(X)

            '-----まず、困った時のサブパーティ出撃-----
            If PTData(X).Siki <= 70 AndAlso YuugekiStatus.Text = "待机中" Then
                ' The call-out needs morale at 70 or below and the skirmish label reading "待机中".
                ' It raises morale by 10, capped at 100, and sets YuuH so later attacks get the 20
                ' percent bonus.
                SPTData(1).Act = "出击中"
                ' SPTData(1).Act and the label are set together. While the label reads "出击中", no
                ' other party's morale drop can call the squad.
                YuugekiStatus.Text = "出击中"
                YuugekiStatus.ForeColor = Color.Red
                ' Within this method YuuH is cleared only at this party's win or wipe-out, so the
                ' bonus lasts across every turn until then.
                PTData(X).YuuH = True
                ' The 10 is added after the 5 has been taken. A party at 72 drops to 67, is called
                ' out, and ends at 77.
                PTData(X).Siki = PTData(X).Siki + 10
                ' Capped at 100, so the Siki / 100 scaling never rises above full strength.
                If PTData(X).Siki > 100 Then PTData(X).Siki = 100
                SikiH(X)
                ' Msg is replaced rather than appended, so in the party's attack turns the attack
                ' lines are left out of the post when the squad is called.
                Msg = "游击部队出击要请！" & vbCrLf & "部队士气上升！"
            ElseIf PTData(X).YuuH = True Then
                '敵が来る度に士気上昇（？）
                PTData(X).Siki = PTData(X).Siki + 2
                ' While the squad is with this party, each non-winning call gives back 2 of the 5
                ' taken above, for a net loss of 3.
                If PTData(X).Siki > 100 Then PTData(X).Siki = 100
                SikiH(X)
            End If
            ' Temp2 and Msg are joined with no separator. In the enemy turns Msg is empty unless
            ' the squad was just called, because those turns put their lines into Temp2.
            Temp2 = Temp2 & Msg
            ' A call that does not end the fight always posts through HelpH, and this comes before
            ' any wipe-out message.
            HelpH(X, Temp2)

            ' The party is wiped out when every slot is empty or down; a party with all six slots
            ' empty also counts. Both support squads are released so others can call them, morale
            ' is set to 0, and Act becomes "全灭中".
            If (PTData(X).Zenei1 = 0 OrElse CData(PTData(X).Zenei1).States2 = "战斗不能") AndAlso (PTData(X).Zenei2 = 0 OrElse CData(PTData(X).Zenei2).States2 = "战斗不能") AndAlso (PTData(X).Tyuei1 = 0 OrElse CData(PTData(X).Tyuei1).States2 = "战斗不能") AndAlso (PTData(X).Tyuei2 = 0 OrElse CData(PTData(X).Tyuei2).States2 = "战斗不能") AndAlso (PTData(X).Kouei1 = 0 OrElse CData(PTData(X).Kouei1).States2 = "战斗不能") AndAlso (PTData(X).Kouei2 = 0 OrElse CData(PTData(X).Kouei2).States2 = "战斗不能") Then
                ' The skirmish squad is released only if it is helping this party; a squad out
                ' with another party is left alone.
                If SPTData(1).Act <> "" AndAlso PTData(X).YuuH = True Then
                    PTData(X).YuuH = False
                    YuugekiStatus.Text = "待机中"
                    YuugekiStatus.ForeColor = Color.White
                    SPTData(1).Act = "待机中"
                End If
                ' The medical squad is released the same way, through KyuuH, SPTData(0) and the
                ' KyugoStatus label.
                If SPTData(0).Act <> "" AndAlso PTData(X).KyuuH = True Then
                    PTData(X).KyuuH = False
                    KyugoStatus.Text = "待机中"
                    KyugoStatus.ForeColor = Color.White
                    SPTData(0).Act = "待机中"
                End If
                ' Morale is zeroed after the squads are released, and SikiH refreshes its display
                ' before the wipe-out is posted.
                PTData(X).Siki = 0
                SikiH(X)


                ' Act and ActH get the same text. BTurn is not reset here; only a win sets it to
                ' 0.
                PTData(X).Act = "全灭中"
                ActH(X, "全灭中")
                ' The wipe-out line replaces the turn text in Temp2, which has already been posted
                ' above.
                Temp2 = "部队全灭…"
                ' ZGet counts each wipe-out.
                Kiroku.ZGet.Text = Val(Kiroku.ZGet.Text) + 1
                HelpH(X, Temp2)

            End If
        End If

        ' The six slot indices in row order, so the healing loops can walk them by position 0..5;
        ' 0 marks an empty slot.
        Dim KK2(5) As Integer
        ' Built after the wipe-out check. The slot indices are never changed in this method, so
        ' the order makes no difference.
        KK2(0) = PTData(X).Zenei1
        KK2(1) = PTData(X).Zenei2
        KK2(2) = PTData(X).Tyuei1
        KK2(3) = PTData(X).Tyuei2
        KK2(4) = PTData(X).Kouei1
        KK2(5) = PTData(X).Kouei2
        '回復魔法の設定
        If PTData(X).KyuuH = True Then
            ' The earlier text has already been posted, so Msg is reused for the healing lines.
            Msg = ""
            ' Fin now walks the six positions in row order, so front units roll first.
            For Fin = 0 To 5
                If KK2(Fin) <> 0 AndAlso CData(KK2(Fin)).States2 <> "健康" Then
                    '回復魔法
                    Randomize()
                    ' The roll is 1..100 plus 5 per PTSKIryo point. "轻伤" heals on 95 or more, and
                    ' "重伤" becomes "轻伤" on 98 or more. With PTSKIryo 2 the bonus is 10, giving
                    ' chances of 16 and 13 in 100. A unit in "战斗不能" also rolls but matches neither
                    ' case and stays down.
                    LifeLost = Int((100 * Rnd()) + 1) + (PTData(X).PTSKIryo * 5)
                    ' IryoKeiken runs once for each unit not in "健康", whether or not its roll
                    ' heals it.
                    IryoKeiken(X)
                    ' The state is read once, so a unit lifted from "重伤" to "轻伤" is not healed
                    ' again in the same call.
                    Select Case CData(KK2(Fin)).States2
                        Case "轻伤"
                            ' With PTSKIryo 0, only rolls of 95..100 heal "轻伤", 6 chances in 100.
                            ' The bonus shifts the roll upward rather than lowering the threshold.
                            If LifeLost >= 95 Then
                                CData(KK2(Fin)).States2 = "健康"
                                If Msg <> "" Then
                                    ' Heal lines are joined one per line in Msg and posted
                                    ' together after the loop.
                                    Msg = Msg & vbCrLf & CData(KK2(Fin)).Name & "轻伤回复了"
                                Else
                                    Msg = CData(KK2(Fin)).Name & "轻伤回复了"
                                End If
                            End If
                        Case "重伤"
                            ' "重伤" needs 98, so without the bonus only 3 rolls in 100 lift it to
                            ' "轻伤". A full recovery from "重伤" takes at least two calls.
                            If LifeLost >= 98 Then
                                CData(KK2(Fin)).States2 = "轻伤"
                                If Msg <> "" Then
                                    Msg = Msg & vbCrLf & CData(KK2(Fin)).Name & "重伤变为轻伤"
                                Else
                                    Msg = CData(KK2(Fin)).Name & "重伤变为轻伤"
                                End If
                            End If
                    End Select
                End If
            Next Fin
            ' HelpB is called only when at least one state changed, so quiet rounds post nothing
            ' extra.
            If Msg <> "" Then
                ' Heal lines go through HelpB, after the turn text has already been posted.
                HelpB(X, Msg)
            End If
            '--------------------
        Else
            Msg = ""
            For Fin = 0 To 5
                ' Once the medical squad is called, KyuuH turns True and this condition fails for
                ' the remaining slots. So at most one request is made per call, and healing begins
                ' on the next call.
                If KK2(Fin) <> 0 AndAlso CData(KK2(Fin)).States2 <> "健康" AndAlso PTData(X).KyuuH = False AndAlso SPTData(0).Act <> "" AndAlso SPTData(0).Act = "待机中" Then
                    ' With JyuH set, only a "重伤" unit triggers the call; otherwise either injury
                    ' does.
                    If SPTData(0).JyuH = True Then
                        ' Under JyuH a "轻伤" unit is passed over and the loop moves on, so a later
                        ' "重伤" slot can still make the call.
                        If CData(KK2(Fin)).States2 = "重伤" Then
                            ' The squad's Act, label and colour change together, matching how the
                            ' squad is released at a wipe-out.
                            SPTData(0).Act = "出击中"
                            KyugoStatus.Text = "出击中"
                            KyugoStatus.ForeColor = Color.Red
                            ' KyuuH ties the medical squad to this party. Healing rolls start on
                            ' the next call, because this call took the request branch.
                            PTData(X).KyuuH = True
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & "救護隊に出撃を要請！"
                            Else
                                ' Msg is empty at the first request, so this branch supplies the
                                ' line that HelpB posts.
                                Msg = "救护队出击要请！"
                            End If
                        End If
                    Else
                        ' A unit in "战斗不能" passes the outer test but matches neither state here,
                        ' nor the "重伤" test under JyuH. So downed units never call the squad, and
                        ' a party just wiped out, whose squad was released above, makes no new
                        ' call.
                        If CData(KK2(Fin)).States2 = "轻伤" OrElse CData(KK2(Fin)).States2 = "重伤" Then
                            SPTData(0).Act = "出击中"
                            KyugoStatus.Text = "出击中"
                            KyugoStatus.ForeColor = Color.Red
                            PTData(X).KyuuH = True
                            If Msg <> "" Then
                                Msg = Msg & vbCrLf & "救護隊に出撃を要請！"
                            Else
                                Msg = "救护队出击要请！"
                            End If
                        End If
                    End If
                End If
            Next Fin
            ' The request line is posted through HelpB, like the heal lines.
            If Msg <> "" Then
                HelpB(X, Msg)
            End If
        End If
        '-----終了-----
    End Sub
End Class
