' Sorts a ListView's rows by one column and reverses the direction when the same column is
' requested again. Execute stores the column and a numeric column range, updates the direction,
' then installs this object as the ListView's sorter or re-sorts. The ListView then calls Compare
' for each pair of rows. Compare converts the listed labels to numbers through Henkan and compares
' the results numerically or as strings. Dispose detaches the sorter.
Option Strict On

Imports System.Collections
Public Class FileSorter
    Implements System.Collections.IComparer
    Implements IDisposable

    Private Column As Integer
    ''' <summary>
    ''' Exclusive lower bound of the columns compared numerically.
    ''' </summary>
    Private Tcol As Integer
    ''' <summary>
    ''' Exclusive upper bound of the numeric columns.
    ''' </summary>
    Private NTcol As Integer
    Private SortOrder As System.Windows.Forms.SortOrder = System.Windows.Forms.SortOrder.Descending
    Private BindingListView As System.Windows.Forms.ListView
    ''' <summary>
    ''' Column of the previous Execute. It starts at 0, so a first Execute on column 0 toggles
    ''' straight to Ascending, while a first Execute on column 2 keeps Descending.
    ''' </summary>
    Private CCount As Integer

    Public Sub New(ByVal BindingListView As System.Windows.Forms.ListView)
        MyBase.New()
        Me.BindingListView = BindingListView
    End Sub

    Public Sub Execute(ByVal Column As Integer, ByVal T As Integer, ByVal NT As Integer)
        Me.Column = Column
        Tcol = T : NTcol = NT
        ' A repeat of the same column flips the direction. A different column keeps the current
        ' direction and is only recorded.
        If CCount = Column Then
            If SortOrder = System.Windows.Forms.SortOrder.Ascending Then
                SortOrder = System.Windows.Forms.SortOrder.Descending
            Else
                SortOrder = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            CCount = Column
        End If
        ' Assigning ListViewItemSorter makes the ListView sort at once, so Sort is called
        ' explicitly only on later calls.
        If IsNothing(BindingListView.ListViewItemSorter) Then
            BindingListView.ListViewItemSorter = Me
        Else
            BindingListView.Sort()
        End If
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
      Implements System.Collections.IComparer.Compare
        ' A failing statement, such as a missing subitem, is skipped and leaves that value Nothing
        ' instead of throwing to the ListView.
        On Error Resume Next
        Dim xValue As String = CType(x, ListViewItem).SubItems(Column).Text
        Dim yValue As String = CType(y, ListViewItem).SubItems(Column).Text
        xValue = CType(Henkan(xValue), String)
        yValue = CType(Henkan(yValue), String)
        
        ' Only columns strictly between Tcol and NTcol compare as numbers. With T=3 and NT=8,
        ' column 5 is numeric but columns 3 and 8 compare as strings.
        If (Column > Tcol AndAlso Column < NTcol) = False Then
            If SortOrder = System.Windows.Forms.SortOrder.Ascending Then
                Return System.Collections.Comparer.Default.Compare(xValue, yValue)
            Else
                Return System.Collections.Comparer.Default.Compare(yValue, xValue)
            End If
        Else
            ' Val reads the leading number of the text, so a mapped label such as "7" becomes 7.
            Dim nx As Long = CLng(Val(xValue)), ny As Long = CLng(Val(yValue))
            If SortOrder = System.Windows.Forms.SortOrder.Ascending Then
                Return System.Collections.Comparer.Default.Compare(nx, ny)
            Else
                Return System.Collections.Comparer.Default.Compare(ny, nx)
            End If
        End If


    End Function
    ''' <summary>
    ''' Listed labels map to small integer ranks. Labels the lists don't contain are returned
    ''' unchanged.
    ''' </summary>
    Function Henkan(ByVal X As String) As Object
        Select Case X
            Case "Ｄ－" : Return 1
            Case "Ｄ" : Return 2
            Case "Ｄ＋" : Return 3
            Case "Ｃ" : Return 4
            Case "Ｃ＋" : Return 5
            Case "Ｂ" : Return 6
            Case "Ｂ＋" : Return 7
            Case "Ａ" : Return 8
            Case "Ａ＋" : Return 9
            Case "Ｓ" : Return 10
            Case "Ｓ＋" : Return 11
            Case "人间" : Return 1
            Case "妖精" : Return 2
            Case "龙人" : Return 3
            Case "神龙" : Return 4
            Case "魔人" : Return 5
            Case Else
                ' The second list applies only to column 9 and higher. There, an empty cell maps
                ' to 13.
                If Column >= 9 Then
                    Select Case X
                        Case "乾坤一掷" : Return 1
                        Case "连击" : Return 2
                        Case "铁壁" : Return 3
                        Case "一闪" : Return 4
                        Case "隐身" : Return 5
                        Case "千里眼" : Return 6
                        Case "开锭" : Return 7
                        Case "魔力觉醒" : Return 8
                        Case "精致咏唱" : Return 9
                        Case "魔术障壁" : Return 10
                        Case "勇者的本能" : Return 11
                        Case "医療知識" : Return 12
                        Case "" : Return 13
                        Case Else : Return X
                    End Select
                Else
                    Return X
                End If
        End Select
    End Function

    Private disposedValue As Boolean = False
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
                Me.Column = Nothing
                ' Detaches the sorter so the ListView no longer calls Compare on this object.
                Me.BindingListView.ListViewItemSorter = Nothing
            End If

            Me.disposedValue = True
        End If
    End Sub

#Region " IDisposable Support "

    ' Ç±ÇÃ ShadowsëÉÇ«Ç»Ç∑ÉRÅ[ÉhÇÕÅA Disposable ÉpÉ^Å[ÉìÇí«â¡Ç≈Ç´ÇÈÇÊÇ§Ç…ÇµÇƒÇ†ÇËÇ‹Ç∑ÅB
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
