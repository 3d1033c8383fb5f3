Option Strict Off
Option Explicit On

Partial Public Class billPrintDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_productDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_productRow)
        
        Private columnproductID As Global.System.Data.DataColumn
        
        Private columnbarCode As Global.System.Data.DataColumn
        
        Private columnpyCode As Global.System.Data.DataColumn
        
        Private columnproductName As Global.System.Data.DataColumn
        
        Private columnspec As Global.System.Data.DataColumn
        
        Private columnunitsID As Global.System.Data.DataColumn
        
        Private columnproducingArea As Global.System.Data.DataColumn
        
        Private columnSortID As Global.System.Data.DataColumn
        
        Private columnpurchasePrice1 As Global.System.Data.DataColumn
        
        Private columnpurchasePrice2 As Global.System.Data.DataColumn
        
        Private columnsalePrice1 As Global.System.Data.DataColumn
        
        Private columnsalePrice2 As Global.System.Data.DataColumn
        
        Private columnsalePrice3 As Global.System.Data.DataColumn
        
        Private columnminimumPrice As Global.System.Data.DataColumn
        
        Private columncustom1 As Global.System.Data.DataColumn
        
        Private columncustom2 As Global.System.Data.DataColumn
        
        Private columncustom3 As Global.System.Data.DataColumn
        
        Private columncustom4 As Global.System.Data.DataColumn
        
        Private columncustom5 As Global.System.Data.DataColumn
        
        Private columncolor As Global.System.Data.DataColumn
        
        Private columnsize As Global.System.Data.DataColumn
        
        Private columnweight As Global.System.Data.DataColumn
        
        Private columnqualityDate As Global.System.Data.DataColumn
        
        Private columnbatchNum As Global.System.Data.DataColumn
        
        Private columnlicence As Global.System.Data.DataColumn
        
        Private columnexecutionStandard As Global.System.Data.DataColumn
        
        Private columnproductImage As Global.System.Data.DataColumn
        
        Private columnMeno As Global.System.Data.DataColumn
        
        Private columnCreateManID As Global.System.Data.DataColumn
        
        Private columnisPrivate As Global.System.Data.DataColumn
        
        Private columnZoneID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_product"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property productIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property barCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpyCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property productNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property specColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unitsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property producingAreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproducingArea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SortIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property purchasePrice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpurchasePrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property purchasePrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpurchasePrice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salePrice1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalePrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salePrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalePrice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salePrice3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalePrice3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property minimumPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnminimumPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custom1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncustom1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custom2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncustom2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custom3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncustom3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custom4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncustom4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property custom5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncustom5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property colorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnweight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qualityDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqualityDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batchNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatchNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property licenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlicence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property executionStandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexecutionStandard
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property productImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreateManIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateManID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property isPrivateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnisPrivate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZoneIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZoneID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_productRow
            Get
                Return CType(Me.Rows(index),T_productRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_productRowChanging As T_productRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_productRowChanged As T_productRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_productRowDeleting As T_productRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_productRowDeleted As T_productRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_productRow(ByVal row As T_productRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_productRow( _
                    ByVal productID As Integer,  _
                    ByVal barCode As String,  _
                    ByVal pyCode As String,  _
                    ByVal productName As String,  _
                    ByVal spec As String,  _
                    ByVal unitsID As String,  _
                    ByVal producingArea As String,  _
                    ByVal SortID As String,  _
                    ByVal purchasePrice1 As Decimal,  _
                    ByVal purchasePrice2 As Decimal,  _
                    ByVal salePrice1 As Decimal,  _
                    ByVal salePrice2 As Decimal,  _
                    ByVal salePrice3 As Decimal,  _
                    ByVal minimumPrice As Decimal,  _
                    ByVal custom1 As String,  _
                    ByVal custom2 As String,  _
                    ByVal custom3 As String,  _
                    ByVal custom4 As String,  _
                    ByVal custom5 As String,  _
                    ByVal color As String,  _
                    ByVal size As String,  _
                    ByVal weight As String,  _
                    ByVal qualityDate As Date,  _
                    ByVal batchNum As String,  _
                    ByVal licence As String,  _
                    ByVal executionStandard As String,  _
                    ByVal productImage() As Byte,  _
                    ByVal Meno As String,  _
                    ByVal CreateManID As String,  _
                    ByVal isPrivate As Boolean,  _
                    ByVal ZoneID As String) As T_productRow
            Dim rowT_productRow As T_productRow = CType(Me.NewRow,T_productRow)
            Dim columnValuesArray() As Object = New Object() {productID, barCode, pyCode, productName, spec, unitsID, producingArea, SortID, purchasePrice1, purchasePrice2, salePrice1, salePrice2, salePrice3, minimumPrice, custom1, custom2, custom3, custom4, custom5, color, size, weight, qualityDate, batchNum, licence, executionStandard, productImage, Meno, CreateManID, isPrivate, ZoneID}
            rowT_productRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_productRow)
            Return rowT_productRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_productDataTable = CType(MyBase.Clone,T_productDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_productDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnproductID = MyBase.Columns("productID")
            Me.columnbarCode = MyBase.Columns("barCode")
            Me.columnpyCode = MyBase.Columns("pyCode")
            Me.columnproductName = MyBase.Columns("productName")
            Me.columnspec = MyBase.Columns("spec")
            Me.columnunitsID = MyBase.Columns("unitsID")
            Me.columnproducingArea = MyBase.Columns("producingArea")
            Me.columnSortID = MyBase.Columns("SortID")
            Me.columnpurchasePrice1 = MyBase.Columns("purchasePrice1")
            Me.columnpurchasePrice2 = MyBase.Columns("purchasePrice2")
            Me.columnsalePrice1 = MyBase.Columns("salePrice1")
            Me.columnsalePrice2 = MyBase.Columns("salePrice2")
            Me.columnsalePrice3 = MyBase.Columns("salePrice3")
            Me.columnminimumPrice = MyBase.Columns("minimumPrice")
            Me.columncustom1 = MyBase.Columns("custom1")
            Me.columncustom2 = MyBase.Columns("custom2")
            Me.columncustom3 = MyBase.Columns("custom3")
            Me.columncustom4 = MyBase.Columns("custom4")
            Me.columncustom5 = MyBase.Columns("custom5")
            Me.columncolor = MyBase.Columns("color")
            Me.columnsize = MyBase.Columns("size")
            Me.columnweight = MyBase.Columns("weight")
            Me.columnqualityDate = MyBase.Columns("qualityDate")
            Me.columnbatchNum = MyBase.Columns("batchNum")
            Me.columnlicence = MyBase.Columns("licence")
            Me.columnexecutionStandard = MyBase.Columns("executionStandard")
            Me.columnproductImage = MyBase.Columns("productImage")
            Me.columnMeno = MyBase.Columns("Meno")
            Me.columnCreateManID = MyBase.Columns("CreateManID")
            Me.columnisPrivate = MyBase.Columns("isPrivate")
            Me.columnZoneID = MyBase.Columns("ZoneID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnproductID = New Global.System.Data.DataColumn("productID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductID)
            Me.columnbarCode = New Global.System.Data.DataColumn("barCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarCode)
            Me.columnpyCode = New Global.System.Data.DataColumn("pyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpyCode)
            Me.columnproductName = New Global.System.Data.DataColumn("productName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductName)
            Me.columnspec = New Global.System.Data.DataColumn("spec", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspec)
            Me.columnunitsID = New Global.System.Data.DataColumn("unitsID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitsID)
            Me.columnproducingArea = New Global.System.Data.DataColumn("producingArea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproducingArea)
            Me.columnSortID = New Global.System.Data.DataColumn("SortID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortID)
            Me.columnpurchasePrice1 = New Global.System.Data.DataColumn("purchasePrice1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurchasePrice1)
            Me.columnpurchasePrice2 = New Global.System.Data.DataColumn("purchasePrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurchasePrice2)
            Me.columnsalePrice1 = New Global.System.Data.DataColumn("salePrice1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalePrice1)
            Me.columnsalePrice2 = New Global.System.Data.DataColumn("salePrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalePrice2)
            Me.columnsalePrice3 = New Global.System.Data.DataColumn("salePrice3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalePrice3)
            Me.columnminimumPrice = New Global.System.Data.DataColumn("minimumPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnminimumPrice)
            Me.columncustom1 = New Global.System.Data.DataColumn("custom1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustom1)
            Me.columncustom2 = New Global.System.Data.DataColumn("custom2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustom2)
            Me.columncustom3 = New Global.System.Data.DataColumn("custom3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustom3)
            Me.columncustom4 = New Global.System.Data.DataColumn("custom4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustom4)
            Me.columncustom5 = New Global.System.Data.DataColumn("custom5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustom5)
            Me.columncolor = New Global.System.Data.DataColumn("color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolor)
            Me.columnsize = New Global.System.Data.DataColumn("size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsize)
            Me.columnweight = New Global.System.Data.DataColumn("weight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnweight)
            Me.columnqualityDate = New Global.System.Data.DataColumn("qualityDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqualityDate)
            Me.columnbatchNum = New Global.System.Data.DataColumn("batchNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatchNum)
            Me.columnlicence = New Global.System.Data.DataColumn("licence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlicence)
            Me.columnexecutionStandard = New Global.System.Data.DataColumn("executionStandard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexecutionStandard)
            Me.columnproductImage = New Global.System.Data.DataColumn("productImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductImage)
            Me.columnMeno = New Global.System.Data.DataColumn("Meno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeno)
            Me.columnCreateManID = New Global.System.Data.DataColumn("CreateManID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateManID)
            Me.columnisPrivate = New Global.System.Data.DataColumn("isPrivate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnisPrivate)
            Me.columnZoneID = New Global.System.Data.DataColumn("ZoneID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZoneID)
            Me.columnproductID.AllowDBNull = false
            Me.columnbarCode.MaxLength = 2147483647
            Me.columnpyCode.MaxLength = 50
            Me.columnproductName.MaxLength = 2147483647
            Me.columnspec.MaxLength = 50
            Me.columnunitsID.MaxLength = 50
            Me.columnproducingArea.MaxLength = 50
            Me.columnSortID.MaxLength = 50
            Me.columncustom1.MaxLength = 2147483647
            Me.columncustom2.MaxLength = 2147483647
            Me.columncustom3.MaxLength = 2147483647
            Me.columncustom4.MaxLength = 2147483647
            Me.columncustom5.MaxLength = 2147483647
            Me.columncolor.MaxLength = 50
            Me.columnsize.MaxLength = 50
            Me.columnweight.MaxLength = 50
            Me.columnbatchNum.MaxLength = 50
            Me.columnlicence.MaxLength = 250
            Me.columnexecutionStandard.MaxLength = 250
            Me.columnMeno.MaxLength = 2147483647
            Me.columnCreateManID.MaxLength = 50
            Me.columnisPrivate.AllowDBNull = false
            Me.columnZoneID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_productRow() As T_productRow
            Return CType(Me.NewRow,T_productRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_productRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_productRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_productRowChangedEvent) Is Nothing) Then
                RaiseEvent T_productRowChanged(Me, New T_productRowChangeEvent(CType(e.Row,T_productRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_productRowChangingEvent) Is Nothing) Then
                RaiseEvent T_productRowChanging(Me, New T_productRowChangeEvent(CType(e.Row,T_productRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_productRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_productRowDeleted(Me, New T_productRowChangeEvent(CType(e.Row,T_productRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_productRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_productRowDeleting(Me, New T_productRowChangeEvent(CType(e.Row,T_productRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_productRow(ByVal row As T_productRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
