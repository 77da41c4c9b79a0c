' Fills one of five party panels on the danjyon form from the matching PTData entry, as part of
' MainForm. DSettei takes a slot index and a help-text mode. It shows that slot's panel and writes
' names and colors for up to six members, labels for twelve party skills, the floor, the Siki
' gauge, the Act text and three gains. It then adds those gains onto form-wide totals and hands
' the slot and its Act to ActH. The totals are kept only in the Text of the danjyon total
' controls, so they grow with every call.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '表示設定
    Private Sub DSettei(ByVal X As Integer, ByVal C As Integer)
        ' X picks the slot: 0 through 4 map to the Bu1 to Bu5 controls and read PTData(X), and any
        ' other value matches no Case, so nothing changes. C only steers the help text: 0 writes
        ' the start prompt, 1 writes the short waiting line, and other values leave the help label
        ' alone. The branches run the same steps in the same order, so a change to one branch has
        ' to be copied into the other four to keep the panels alike.
        Select Case X
            Case 0
                ' This method only ever sets Visible to True, so a panel shown once stays shown
                ' after later calls for other slots.
                danjyon.Bu1Panel.Visible = True
                ' The test compares against the simplified-script line that the C = 1 branch
                ' writes, but the prompt written below uses 準, so the prompt itself matches
                ' neither test. Trace: an empty label with C = 1 gets the waiting line, a later
                ' call with C = 0 finds that line and replaces it with the prompt, and a third
                ' call with either C keeps the prompt. Any other existing text is never
                ' overwritten here.
                If (danjyon.Bu1help.Text = "" OrElse danjyon.Bu1help.Text = "探索准备中…") AndAlso C = 0 Then
                    ' vbCr & vbLf form a CR LF pair, so the prompt appears on two lines of the
                    ' help label.
                    danjyon.Bu1help.Text = "探索準備中…" & vbCr & vbLf & "请点击右下的「開始」"
                ElseIf danjyon.Bu1help.Text = "" AndAlso C = 1 Then
                    ' With C = 1 only an empty label is filled, so the waiting line never replaces
                    ' the two-line prompt.
                    danjyon.Bu1help.Text = "探索准备中…"
                End If
                ' A member ID of 0 means an empty position and the label is skipped, not cleared,
                ' so it keeps the name and color from any earlier call. Only nonzero IDs are
                ' looked up.
                If PTData(X).Zenei1 <> 0 Then
                    ' The ID is passed straight to CData with no range check, so a nonzero ID must
                    ' be one CData can resolve.
                    danjyon.Bu1Z1.Text = CData(PTData(X).Zenei1).Name
                    ' StatusCheck gets the same ID as the name lookup, and its result is cast to
                    ' Color, so a label's text and color always describe the same member.
                    danjyon.Bu1Z1.ForeColor = CType(StatusCheck(PTData(X).Zenei1), Color)
                End If
                If PTData(X).Zenei2 <> 0 Then
                    danjyon.Bu1Z2.Text = CData(PTData(X).Zenei2).Name
                    danjyon.Bu1Z2.ForeColor = CType(StatusCheck(PTData(X).Zenei2), Color)
                End If
                ' Tyuei1 and Tyuei2 fill T1 and T2, and Kouei1 and Kouei2 below fill K1 and K2.
                ' Each follows the same skip-on-zero rule as the Zenei pair.
                If PTData(X).Tyuei1 <> 0 Then
                    danjyon.Bu1T1.Text = CData(PTData(X).Tyuei1).Name
                    danjyon.Bu1T1.ForeColor = CType(StatusCheck(PTData(X).Tyuei1), Color)
                End If
                If PTData(X).Tyuei2 <> 0 Then
                    danjyon.Bu1T2.Text = CData(PTData(X).Tyuei2).Name
                    danjyon.Bu1T2.ForeColor = CType(StatusCheck(PTData(X).Tyuei2), Color)
                End If
                If PTData(X).Kouei1 <> 0 Then
                    danjyon.Bu1K1.Text = CData(PTData(X).Kouei1).Name
                    danjyon.Bu1K1.ForeColor = CType(StatusCheck(PTData(X).Kouei1), Color)
                End If
                If PTData(X).Kouei2 <> 0 Then
                    danjyon.Bu1K2.Text = CData(PTData(X).Kouei2).Name
                    danjyon.Bu1K2.ForeColor = CType(StatusCheck(PTData(X).Kouei2), Color)
                End If
                ' Unlike the member labels, a skill label is cleared when its field is 0, so stale
                ' skill names do not remain. ForeColor is set only when a value is present, so a
                ' cleared label keeps its old color until it is filled again.
                If PTData(X).PTSKKen <> 0 Then
                    ' The text is fixed for each field. Only the color depends on the stored
                    ' value.
                    danjyon.Bu1SK1.Text = "乾坤一掷"
                    ' Any nonzero value counts as having the skill, and PTSKCheck receives the
                    ' stored value itself rather than a flag before its result is cast to Color.
                    danjyon.Bu1SK1.ForeColor = CType(PTSKCheck(PTData(X).PTSKKen), Color)
                Else
                    danjyon.Bu1SK1.Text = ""
                End If
                If PTData(X).PTSKRen <> 0 Then
                    danjyon.Bu1SK2.Text = "连击"
                    danjyon.Bu1SK2.ForeColor = CType(PTSKCheck(PTData(X).PTSKRen), Color)
                Else
                    danjyon.Bu1SK2.Text = ""
                End If
                If PTData(X).PTSKTep <> 0 Then
                    danjyon.Bu1SK3.Text = "铁壁"
                    danjyon.Bu1SK3.ForeColor = CType(PTSKCheck(PTData(X).PTSKTep), Color)
                Else
                    danjyon.Bu1SK3.Text = ""
                End If
                ' SK1 to SK12 follow a fixed order from PTSKKen to PTSKIryo, and all five branches
                ' use that same order.
                If PTData(X).PTSKIssen <> 0 Then
                    danjyon.Bu1SK4.Text = "一闪"
                    danjyon.Bu1SK4.ForeColor = CType(PTSKCheck(PTData(X).PTSKIssen), Color)
                Else
                    danjyon.Bu1SK4.Text = ""
                End If
                If PTData(X).PTSKSino <> 0 Then
                    danjyon.Bu1SK5.Text = "隐身"
                    danjyon.Bu1SK5.ForeColor = CType(PTSKCheck(PTData(X).PTSKSino), Color)
                Else
                    danjyon.Bu1SK5.Text = ""
                End If
                If PTData(X).PTSKSen <> 0 Then
                    danjyon.Bu1SK6.Text = "千里眼"
                    danjyon.Bu1SK6.ForeColor = CType(PTSKCheck(PTData(X).PTSKSen), Color)
                Else
                    danjyon.Bu1SK6.Text = ""
                End If
                If PTData(X).PTSKKaijyo <> 0 Then
                    danjyon.Bu1SK7.Text = "开锭"
                    danjyon.Bu1SK7.ForeColor = CType(PTSKCheck(PTData(X).PTSKKaijyo), Color)
                Else
                    danjyon.Bu1SK7.Text = ""
                End If
                If PTData(X).PTSKMaka <> 0 Then
                    danjyon.Bu1SK8.Text = "魔力觉醒"
                    danjyon.Bu1SK8.ForeColor = CType(PTSKCheck(PTData(X).PTSKMaka), Color)
                Else
                    danjyon.Bu1SK8.Text = ""
                End If
                If PTData(X).PTSKSeiti <> 0 Then
                    danjyon.Bu1SK9.Text = "精致咏唱"
                    danjyon.Bu1SK9.ForeColor = CType(PTSKCheck(PTData(X).PTSKSeiti), Color)
                Else
                    danjyon.Bu1SK9.Text = ""
                End If
                If PTData(X).PTSKMasyo <> 0 Then
                    danjyon.Bu1SK10.Text = "魔术障壁"
                    danjyon.Bu1SK10.ForeColor = CType(PTSKCheck(PTData(X).PTSKMasyo), Color)
                Else
                    danjyon.Bu1SK10.Text = ""
                End If
                If PTData(X).PTSKYuuhon <> 0 Then
                    danjyon.Bu1SK11.Text = "勇者的本能"
                    danjyon.Bu1SK11.ForeColor = CType(PTSKCheck(PTData(X).PTSKYuuhon), Color)
                Else
                    danjyon.Bu1SK11.Text = ""
                End If
                If PTData(X).PTSKIryo <> 0 Then
                    danjyon.Bu1SK12.Text = "医療知識"
                    danjyon.Bu1SK12.ForeColor = CType(PTSKCheck(PTData(X).PTSKIryo), Color)
                Else
                    danjyon.Bu1SK12.Text = ""
                End If
                ' Str puts a leading space before a non-negative number, so a Kaiso of 5 shows as
                ' " 5层". A negative value gets a minus sign in that position instead.
                danjyon.Bu1kai.Text = Str(PTData(X).Kaiso) & "层"
                ' Bu1KaiS receives the identical string, so both floor labels always agree after a
                ' call.
                danjyon.Bu1KaiS.Text = Str(PTData(X).Kaiso) & "层"
                ' CType converts without Str's leading space, so a Siki of 80 reads "80" here but
                ' " 80" on Bu1SikiS. The other four branches use Str for both labels.
                danjyon.Bu1Siki.Text = CType(PTData(X).Siki, String)
                ' The width is twice Siki, so the label also works as a bar: Siki 80 gives 160
                ' pixels and Siki 0 gives a zero-width label.
                danjyon.Bu1Siki.Width = PTData(X).Siki * 2
                danjyon.Bu1SikiS.Text = Str(PTData(X).Siki)
                danjyon.Bu1SikiS.Width = PTData(X).Siki * 2
                ' Act goes unchanged into both status labels and is the same value passed to ActH
                ' at the end of the branch.
                danjyon.Bu1Status.Text = PTData(X).Act
                danjyon.Bu1StatusS.Text = PTData(X).Act
                ' These three labels show only this slot's gains, formatted with Str, so they
                ' carry the same leading space as the floor.
                danjyon.Bu1Sikin.Text = Str(PTData(X).GetSikin)
                danjyon.Bu1Buhyou.Text = Str(PTData(X).GetBuhyou)
                danjyon.Bu1Mahyou.Text = Str(PTData(X).GetMahyou)
                ' For the running total, Val reads the current text (empty text reads as 0), the
                ' slot's gain is added, and the Double sum is written back as text. For example,
                ' 120 showing plus a GetSikin of 30 becomes 150. Nothing here clears the totals
                ' first, so calling DSettei twice for the same X counts that party twice.
                danjyon.SSikin.Text = Val(danjyon.SSikin.Text) + PTData(X).GetSikin
                ' Val stops at the first character it cannot parse, so only the leading number in
                ' Sbuhyou carries into the new sum.
                danjyon.Sbuhyou.Text = Val(danjyon.Sbuhyou.Text) + PTData(X).GetBuhyou
                danjyon.SMahyou.Text = Val(danjyon.SMahyou.Text) + PTData(X).GetMahyou
                ' ActH runs after every label of the panel is written and receives the slot index
                ' together with the Act string.
                ActH(X, PTData(X).Act)
            ' Slot 1 drives the Bu2 controls from PTData(1). The steps match slot 0 except that
            ' Bu2Siki is formatted with Str.
            Case 1
                danjyon.Bu2Panel.Visible = True
                ' With C = 0 and Bu2help already holding the two-line prompt, neither condition
                ' holds, so the label is left as it is.
                If (danjyon.Bu2help.Text = "" OrElse danjyon.Bu2help.Text = "探索准备中…") AndAlso C = 0 Then
                    danjyon.Bu2help.Text = "探索準備中…" & vbCr & vbLf & "请点击右下的「開始」"
                ElseIf danjyon.Bu2help.Text = "" AndAlso C = 1 Then
                    danjyon.Bu2help.Text = "探索准备中…"
                End If
                ' Because zero IDs are skipped, a position that was filled earlier and is now 0
                ' still shows its old name on the Bu2 labels.
                If PTData(X).Zenei1 <> 0 Then
                    danjyon.Bu2Z1.Text = CData(PTData(X).Zenei1).Name
                    danjyon.Bu2Z1.ForeColor = CType(StatusCheck(PTData(X).Zenei1), Color)
                End If
                If PTData(X).Zenei2 <> 0 Then
                    danjyon.Bu2Z2.Text = CData(PTData(X).Zenei2).Name
                    danjyon.Bu2Z2.ForeColor = CType(StatusCheck(PTData(X).Zenei2), Color)
                End If
                If PTData(X).Tyuei1 <> 0 Then
                    danjyon.Bu2T1.Text = CData(PTData(X).Tyuei1).Name
                    danjyon.Bu2T1.ForeColor = CType(StatusCheck(PTData(X).Tyuei1), Color)
                End If
                If PTData(X).Tyuei2 <> 0 Then
                    danjyon.Bu2T2.Text = CData(PTData(X).Tyuei2).Name
                    danjyon.Bu2T2.ForeColor = CType(StatusCheck(PTData(X).Tyuei2), Color)
                End If
                If PTData(X).Kouei1 <> 0 Then
                    danjyon.Bu2K1.Text = CData(PTData(X).Kouei1).Name
                    danjyon.Bu2K1.ForeColor = CType(StatusCheck(PTData(X).Kouei1), Color)
                End If
                If PTData(X).Kouei2 <> 0 Then
                    danjyon.Bu2K2.Text = CData(PTData(X).Kouei2).Name
                    danjyon.Bu2K2.ForeColor = CType(StatusCheck(PTData(X).Kouei2), Color)
                End If
                ' A zero field blanks the Bu2 skill text, while a nonzero field shows the fixed
                ' name in the color PTSKCheck returns for that value.
                If PTData(X).PTSKKen <> 0 Then
                    danjyon.Bu2SK1.Text = "乾坤一掷"
                    danjyon.Bu2SK1.ForeColor = CType(PTSKCheck(PTData(X).PTSKKen), Color)
                Else
                    danjyon.Bu2SK1.Text = ""
                End If
                If PTData(X).PTSKRen <> 0 Then
                    danjyon.Bu2SK2.Text = "连击"
                    danjyon.Bu2SK2.ForeColor = CType(PTSKCheck(PTData(X).PTSKRen), Color)
                Else
                    danjyon.Bu2SK2.Text = ""
                End If
                If PTData(X).PTSKTep <> 0 Then
                    danjyon.Bu2SK3.Text = "铁壁"
                    danjyon.Bu2SK3.ForeColor = CType(PTSKCheck(PTData(X).PTSKTep), Color)
                Else
                    danjyon.Bu2SK3.Text = ""
                End If
                If PTData(X).PTSKIssen <> 0 Then
                    danjyon.Bu2SK4.Text = "一闪"
                    danjyon.Bu2SK4.ForeColor = CType(PTSKCheck(PTData(X).PTSKIssen), Color)
                Else
                    danjyon.Bu2SK4.Text = ""
                End If
                If PTData(X).PTSKSino <> 0 Then
                    danjyon.Bu2SK5.Text = "隐身"
                    danjyon.Bu2SK5.ForeColor = CType(PTSKCheck(PTData(X).PTSKSino), Color)
                Else
                    danjyon.Bu2SK5.Text = ""
                End If
                If PTData(X).PTSKSen <> 0 Then
                    danjyon.Bu2SK6.Text = "千里眼"
                    danjyon.Bu2SK6.ForeColor = CType(PTSKCheck(PTData(X).PTSKSen), Color)
                Else
                    danjyon.Bu2SK6.Text = ""
                End If
                If PTData(X).PTSKKaijyo <> 0 Then
                    danjyon.Bu2SK7.Text = "开锭"
                    danjyon.Bu2SK7.ForeColor = CType(PTSKCheck(PTData(X).PTSKKaijyo), Color)
                Else
                    danjyon.Bu2SK7.Text = ""
                End If
                If PTData(X).PTSKMaka <> 0 Then
                    danjyon.Bu2SK8.Text = "魔力觉醒"
                    danjyon.Bu2SK8.ForeColor = CType(PTSKCheck(PTData(X).PTSKMaka), Color)
                Else
                    danjyon.Bu2SK8.Text = ""
                End If
                If PTData(X).PTSKSeiti <> 0 Then
                    danjyon.Bu2SK9.Text = "精致咏唱"
                    danjyon.Bu2SK9.ForeColor = CType(PTSKCheck(PTData(X).PTSKSeiti), Color)
                Else
                    danjyon.Bu2SK9.Text = ""
                End If
                If PTData(X).PTSKMasyo <> 0 Then
                    danjyon.Bu2SK10.Text = "魔术障壁"
                    danjyon.Bu2SK10.ForeColor = CType(PTSKCheck(PTData(X).PTSKMasyo), Color)
                Else
                    danjyon.Bu2SK10.Text = ""
                End If
                If PTData(X).PTSKYuuhon <> 0 Then
                    danjyon.Bu2SK11.Text = "勇者的本能"
                    danjyon.Bu2SK11.ForeColor = CType(PTSKCheck(PTData(X).PTSKYuuhon), Color)
                Else
                    danjyon.Bu2SK11.Text = ""
                End If
                If PTData(X).PTSKIryo <> 0 Then
                    danjyon.Bu2SK12.Text = "医療知識"
                    danjyon.Bu2SK12.ForeColor = CType(PTSKCheck(PTData(X).PTSKIryo), Color)
                Else
                    danjyon.Bu2SK12.Text = ""
                End If
                ' The floor pair here is Bu2kai and Bu2kaiS, with lower-case k in both, unlike the
                ' Bu1KaiS control of slot 0.
                danjyon.Bu2kai.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu2kaiS.Text = Str(PTData(X).Kaiso) & "层"
                ' Str gives both Siki labels a leading space, so a Siki of 45 shows " 45" on each
                ' and sets both widths to 90.
                danjyon.Bu2Siki.Text = Str(PTData(X).Siki)
                danjyon.Bu2Siki.Width = PTData(X).Siki * 2
                danjyon.Bu2SikiS.Text = Str(PTData(X).Siki)
                danjyon.Bu2SikiS.Width = PTData(X).Siki * 2
                danjyon.Bu2Status.Text = PTData(X).Act
                danjyon.Bu2StatusS.Text = PTData(X).Act
                danjyon.Bu2Sikin.Text = Str(PTData(X).GetSikin)
                danjyon.Bu2Buhyou.Text = Str(PTData(X).GetBuhyou)
                danjyon.Bu2Mahyou.Text = Str(PTData(X).GetMahyou)
                ' Slot 1's gains are added on top of whatever earlier calls left in the totals.
                ' The totals therefore hold the sum over every call since the labels last held 0
                ' or were empty.
                danjyon.SSikin.Text = Val(danjyon.SSikin.Text) + PTData(X).GetSikin
                danjyon.Sbuhyou.Text = Val(danjyon.Sbuhyou.Text) + PTData(X).GetBuhyou
                danjyon.SMahyou.Text = Val(danjyon.SMahyou.Text) + PTData(X).GetMahyou
                ' ActH gets X = 1, the same index used for PTData and for the Bu2 controls.
                ActH(X, PTData(X).Act)
            ' Slot 2 fills the Bu3 controls from PTData(2) in the same order as the other
            ' branches.
            Case 2
                danjyon.Bu3Panel.Visible = True
                ' If Bu3help already holds other text, such as the prompt, neither branch writes
                ' and the text stays.
                If (danjyon.Bu3help.Text = "" OrElse danjyon.Bu3help.Text = "探索准备中…") AndAlso C = 0 Then
                    danjyon.Bu3help.Text = "探索準備中…" & vbCr & vbLf & "请点击右下的「開始」"
                ElseIf danjyon.Bu3help.Text = "" AndAlso C = 1 Then
                    danjyon.Bu3help.Text = "探索准备中…"
                End If
                ' CData gives the name and StatusCheck the color, and both are called with the
                ' same member ID from PTData(2).
                If PTData(X).Zenei1 <> 0 Then
                    danjyon.Bu3Z1.Text = CData(PTData(X).Zenei1).Name
                    danjyon.Bu3Z1.ForeColor = CType(StatusCheck(PTData(X).Zenei1), Color)
                End If
                If PTData(X).Zenei2 <> 0 Then
                    danjyon.Bu3Z2.Text = CData(PTData(X).Zenei2).Name
                    danjyon.Bu3Z2.ForeColor = CType(StatusCheck(PTData(X).Zenei2), Color)
                End If
                If PTData(X).Tyuei1 <> 0 Then
                    danjyon.Bu3T1.Text = CData(PTData(X).Tyuei1).Name
                    danjyon.Bu3T1.ForeColor = CType(StatusCheck(PTData(X).Tyuei1), Color)
                End If
                If PTData(X).Tyuei2 <> 0 Then
                    danjyon.Bu3T2.Text = CData(PTData(X).Tyuei2).Name
                    danjyon.Bu3T2.ForeColor = CType(StatusCheck(PTData(X).Tyuei2), Color)
                End If
                If PTData(X).Kouei1 <> 0 Then
                    danjyon.Bu3K1.Text = CData(PTData(X).Kouei1).Name
                    danjyon.Bu3K1.ForeColor = CType(StatusCheck(PTData(X).Kouei1), Color)
                End If
                If PTData(X).Kouei2 <> 0 Then
                    danjyon.Bu3K2.Text = CData(PTData(X).Kouei2).Name
                    danjyon.Bu3K2.ForeColor = CType(StatusCheck(PTData(X).Kouei2), Color)
                End If
                ' Each of the twelve skill fields is tested on its own, so any mix of set and
                ' cleared labels can appear on the Bu3 panel.
                If PTData(X).PTSKKen <> 0 Then
                    danjyon.Bu3SK1.Text = "乾坤一掷"
                    danjyon.Bu3SK1.ForeColor = CType(PTSKCheck(PTData(X).PTSKKen), Color)
                Else
                    danjyon.Bu3SK1.Text = ""
                End If
                If PTData(X).PTSKRen <> 0 Then
                    danjyon.Bu3SK2.Text = "连击"
                    danjyon.Bu3SK2.ForeColor = CType(PTSKCheck(PTData(X).PTSKRen), Color)
                Else
                    danjyon.Bu3SK2.Text = ""
                End If
                If PTData(X).PTSKTep <> 0 Then
                    danjyon.Bu3SK3.Text = "铁壁"
                    danjyon.Bu3SK3.ForeColor = CType(PTSKCheck(PTData(X).PTSKTep), Color)
                Else
                    danjyon.Bu3SK3.Text = ""
                End If
                If PTData(X).PTSKIssen <> 0 Then
                    danjyon.Bu3SK4.Text = "一闪"
                    danjyon.Bu3SK4.ForeColor = CType(PTSKCheck(PTData(X).PTSKIssen), Color)
                Else
                    danjyon.Bu3SK4.Text = ""
                End If
                If PTData(X).PTSKSino <> 0 Then
                    danjyon.Bu3SK5.Text = "隐身"
                    danjyon.Bu3SK5.ForeColor = CType(PTSKCheck(PTData(X).PTSKSino), Color)
                Else
                    danjyon.Bu3SK5.Text = ""
                End If
                If PTData(X).PTSKSen <> 0 Then
                    danjyon.Bu3SK6.Text = "千里眼"
                    danjyon.Bu3SK6.ForeColor = CType(PTSKCheck(PTData(X).PTSKSen), Color)
                Else
                    danjyon.Bu3SK6.Text = ""
                End If
                If PTData(X).PTSKKaijyo <> 0 Then
                    danjyon.Bu3SK7.Text = "开锭"
                    danjyon.Bu3SK7.ForeColor = CType(PTSKCheck(PTData(X).PTSKKaijyo), Color)
                Else
                    danjyon.Bu3SK7.Text = ""
                End If
                If PTData(X).PTSKMaka <> 0 Then
                    danjyon.Bu3SK8.Text = "魔力觉醒"
                    danjyon.Bu3SK8.ForeColor = CType(PTSKCheck(PTData(X).PTSKMaka), Color)
                Else
                    danjyon.Bu3SK8.Text = ""
                End If
                If PTData(X).PTSKSeiti <> 0 Then
                    danjyon.Bu3SK9.Text = "精致咏唱"
                    danjyon.Bu3SK9.ForeColor = CType(PTSKCheck(PTData(X).PTSKSeiti), Color)
                Else
                    danjyon.Bu3SK9.Text = ""
                End If
                If PTData(X).PTSKMasyo <> 0 Then
                    danjyon.Bu3SK10.Text = "魔术障壁"
                    danjyon.Bu3SK10.ForeColor = CType(PTSKCheck(PTData(X).PTSKMasyo), Color)
                Else
                    danjyon.Bu3SK10.Text = ""
                End If
                If PTData(X).PTSKYuuhon <> 0 Then
                    danjyon.Bu3SK11.Text = "勇者的本能"
                    danjyon.Bu3SK11.ForeColor = CType(PTSKCheck(PTData(X).PTSKYuuhon), Color)
                Else
                    danjyon.Bu3SK11.Text = ""
                End If
                If PTData(X).PTSKIryo <> 0 Then
                    danjyon.Bu3SK12.Text = "医療知識"
                    danjyon.Bu3SK12.ForeColor = CType(PTSKCheck(PTData(X).PTSKIryo), Color)
                Else
                    danjyon.Bu3SK12.Text = ""
                End If
                ' A Kaiso of 12 shows as " 12层" on both Bu3 floor labels.
                danjyon.Bu3kai.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu3kaiS.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu3Siki.Text = Str(PTData(X).Siki)
                ' No upper limit is applied to the width: Siki 100 gives 200 pixels, and larger
                ' values widen the label further.
                danjyon.Bu3Siki.Width = PTData(X).Siki * 2
                danjyon.Bu3SikiS.Text = Str(PTData(X).Siki)
                danjyon.Bu3SikiS.Width = PTData(X).Siki * 2
                danjyon.Bu3Status.Text = PTData(X).Act
                danjyon.Bu3StatusS.Text = PTData(X).Act
                danjyon.Bu3Sikin.Text = Str(PTData(X).GetSikin)
                danjyon.Bu3Buhyou.Text = Str(PTData(X).GetBuhyou)
                danjyon.Bu3Mahyou.Text = Str(PTData(X).GetMahyou)
                ' With SSikin empty, Val returns 0, so the first slot shown sets the total to its
                ' own gain. A GetSikin of 7 makes the label read 7.
                danjyon.SSikin.Text = Val(danjyon.SSikin.Text) + PTData(X).GetSikin
                danjyon.Sbuhyou.Text = Val(danjyon.Sbuhyou.Text) + PTData(X).GetBuhyou
                danjyon.SMahyou.Text = Val(danjyon.SMahyou.Text) + PTData(X).GetMahyou
                ' ActH is called with X = 2 only after the Bu3 totals have been updated.
                ActH(X, PTData(X).Act)
            ' Slot 3 fills the Bu4 controls from PTData(3), following the same sequence as the
            ' branches above.
            Case 3
                danjyon.Bu4Panel.Visible = True
                ' C = 0 replaces an empty label or the waiting line with the prompt, and C = 1
                ' writes the waiting line only into an empty label.
                If (danjyon.Bu4help.Text = "" OrElse danjyon.Bu4help.Text = "探索准备中…") AndAlso C = 0 Then
                    danjyon.Bu4help.Text = "探索準備中…" & vbCr & vbLf & "请点击右下的「開始」"
                ElseIf danjyon.Bu4help.Text = "" AndAlso C = 1 Then
                    danjyon.Bu4help.Text = "探索准备中…"
                End If
                ' Bu4Z1 to Bu4K2 are filled only for nonzero IDs, and for those positions the name
                ' and color are replaced together.
                If PTData(X).Zenei1 <> 0 Then
                    danjyon.Bu4Z1.Text = CData(PTData(X).Zenei1).Name
                    danjyon.Bu4Z1.ForeColor = CType(StatusCheck(PTData(X).Zenei1), Color)
                End If
                If PTData(X).Zenei2 <> 0 Then
                    danjyon.Bu4Z2.Text = CData(PTData(X).Zenei2).Name
                    danjyon.Bu4Z2.ForeColor = CType(StatusCheck(PTData(X).Zenei2), Color)
                End If
                If PTData(X).Tyuei1 <> 0 Then
                    danjyon.Bu4T1.Text = CData(PTData(X).Tyuei1).Name
                    danjyon.Bu4T1.ForeColor = CType(StatusCheck(PTData(X).Tyuei1), Color)
                End If
                If PTData(X).Tyuei2 <> 0 Then
                    danjyon.Bu4T2.Text = CData(PTData(X).Tyuei2).Name
                    danjyon.Bu4T2.ForeColor = CType(StatusCheck(PTData(X).Tyuei2), Color)
                End If
                If PTData(X).Kouei1 <> 0 Then
                    danjyon.Bu4K1.Text = CData(PTData(X).Kouei1).Name
                    danjyon.Bu4K1.ForeColor = CType(StatusCheck(PTData(X).Kouei1), Color)
                End If
                If PTData(X).Kouei2 <> 0 Then
                    danjyon.Bu4K2.Text = CData(PTData(X).Kouei2).Name
                    danjyon.Bu4K2.ForeColor = CType(StatusCheck(PTData(X).Kouei2), Color)
                End If
                ' A skill field set to 0 blanks its Bu4 label but leaves its old ForeColor in
                ' place for the next time it is filled.
                If PTData(X).PTSKKen <> 0 Then
                    danjyon.Bu4SK1.Text = "乾坤一掷"
                    danjyon.Bu4SK1.ForeColor = CType(PTSKCheck(PTData(X).PTSKKen), Color)
                Else
                    danjyon.Bu4SK1.Text = ""
                End If
                If PTData(X).PTSKRen <> 0 Then
                    danjyon.Bu4SK2.Text = "连击"
                    danjyon.Bu4SK2.ForeColor = CType(PTSKCheck(PTData(X).PTSKRen), Color)
                Else
                    danjyon.Bu4SK2.Text = ""
                End If
                If PTData(X).PTSKTep <> 0 Then
                    danjyon.Bu4SK3.Text = "铁壁"
                    danjyon.Bu4SK3.ForeColor = CType(PTSKCheck(PTData(X).PTSKTep), Color)
                Else
                    danjyon.Bu4SK3.Text = ""
                End If
                If PTData(X).PTSKIssen <> 0 Then
                    danjyon.Bu4SK4.Text = "一闪"
                    danjyon.Bu4SK4.ForeColor = CType(PTSKCheck(PTData(X).PTSKIssen), Color)
                Else
                    danjyon.Bu4SK4.Text = ""
                End If
                If PTData(X).PTSKSino <> 0 Then
                    danjyon.Bu4SK5.Text = "隐身"
                    danjyon.Bu4SK5.ForeColor = CType(PTSKCheck(PTData(X).PTSKSino), Color)
                Else
                    danjyon.Bu4SK5.Text = ""
                End If
                If PTData(X).PTSKSen <> 0 Then
                    danjyon.Bu4SK6.Text = "千里眼"
                    danjyon.Bu4SK6.ForeColor = CType(PTSKCheck(PTData(X).PTSKSen), Color)
                Else
                    danjyon.Bu4SK6.Text = ""
                End If
                If PTData(X).PTSKKaijyo <> 0 Then
                    danjyon.Bu4SK7.Text = "开锭"
                    danjyon.Bu4SK7.ForeColor = CType(PTSKCheck(PTData(X).PTSKKaijyo), Color)
                Else
                    danjyon.Bu4SK7.Text = ""
                End If
                If PTData(X).PTSKMaka <> 0 Then
                    danjyon.Bu4SK8.Text = "魔力觉醒"
                    danjyon.Bu4SK8.ForeColor = CType(PTSKCheck(PTData(X).PTSKMaka), Color)
                Else
                    danjyon.Bu4SK8.Text = ""
                End If
                If PTData(X).PTSKSeiti <> 0 Then
                    danjyon.Bu4SK9.Text = "精致咏唱"
                    danjyon.Bu4SK9.ForeColor = CType(PTSKCheck(PTData(X).PTSKSeiti), Color)
                Else
                    danjyon.Bu4SK9.Text = ""
                End If
                If PTData(X).PTSKMasyo <> 0 Then
                    danjyon.Bu4SK10.Text = "魔术障壁"
                    danjyon.Bu4SK10.ForeColor = CType(PTSKCheck(PTData(X).PTSKMasyo), Color)
                Else
                    danjyon.Bu4SK10.Text = ""
                End If
                If PTData(X).PTSKYuuhon <> 0 Then
                    danjyon.Bu4SK11.Text = "勇者的本能"
                    danjyon.Bu4SK11.ForeColor = CType(PTSKCheck(PTData(X).PTSKYuuhon), Color)
                Else
                    danjyon.Bu4SK11.Text = ""
                End If
                If PTData(X).PTSKIryo <> 0 Then
                    danjyon.Bu4SK12.Text = "医療知識"
                    danjyon.Bu4SK12.ForeColor = CType(PTSKCheck(PTData(X).PTSKIryo), Color)
                Else
                    danjyon.Bu4SK12.Text = ""
                End If
                ' Both Bu4 floor labels receive the same Str-formatted text with the 层 suffix.
                danjyon.Bu4kai.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu4kaiS.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu4Siki.Text = Str(PTData(X).Siki)
                ' The Bu4 Siki labels share one width, twice Siki, so they always have the same
                ' length.
                danjyon.Bu4Siki.Width = PTData(X).Siki * 2
                danjyon.Bu4SikiS.Text = Str(PTData(X).Siki)
                danjyon.Bu4SikiS.Width = PTData(X).Siki * 2
                danjyon.Bu4Status.Text = PTData(X).Act
                danjyon.Bu4StatusS.Text = PTData(X).Act
                danjyon.Bu4Sikin.Text = Str(PTData(X).GetSikin)
                danjyon.Bu4Buhyou.Text = Str(PTData(X).GetBuhyou)
                danjyon.Bu4Mahyou.Text = Str(PTData(X).GetMahyou)
                ' All three totals are updated here in one place for slot 3, so the gain labels
                ' and the totals stay in step after each call.
                danjyon.SSikin.Text = Val(danjyon.SSikin.Text) + PTData(X).GetSikin
                danjyon.Sbuhyou.Text = Val(danjyon.Sbuhyou.Text) + PTData(X).GetBuhyou
                danjyon.SMahyou.Text = Val(danjyon.SMahyou.Text) + PTData(X).GetMahyou
                ' ActH receives slot 3 and its Act, the same string just written to both Bu4
                ' status labels.
                ActH(X, PTData(X).Act)
            ' Slot 4 is the last case. It fills the Bu5 controls from PTData(4), and an X above 4
            ' reaches no branch.
            Case 4
                danjyon.Bu5Panel.Visible = True
                ' The help test and the prompt use different characters, 准 and 準, so only the
                ' waiting line or an empty label is replaced with the prompt.
                If (danjyon.Bu5help.Text = "" OrElse danjyon.Bu5help.Text = "探索准备中…") AndAlso C = 0 Then
                    danjyon.Bu5help.Text = "探索準備中…" & vbCr & vbLf & "请点击右下的「開始」"
                ElseIf danjyon.Bu5help.Text = "" AndAlso C = 1 Then
                    danjyon.Bu5help.Text = "探索准备中…"
                End If
                ' An ID of 0 skips the Bu5 label, so only positions with a member are refreshed on
                ' this panel.
                If PTData(X).Zenei1 <> 0 Then
                    danjyon.Bu5Z1.Text = CData(PTData(X).Zenei1).Name
                    danjyon.Bu5Z1.ForeColor = CType(StatusCheck(PTData(X).Zenei1), Color)
                End If
                If PTData(X).Zenei2 <> 0 Then
                    danjyon.Bu5Z2.Text = CData(PTData(X).Zenei2).Name
                    danjyon.Bu5Z2.ForeColor = CType(StatusCheck(PTData(X).Zenei2), Color)
                End If
                If PTData(X).Tyuei1 <> 0 Then
                    danjyon.Bu5T1.Text = CData(PTData(X).Tyuei1).Name
                    danjyon.Bu5T1.ForeColor = CType(StatusCheck(PTData(X).Tyuei1), Color)
                End If
                If PTData(X).Tyuei2 <> 0 Then
                    danjyon.Bu5T2.Text = CData(PTData(X).Tyuei2).Name
                    danjyon.Bu5T2.ForeColor = CType(StatusCheck(PTData(X).Tyuei2), Color)
                End If
                If PTData(X).Kouei1 <> 0 Then
                    danjyon.Bu5K1.Text = CData(PTData(X).Kouei1).Name
                    danjyon.Bu5K1.ForeColor = CType(StatusCheck(PTData(X).Kouei1), Color)
                End If
                If PTData(X).Kouei2 <> 0 Then
                    danjyon.Bu5K2.Text = CData(PTData(X).Kouei2).Name
                    danjyon.Bu5K2.ForeColor = CType(StatusCheck(PTData(X).Kouei2), Color)
                End If
                ' Each Bu5 skill label shows its fixed name when its field is nonzero and is
                ' blanked when the field is 0.
                If PTData(X).PTSKKen <> 0 Then
                    danjyon.Bu5SK1.Text = "乾坤一掷"
                    danjyon.Bu5SK1.ForeColor = CType(PTSKCheck(PTData(X).PTSKKen), Color)
                Else
                    danjyon.Bu5SK1.Text = ""
                End If
                If PTData(X).PTSKRen <> 0 Then
                    danjyon.Bu5SK2.Text = "连击"
                    danjyon.Bu5SK2.ForeColor = CType(PTSKCheck(PTData(X).PTSKRen), Color)
                Else
                    danjyon.Bu5SK2.Text = ""
                End If
                If PTData(X).PTSKTep <> 0 Then
                    danjyon.Bu5SK3.Text = "铁壁"
                    danjyon.Bu5SK3.ForeColor = CType(PTSKCheck(PTData(X).PTSKTep), Color)
                Else
                    danjyon.Bu5SK3.Text = ""
                End If
                If PTData(X).PTSKIssen <> 0 Then
                    danjyon.Bu5SK4.Text = "一闪"
                    danjyon.Bu5SK4.ForeColor = CType(PTSKCheck(PTData(X).PTSKIssen), Color)
                Else
                    danjyon.Bu5SK4.Text = ""
                End If
                If PTData(X).PTSKSino <> 0 Then
                    danjyon.Bu5SK5.Text = "隐身"
                    danjyon.Bu5SK5.ForeColor = CType(PTSKCheck(PTData(X).PTSKSino), Color)
                Else
                    danjyon.Bu5SK5.Text = ""
                End If
                If PTData(X).PTSKSen <> 0 Then
                    danjyon.Bu5SK6.Text = "千里眼"
                    danjyon.Bu5SK6.ForeColor = CType(PTSKCheck(PTData(X).PTSKSen), Color)
                Else
                    danjyon.Bu5SK6.Text = ""
                End If
                If PTData(X).PTSKKaijyo <> 0 Then
                    danjyon.Bu5SK7.Text = "开锭"
                    danjyon.Bu5SK7.ForeColor = CType(PTSKCheck(PTData(X).PTSKKaijyo), Color)
                Else
                    danjyon.Bu5SK7.Text = ""
                End If
                If PTData(X).PTSKMaka <> 0 Then
                    danjyon.Bu5SK8.Text = "魔力觉醒"
                    danjyon.Bu5SK8.ForeColor = CType(PTSKCheck(PTData(X).PTSKMaka), Color)
                Else
                    danjyon.Bu5SK8.Text = ""
                End If
                If PTData(X).PTSKSeiti <> 0 Then
                    danjyon.Bu5SK9.Text = "精致咏唱"
                    danjyon.Bu5SK9.ForeColor = CType(PTSKCheck(PTData(X).PTSKSeiti), Color)
                Else
                    danjyon.Bu5SK9.Text = ""
                End If
                If PTData(X).PTSKMasyo <> 0 Then
                    danjyon.Bu5SK10.Text = "魔术障壁"
                    danjyon.Bu5SK10.ForeColor = CType(PTSKCheck(PTData(X).PTSKMasyo), Color)
                Else
                    danjyon.Bu5SK10.Text = ""
                End If
                If PTData(X).PTSKYuuhon <> 0 Then
                    danjyon.Bu5SK11.Text = "勇者的本能"
                    danjyon.Bu5SK11.ForeColor = CType(PTSKCheck(PTData(X).PTSKYuuhon), Color)
                Else
                    danjyon.Bu5SK11.Text = ""
                End If
                If PTData(X).PTSKIryo <> 0 Then
                    danjyon.Bu5SK12.Text = "医療知識"
                    danjyon.Bu5SK12.ForeColor = CType(PTSKCheck(PTData(X).PTSKIryo), Color)
                Else
                    danjyon.Bu5SK12.Text = ""
                End If
                danjyon.Bu5kai.Text = Str(PTData(X).Kaiso) & "层"
                danjyon.Bu5kaiS.Text = Str(PTData(X).Kaiso) & "层"
                ' Str gives Bu5Siki a leading space, matching Bu5SikiS and the other Str-based
                ' branches.
                danjyon.Bu5Siki.Text = Str(PTData(X).Siki)
                danjyon.Bu5Siki.Width = PTData(X).Siki * 2
                danjyon.Bu5SikiS.Text = Str(PTData(X).Siki)
                danjyon.Bu5SikiS.Width = PTData(X).Siki * 2
                danjyon.Bu5Status.Text = PTData(X).Act
                danjyon.Bu5StatusS.Text = PTData(X).Act
                danjyon.Bu5Sikin.Text = Str(PTData(X).GetSikin)
                danjyon.Bu5Buhyou.Text = Str(PTData(X).GetBuhyou)
                danjyon.Bu5Mahyou.Text = Str(PTData(X).GetMahyou)
                ' This is the last place the totals change. Each visible slot adds its gains once
                ' per call, so five calls in a row leave the totals at the sum of all five parties
                ' plus whatever was already shown.
                danjyon.SSikin.Text = Val(danjyon.SSikin.Text) + PTData(X).GetSikin
                danjyon.Sbuhyou.Text = Val(danjyon.Sbuhyou.Text) + PTData(X).GetBuhyou
                danjyon.SMahyou.Text = Val(danjyon.SMahyou.Text) + PTData(X).GetMahyou
                ' ActH is the final step for slot 4 and runs after every Bu5 label and all three
                ' totals are set.
                ActH(X, PTData(X).Act)
        End Select
    End Sub

End Class
