Partial Public Class B2CXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istReservationRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setloggedtrag_UniIdNull()
            Me(Me.tableistReservation.loggedtrag_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isres_PaymentModeNull() As Boolean
            Return Me.IsNull(Me.tableistReservation.res_PaymentModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setres_PaymentModeNull()
            Me(Me.tableistReservation.res_PaymentModeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class isvReservationService_B2CRow
        Inherits Global.System.Data.DataRow
        
        Private tableisvReservationService_B2C As isvReservationService_B2CDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableisvReservationService_B2C = CType(Me.Table,isvReservationService_B2CDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_prog_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_prog_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_prog_UniId' in table 'isvReservationService_B2C' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_prog_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_UniId() As Integer
            Get
                Return CType(Me(Me.tableisvReservationService_B2C.progserv_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_Required() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_RequiredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_Required' in table 'isvReservationService_B2C' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_RequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_transgroup_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_transgroup_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_transgroup_UniId' in table 'isvReservationService_B"& _ 
                            "2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_transgroup_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_client_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_client_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_client_TechId' in table 'isvReservationService_B2C' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_client_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_realizeservice_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_realizeservice_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_realizeservice_TechId' in table 'isvReservationServic"& _ 
                            "e_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_realizeservice_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_Group() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_GroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_Group' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_GroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_SubGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_SubGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_SubGroup' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_SubGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_NonGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_NonGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_NonGroup' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_NonGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_Invoiceable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_InvoiceableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_Invoiceable' in table 'isvReservationService_B2C' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_InvoiceableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_Insured() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_InsuredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_Insured' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_InsuredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_servtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_servtype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_servtype_UniId' in table 'isvReservationService_B2C' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_servtype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accom_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_UniId' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accom_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_supply_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_supply_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_supply_UniId' in table 'isvReservationService_B2C' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_supply_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_headcount_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_headcount_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_headcount_UniId' in table 'isvReservationService_B2C" & _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_headcount_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_DateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_DateFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_DateFrom' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_DateFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_DateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_DateToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_DateTo' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_DateToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Margin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_MarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Margin' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_MarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_PriceVAT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_PriceVATColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_PriceVAT' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_PriceVATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_PricePercentBit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_PricePercentBitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_PricePercentBit' in table 'isvReservationService_B2C"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_PricePercentBitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_PriceGross() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_PriceGrossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_PriceGross' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_PriceGrossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_PricePercent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_PricePercentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_PricePercent' in table 'isvReservationService_B2C' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_PricePercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_brokzonename_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_brokzonename_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_brokzonename_UniId' in table 'isvReservationService_B"& _ 
                            "2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_brokzonename_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Brokerage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_BrokerageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Brokerage' in table 'isvReservationService_B2C' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_BrokerageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_brokeragepercent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_brokeragepercentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_brokeragepercent' in table 'isvReservationService_B2C"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_brokeragepercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_brokeragepercentbit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_brokeragepercentbitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_brokeragepercentbit' in table 'isvReservationService_"& _ 
                            "B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_brokeragepercentbitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_SupplyPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_SupplyPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_SupplyPrice' in table 'isvReservationService_B2C' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_SupplyPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_UniId() As Integer
            Get
                Return CType(Me(Me.tableisvReservationService_B2C.servprice_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_pricecurr_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_pricecurr_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_pricecurr_UniId' in table 'isvReservationService_B2C"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_pricecurr_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_supplycurr_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_supplycurr_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_supplycurr_UniId' in table 'isvReservationService_B2C"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_supplycurr_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Monday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_MondayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Monday' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_MondayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Tuesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_TuesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Tuesday' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_TuesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Wednesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_WednesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Wednesday' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_WednesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Thursday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_ThursdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Thursday' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_ThursdayColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
