Option Strict Off
Option Explicit On
Partial Public Class Kanyu
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Sets the four NK fields to averages over the filled CData slots: a pair average per stat
    ''' group and a five-stat average, each floored with Int.
    ''' </summary>
    Private Sub NKC()
        Dim n As Integer
        Dim i As Integer
        i = 0
        ' Slots start at 1, and the loop tests its end only after the body, so CData(1) is read
        ' even when Val(SyukuLV) * 20 is below 1.
        n = 1
        KinNK = 0
        MaNK = 0
        TanNK = 0
        SouNK = 0
        Do
            Dim endflag As Boolean
            endflag = False
            ' A blank name skips only this slot, and later slots are still checked.
            If CData(n).Name = "" Then
                endflag = True
            End If
            If endflag = False Then
                ' Each slot's share is floored before summing; for example, Kin 7 and Syun 8 add
                ' Int(7.5) = 7.
                KinNK = KinNK + Int((CData(n).Kin + CData(n).Syun) / 2)
                MaNK = MaNK + Int((CData(n).Ma + CData(n).Eisyo) / 2)
                TanNK = TanNK + Int((CData(n).Syuu + CData(n).Syun) / 2)
                SouNK = SouNK + Int((CData(n).Kin + CData(n).Syun + CData(n).Syuu + CData(n).Ma + CData(n).Eisyo) / 5)
                ' i counts only filled slots, so blank slots don't lower the averages.
                i = i + 1
            End If
            n = n + 1
        Loop Until n > Val(SyukuLV) * 20
        ' With no filled slot, all four stay 0.
        If i > 0 Then
            ' The totals are floored again here; for example, a total of 15 over i = 2 gives
            ' Int(7.5) = 7.
            KinNK = Int(KinNK / i)
            MaNK = Int(MaNK / i)
            TanNK = Int(TanNK / i)
            SouNK = Int(SouNK / i)
        End If
    End Sub
End Class
