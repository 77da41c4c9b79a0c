' Builds a party on this form from the candidate list Clist into six slots, two each of three
' kinds (Z1/Z2, T1/T2, K1/K2), and also empties it again. The auto-formation button fills each
' empty slot in the order Z1, Z2, T1, T2, K1, K2 with the candidate whose stat sum for that kind
' is highest. It then calls the matching AutoJoin routine, which looks the name up in CData, runs
' the skill check, adds that member's share of stats to the KinBar, TanBar and MaBar labels and
' widths, and removes the member from Clist. The disband button walks the slots in the same order,
' subtracts the same amounts, and passes each member to PH.ParaH unless the SaiC test skips it.
' JoinName and Skill are the shared hand-offs: JoinName must hold the slot's name before an
' AutoJoin routine runs, and Skill must be filled before SkillCheck or SkillCheck2 is called.
Partial Public Class Hensei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the empty slots greedily. A slot that already holds text is left alone. Each pick is
    ''' removed from Clist by its AutoJoin routine, so later slots choose only among the members
    ''' that remain. If Clist is empty, every branch is skipped and only the highlights change.
    ''' </summary>
    Private Sub JidoHen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JidoHen.Click '自動編成
        My.Computer.Audio.Play(FolderName & "cursor33.wav") '効果音追加
        ' K.GetID is given each item's first-column text, and its result is used as the CData
        ' index for scoring.
        Dim K As NameGet = New NameGet
        Dim I, No, Fin, NoSp, NaNo As Integer                '数値格納用変数
        Dim Jyun As Long
        Dim NaFlag As Boolean = False
        ' NULL here is simply the integer 0, used as the starting list index; it is not a null
        ' reference.
        Const NULL As Integer = 0             '数値格納用定数
        No = NULL
        ' All six slot highlights are reset to black up front, whether or not the slot receives a
        ' new member.
        Z1.BackColor = Color.Black   '背景色クリア
        Z2.BackColor = Color.Black   '背景色クリア
        K1.BackColor = Color.Black   '背景色クリア
        K2.BackColor = Color.Black   '背景色クリア
        T1.BackColor = Color.Black   '背景色クリア
        T2.BackColor = Color.Black   '背景色クリア
        ' Z slots rank candidates by Kin + Syun.
        If Z1.Text = "" Then                    'Z1が空文字なら
            ' Count - 1 >= 1 means two or more candidates. Exactly one candidate goes to the
            ' ElseIf below, and an empty list falls through both branches.
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                ' Seeding Jyun with the first item's own score makes the comparison at Fin = 0
                ' succeed, so No always ends as a valid index, even when every score is equal.
                Jyun = CData(NoSp).Kin + CData(NoSp).Syun       '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    ' Because the test is <=, a tie goes to the later item. With scores 120, 150,
                    ' 150 at indexes 0, 1, 2, Jyun becomes 150 at index 1 and No ends as 2.
                    If Jyun <= CData(I).Kin + CData(I).Syun Then  '数字指定
                        Jyun = CData(I).Kin + CData(I).Syun '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                ' A ListView item's Text is its first subitem's text, so the slot receives the
                ' same string that was used for the ID lookup. AutoJoinZ later searches CData for
                ' it through JoinName.
                Z1.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = Z1.Text                          '名前取得
                ' No is still this member's position in Clist; AutoJoinZ removes that entry after
                ' applying the stats.
                AutoJoinZ(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                ' With a single candidate there is nothing to rank, so index 0 is taken directly.
                Z1.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = Z1.Text                          '名前取得
                AutoJoinZ(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
        If Z2.Text = "" Then                    'Z2が空文字なら
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                No = NULL                               'データなし
                ' Clist has already lost the Z1 pick, so the whole scan runs again over the
                ' shorter list, and the indexes are counted afresh.
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                Jyun = CData(NoSp).Kin + CData(NoSp).Syun       '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    If Jyun <= CData(I).Kin + CData(I).Syun Then  '数字指定
                        Jyun = CData(I).Kin + CData(I).Syun '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                Z2.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = Z2.Text                          '名前取得
                AutoJoinZ(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                Z2.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = Z2.Text                          '名前取得
                AutoJoinZ(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
        ' T slots rank by Syuu + Syun instead, and hand the pick to AutoJoinT.
        If T1.Text = "" Then                    'T1が空文字なら
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                No = NULL                               'データなし
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                Jyun = CData(NoSp).Syuu + CData(NoSp).Syun      '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    If Jyun <= CData(I).Syuu + CData(I).Syun Then  '数字指定
                        Jyun = CData(I).Syuu + CData(I).Syun '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                T1.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = T1.Text                          '名前取得
                AutoJoinT(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                T1.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = T1.Text                          '名前取得
                AutoJoinT(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
        ' T2 repeats the T1 scan over what T1 left, so it gets the next best Syuu + Syun.
        If T2.Text = "" Then                    'T2が空文字なら
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                No = NULL                               'データなし
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                Jyun = CData(NoSp).Syuu + CData(NoSp).Syun      '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    If Jyun <= CData(I).Syuu + CData(I).Syun Then  '数字指定
                        Jyun = CData(I).Syuu + CData(I).Syun '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                T2.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = T2.Text                          '名前取得
                AutoJoinT(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                T2.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = T2.Text                          '名前取得
                AutoJoinT(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
        ' K slots rank by Ma + Eisyo and use AutoJoinK.
        If K1.Text = "" Then                    'K1が空文字なら
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                No = NULL                               'データなし
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                Jyun = CData(NoSp).Ma + CData(NoSp).Eisyo       '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    If Jyun <= CData(I).Ma + CData(I).Eisyo Then  '数字指定
                        Jyun = CData(I).Ma + CData(I).Eisyo '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                K1.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = K1.Text                          '名前取得
                AutoJoinK(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                K1.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = K1.Text                          '名前取得
                AutoJoinK(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
        ' K2 takes the best Ma + Eisyo remaining after K1's removal.
        If K2.Text = "" Then                    'K2が空文字なら
            If Clist.Items.Count - 1 >= 1 Then   'リスト1人以上なら
                No = NULL                               'データなし
                NoSp = K.GetID(Clist.Items(0).SubItems(0).Text) 'リスト最初のID指定
                Jyun = CData(NoSp).Ma + CData(NoSp).Eisyo       '体最初の人
                For Fin = 0 To Clist.Items.Count - 1   '回数分
                    I = K.GetID(Clist.Items(Fin).SubItems(0).Text) 'リストID呼び出し
                    If Jyun <= CData(I).Ma + CData(I).Eisyo Then  '数字指定
                        Jyun = CData(I).Ma + CData(I).Eisyo '代入
                        No = Fin    'データ収納
                    End If
                Next Fin                                    'カウント
                K2.Text = Clist.Items(No).Text          'テキスト代入
                JoinName = K2.Text                          '名前取得
                AutoJoinK(No)                               '自動編成
            ElseIf Clist.Items.Count - 1 = 0 Then       'リスト1人なら
                K2.Text = Clist.Items(0).Text           'テキスト代入
                JoinName = K2.Text                          '名前取得
                AutoJoinK(0)                                '自動編成
            End If                                      '終了条件分離
        End If                                          '終了条件分離
    End Sub
    ''' <summary>
    ''' Applies a Z-slot member. X is the member's current index in Clist and JoinName is its name.
    ''' The stats come from CData, not from the list item.
    ''' </summary>
    Private Sub AutoJoinZ(ByVal X As Integer)
        SGCheck() '選択人数確認
        Dim I As Integer
        Dim Naflag As Boolean = False
        ' The name scan starts at CData index 1 and stops only on a match, so JoinName must equal
        ' some entry's Name. The first entry with that name is used.
        I = 1
        Do
            If CData(I).Name = JoinName Then
                Naflag = True
            Else
                I = I + 1
            End If
        Loop Until Naflag = True
        ' Skill must hold all three skill names before SkillCheck is called.
        Skill(0) = CData(I).SK1         'スキル名取得
        Skill(1) = CData(I).SK2         'スキル名取得
        Skill(2) = CData(I).SK3         'スキル名取得
        SkillCheck()                    'スキル確認
        '能力値取得
        KinBar.Text = Val(KinBar.Text) + Int(((CData(I).Kin + CData(I).Syun) / 2))
        ' The label has just gained Int((Kin + Syun) / 2) and now gains Int((Syuu + Syun) / 4).
        ' Val turns the label's current text, including an empty label, into a number first. For
        ' example, Kin 70 and Syun 51 add Int(60.5) = 60.
        TanBar.Text = Val(TanBar.Text) + Int(((CData(I).Syuu + CData(I).Syun) / 4))
        ' Width grows by the unrounded half divided by SG, truncated only at the end. With Kin +
        ' Syun = 121 and SG = 2, the step is Int(30.25) = 30. Labels and widths are therefore
        ' rounded separately.
        KinBar.Width = KinBar.Width + Int(((CData(I).Kin + CData(I).Syun) / 2) / SG)
        ' Bars are capped at 380 pixels, while the label value keeps growing past the cap.
        If KinBar.Width > 380 Then
            KinBar.Width = 380
        End If
        TanBar.Width = TanBar.Width + Int(((CData(I).Syuu + CData(I).Syun) / 4) / SG)
        If TanBar.Width > 380 Then
            TanBar.Width = 380
        End If
        ' Removal comes last so that X stays valid throughout the method. The caller depends on
        ' this removal so that the next slot's scan no longer sees this member.
        Clist.Items.RemoveAt(X)         'リストから除外
    End Sub
    ''' <summary>
    ''' Follows the same steps as AutoJoinZ, but weighs Syuu + Syun by a half and both Kin + Syun
    ''' and Ma + Eisyo by a quarter. It is the only AutoJoin routine that moves all three bars.
    ''' </summary>
    Private Sub AutoJoinT(ByVal X As Integer)
        SGCheck() '選択人数確認
        Dim I As Integer
        Dim Naflag As Boolean = False
        ' Uses the same unbounded CData name scan from index 1 as AutoJoinZ.
        I = 1
        Do
            If CData(I).Name = JoinName Then
                Naflag = True
            Else
                I = I + 1
            End If
        Loop Until Naflag = True
        Skill(0) = CData(I).SK1         'スキル名取得
        Skill(1) = CData(I).SK2         'スキル名取得
        Skill(2) = CData(I).SK3         'スキル名取得
        SkillCheck()                    'スキル確認
        '能力値取得
        KinBar.Text = Val(KinBar.Text) + Int(((CData(I).Kin + CData(I).Syun) / 4))
        ' For example, Syuu 40 and Syun 51 add Int(45.5) = 45 to TanBar, while KinBar gained only
        ' a quarter of Kin + Syun.
        TanBar.Text = Val(TanBar.Text) + Int(((CData(I).Syuu + CData(I).Syun) / 2))
        ' MaBar changes only for T and K members.
        MaBar.Text = Val(MaBar.Text) + Int(((CData(I).Ma + CData(I).Eisyo) / 4))
        KinBar.Width = KinBar.Width + Int(((CData(I).Kin + CData(I).Syun) / 4) / SG)
        If KinBar.Width > 380 Then
            KinBar.Width = 380
        End If
        TanBar.Width = TanBar.Width + Int(((CData(I).Syuu + CData(I).Syun) / 2) / SG)
        If TanBar.Width > 380 Then
            TanBar.Width = 380
        End If
        ' Each bar is capped at 380 on its own, so one bar reaching the cap does not stop the
        ' others.
        MaBar.Width = MaBar.Width + Int(((CData(I).Ma + CData(I).Eisyo) / 4) / SG)
        If MaBar.Width > 380 Then
            MaBar.Width = 380
        End If
        ' RemoveAt comes after every CData read, so the index passed from JidoHen_Click still
        ' refers to this member.
        Clist.Items.RemoveAt(X)         'リストから除外
    End Sub
    ''' <summary>
    ''' K members weigh Ma + Eisyo by a half and Syuu + Syun by a quarter, and leave KinBar
    ''' unchanged.
    ''' </summary>
    Private Sub AutoJoinK(ByVal X As Integer)
        SGCheck() '選択人数確認
        Dim I As Integer
        Dim Naflag As Boolean = False
        ' The name must exist in CData; the scan from index 1 has no upper bound.
        I = 1
        Do
            If CData(I).Name = JoinName Then
                Naflag = True
            Else
                I = I + 1
            End If
        Loop Until Naflag = True
        Skill(0) = CData(I).SK1         'スキル名取得
        Skill(1) = CData(I).SK2         'スキル名取得
        Skill(2) = CData(I).SK3         'スキル名取得
        SkillCheck()                    'スキル確認
        '能力値取得
        MaBar.Text = Val(MaBar.Text) + Int(((CData(I).Ma + CData(I).Eisyo) / 2))
        TanBar.Text = Val(TanBar.Text) + Int(((CData(I).Syuu + CData(I).Syun) / 4))
        ' For example, Ma + Eisyo = 90 with SG = 3 adds 45 to the label and Int(15) = 15 pixels to
        ' the width.
        MaBar.Width = MaBar.Width + Int(((CData(I).Ma + CData(I).Eisyo) / 2) / SG)
        If MaBar.Width > 380 Then
            MaBar.Width = 380
        End If
        TanBar.Width = TanBar.Width + Int(((CData(I).Syuu + CData(I).Syun) / 4) / SG)
        If TanBar.Width > 380 Then
            TanBar.Width = 380
        End If
        ' After removal, the following K2 scan in JidoHen_Click works on the shorter list.
        Clist.Items.RemoveAt(X)         'リストから除外
    End Sub
    ''' <summary>
    ''' Going back sets all twelve PTSK counters of party PTNO to zero, shows MainForm at this
    ''' form's position, and hides this form. The slots, the bars and Clist are not touched here.
    ''' </summary>
    Private Sub modoru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modoru.Click '一番左に戻る
        My.Computer.Audio.Play(FolderName & "cursor33.wav") '効果音追加
        PTData(PTNO).PTSKKen = 0
        PTData(PTNO).PTSKRen = 0
        PTData(PTNO).PTSKTep = 0
        PTData(PTNO).PTSKIssen = 0
        PTData(PTNO).PTSKSino = 0
        PTData(PTNO).PTSKSen = 0
        PTData(PTNO).PTSKKaijyo = 0
        PTData(PTNO).PTSKMaka = 0
        PTData(PTNO).PTSKSeiti = 0
        PTData(PTNO).PTSKMasyo = 0
        PTData(PTNO).PTSKYuuhon = 0
        PTData(PTNO).PTSKIryo = 0
        MainForm.Show()                     'メインフォーム表示
        MainForm.Location = Me.Location     '場所そろえる
        Me.Hide()                           '自身を隠す
    End Sub

    ''' <summary>
    ''' Undoes the button's highlight when the pointer leaves.
    ''' </summary>
    Private Sub Kaisan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kaisan.MouseLeave
        Kaisan.BackColor = Color.Black      '背景色クリア
    End Sub

    ''' <summary>
    ''' Same highlight reset for the auto-formation button.
    ''' </summary>
    Private Sub JidoHen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles JidoHen.MouseLeave
        JidoHen.BackColor = Color.Black     '背景色クリア
    End Sub


    ''' <summary>
    ''' Disbands the party by undoing, slot by slot in the order Z1, Z2, T1, T2, K1, K2, what the
    ''' AutoJoin routines added. The same halves and quarters are subtracted from the labels,
    ''' SkillCheck2 runs on each member's skills, and each filled slot is cleared. Empty slots are
    ''' skipped.
    ''' </summary>
    Private Sub Kaisan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kaisan.Click '解散
        My.Computer.Audio.Play(FolderName & "cursor33.wav") '効果音追加
        Z1.BackColor = Color.Black   '背景色クリア
        Z2.BackColor = Color.Black   '背景色クリア
        K1.BackColor = Color.Black   '背景色クリア
        K2.BackColor = Color.Black   '背景色クリア
        T1.BackColor = Color.Black   '背景色クリア
        T2.BackColor = Color.Black   '背景色クリア
        ' Sorter is disposed before any member is passed to PH.ParaH, and a new FileSorter is
        ' built on Clist at the very end.
        Sorter.Dispose()
        If Z1.Text <> "" Then                   'Z1が何か入ってたら
            Dim NA, NO As Integer               '数値格納用変数
            Dim Flag, Sainou As Boolean
            ' The lookup starts at CData index 1 and loops until a name matches, so the slot text
            ' must be a CData name.
            NA = 1                              'データ指定
            Flag = False
            Sainou = False
            Do                                  '先にリストから除外
                If CData(NA).Name = Z1.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                'それ以外なら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            ' Skill is refilled for each member, so SkillCheck2 sees only this member's three
            ' skills.
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            KinBar.Text = Val(KinBar.Text) - Int(((CData(NA).Kin + CData(NA).Syun) / 2))
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 4))
            ' The width subtraction mirrors AutoJoinZ. A bar that was held at the 380 cap still
            ' loses the full step, which is why the bar is clamped at 0.
            KinBar.Width = KinBar.Width - Int(((CData(NA).Kin + CData(NA).Syun) / 2) / SG)
            If KinBar.Width <= 0 Then
                KinBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 4) / SG)
            If TanBar.Width <= 0 Then
                TanBar.Width = 0
            End If
            ' 最強連隊を編成する or (選択なし）
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True 'もし最強連隊を編成するにチェックして、もし選択されている隊員が最強連隊でない場合、変数Sainouをtrueとする
            ' 配列を消すかどうか
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            ' The slot is cleared only after the CData lookup and the ParaH step, because the
            ' lookup read the member's name from it.
            Z1.Text = ""                     '空文字代入
        End If                              'Z1しまり
        ' Z2 is undone with the same Z weights as Z1.
        If Z2.Text <> "" Then               'Z2が何か入ってたら
            Dim NA, NO As Integer                  '数値格納用変数
            Dim Flag, Sainou As Boolean
            NA = 1                              'データ指定
            Flag = False
            Sainou = False

            Do                                  '先にリストから除外
                If CData(NA).Name = Z2.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                'それ以外なら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            KinBar.Text = Val(KinBar.Text) - Int(((CData(NA).Kin + CData(NA).Syun) / 2))
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 4))
            KinBar.Width = KinBar.Width - Int(((CData(NA).Kin + CData(NA).Syun) / 2) / SG)
            If KinBar.Width <= 0 Then
                KinBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 4) / SG)
            If TanBar.Width <= 0 Then
                TanBar.Width = 0
            End If
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True
            ' PH.ParaH receives NA, the member's CData index rather than a Clist position,
            ' together with Clist and 0.
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            Z2.Text = ""                     '空文字代入
        End If                              'Z2しまり
        ' T members are undone with a quarter, a half and a quarter across KinBar, TanBar and
        ' MaBar, matching AutoJoinT.
        If T1.Text <> "" Then               'T1が何か入ってたら
            Dim NA, NO As Integer                  '数値格納用変数
            Dim Flag, Sainou As Boolean
            NA = 1
            Flag = False
            Sainou = False
            Do                                  '先にリストから除外
                If CData(NA).Name = T1.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                'それ以外なら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            KinBar.Text = Val(KinBar.Text) - Int(((CData(NA).Kin + CData(NA).Syun) / 4))
            ' For example, Syuu + Syun = 91 removes Int(45.5) = 45, the same amount AutoJoinT
            ' added, so adding and removing the member cancel out on the label.
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 2))
            MaBar.Text = Val(MaBar.Text) - Int(((CData(NA).Ma + CData(NA).Eisyo) / 4))
            KinBar.Width = KinBar.Width - Int(((CData(NA).Kin + CData(NA).Syun) / 4) / SG)
            ' The T and K blocks clamp with < 0 where the Z blocks use <= 0; either way the width
            ' ends no lower than 0.
            If KinBar.Width < 0 Then
                KinBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 2) / SG)
            If TanBar.Width < 0 Then
                TanBar.Width = 0
            End If
            MaBar.Width = MaBar.Width - Int(((CData(NA).Ma + CData(NA).Eisyo) / 4) / SG)
            If MaBar.Width < 0 Then
                MaBar.Width = 0
            End If
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            T1.Text = ""                             '空文字代入
        End If                              'T1しまり
        ' T2 uses the same weights as T1.
        If T2.Text <> "" Then               'T2が何か入ってたら
            Dim NA, NO As Integer                 '数値格納用変数
            Dim Flag, Sainou As Boolean
            NA = 1
            Flag = False
            Sainou = False
            Do                                  '名前の判定
                If CData(NA).Name = T2.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                '一致しないなら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            KinBar.Text = Val(KinBar.Text) - Int(((CData(NA).Kin + CData(NA).Syun) / 4))
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 2))
            MaBar.Text = Val(MaBar.Text) - Int(((CData(NA).Ma + CData(NA).Eisyo) / 4))
            KinBar.Width = KinBar.Width - Int(((CData(NA).Kin + CData(NA).Syun) / 4) / SG)
            If KinBar.Width < 0 Then
                KinBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 2) / SG)
            If TanBar.Width < 0 Then
                TanBar.Width = 0
            End If
            MaBar.Width = MaBar.Width - Int(((CData(NA).Ma + CData(NA).Eisyo) / 4) / SG)
            If MaBar.Width < 0 Then
                MaBar.Width = 0
            End If
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            T2.Text = ""                             '空文字代入
        End If                              'T2しまり
        ' K members are undone on MaBar and TanBar only.
        If K1.Text <> "" Then               'K1が何か入ってたら
            Dim NA, NO As Integer                  '数値格納用変数
            Dim Flag, Sainou As Boolean
            NA = 1
            Flag = False
            Sainou = False
            Do                                  '名前の判定
                If CData(NA).Name = K1.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                '一致しないなら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            MaBar.Text = Val(MaBar.Text) - Int(((CData(NA).Ma + CData(NA).Eisyo) / 2))
            ' A half of Ma + Eisyo comes off MaBar above, and a quarter of Syuu + Syun comes off
            ' TanBar here; KinBar is unchanged.
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 4))
            MaBar.Width = MaBar.Width - Int(((CData(NA).Ma + CData(NA).Eisyo) / 2) / SG)
            If MaBar.Width < 0 Then
                MaBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 4) / SG)
            If TanBar.Width < 0 Then
                TanBar.Width = 0
            End If
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            K1.Text = ""                             '空文字代入
        End If                              'K1しまり
        ' K2 is the last slot to be handled.
        If K2.Text <> "" Then               'K2が何か入ってたら
            Dim NA, NO As Integer                  '数値格納用変数
            Dim Flag, Sainou As Boolean
            NA = 1
            Flag = False
            Sainou = False
            Do                                  '名前の判定
                If CData(NA).Name = K2.Text Then    '現在指定のIDの名前がリストと一致したら
                    Flag = True                     '出た
                Else                                '一致しないなら
                    NA = NA + 1                     '次のデータ指定
                End If                              '切り離し
            Loop Until Flag = True              '終了条件
            Skill(0) = CData(NA).SK1         'スキル名取得
            Skill(1) = CData(NA).SK2         'スキル名取得
            Skill(2) = CData(NA).SK3         'スキル名取得
            SkillCheck2()                    'スキル確認
            '能力値取得
            MaBar.Text = Val(MaBar.Text) - Int(((CData(NA).Ma + CData(NA).Eisyo) / 2))
            TanBar.Text = Val(TanBar.Text) - Int(((CData(NA).Syuu + CData(NA).Syun) / 4))
            MaBar.Width = MaBar.Width - Int(((CData(NA).Ma + CData(NA).Eisyo) / 2) / SG)
            If MaBar.Width < 0 Then
                MaBar.Width = 0
            End If
            TanBar.Width = TanBar.Width - Int(((CData(NA).Syuu + CData(NA).Syun) / 4) / SG)
            If TanBar.Width < 0 Then
                TanBar.Width = 0
            End If
            If SaiC.Checked = True AndAlso CData(NA).Sainou = 0 Then Sainou = True
            If Not Sainou Then PH.ParaH(Clist, NA, 0)
            ' After this line, every slot is empty.
            K2.Text = ""                             '空文字代入
        End If                              'K2しまり
        '能力バー長さ0
        KinBar.Width = 0
        ' All three bars are set to zero once every slot is empty, whatever the per-slot
        ' subtractions left. The labels keep their subtracted values.
        TanBar.Width = 0
        MaBar.Width = 0
        ' A new FileSorter is attached to Clist after all the ParaH calls.
        Sorter = New FileSorter(Clist)
    End Sub

End Class
