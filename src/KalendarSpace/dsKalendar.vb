Namespace KalendarSpace
''' <summary>
''' The single file kalendar.xml of an older version: its settings row, birthdays and notes. It is
''' read once and moved over into KalendarSet.xml and KalendarDat.xml (VersionTransfer).
''' </summary>
Public Class dsKalendar
    Inherits dsDatabaze

    Private ReadOnly _tbNastaveni As New tbNastaveniDataTable

    Public Sub New()
        DataSetName = "dsKalendar"
        Tables.Add(_tbNastaveni)
    End Sub

    Public ReadOnly Property tbNastaveni() As tbNastaveniDataTable
        Get
            Return _tbNastaveni
        End Get
    End Property

    ''' <summary>
    ''' The settings table of the older version, one row with the nine columns VersionTransfer reads.
    ''' </summary>
    Public Class tbNastaveniDataTable
        Inherits TypedTable(Of tbNastaveniRow)

        Public Sub New()
            MyBase.New("tbNastaveni")
            AddColumn("Version", GetType(Integer), 0)
            AddColumn("Left", GetType(Integer), 0)
            AddColumn("Top", GetType(Integer), 0)
            AddColumn("Launch", GetType(Integer), 0)
            AddColumn("Datum", GetType(Date))
            AddColumn("SerFirst", GetType(Integer), 0)
            AddColumn("SerNext", GetType(Integer), 0)
            AddColumn("SerYear", GetType(Integer), 0)
            AddColumn("Picture", GetType(String), "")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbNastaveniRow(builder)
        End Function
    End Class

    ''' <summary>
    ''' The settings row of the older version: the first nine columns of today's row, read the same way.
    ''' </summary>
    Public Class tbNastaveniRow
        Inherits dsNastaveni.tbNastaveniRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class
End Namespace
