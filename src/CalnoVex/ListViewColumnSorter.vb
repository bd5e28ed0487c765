Option Strict Off
Option Explicit On

''' <summary>
''' The ListViewItemSorter of the list forms. Their ColumnClick handlers set SortColumn, Order and
''' SetType (the Tag of the column's subitems: "Broj" compares numbers, "Datum" dates, anything
''' else text without regard to case) and call Sort. Order None leaves the rows as they are.
''' </summary>
Public Class ListViewColumnSorter
    Implements System.Collections.IComparer

    Private _SortColumn As Integer = 0
    Private _Order As SortOrder = SortOrder.None
    Private _SetType As String = ""

    Public Property SortColumn() As Integer
        Get
            Return _SortColumn
        End Get
        Set(ByVal Value As Integer)
            _SortColumn = Value
        End Set
    End Property

    Public Property Order() As SortOrder
        Get
            Return _Order
        End Get
        Set(ByVal Value As SortOrder)
            _Order = Value
        End Set
    End Property

    Public Property SetType() As String
        Get
            Return _SetType
        End Get
        Set(ByVal Value As String)
            If Value Is Nothing Then Value = ""
            _SetType = Value
        End Set
    End Property

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim iRez As Integer

        If _Order = SortOrder.None Then Return 0

        Dim sX As String = Tekst(CType(x, ListViewItem))
        Dim sY As String = Tekst(CType(y, ListViewItem))

        Select Case _SetType
            Case "Broj"
                iRez = Broj(sX).CompareTo(Broj(sY))
            Case "Datum"
                iRez = Datum(sX).CompareTo(Datum(sY))
            Case Else
                iRez = String.Compare(sX, sY, True)
        End Select

        If _Order = SortOrder.Descending Then iRez = -iRez
        Return iRez
    End Function

    ' A row with fewer cells than the sort column sorts as empty.
    Private Function Tekst(ByVal Item As ListViewItem) As String
        If _SortColumn < Item.SubItems.Count Then
            Return Item.SubItems(_SortColumn).Text
        End If
        Return ""
    End Function

    ' Text that is no number sorts as 0, text that is no date before every date.
    Private Function Broj(ByVal s As String) As Double
        If IsNumeric(s) Then Return CDbl(s)
        Return 0
    End Function

    Private Function Datum(ByVal s As String) As Date
        If IsDate(s) Then Return CDate(s)
        Return Date.MinValue
    End Function

End Class
