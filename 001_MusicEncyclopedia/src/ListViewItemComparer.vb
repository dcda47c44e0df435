''' <summary>
''' Sorts the list of databases by the text of one column, as dates when the column holds dates.
''' A row that has no such column sorts as empty.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private Column As Integer
    Private Descending As Boolean
    Private Numeric As Boolean

    Public Sub New(ByVal Column As Integer, ByVal Descending As Boolean, ByVal Numeric As Boolean)
        Me.Column = Column
        Me.Descending = Descending
        Me.Numeric = Numeric
    End Sub

    Private Function ColumnText(ByVal Item As ListViewItem) As String
        If Column < Item.SubItems.Count Then Return Item.SubItems(Column).Text
        Return ""
    End Function

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim sx As String = ColumnText(x), sy As String = ColumnText(y)
        If Numeric And IsDate(sx) And IsDate(sy) Then
            Compare = Date.Compare(CDate(sx), CDate(sy))
        Else
            Compare = String.Compare(sx, sy)
        End If
        If Descending Then Compare = -Compare
    End Function
End Class
