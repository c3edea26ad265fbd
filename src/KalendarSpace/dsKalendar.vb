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
    ''' The settings row of the older version.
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

    Public Class tbNastaveniRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Version() As Integer
            Get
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
                Return CStr(Me("Picture"))
            End Get
            Set(ByVal value As String)
                Me("Picture") = value
            End Set
        End Property
    End Class
End Class
End Namespace
