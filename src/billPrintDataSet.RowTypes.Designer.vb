Option Strict Off
Option Explicit On

Partial Public Class billPrintDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_groupRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sett_group_isdeleteNull()
            Me(Me.tablet_group.t_group_isdeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_logRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_log As t_logDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_log = CType(Me.Table,t_logDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_time() As Date
            Get
                Return CType(Me(Me.tablet_log.log_timeColumn),Date)
            End Get
            Set
                Me(Me.tablet_log.log_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_id() As Integer
            Get
                Return CType(Me(Me.tablet_log.log_idColumn),Integer)
            End Get
            Set
                Me(Me.tablet_log.log_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_user_id() As String
            Get
                Return CType(Me(Me.tablet_log.log_user_idColumn),String)
            End Get
            Set
                Me(Me.tablet_log.log_user_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_action() As String
            Get
                Return CType(Me(Me.tablet_log.log_actionColumn),String)
            End Get
            Set
                Me(Me.tablet_log.log_actionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_url() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_urlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_url””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_urlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_BillID() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_BillIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_BillID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_BillIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_billSortID() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_billSortIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_billSortID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_billSortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_hostIP() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_hostIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_hostIP””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_hostIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_browser() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_browserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_browser””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_browserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property log_OS() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_log.log_OSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_log””中列““log_OS””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_log.log_OSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_urlNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_urlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_urlNull()
            Me(Me.tablet_log.log_urlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_BillIDNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_BillIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_BillIDNull()
            Me(Me.tablet_log.log_BillIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_billSortIDNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_billSortIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_billSortIDNull()
            Me(Me.tablet_log.log_billSortIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_hostIPNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_hostIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_hostIPNull()
            Me(Me.tablet_log.log_hostIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_browserNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_browserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_browserNull()
            Me(Me.tablet_log.log_browserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Islog_OSNull() As Boolean
            Return Me.IsNull(Me.tablet_log.log_OSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setlog_OSNull()
            Me(Me.tablet_log.log_OSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class t_permissionsRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_permissions As t_permissionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_permissions = CType(Me.Table,t_permissionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_per_name() As String
            Get
                Return CType(Me(Me.tablet_permissions.t_per_nameColumn),String)
            End Get
            Set
                Me(Me.tablet_permissions.t_per_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_parent_id() As Short
            Get
                Return CType(Me(Me.tablet_permissions.t_parent_idColumn),Short)
            End Get
            Set
                Me(Me.tablet_permissions.t_parent_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_per_url() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_permissions.t_per_urlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_permissions””中列““t_per_url””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_permissions.t_per_urlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property orderID() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_permissions.orderIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““t_permissions””中列““orderID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_permissions.orderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsShow() As String
            Get
                Return CType(Me(Me.tablet_permissions.IsShowColumn),String)
            End Get
            Set
                Me(Me.tablet_permissions.IsShowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_per_id() As Integer
            Get
                Return CType(Me(Me.tablet_permissions.t_per_idColumn),Integer)
            End Get
            Set
                Me(Me.tablet_permissions.t_per_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property isdelete() As Boolean
            Get
                Return CType(Me(Me.tablet_permissions.isdeleteColumn),Boolean)
            End Get
            Set
                Me(Me.tablet_permissions.isdeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ist_per_urlNull() As Boolean
            Return Me.IsNull(Me.tablet_permissions.t_per_urlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sett_per_urlNull()
            Me(Me.tablet_permissions.t_per_urlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsorderIDNull() As Boolean
            Return Me.IsNull(Me.tablet_permissions.orderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetorderIDNull()
            Me(Me.tablet_permissions.orderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class T_productRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_product As T_productDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_product = CType(Me.Table,T_productDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property productID() As Integer
            Get
                Return CType(Me(Me.tableT_product.productIDColumn),Integer)
            End Get
            Set
                Me(Me.tableT_product.productIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property barCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.barCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““barCode””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.barCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pyCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.pyCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““pyCode””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.pyCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property productName() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.productNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““productName””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.productNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property spec() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.specColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““spec””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.specColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unitsID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.unitsIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““unitsID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.unitsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property producingArea() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.producingAreaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““producingArea””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.producingAreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SortID() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.SortIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““SortID””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.SortIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property purchasePrice1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.purchasePrice1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““purchasePrice1””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.purchasePrice1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property purchasePrice2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.purchasePrice2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““purchasePrice2””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.purchasePrice2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salePrice1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.salePrice1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““salePrice1””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.salePrice1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salePrice2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.salePrice2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““salePrice2””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.salePrice2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salePrice3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.salePrice3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““salePrice3””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.salePrice3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property minimumPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableT_product.minimumPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““minimumPrice””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.minimumPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custom1() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.custom1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““custom1””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.custom1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custom2() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.custom2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““custom2””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.custom2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custom3() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.custom3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““custom3””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.custom3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property custom4() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_product.custom4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表““T_product””中列““custom4””的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_product.custom4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
