Namespace KalendarSpace
''' <summary>
''' Birthdays and day notes, kept in KalendarDat.xml and in the encrypted copy on the FTP server.
''' </summary>
Public Class dsDatabaze
    Inherits DataSet

    ''' <summary>
    ''' Each table is created once with the data set and never replaced, so the properties below
    ''' always return the instances that XML loading fills.
    ''' </summary>
    Private ReadOnly _tbNarozeniny As New tbNarozeninyDataTable
    Private ReadOnly _tbPoznamky As New tbPoznamkyDataTable

    ''' <summary>
    ''' The data set name and the table names are the element names in the XML file, so renaming
    ''' them stops existing files from loading into these tables.
    ''' </summary>
    Public Sub New()
        DataSetName = "dsDatabaze"
        Tables.Add(_tbNarozeniny)
        Tables.Add(_tbPoznamky)
    End Sub

    Public ReadOnly Property tbNarozeniny() As tbNarozeninyDataTable
        Get
            Return _tbNarozeniny
        End Get
    End Property

    Public ReadOnly Property tbPoznamky() As tbPoznamkyDataTable
        Get
            Return _tbPoznamky
        End Get
    End Property

    ''' <summary>
    ''' One row a person, the name is the key.
    ''' </summary>
    Public Class tbNarozeninyDataTable
        Inherits TypedTable(Of tbNarozeninyRow)

        Public Sub New()
            MyBase.New("tbNarozeniny")
            AddColumn("Jmeno", GetType(String))
            AddColumn("Datum", GetType(Date))
            ' The primary key also makes Jmeno unique and not null. A second row with the same
            ' name throws ConstraintException, and a row without a name throws
            ' NoNullAllowedException. With the table's default CaseSensitive of False, names that
            ' differ only in letter case count as the same.
            PrimaryKey = New DataColumn() {Columns("Jmeno")}
        End Sub

        ''' <summary>
        ''' DataTable calls this for each new row, whether it comes from NewRow, Rows.Add or XML
        ''' loading, so the casts to tbNarozeninyRow in Item and below always hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbNarozeninyRow(builder)
        End Function

        ''' <summary>
        ''' Values go in by column position, Jmeno and then Datum, as the constructor adds the
        ''' columns.
        ''' </summary>
        Public Function AddtbNarozeninyRow(ByVal Jmeno As String, ByVal Datum As Date) As tbNarozeninyRow
            Return CType(Rows.Add(Jmeno, Datum), tbNarozeninyRow)
        End Function

        Public Function FindByJmeno(ByVal Jmeno As String) As tbNarozeninyRow
            ' Rows.Find searches the primary key and gives Nothing when no row has the name.
            Return CType(Rows.Find(Jmeno), tbNarozeninyRow)
        End Function
    End Class

    Public Class tbNarozeninyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Jmeno() As String
            Get
                Return CStr(Me("Jmeno"))
            End Get
            Set(ByVal value As String)
                Me("Jmeno") = value
            End Set
        End Property

        Public Property Datum() As Date
            Get
                ' Datum has no default, so a row left without a date holds DBNull, and CDate on it
                ' throws InvalidCastException.
                Return CDate(Me("Datum"))
            End Get
            Set(ByVal value As Date)
                Me("Datum") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One note a day, the date is the key.
    ''' </summary>
    Public Class tbPoznamkyDataTable
        Inherits TypedTable(Of tbPoznamkyRow)

        Public Sub New()
            MyBase.New("tbPoznamky")
            AddColumn("Datum", GetType(Date))
            AddColumn("Poznamka", GetType(String))
            ' The key is the full Date value including its time of day, so a second note with the
            ' same value throws ConstraintException.
            PrimaryKey = New DataColumn() {Columns("Datum")}
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbPoznamkyRow(builder)
        End Function

        Public Function AddtbPoznamkyRow(ByVal Datum As Date, ByVal Poznamka As String) As tbPoznamkyRow
            Return CType(Rows.Add(Datum, Poznamka), tbPoznamkyRow)
        End Function

        Public Function FindByDatum(ByVal Datum As Date) As tbPoznamkyRow
            ' A Date with a time part does not find a note stored at midnight of that day; Nothing
            ' means that no note exists for that value.
            Return CType(Rows.Find(Datum), tbPoznamkyRow)
        End Function
    End Class

    Public Class tbPoznamkyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Datum() As Date
            Get
                Return CDate(Me("Datum"))
            End Get
            Set(ByVal value As Date)
                Me("Datum") = value
            End Set
        End Property

        Public Property Poznamka() As String
            Get
                ' Poznamka has no default, so a row without text holds DBNull, and CStr on it
                ' throws InvalidCastException.
                Return CStr(Me("Poznamka"))
            End Get
            Set(ByVal value As String)
                Me("Poznamka") = value
            End Set
        End Property
    End Class
End Class
End Namespace
