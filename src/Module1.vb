''' <summary>
''' Holds program-wide state shared by the forms: record structures for characters, party members
''' and enemies, fixed-size arrays of those records, and many counters and levels. It also declares
''' winmm's mciSendString along with the sound folder path and the reply buffer that the music code
''' passes to it. Arrays are declared by upper bound, so CData(120) has indices 0 to 120 and
''' PTData(4) has 0 to 4. Values live for the whole run and any code can change them, so their
''' readers depend on when the writers run.
''' </summary>
Module Module1
    ''' <summary>
    ''' One record per character, kept in CData. StatusCheck reads States2 to pick a display color,
    ''' and NameGet.GetID matches Name starting at index 1.
    ''' </summary>
    Structure CPara
        Dim NO As Integer
        Dim Name As String '名前
        Dim Syuzoku As String
        Dim Seityo As Integer
        Dim States As String
        Dim States2 As String
        Dim MentalH As Boolean
        Dim KanKuni As String
        Dim KanKikan As Boolean
        Dim KanTurn As Integer
        Dim RyuKuni As String
        Dim RyuKikan As Boolean
        Dim Gakunen As Integer
        Dim Kin As Long
        Dim Syun As Long
        Dim Syuu As Long
        Dim Ma As Long
        Dim Eisyo As Long
        Dim Sei As Long
        Dim KinS As Long
        Dim SyunS As Long
        Dim SyuuS As Long
        Dim MaS As Long
        Dim EisyoS As Long
        Dim SeiS As Long
        Dim Sainou As Long
        Dim SainouM As Long
        Dim SK1 As String
        Dim SK2 As String
        Dim SK3 As String
        Dim Keireki As Boolean
        Dim Kaisi As Integer
        Dim Kaityo As Integer
        Dim Banana As Boolean '諸事情より、フラグ転用
        Dim Makura As Boolean
        Dim Bibiri As Boolean
        Dim Siken As Boolean
        Dim Butai As Integer
        Dim Matai As Integer
        Dim Jitai As Integer
        Dim Gakutai As Integer
        Dim Taiketu As Integer
        Dim Touha As Long
        Dim Saisin As Long
        Dim Jitudou As Integer
        Dim Kyounen As Integer
        Dim Kyuunen As Integer
        Dim Yuunen As Integer
    End Structure

    Structure EPara
        Dim HP As Long
        Dim EXP As Long
        Dim Kin As Long
        Dim Tan As Long
        Dim Ma As Long
    End Structure

    ''' <summary>
    ''' Stored in PTData, which also has an index 0 besides the 1 to 4 named here.
    ''' </summary>
    Structure PTPara '集合した仲間のステータスを格納する構造体（1〜4）
        Dim Kaiso As Integer
        Dim Siki As Integer
        Dim Act As String '行動名を格納
        Dim Tankai As Integer
        Dim ZKaisyu As Boolean
        Dim Mokuhyo As Integer
        Dim KSiki As Integer '攻撃する場合、式神Noを格納
        Dim HSiki As Integer
        Dim BackG As Boolean
        Dim TyuuMa As Boolean
        Dim KakuMa As Boolean
        Dim Owarikai As Integer
        Dim HunouOut As Integer
        Dim JyuOut As Integer
        Dim GetSikin As Long
        Dim GetBuhyou As Long
        Dim GetMahyou As Long
        Dim PTTan As Long
        Dim PTSei As Long
        Dim YuuH As Boolean
        Dim KyuuH As Boolean
        Dim Zenei1 As Integer
        Dim Zenei2 As Integer
        Dim Tyuei1 As Integer
        Dim Tyuei2 As Integer
        Dim Kouei1 As Integer
        Dim Kouei2 As Integer
        Dim PTSKKen As Integer
        Dim PTSKRen As Integer
        Dim PTSKTep As Integer
        Dim PTSKIssen As Integer
        Dim PTSKSino As Integer
        Dim PTSKSen As Integer
        Dim PTSKKaijyo As Integer
        Dim PTSKMaka As Integer
        Dim PTSKSeiti As Integer
        Dim PTSKMasyo As Integer
        Dim PTSKYuuhon As Integer
        Dim PTSKIryo As Integer
    End Structure

    ''' <summary>
    ''' SPTData(1) holds two of these, at indices 0 and 1.
    ''' </summary>
    Structure SPTPara
        Dim Act As String
        Dim PTM1 As Integer
        Dim PTM2 As Integer
        Dim JyuH As Boolean
    End Structure

    ''' <summary>
    ''' Bound to the ANSI entry point mciSendStringA. Callers that do not want a reply pass an empty
    ''' string and a length of 0.
    ''' </summary>
    Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    ''' <summary>
    ''' Evaluated once when the module is first used. The trailing backslash lets callers append a
    ''' bare file name such as sorato.mid.
    ''' </summary>
    Public FolderName As String = Application.StartupPath & "\sound\" '楽曲を保存してあるフォルダ名
    ''' <summary>
    ''' Callers pass Len(Buffer), which is 255, as the reply length and read the reply back with
    ''' Val.
    ''' </summary>
    Public Buffer As New String(" "c, 255)  'MCIコマンドの結果のバッファ

    ''' <summary>
    ''' Set from the status length reply when a song opens and compared by the timer with the
    ''' position reply, so both replies must use the same MCI time format.
    ''' </summary>
    Public midiLength As Long   'Midiファイルの演奏時間（ミリ秒単位）用
    Public PTNO As Integer '味方パーティー番号
    Public Sikin As Long '式神資金
    Public BTurn(4) As Integer '式神の対価復帰までのターン数
    ''' <summary>
    ''' Two-dimensional with a second bound of 0, so it holds 5 by 1 elements.
    ''' </summary>
    Public KinKyuT(4, 0) As Integer
    Public KangoTou(4) As Integer
    Public KinKanT(4) As Boolean
    Public UkeRyu(4) As Boolean
    Public SinyuTan(4) As String
    Public BGMName As String '楽曲名を格納するための変数
    Public TBGMName As String '楽曲名を格納するための変数
    Public Cname(999) As String
    ''' <summary>
    ''' These groups repeat one set of values for each of the suffixes N, Y, R, S and M.
    ''' </summary>
    Public BusouhyouN As Long
    Public MajyutuhyouN As Long
    Public BusouhyouY As Long
    Public MajyutuhyouY As Long
    Public BusouhyouR As Long
    Public MajyutuhyouR As Long
    Public BusouhyouS As Long
    Public MajyutuhyouS As Long
    Public BusouhyouM As Long
    Public MajyutuhyouM As Long
    Public YukoN As Integer
    Public YukoY As Integer
    Public YukoR As Integer
    Public YukoS As Integer
    Public YukoM As Integer
    Public MeiseiN As Long
    Public MeiseiY As Long
    Public MeiseiR As Long
    Public MeiseiS As Long
    Public MeiseiM As Long
    Public GakuhyouN As Long
    Public GKinriN As Long
    Public GKinjituN As Long
    Public GMariN As Long
    Public GMajituN As Long
    Public GTangakuN As Long
    Public GakuhyouY As Long
    Public GKinriY As Long
    Public GKinjituY As Long
    Public GMariY As Long
    Public GMajituY As Long
    Public GTangakuY As Long
    Public GakuhyouR As Long
    Public GKinriR As Long
    Public GKinjituR As Long
    Public GMariR As Long
    Public GMajituR As Long
    Public GTangakuR As Long
    Public GakuhyouS As Long
    Public GKinriS As Long
    Public GKinjituS As Long
    Public GMariS As Long
    Public GMajituS As Long
    Public GTangakuS As Long
    Public GakuhyouM As Long
    Public GKinriM As Long
    Public GKinjituM As Long
    Public GMariM As Long
    Public GMajituM As Long
    Public GTangakuM As Long


    ''' <summary>
    ''' 121 records. GetID scans indices 1 through UBound(CData) and returns 0 when no Name matches.
    ''' </summary>
    Public CData(120) As CPara

    Public PTData(4) As PTPara
    Public SPTData(1) As SPTPara
    Public Edata(5) As EPara
    Public TSaisin As Integer
    Public Saisin As Integer
    Public KinKyu As Boolean
    Public KinKan As Boolean

    Public ONO As Integer
    Public KyosiN(6) As Integer
    Public SyukuLV As Integer
    Public KouteiLV As Integer
    Public BuenLV As Integer
    Public MaenLV As Integer
    Public MomeiLV As Integer
    Public BukenLV As Integer
    Public MakenLV As Integer
    Public ImuLV As Integer
    Public GG(15) As Boolean
    Public Made(7) As Integer

End Module
