''' <summary>
''' A partner's reservation document, as nu3b2bParser reads it: the istReservation rows with the
''' columns that are remapped on import.
''' </summary>
Public Class ReservationXML
    Inherits DataSet

    ''' <summary>
    ''' The set's only table: the constructor creates it and adds it to Tables, and the
    ''' istReservation property returns this same instance, so rows added through either route land
    ''' in one table.
    ''' </summary>
    Private tableistReservation As istReservationDataTable

    Public Sub New()
        ' The set is named "ReservationXML", the same name as the root element the parser tests
        ' wrap around their reservations.
        MyBase.New("ReservationXML")
        tableistReservation = New istReservationDataTable()
        ' Once added to Tables, the table can also be found by its name, as
        ' ds.Tables("istReservation") does in the tests.
        Tables.Add(tableistReservation)
    End Sub

    Public ReadOnly Property istReservation() As istReservationDataTable
        Get
            Return tableistReservation
        End Get
    End Property

    Public Class istReservationDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("istReservation")
            ' The five id columns are typed Integer, so the tests can read each of them with CInt
            ' and compare them as numbers.
            For Each name As String In {"res_client_TechId_TourOperator", "res_client_TechId_Sales", "res_user_TechId", "res_office_TechId", "res_restype_UniId"}
                Columns.Add(name, GetType(Integer))
            Next
            ' The two reservation numbers stay strings; an import moves a partner's res_Number
            ' into res_NumberSales.
            Columns.Add("res_Number", GetType(String))
            Columns.Add("res_NumberSales", GetType(String))
        End Sub

        ''' <summary>
        ''' Returns the typed table, so a copy made through CreateInstance keeps these columns and
        ''' the typed rows.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New istReservationDataTable()
        End Function

        ''' <summary>
        ''' Makes every row the table builds an istReservationRow, so its rows can be cast to the
        ''' typed row and read through its properties.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New istReservationRow(builder)
        End Function

        ''' <summary>
        ''' Reports the same row type that NewRowFromBuilder creates, so the two stay in agreement.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(istReservationRow)
        End Function
    End Class

    Public Class istReservationRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are created only through the table's NewRowFromBuilder, never constructed directly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property res_client_TechId_TourOperator() As Integer
            Get
                ' CInt does not convert DBNull, and this class has no null check, so read a column
                ' through this getter only once it holds a value; the other getters work the same
                ' way.
                Return CInt(Me("res_client_TechId_TourOperator"))
            End Get
            Set(ByVal value As Integer)
                Me("res_client_TechId_TourOperator") = value
            End Set
        End Property

        Public Property res_client_TechId_Sales() As Integer
            Get
                Return CInt(Me("res_client_TechId_Sales"))
            End Get
            Set(ByVal value As Integer)
                Me("res_client_TechId_Sales") = value
            End Set
        End Property

        Public Property res_user_TechId() As Integer
            Get
                Return CInt(Me("res_user_TechId"))
            End Get
            Set(ByVal value As Integer)
                Me("res_user_TechId") = value
            End Set
        End Property

        Public Property res_office_TechId() As Integer
            Get
                Return CInt(Me("res_office_TechId"))
            End Get
            Set(ByVal value As Integer)
                Me("res_office_TechId") = value
            End Set
        End Property

        Public Property res_restype_UniId() As Integer
            Get
                Return CInt(Me("res_restype_UniId"))
            End Get
            Set(ByVal value As Integer)
                Me("res_restype_UniId") = value
            End Set
        End Property

        Public Property res_Number() As String
            Get
                ' Like the Integer getters, this fails on DBNull; a two-reservation parse leaves
                ' res_NumberSales null, so read it through the row indexer in that case.
                Return CStr(Me("res_Number"))
            End Get
            Set(ByVal value As String)
                Me("res_Number") = value
            End Set
        End Property

        Public Property res_NumberSales() As String
            Get
                Return CStr(Me("res_NumberSales"))
            End Get
            Set(ByVal value As String)
                Me("res_NumberSales") = value
            End Set
        End Property
    End Class

End Class
