Option Strict Off
Option Explicit On

Partial Public Class B2CXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istReservationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnres_DateFrom As Global.System.Data.DataColumn
        
        Private columnres_DateTo As Global.System.Data.DataColumn
        
        Private columnres_BookingDate As Global.System.Data.DataColumn
        
        Private columnres_Adult As Global.System.Data.DataColumn
        
        Private columnres_Child As Global.System.Data.DataColumn
        
        Private columnres_Infant As Global.System.Data.DataColumn
        
        Private columnres_Price As Global.System.Data.DataColumn
        
        Private columnres_ClientName As Global.System.Data.DataColumn
        
        Private columnres_ClientPostCode As Global.System.Data.DataColumn
        
        Private columnres_ClientCity As Global.System.Data.DataColumn
        
        Private columnres_ClientAddress As Global.System.Data.DataColumn
        
        Private columnres_ClientCountry_UniId As Global.System.Data.DataColumn
        
        Private columnres_ClientPhone As Global.System.Data.DataColumn
        
        Private columnres_ClientMobile As Global.System.Data.DataColumn
        
        Private columnres_ClientFax As Global.System.Data.DataColumn
        
        Private columnres_ClientMail As Global.System.Data.DataColumn
        
        Private columnres_B2C As Global.System.Data.DataColumn
        
        Private columnres_ta_UniId As Global.System.Data.DataColumn
        
        Private columnres_CancInsPrice As Global.System.Data.DataColumn
        
        Private columnres_ClientComment As Global.System.Data.DataColumn
        
        Private columnloggedtrag_UniId As Global.System.Data.DataColumn
        
        Private columnres_PaymentMode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ChildColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Child
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_InfantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Infant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCountry_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientCountry_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_B2CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_B2C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ta_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ta_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_CancInsPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_CancInsPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property loggedtrag_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnloggedtrag_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_PaymentModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_PaymentMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istReservationRow
            Get
                Return CType(Me.Rows(index),istReservationRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowChanging As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowChanged As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowDeleting As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowDeleted As istReservationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddistReservationRow(ByVal row As istReservationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddistReservationRow( _
                    ByVal res_DateFrom As Date,  _
                    ByVal res_DateTo As Date,  _
                    ByVal res_BookingDate As Date,  _
                    ByVal res_Adult As Integer,  _
                    ByVal res_Child As Integer,  _
                    ByVal res_Infant As Integer,  _
                    ByVal res_Price As String,  _
                    ByVal res_ClientName As String,  _
                    ByVal res_ClientPostCode As String,  _
                    ByVal res_ClientCity As String,  _
                    ByVal res_ClientAddress As String,  _
                    ByVal res_ClientCountry_UniId As Integer,  _
                    ByVal res_ClientPhone As String,  _
                    ByVal res_ClientMobile As String,  _
                    ByVal res_ClientFax As String,  _
                    ByVal res_ClientMail As String,  _
                    ByVal res_B2C As String,  _
                    ByVal res_ta_UniId As Integer,  _
                    ByVal res_CancInsPrice As String,  _
                    ByVal res_ClientComment As String,  _
                    ByVal loggedtrag_UniId As Integer,  _
                    ByVal res_PaymentMode As String) As istReservationRow
            Dim rowistReservationRow As istReservationRow = CType(Me.NewRow,istReservationRow)
            Dim columnValuesArray() As Object = New Object() {res_DateFrom, res_DateTo, res_BookingDate, res_Adult, res_Child, res_Infant, res_Price, res_ClientName, res_ClientPostCode, res_ClientCity, res_ClientAddress, res_ClientCountry_UniId, res_ClientPhone, res_ClientMobile, res_ClientFax, res_ClientMail, res_B2C, res_ta_UniId, res_CancInsPrice, res_ClientComment, loggedtrag_UniId, res_PaymentMode}
            rowistReservationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistReservationRow)
            Return rowistReservationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istReservationDataTable = CType(MyBase.Clone,istReservationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istReservationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnres_DateFrom = MyBase.Columns("res_DateFrom")
            Me.columnres_DateTo = MyBase.Columns("res_DateTo")
            Me.columnres_BookingDate = MyBase.Columns("res_BookingDate")
            Me.columnres_Adult = MyBase.Columns("res_Adult")
            Me.columnres_Child = MyBase.Columns("res_Child")
            Me.columnres_Infant = MyBase.Columns("res_Infant")
            Me.columnres_Price = MyBase.Columns("res_Price")
            Me.columnres_ClientName = MyBase.Columns("res_ClientName")
            Me.columnres_ClientPostCode = MyBase.Columns("res_ClientPostCode")
            Me.columnres_ClientCity = MyBase.Columns("res_ClientCity")
            Me.columnres_ClientAddress = MyBase.Columns("res_ClientAddress")
            Me.columnres_ClientCountry_UniId = MyBase.Columns("res_ClientCountry_UniId")
            Me.columnres_ClientPhone = MyBase.Columns("res_ClientPhone")
            Me.columnres_ClientMobile = MyBase.Columns("res_ClientMobile")
            Me.columnres_ClientFax = MyBase.Columns("res_ClientFax")
            Me.columnres_ClientMail = MyBase.Columns("res_ClientMail")
            Me.columnres_B2C = MyBase.Columns("res_B2C")
            Me.columnres_ta_UniId = MyBase.Columns("res_ta_UniId")
            Me.columnres_CancInsPrice = MyBase.Columns("res_CancInsPrice")
            Me.columnres_ClientComment = MyBase.Columns("res_ClientComment")
            Me.columnloggedtrag_UniId = MyBase.Columns("loggedtrag_UniId")
            Me.columnres_PaymentMode = MyBase.Columns("res_PaymentMode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnres_DateFrom = New Global.System.Data.DataColumn("res_DateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_DateFrom)
            Me.columnres_DateTo = New Global.System.Data.DataColumn("res_DateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_DateTo)
            Me.columnres_BookingDate = New Global.System.Data.DataColumn("res_BookingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_BookingDate)
            Me.columnres_Adult = New Global.System.Data.DataColumn("res_Adult", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Adult)
            Me.columnres_Child = New Global.System.Data.DataColumn("res_Child", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Child)
            Me.columnres_Infant = New Global.System.Data.DataColumn("res_Infant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Infant)
            Me.columnres_Price = New Global.System.Data.DataColumn("res_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Price)
            Me.columnres_ClientName = New Global.System.Data.DataColumn("res_ClientName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientName)
            Me.columnres_ClientPostCode = New Global.System.Data.DataColumn("res_ClientPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientPostCode)
            Me.columnres_ClientCity = New Global.System.Data.DataColumn("res_ClientCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientCity)
            Me.columnres_ClientAddress = New Global.System.Data.DataColumn("res_ClientAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientAddress)
            Me.columnres_ClientCountry_UniId = New Global.System.Data.DataColumn("res_ClientCountry_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientCountry_UniId)
            Me.columnres_ClientPhone = New Global.System.Data.DataColumn("res_ClientPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientPhone)
            Me.columnres_ClientMobile = New Global.System.Data.DataColumn("res_ClientMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientMobile)
            Me.columnres_ClientFax = New Global.System.Data.DataColumn("res_ClientFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientFax)
            Me.columnres_ClientMail = New Global.System.Data.DataColumn("res_ClientMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientMail)
            Me.columnres_B2C = New Global.System.Data.DataColumn("res_B2C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_B2C)
            Me.columnres_ta_UniId = New Global.System.Data.DataColumn("res_ta_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ta_UniId)
            Me.columnres_CancInsPrice = New Global.System.Data.DataColumn("res_CancInsPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_CancInsPrice)
            Me.columnres_ClientComment = New Global.System.Data.DataColumn("res_ClientComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientComment)
            Me.columnloggedtrag_UniId = New Global.System.Data.DataColumn("loggedtrag_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloggedtrag_UniId)
            Me.columnres_PaymentMode = New Global.System.Data.DataColumn("res_PaymentMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_PaymentMode)
            Me.columnres_CancInsPrice.Namespace = "http://reservations.example/B2CXML.xsd"
            Me.columnres_ClientComment.Namespace = "http://reservations.example/B2CXML.xsd"
            Me.columnloggedtrag_UniId.Namespace = "http://reservations.example/B2CXML.xsd"
            Me.columnres_PaymentMode.Namespace = "http://reservations.example/B2CXML.xsd"
            Me.Namespace = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistReservationRow() As istReservationRow
            Return CType(Me.NewRow,istReservationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istReservationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istReservationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istReservationRowChanged(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istReservationRowChanging(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istReservationRowDeleted(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istReservationRowDeleting(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistReservationRow(ByVal row As istReservationRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As B2CXML = New B2CXML()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "istReservationDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class isvReservationService_B2CDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnprogserv_prog_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_Required As Global.System.Data.DataColumn
        
        Private columnprogserv_transgroup_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_client_TechId As Global.System.Data.DataColumn
        
        Private columnprogserv_realizeservice_TechId As Global.System.Data.DataColumn
        
        Private columnprogserv_Group As Global.System.Data.DataColumn
        
        Private columnprogserv_SubGroup As Global.System.Data.DataColumn
        
        Private columnprogserv_NonGroup As Global.System.Data.DataColumn
        
        Private columnprogserv_Invoiceable As Global.System.Data.DataColumn
        
        Private columnprogserv_Insured As Global.System.Data.DataColumn
        
        Private columnprogserv_servtype_UniId As Global.System.Data.DataColumn
        
        Private columnaccom_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_supply_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_headcount_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_DateFrom As Global.System.Data.DataColumn
        
        Private columnservprice_DateTo As Global.System.Data.DataColumn
        
        Private columnservprice_Margin As Global.System.Data.DataColumn
        
        Private columnservprice_PriceVAT As Global.System.Data.DataColumn
        
        Private columnservprice_PricePercentBit As Global.System.Data.DataColumn
        
        Private columnservprice_PriceGross As Global.System.Data.DataColumn
        
        Private columnservprice_PricePercent As Global.System.Data.DataColumn
        
        Private columnservprice_brokzonename_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_Brokerage As Global.System.Data.DataColumn
        
        Private columnservprice_brokeragepercent As Global.System.Data.DataColumn
        
        Private columnservprice_brokeragepercentbit As Global.System.Data.DataColumn
        
        Private columnservprice_SupplyPrice As Global.System.Data.DataColumn
        
        Private columnservprice_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_pricecurr_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_supplycurr_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_Monday As Global.System.Data.DataColumn
        
        Private columnservprice_Tuesday As Global.System.Data.DataColumn
        
        Private columnservprice_Wednesday As Global.System.Data.DataColumn
        
        Private columnservprice_Thursday As Global.System.Data.DataColumn
        
        Private columnservprice_Friday As Global.System.Data.DataColumn
        
        Private columnservprice_Saturday As Global.System.Data.DataColumn
        
        Private columnservprice_Sunday As Global.System.Data.DataColumn
        
        Private columnservprice_ExtensionFrom As Global.System.Data.DataColumn
        
        Private columnservprice_ExtensionTo As Global.System.Data.DataColumn
        
        Private columnservrule_UniId As Global.System.Data.DataColumn
        
        Private columnservrule_Name As Global.System.Data.DataColumn
        
        Private columnservrule_servruletype_UniId As Global.System.Data.DataColumn
        
        Private columnservrule_MainBed As Global.System.Data.DataColumn
        
        Private columnservrule_ExtraBed As Global.System.Data.DataColumn
        
        Private columnservrule_Day As Global.System.Data.DataColumn
        
        Private columnservrule_WeekDays As Global.System.Data.DataColumn
        
        Private columnservrule_Other As Global.System.Data.DataColumn
        
        Private columnservrule_AdultNumber As Global.System.Data.DataColumn
        
        Private columnservrule_ChildNumber As Global.System.Data.DataColumn
        
        Private columnservrule_ChildCounter As Global.System.Data.DataColumn
        
        Private columnservrule_EachBedWithParent As Global.System.Data.DataColumn
        
        Private columnSumPrice As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnunittype_Unit As Global.System.Data.DataColumn
        
        Private columnunittype_UniId As Global.System.Data.DataColumn
        
        Private columnunittype_Night As Global.System.Data.DataColumn
        
        Private columnunittype_Day As Global.System.Data.DataColumn
        
        Private columnunittype_Trip As Global.System.Data.DataColumn
        
        Private columnunittype_Name As Global.System.Data.DataColumn
        
        Private columnunittype_Person As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_UniId As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_Bed As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_ExtraBed As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_DateHandler As Global.System.Data.DataColumn
        
        Private columntransgroup_Name As Global.System.Data.DataColumn
        
        Private columnaccom_Name As Global.System.Data.DataColumn
        
        Private columnaccom_Code As Global.System.Data.DataColumn
        
        Private columnclient_Name As Global.System.Data.DataColumn
        
        Private columnheadcont_UniId As Global.System.Data.DataColumn
        
        Private columnsupply_Name As Global.System.Data.DataColumn
        
        Private columnprogserv_Name As Global.System.Data.DataColumn
        
        Private columnaccomcont_Free As Global.System.Data.DataColumn
        
        Private columnheadcount_Free As Global.System.Data.DataColumn
        
        Private columnroomtype_Name As Global.System.Data.DataColumn
        
    End Class
    
End Class
