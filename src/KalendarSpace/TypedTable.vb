Namespace KalendarSpace
''' <summary>
''' Common part of the typed tables in dsNastaveni, dsDatabaze and dsKalendar: rows of type TRow,
''' reached by index, counted and walked with For Each.
''' </summary>
Public MustInherit Class TypedTable(Of TRow As DataRow)
    Inherits DataTable
    Implements IEnumerable

    Protected Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub

    ''' <summary>
    ''' Adds a column whose default value a new row reads before anything is set.
    ''' </summary>
    Protected Sub AddColumn(ByVal Name As String, ByVal ColumnType As Type, Optional ByVal DefaultValue As Object = Nothing)
        Columns.Add(Name, ColumnType).DefaultValue = If(DefaultValue, DBNull.Value)
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As TRow
        Get
            Return CType(Rows(Index), TRow)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Rows.GetEnumerator
    End Function
End Class
End Namespace
