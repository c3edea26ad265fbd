Namespace KalendarSpace
''' <summary>
''' Settings of the program, kept in KalendarSet.xml: one row of tbNastaveni and the colour
''' profiles in tbBarvy.
''' </summary>
Public Class dsNastaveni
    Inherits DataSet

    Private ReadOnly _tbNastaveni As New tbNastaveniDataTable
    Private ReadOnly _tbBarvy As New tbBarvyDataTable

    ''' <summary>
    ''' These names become element names in KalendarSet.xml; the colour test finds the chosen
    ''' profile there as the Barvy element.
    ''' </summary>
    Public Sub New()
        DataSetName = "dsNastaveni"
        Tables.Add(_tbNastaveni)
        Tables.Add(_tbBarvy)
    End Sub

    Public ReadOnly Property tbNastaveni() As tbNastaveniDataTable
        Get
            Return _tbNastaveni
        End Get
    End Property

    Public ReadOnly Property tbBarvy() As tbBarvyDataTable
        Get
            Return _tbBarvy
        End Get
    End Property

    ''' <summary>
    ''' The settings row. A new row reads its defaults; the FTP fields stay empty (null) until frmSave
    ''' sets them.
    ''' </summary>
    Public Class tbNastaveniDataTable
        Inherits TypedTable(Of tbNastaveniRow)

        Public Sub New()
            MyBase.New("tbNastaveni")
            ' Column order is part of the contract. The eighteen-argument AddtbNastaveniRow fills
            ' the columns by position. dsKalendar's older table repeats the first nine in the same
            ' order, which lets its row reuse the properties below.
            AddColumn("Version", GetType(Integer), 0)
            AddColumn("Left", GetType(Integer), 0)
            AddColumn("Top", GetType(Integer), 0)
            AddColumn("Launch", GetType(Integer), 0)
            ' Datum is the only one of the first nine columns without a default.
            AddColumn("Datum", GetType(Date))
            AddColumn("SerFirst", GetType(Integer), 0)
            AddColumn("SerNext", GetType(Integer), 0)
            AddColumn("SerYear", GetType(Integer), 0)
            AddColumn("Picture", GetType(String), "")
            AddColumn("SaveLocal", GetType(Boolean), True)
            AddColumn("SaveNetwork", GetType(Boolean), False)
            ' These four columns take no default, so they stay DBNull until they are set; the
            ' Is...Null functions at the end of the row class test them.
            AddColumn("FTPserver", GetType(String))
            AddColumn("Username", GetType(String))
            AddColumn("Password", GetType(String))
            AddColumn("ConnString", GetType(String))
            AddColumn("ConnType", GetType(Integer), 0)
            ' 21 is the standard FTP control port.
            AddColumn("ConnPort", GetType(Integer), 21)
            ' Barvy holds a profile name, the same text as a tbBarvy Name, as the colour test
            ' reads it from KalendarSet.xml; the empty default names no profile.
            AddColumn("Barvy", GetType(String), "")
        End Sub

        ''' <summary>
        ''' Every row this table creates, including those loaded from KalendarSet.xml, is a
        ''' tbNastaveniRow, which the casts in Item and in both factory methods rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbNastaveniRow(builder)
        End Function

        Public Function NewtbNastaveniRow() As tbNastaveniRow
            ' NewRow returns a detached row that already holds the column defaults, so it can be
            ' filled before AddtbNastaveniRow puts it into the table.
            Return CType(NewRow(), tbNastaveniRow)
        End Function

        Public Sub AddtbNastaveniRow(ByVal row As tbNastaveniRow)
            ' A row that already belongs to this table or to another one is refused with
            ' ArgumentException.
            Rows.Add(row)
        End Sub

        Public Function AddtbNastaveniRow(ByVal Version As Integer, ByVal Left As Integer, ByVal Top As Integer, ByVal Launch As Integer, ByVal Datum As Date, ByVal SerFirst As Integer, ByVal SerNext As Integer, ByVal SerYear As Integer, ByVal Picture As String, ByVal SaveLocal As Boolean, ByVal SaveNetwork As Boolean, ByVal FTPserver As String, ByVal Username As String, ByVal Password As String, ByVal ConnString As String, ByVal ConnType As Integer, ByVal ConnPort As Integer, ByVal Barvy As String) As tbNastaveniRow
            ' Arguments go in by position, so their order must stay that of the constructor; a
            ' duplicated or reordered column would put values in the wrong fields.
            Return CType(Rows.Add(Version, Left, Top, Launch, Datum, SerFirst, SerNext, SerYear, Picture, SaveLocal, SaveNetwork, FTPserver, Username, Password, ConnString, ConnType, ConnPort, Barvy), tbNastaveniRow)
        End Function
    End Class

    ''' <summary>
    ''' The properties read and write by column name. On a dsKalendar row, whose table has only the
    ''' first nine columns, SaveLocal and every property after it throws ArgumentException.
    ''' </summary>
    Public Class tbNastaveniRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Version() As Integer
            Get
                ' The column default of 0 means that a new row reads 0 here rather than DBNull.
                Return CInt(Me("Version"))
            End Get
            Set(ByVal value As Integer)
                Me("Version") = value
            End Set
        End Property

        Public Property Left() As Integer
            Get
                Return CInt(Me("Left"))
            End Get
            Set(ByVal value As Integer)
                Me("Left") = value
            End Set
        End Property

        Public Property Top() As Integer
            Get
                Return CInt(Me("Top"))
            End Get
            Set(ByVal value As Integer)
                Me("Top") = value
            End Set
        End Property

        Public Property Launch() As Integer
            Get
                Return CInt(Me("Launch"))
            End Get
            Set(ByVal value As Integer)
                Me("Launch") = value
            End Set
        End Property

        Public Property Datum() As Date
            Get
                ' A new row holds DBNull in Datum until it is set, and CDate on DBNull throws
                ' InvalidCastException.
                Return CDate(Me("Datum"))
            End Get
            Set(ByVal value As Date)
                Me("Datum") = value
            End Set
        End Property

        Public Property SerFirst() As Integer
            Get
                Return CInt(Me("SerFirst"))
            End Get
            Set(ByVal value As Integer)
                Me("SerFirst") = value
            End Set
        End Property

        Public Property SerNext() As Integer
            Get
                Return CInt(Me("SerNext"))
            End Get
            Set(ByVal value As Integer)
                Me("SerNext") = value
            End Set
        End Property

        Public Property SerYear() As Integer
            Get
                Return CInt(Me("SerYear"))
            End Get
            Set(ByVal value As Integer)
                Me("SerYear") = value
            End Set
        End Property

        Public Property Picture() As String
            Get
                ' A new row reads "" here through the column default, not DBNull.
                Return CStr(Me("Picture"))
            End Get
            Set(ByVal value As String)
                Me("Picture") = value
            End Set
        End Property

        Public Property SaveLocal() As Boolean
            Get
                ' SaveLocal starts True and SaveNetwork False in a new row, so the getters never
                ' meet DBNull there.
                Return CBool(Me("SaveLocal"))
            End Get
            Set(ByVal value As Boolean)
                Me("SaveLocal") = value
            End Set
        End Property

        Public Property SaveNetwork() As Boolean
            Get
                Return CBool(Me("SaveNetwork"))
            End Get
            Set(ByVal value As Boolean)
                Me("SaveNetwork") = value
            End Set
        End Property

        Public Property FTPserver() As String
            Get
                ' CStr on DBNull throws InvalidCastException, and this column is DBNull until it
                ' is set. Check IsFTPserverNull first; the same holds for Username, Password and
                ' ConnString with their own checks.
                Return CStr(Me("FTPserver"))
            End Get
            Set(ByVal value As String)
                Me("FTPserver") = value
            End Set
        End Property

        Public Property Username() As String
            Get
                Return CStr(Me("Username"))
            End Get
            Set(ByVal value As String)
                Me("Username") = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return CStr(Me("Password"))
            End Get
            Set(ByVal value As String)
                Me("Password") = value
            End Set
        End Property

        Public Property ConnString() As String
            Get
                Return CStr(Me("ConnString"))
            End Get
            Set(ByVal value As String)
                Me("ConnString") = value
            End Set
        End Property

        Public Property ConnType() As Integer
            Get
                Return CInt(Me("ConnType"))
            End Get
            Set(ByVal value As Integer)
                Me("ConnType") = value
            End Set
        End Property

        Public Property ConnPort() As Integer
            Get
                ' A new row reads 21 here and 0 from ConnType, through the column defaults.
                Return CInt(Me("ConnPort"))
            End Get
            Set(ByVal value As Integer)
                Me("ConnPort") = value
            End Set
        End Property

        Public Property Barvy() As String
            Get
                ' Reads "" in a new row, which matches no profile name.
                Return CStr(Me("Barvy"))
            End Get
            Set(ByVal value As String)
                Me("Barvy") = value
            End Set
        End Property

        Public Function IsFTPserverNull() As Boolean
            ' DataRow.IsNull is True for DBNull, the state of a new row here; false means that the
            ' FTPserver getter can be read.
            Return IsNull("FTPserver")
        End Function

        Public Function IsUsernameNull() As Boolean
            Return IsNull("Username")
        End Function

        Public Function IsPasswordNull() As Boolean
            Return IsNull("Password")
        End Function

        Public Function IsConnStringNull() As Boolean
            Return IsNull("ConnString")
        End Function
    End Class

    ''' <summary>
    ''' Colour profiles by name, each colour a packed ARGB value.
    ''' </summary>
    Public Class tbBarvyDataTable
        Inherits TypedTable(Of tbBarvyRow)

        Public Sub New()
            MyBase.New("tbBarvy")
            ' Name has no default, no key and no unique constraint, so the table itself accepts a
            ' nameless profile or two profiles of one name. The colour test shows the form
            ' refusing a taken name, even one in other letter case.
            AddColumn("Name", GetType(String))
            ' Each colour defaults to 0, which as a packed ARGB value has alpha 0, a fully
            ' transparent black, until it is set.
            AddColumn("Mesic", GetType(Integer), 0)
            AddColumn("Hlava", GetType(Integer), 0)
            AddColumn("Den", GetType(Integer), 0)
            AddColumn("Nazev", GetType(Integer), 0)
            AddColumn("Jmenin", GetType(Integer), 0)
            AddColumn("Naroz", GetType(Integer), 0)
            AddColumn("Poznam", GetType(Integer), 0)
            AddColumn("Svatky", GetType(Integer), 0)
            AddColumn("Pozadi", GetType(Integer), 0)
        End Sub

        ''' <summary>
        ''' Every row of this table is a tbBarvyRow, including those loaded from the settings file,
        ''' so the casts in Item and the factory methods hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tbBarvyRow(builder)
        End Function

        Public Function NewtbBarvyRow() As tbBarvyRow
            ' The detached row carries the 0 defaults in every colour column and joins the table
            ' only through AddtbBarvyRow.
            Return CType(NewRow(), tbBarvyRow)
        End Function

        Public Sub AddtbBarvyRow(ByVal row As tbBarvyRow)
            Rows.Add(row)
        End Sub

        Public Function AddtbBarvyRow(ByVal Name As String, ByVal Mesic As Integer, ByVal Hlava As Integer, ByVal Den As Integer, ByVal Nazev As Integer, ByVal Jmenin As Integer, ByVal Naroz As Integer, ByVal Poznam As Integer, ByVal Svatky As Integer, ByVal Pozadi As Integer) As tbBarvyRow
            ' Values go in by position: Name, then the nine colours from Mesic to Pozadi in
            ' constructor order.
            Return CType(Rows.Add(Name, Mesic, Hlava, Den, Nazev, Jmenin, Naroz, Poznam, Svatky, Pozadi), tbBarvyRow)
        End Function
    End Class

    Public Class tbBarvyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Name() As String
            Get
                ' A row whose Name was never set holds DBNull, and CStr on it throws
                ' InvalidCastException.
                Return CStr(Me("Name"))
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Mesic() As Integer
            Get
                ' Returns the packed value as stored; Color.FromArgb turns it back into the colour
                ' that Color.ToArgb packed, as the colour test compares them.
                Return CInt(Me("Mesic"))
            End Get
            Set(ByVal value As Integer)
                Me("Mesic") = value
            End Set
        End Property

        Public Property Hlava() As Integer
            Get
                Return CInt(Me("Hlava"))
            End Get
            Set(ByVal value As Integer)
                Me("Hlava") = value
            End Set
        End Property

        Public Property Den() As Integer
            Get
                Return CInt(Me("Den"))
            End Get
            Set(ByVal value As Integer)
                Me("Den") = value
            End Set
        End Property

        Public Property Nazev() As Integer
            Get
                Return CInt(Me("Nazev"))
            End Get
            Set(ByVal value As Integer)
                Me("Nazev") = value
            End Set
        End Property

        Public Property Jmenin() As Integer
            Get
                Return CInt(Me("Jmenin"))
            End Get
            Set(ByVal value As Integer)
                Me("Jmenin") = value
            End Set
        End Property

        Public Property Naroz() As Integer
            Get
                Return CInt(Me("Naroz"))
            End Get
            Set(ByVal value As Integer)
                Me("Naroz") = value
            End Set
        End Property

        Public Property Poznam() As Integer
            Get
                Return CInt(Me("Poznam"))
            End Get
            Set(ByVal value As Integer)
                Me("Poznam") = value
            End Set
        End Property

        Public Property Svatky() As Integer
            Get
                Return CInt(Me("Svatky"))
            End Get
            Set(ByVal value As Integer)
                Me("Svatky") = value
            End Set
        End Property

        Public Property Pozadi() As Integer
            Get
                ' Pozadi is the last column, the tenth argument of AddtbBarvyRow.
                Return CInt(Me("Pozadi"))
            End Get
            Set(ByVal value As Integer)
                Me("Pozadi") = value
            End Set
        End Property
    End Class
End Class
End Namespace
