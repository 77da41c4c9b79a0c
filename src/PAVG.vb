''' <summary>
''' Averages six stats over the named entries of CData, then grades one entry against those averages
''' and shows it as a ListView row. AVG fills PKijyun with six integer means, in the order Kin,
''' Syun, Syuu, Ma, Eisyo, Sei. PHantei reads those means, so AVG must run first; ParaH does this on
''' every call. ParaH then writes the name, States, Syuzoku, six grades and SK1 to SK3 into one row.
''' </summary>
Public Class PAVG
    Public PKijyun As List(Of Long)

    Sub New()
        PKijyun = New List(Of Long)
    End Sub

    Public Sub AVG()
        Dim i As Integer = 1, IK As Integer = 0, cnt As Integer
        Dim J As Integer
        PKijyun.Clear()

        For J = 0 To 5
            PKijyun.Add(0)
        Next

        ' Do...Loop Until scans indices 1 through SyukuLV*20 and runs at least once; only entries
        ' whose Name is not empty add to the sums and to IK.
        Do
            If CData(i).Name <> "" Then
                IK += 1 : PKijyun(0) += CData(i).Kin : PKijyun(1) += CData(i).Syun
                PKijyun(2) += CData(i).Syuu : PKijyun(3) += CData(i).Ma : PKijyun(4) += CData(i).Eisyo
                PKijyun(5) += CData(i).Sei
            End If
            i += 1
        Loop Until i > SyukuLV * 20
        ' Integer division truncates the mean; if IK is 0, the \ throws DivideByZeroException.
        For cnt = 0 To 5
            PKijyun(cnt) = PKijyun(cnt) \ IK
        Next
    End Sub

    Public Sub ParaH(ByVal ListV As ListView, ByVal J As Integer, ByVal i As Integer)
        Dim SL As New List(Of String)
        PKijyun.Clear()
        AVG()
        SL.Add(PHantei(CData(J).Kin, 0))
        SL.Add(PHantei(CData(J).Syun, 1))
        SL.Add(PHantei(CData(J).Syuu, 2))
        SL.Add(PHantei(CData(J).Ma, 3))
        SL.Add(PHantei(CData(J).Eisyo, 4))
        SL.Add(PHantei(CData(J).Sei, 5))
        ListV.BeginUpdate()
        ' With index 0 the item is inserted at the top; otherwise it is appended at Count-1, so
        ' the subitems land on the new row only when i equals the prior item count.
        If i = 0 Then
            ListV.Items.Insert(0, CData(J).Name)
        Else
            ListV.Items.Add(CData(J).Name)
        End If
        ListV.Items(i).SubItems.Add(CData(J).States)
        ListV.Items(i).SubItems.Add(CData(J).Syuzoku)
        ListV.Items(i).SubItems.Add(SL(0))
        ListV.Items(i).SubItems.Add(SL(1))
        ListV.Items(i).SubItems.Add(SL(2))
        ListV.Items(i).SubItems.Add(SL(3))
        ListV.Items(i).SubItems.Add(SL(4))
        ListV.Items(i).SubItems.Add(SL(5))
        ListV.Items(i).SubItems.Add(CData(J).SK1)
        ListV.Items(i).SubItems.Add(CData(J).SK2)
        ListV.Items(i).SubItems.Add(CData(J).SK3)
        If CData(J).Sainou = 0 Then ListV.Items(i).ForeColor = Color.Cyan
        ListV.EndUpdate()

    End Sub

    ''' <summary>
    ''' Returns the grade of the first multiple of the mean that T strictly exceeds, with Int
    ''' flooring each threshold. With mean 100 and T 150, T fails 200, 180 and 160 but passes 140,
    ''' giving Ａ. T equal to the mean fails 100 and passes 90, giving Ｃ＋.
    ''' </summary>
    Public Function PHantei(ByVal T As Long, ByVal Ind As Integer)
        If (PKijyun(Ind) * 2 < T) Then Return "Ｓ＋"
        If (Int(PKijyun(Ind) * 1.8) < T) Then Return "Ｓ"
        If (Int(PKijyun(Ind) * 1.6) < T) Then Return "Ａ＋"
        If (Int(PKijyun(Ind) * 1.4) < T) Then Return "Ａ"
        If (Int(PKijyun(Ind) * 1.2) < T) Then Return "Ｂ＋"
        If (Int(PKijyun(Ind) * 1) < T) Then Return "Ｂ"
        If (Int(PKijyun(Ind) * 0.9) < T) Then Return "Ｃ＋"
        If (Int(PKijyun(Ind) * 0.8) < T) Then Return "Ｃ"
        If (Int(PKijyun(Ind) * 0.7) < T) Then Return "Ｄ＋"
        If (Int(PKijyun(Ind) * 0.6) < T) Then Return "Ｄ"
        Return "Ｄ－"
    End Function


End Class
