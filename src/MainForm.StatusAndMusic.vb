' Maps character states and small counts to display colors, and loops MIDI background music
' through MCI command strings. MidiSC_TextChanged stops and closes the alias MySound, opens the
' chosen file under that alias, stores its length in midiLength and starts playback.
' MidiTimer_Tick then polls the position and restarts the alias once it reaches that length. Both
' handlers share the module-level Buffer and midiLength.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Y must lie within CData's bounds, 0 to 120. With no As clause the result is an Object
    ''' holding a Color. Any text other than the four listed, an empty one included, gives Crimson.
    ''' </summary>
    Function StatusCheck(ByVal Y As Integer)

        Select Case CData(Y).States2
            Case "健康"
                StatusCheck = Drawing.Color.White
            Case "轻伤"
                StatusCheck = Drawing.Color.Lime
            Case "重伤"
                StatusCheck = Drawing.Color.Yellow
            Case "战斗不能"
                StatusCheck = Drawing.Color.HotPink
            Case Else '"死"
                StatusCheck = Drawing.Color.Crimson
        End Select
    End Function

    ''' <summary>
    ''' X = 7 falls to Is &gt;= 4 and gives HotPink, while X = 0 or any negative value gives Black.
    ''' </summary>
    Function PTSKCheck(ByVal X As Integer)

        Select Case X
            Case 1
                PTSKCheck = Drawing.Color.White
            Case 2
                PTSKCheck = Drawing.Color.Lime
            Case 3
                PTSKCheck = Drawing.Color.Yellow
            Case Is >= 4
                PTSKCheck = Drawing.Color.HotPink
            Case Else
                PTSKCheck = Drawing.Color.Black
        End Select
    End Function

#End Region

#Region "MIDI再生用の処理"

    Private Sub MidiTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiTimer.Tick
        'MIDIのリピート処理を行う
        Dim MCIText As String
        Dim LongTmp As Double
        'タイマーのイベント処理
        MCIText = "status MySound position" 'MCIコマンドを設定
        'コマンドの実行
        Call mciSendString(MCIText, Buffer, Len(Buffer), 0)
        ' Val stops at the first character that cannot be part of a number, so a reply of 95000
        ' padded with spaces gives 95000. The rewind happens only when this equals midiLength
        ' exactly.
        LongTmp = Val(Buffer) 'コマンドの結果を数値に変換
        'タイマーが演奏時間に達していたなら、先頭に戻す
        If LongTmp = midiLength Then
            'シーク（再生位置をEndからHomeへ）
            MCIText = "seek MySound to start"
            Call mciSendString(MCIText, "", 0, 0)
            'プレイ（HomeからPlay）
            Call mciSendString("play MySound", "", 0, 0)
        End If
    End Sub
#End Region


#Region "MIDI再生部分"

    Private Sub MidiSC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidiSC.TextChanged
        Dim MCIText As String
        'ストップ（現在の楽曲を停止）
        MCIText = "stop " & "MySound"
        ' Stop and close run before the name is checked, so even an unlisted text that exits in
        ' Case Else leaves the previous song stopped.
        Call mciSendString(MCIText, "", 0, 0)
        'クローズ（再生デバイスを閉じる）
        MCIText = "close " & "MySound"
        Call mciSendString(MCIText, "", 0, 0)
        '楽曲名の選択
        Select Case MidiSC.Text
            Case "空と风が出会う场所（人间国デフォルト曲）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "sorato.mid"
            Case "在日照的森林（妖精国之曲）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "forest4.mid"
            Case "祈愿之炎（龙人国之曲）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "inori.mid"
            Case "神的呼吸（神龙国之曲）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "yomi.mid"
            Case "梦见遥远之光（魔人国之曲）"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "forest_mayoi.mid"
            Case "遥远的梦想都市"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "haruka.mid"
            Case "稀有的舞蹈家"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                BGMName = "arau.mid"
            Case "无"
                My.Computer.Audio.Play(FolderName & "cursor33.wav")
                ' An empty BGMName leaves FileName as only the folder path, so the open below
                ' names no song file.
                BGMName = ""
            Case Else
                Exit Sub
        End Select
        '楽曲名定数にパス付きで楽曲名格納
        FileName = FolderName & BGMName
        'オープン（再生デバイスを特定の楽曲を開いた状態で開く）
        MCIText = String.Format("open ""{0}"" alias MySound", FileName)
        ' The close above frees the alias so this open can reuse it.
        Call mciSendString(MCIText, "", 0, 0)
        MCIText = "status MySound length"
        ' コマンドの実行
        Call mciSendString(MCIText, Buffer, Len(Buffer), 0)
        ' コマンドの結果をlong値に変換
        midiLength = Val(Buffer)
        MCIText = "play MySound"
        'このプロシージャでは、戻り値には興味がないため空文字
        Call mciSendString(MCIText, "", 0, 0)
        help.Focus()
        help.SelectionStart = 0  'テキストボックスのスクロールを最上部に戻す
        help.SelectionLength = 0
    End Sub
#End Region

End Class
