Public Class NameGet
   ''' <summary>
   ''' An empty name, or one that no record holds, gives 0. Otherwise it returns the first index
   ''' from 1 whose Name matches, as text.
   ''' </summary>
   Function GetID(ByVal X As String)
        Dim Y As Integer
        If X.Length = 0 Then
            GetID = 0
            Exit Function
        Else
            Y = 1
            Do Until X = CData(Y).Name
                Y = Y + 1
                If Y > UBound(CData) Then
                    GetID = 0
                    Exit Function
                End If
                If X = CData(Y).Name Then Exit Do
            Loop
            X = CStr(Y)
            GetID = X
        End If

    End Function
End Class
