''' <summary>
''' Sorts ListView items by the text of one column. Columns such as SR and ÖS hold numbers as
''' text, so two values that are both numbers are compared as numbers ("9" before "10").
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer = 0
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return 0
        Dim A As String = HücreMetni(CType(x, ListViewItem))
        Dim B As String = HücreMetni(CType(y, ListViewItem))
        Dim Sayı1, Sayı2 As Double
        Dim Sonuc As Integer
        If Double.TryParse(A, Sayı1) And Double.TryParse(B, Sayı2) Then
            Sonuc = Sayı1.CompareTo(Sayı2)
        Else
            Sonuc = String.Compare(A, B, True)
        End If
        If Order = SortOrder.Descending Then Sonuc = -Sonuc
        Return Sonuc
    End Function

    ''' <summary>
    ''' A missing sub item counts as empty text.
    ''' </summary>
    Private Function HücreMetni(ByVal Öge As ListViewItem) As String
        If SortColumn < Öge.SubItems.Count Then Return Öge.SubItems(SortColumn).Text
        Return ""
    End Function
End Class
