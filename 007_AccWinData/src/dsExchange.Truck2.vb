' Truck2DataTable is a typed table inside the dsExchange data set whose rows are Truck2Row objects
' with 51 columns: keys and counters, dates, text, Decimal amounts, colour values and a selection
' flag. InitClass creates every column in a fixed order and sets its rules, and InitVars later
' binds the private column fields to existing columns by name, which Clone depends on. Rows come
' from NewRow, which the NewRowFromBuilder override turns into Truck2Row objects; they are filled
' and added by the AddTruck2Row overloads, looked up through the ID primary key, and removed with
' RemoveTruck2Row. Each change notification from the base table is raised again as a typed
' Truck2Row event. Option Strict is off, so narrowing conversions and late binding compile here
' without explicit casts.
Option Strict Off
Option Explicit On

Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Truck2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Truck2Row)
        
        ''' <summary>
        ''' Key column of the table. InitClass makes it non-null and unique and puts it in
        ''' Constraint1 as the primary key, and that key is what lets FindByID look a row up by a
        ''' single Long value.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Required Integer column. A row that still holds DBNull here is rejected when it is added
        ''' to the table.
        ''' </summary>
        Private columnSellFactorNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Required Long column. Like SellFactorNumber, it must hold a value before the row can
        ''' enter the table.
        ''' </summary>
        Private columnSellFactorID As Global.System.Data.DataColumn
        
        Private columnBuyerRef As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Holds the column named Date. The field and the DateColumn property never use the bare
        ''' name, and AddTruck2Row takes this value as _Date, because Date is a Visual Basic keyword
        ''' and type name.
        ''' </summary>
        Private columnDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Required text column limited to 25 characters. Both the null rule and the length rule
        ''' are set in InitClass.
        ''' </summary>
        Private columnTruckNo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Decimal column, so fractional amounts are kept exactly instead of being rounded into
        ''' binary floating point.
        ''' </summary>
        Private columnWeigh As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Text column limited to 12 characters and marked read-only. Once a row is in the table,
        ''' writing this value throws instead of changing it.
        ''' </summary>
        Private columnFDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnBarName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnReportDate As Global.System.Data.DataColumn
        
        Private columnPack As Global.System.Data.DataColumn
        
        Private columnTruckTel As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of five Haml columns: four Long identifiers and a Decimal price. The five Chaper
        ''' columns that follow repeat the same types in the same order.
        ''' </summary>
        Private columnHamlTotalID As Global.System.Data.DataColumn
        
        Private columnHamlControlID As Global.System.Data.DataColumn
        
        Private columnHamlDetailID1 As Global.System.Data.DataColumn
        
        Private columnHamlDetailID2 As Global.System.Data.DataColumn
        
        Private columnHamlPrice As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Chaper counterpart of HamlTotalID. Keep both groups aligned with their slots in the
        ''' AddTruck2Row value array whenever either group is changed.
        ''' </summary>
        Private columnChaperTotalID As Global.System.Data.DataColumn
        
        Private columnChaperControlID As Global.System.Data.DataColumn
        
        Private columnChaperDetailID1 As Global.System.Data.DataColumn
        
        Private columnChaperDetailID2 As Global.System.Data.DataColumn
        
        Private columnChaperPrice As Global.System.Data.DataColumn
        
        Private columnShipID As Global.System.Data.DataColumn
        
        Private columnBSK As Global.System.Data.DataColumn
        
        Private columnTruckName As Global.System.Data.DataColumn
        
        Private columnHamlName As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnChaper As Global.System.Data.DataColumn
        
        Private columnShipName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The colour columns store plain Long numbers, not Color values. Nothing in this table
        ''' converts them.
        ''' </summary>
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Boolean column whose default is False, so a row built with NewTruck2Row starts
        ''' unselected.
        ''' </summary>
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnBarOrder As Global.System.Data.DataColumn
        
        Private columnBuyer As Global.System.Data.DataColumn
        
        Private columnCustCode As Global.System.Data.DataColumn
        
        Private columnMelliCode As Global.System.Data.DataColumn
        
        Private columnDestinotion As Global.System.Data.DataColumn
        
        Private columnOrderName As Global.System.Data.DataColumn
        
        Private columnPay As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnHAMLcode As Global.System.Data.DataColumn
        
        Private columnMGoodNo As Global.System.Data.DataColumn
        
        Private columnSeller As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Long column that defaults to 0 in new rows, as does BTakhsisId below.
        ''' </summary>
        Private columnBKharidId As Global.System.Data.DataColumn
        
        Private columnBTakhsisId As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Last column. It fills the 51st and final slot, index 50, of the value array in
        ''' AddTruck2Row.
        ''' </summary>
        Private columnBarNameSerial As Global.System.Data.DataColumn

        ''' <summary>
        ''' Like each column property here, it returns the field bound by InitClass or InitVars. The
        ''' field stays Nothing on an instance where neither has run, so callers get Nothing rather
        ''' than an error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property HAMLcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAMLcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MGoodNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMGoodNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeller
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BKharidIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKharidId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BTakhsisIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsisId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BarNameSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarNameSerial
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Count also counts rows that are marked Deleted but not yet accepted, so it can be
        ''' larger than the number of live rows. Browsable(false) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer by position in Rows. An index outside 0 to Count-1 throws. A deleted row
        ''' still takes up an index, and reading its current values throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Truck2Row
            Get
                Return CType(Me.Rows(index),Truck2Row)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events below are raised only by the On* overrides at the end of this
        ''' class. Each one hands subscribers the affected row already cast to Truck2Row, together
        ''' with the DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Truck2RowChanging As Truck2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Truck2RowChanged As Truck2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Truck2RowDeleting As Truck2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Truck2RowDeleted As Truck2RowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was built earlier, normally with NewTruck2Row. The row must be detached
        ''' and must belong to this table. A duplicate ID, DBNull in a required column or a broken
        ''' constraint throws here, and the row is then not added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddTruck2Row(ByVal row As Truck2Row)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call from one argument per column. The arguments are
        ''' positional, so their order is part of the contract with InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTruck2Row( _
                    ByVal ID As Long,  _
                    ByVal SellFactorNumber As Integer,  _
                    ByVal SellFactorID As Long,  _
                    ByVal BuyerRef As Long,  _
                    ByVal _Date As Date,  _
                    ByVal TruckNo As String,  _
                    ByVal Weigh As Decimal,  _
                    ByVal Unit As Long,  _
                    ByVal FDate As String,  _
                    ByVal Status As Integer,  _
                    ByVal Flags As Integer,  _
                    ByVal BarName As String,  _
                    ByVal Description As String,  _
                    ByVal ReportDate As Date,  _
                    ByVal Pack As Integer,  _
                    ByVal TruckTel As String,  _
                    ByVal HamlTotalID As Long,  _
                    ByVal HamlControlID As Long,  _
                    ByVal HamlDetailID1 As Long,  _
                    ByVal HamlDetailID2 As Long,  _
                    ByVal HamlPrice As Decimal,  _
                    ByVal ChaperTotalID As Long,  _
                    ByVal ChaperControlID As Long,  _
                    ByVal ChaperDetailID1 As Long,  _
                    ByVal ChaperDetailID2 As Long,  _
                    ByVal ChaperPrice As Decimal,  _
                    ByVal ShipID As Long,  _
                    ByVal BSK As String,  _
                    ByVal TruckName As String,  _
                    ByVal HamlName As String,  _
                    ByVal UnitName As String,  _
                    ByVal Chaper As String,  _
                    ByVal ShipName As String,  _
                    ByVal ForeColor As Long,  _
                    ByVal BackColor As Long,  _
                    ByVal Selected As Boolean,  _
                    ByVal Address As String,  _
                    ByVal BarOrder As Integer,  _
                    ByVal Buyer As String,  _
                    ByVal CustCode As String,  _
                    ByVal MelliCode As String,  _
                    ByVal Destinotion As String,  _
                    ByVal OrderName As String,  _
                    ByVal Pay As String,  _
                    ByVal Source As String,  _
                    ByVal HAMLcode As Integer,  _
                    ByVal MGoodNo As Integer,  _
                    ByVal Seller As String,  _
                    ByVal BKharidId As Long,  _
                    ByVal BTakhsisId As Long,  _
                    ByVal BarNameSerial As String) As Truck2Row
            ' NewRow goes through the NewRowFromBuilder override, so the cast to Truck2Row cannot
            ' fail. The new row starts with the column defaults, such as Selected False and
            ' BKharidId 0.
            Dim rowTruck2Row As Truck2Row = CType(Me.NewRow,Truck2Row)
            ' Values are matched to columns by position, not by name, so this order must equal the
            ' order in which InitClass adds the columns. For example, ID goes to index 0, TruckNo
            ' to index 5 and BarNameSerial to index 50. If the two orders differ, values land in
            ' the wrong columns or fail type conversion.
            Dim columnValuesArray() As Object = New Object() {ID, SellFactorNumber, SellFactorID, BuyerRef, _Date, TruckNo, Weigh, Unit, FDate, Status, Flags, BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, ShipID, BSK, TruckName, HamlName, UnitName, Chaper, ShipName, ForeColor, BackColor, Selected, Address, BarOrder, Buyer, CustCode, MelliCode, Destinotion, OrderName, Pay, Source, HAMLcode, MGoodNo, Seller, BKharidId, BTakhsisId, BarNameSerial}
            ' Assigning ItemArray writes all 51 values at once and replaces every default. A value
            ' that cannot be converted to its column type, or text longer than its column's
            ' MaxLength, throws before the row reaches the table.
            rowTruck2Row.ItemArray = columnValuesArray
            ' Adding checks Constraint1 and the non-null columns; a duplicate ID throws
            ' ConstraintException. Adding also raises RowChanging and RowChanged with the Add
            ' action, which reach the typed events through the overrides below.
            Me.Rows.Add(rowTruck2Row)
            ' The row returned is already attached to this table, in the Added state.
            Return rowTruck2Row
        End Function
        
        ''' <summary>
        ''' Rows.Find takes a one-element key array because the primary key has only the ID column.
        ''' It returns Nothing when no row matches; for example, FindByID(5) returns the row whose
        ''' ID is 5, or Nothing if there is none.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As Truck2Row
            Return CType(Me.Rows.Find(New Object() {ID}),Truck2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema but none of the rows, and it creates the new table
            ' through CreateInstance. That is why the cast to Truck2DataTable holds.
            Dim cln As Truck2DataTable = CType(MyBase.Clone,Truck2DataTable)
            ' InitVars points the clone's column fields at its own copied columns, found by name.
            ' Without this step the typed column properties would not refer to the clone's
            ' columns.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base DataTable calls this when it needs a new instance, for example in Clone and
            ' Copy. Returning the typed class keeps the copies typed.
            Return New Truck2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSellFactorNumber = MyBase.Columns("SellFactorNumber")
            Me.columnSellFactorID = MyBase.Columns("SellFactorID")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnWeigh = MyBase.Columns("Weigh")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnFDate = MyBase.Columns("FDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnBarName = MyBase.Columns("BarName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnPack = MyBase.Columns("Pack")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
            Me.columnHamlTotalID = MyBase.Columns("HamlTotalID")
            Me.columnHamlControlID = MyBase.Columns("HamlControlID")
            Me.columnHamlDetailID1 = MyBase.Columns("HamlDetailID1")
            Me.columnHamlDetailID2 = MyBase.Columns("HamlDetailID2")
            Me.columnHamlPrice = MyBase.Columns("HamlPrice")
            Me.columnChaperTotalID = MyBase.Columns("ChaperTotalID")
            Me.columnChaperControlID = MyBase.Columns("ChaperControlID")
            Me.columnChaperDetailID1 = MyBase.Columns("ChaperDetailID1")
            Me.columnChaperDetailID2 = MyBase.Columns("ChaperDetailID2")
            Me.columnChaperPrice = MyBase.Columns("ChaperPrice")
            Me.columnShipID = MyBase.Columns("ShipID")
            Me.columnBSK = MyBase.Columns("BSK")
            Me.columnTruckName = MyBase.Columns("TruckName")
            Me.columnHamlName = MyBase.Columns("HamlName")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnChaper = MyBase.Columns("Chaper")
            Me.columnShipName = MyBase.Columns("ShipName")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnBarOrder = MyBase.Columns("BarOrder")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnCustCode = MyBase.Columns("CustCode")
            Me.columnMelliCode = MyBase.Columns("MelliCode")
            Me.columnDestinotion = MyBase.Columns("Destinotion")
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnPay = MyBase.Columns("Pay")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnHAMLcode = MyBase.Columns("HAMLcode")
            Me.columnMGoodNo = MyBase.Columns("MGoodNo")
            Me.columnSeller = MyBase.Columns("Seller")
            Me.columnBKharidId = MyBase.Columns("BKharidId")
            Me.columnBTakhsisId = MyBase.Columns("BTakhsisId")
            Me.columnBarNameSerial = MyBase.Columns("BarNameSerial")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' The order of the Columns.Add calls sets each column's position, and AddTruck2Row
            ' depends on those positions. The Nothing argument means no expression, and
            ' MappingType.Element writes each value as a child element in XML.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSellFactorNumber = New Global.System.Data.DataColumn("SellFactorNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorNumber)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' These extended properties record the member names that go with the column named
            ' Date: DateColumn for the property and columnDate for the field.
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnWeigh = New Global.System.Data.DataColumn("Weigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeigh)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnFDate = New Global.System.Data.DataColumn("FDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnBarName = New Global.System.Data.DataColumn("BarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnPack = New Global.System.Data.DataColumn("Pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPack)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
            Me.columnHamlTotalID = New Global.System.Data.DataColumn("HamlTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlTotalID)
            Me.columnHamlControlID = New Global.System.Data.DataColumn("HamlControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlControlID)
            Me.columnHamlDetailID1 = New Global.System.Data.DataColumn("HamlDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID1)
            Me.columnHamlDetailID2 = New Global.System.Data.DataColumn("HamlDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID2)
            Me.columnHamlPrice = New Global.System.Data.DataColumn("HamlPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlPrice)
            Me.columnChaperTotalID = New Global.System.Data.DataColumn("ChaperTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperTotalID)
            Me.columnChaperControlID = New Global.System.Data.DataColumn("ChaperControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperControlID)
            Me.columnChaperDetailID1 = New Global.System.Data.DataColumn("ChaperDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID1)
            Me.columnChaperDetailID2 = New Global.System.Data.DataColumn("ChaperDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID2)
            Me.columnChaperPrice = New Global.System.Data.DataColumn("ChaperPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperPrice)
            Me.columnShipID = New Global.System.Data.DataColumn("ShipID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipID)
            Me.columnBSK = New Global.System.Data.DataColumn("BSK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSK)
            Me.columnTruckName = New Global.System.Data.DataColumn("TruckName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckName)
            Me.columnHamlName = New Global.System.Data.DataColumn("HamlName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlName)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnChaper = New Global.System.Data.DataColumn("Chaper", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaper)
            Me.columnShipName = New Global.System.Data.DataColumn("ShipName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipName)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnBarOrder = New Global.System.Data.DataColumn("BarOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarOrder)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columnCustCode = New Global.System.Data.DataColumn("CustCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustCode)
            Me.columnMelliCode = New Global.System.Data.DataColumn("MelliCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliCode)
            Me.columnDestinotion = New Global.System.Data.DataColumn("Destinotion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestinotion)
            Me.columnOrderName = New Global.System.Data.DataColumn("OrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderName)
            Me.columnPay = New Global.System.Data.DataColumn("Pay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnHAMLcode = New Global.System.Data.DataColumn("HAMLcode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAMLcode)
            Me.columnMGoodNo = New Global.System.Data.DataColumn("MGoodNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMGoodNo)
            Me.columnSeller = New Global.System.Data.DataColumn("Seller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeller)
            Me.columnBKharidId = New Global.System.Data.DataColumn("BKharidId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKharidId)
            Me.columnBTakhsisId = New Global.System.Data.DataColumn("BTakhsisId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsisId)
            Me.columnBarNameSerial = New Global.System.Data.DataColumn("BarNameSerial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarNameSerial)
            ' The True argument makes Constraint1 the primary key on ID. Rows.Find in FindByID
            ' needs this key; without it Find throws MissingPrimaryKeyException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            ' The four non-null columns are ID, SellFactorNumber, SellFactorID and TruckNo. A row
            ' that leaves any of them as DBNull fails when it is added.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnSellFactorNumber.AllowDBNull = false
            Me.columnSellFactorNumber.Caption = "SellFactorID"
            Me.columnSellFactorID.AllowDBNull = false
            Me.columnTruckNo.AllowDBNull = false
            ' MaxLength applies only to String columns. For example, a TruckNo of 26 characters
            ' throws ArgumentException when it is assigned.
            Me.columnTruckNo.MaxLength = 25
            ' ReadOnly blocks changes to FDate once the row belongs to the table. Combined with
            ' its 12-character limit, it caps what this column can hold.
            Me.columnFDate.ReadOnly = true
            Me.columnFDate.MaxLength = 12
            Me.columnBarName.MaxLength = 25
            Me.columnDescription.MaxLength = 100
            Me.columnTruckTel.MaxLength = 200
            Me.columnBSK.MaxLength = 20
            Me.columnTruckName.MaxLength = 100
            ' Defaults fill new rows from NewTruck2Row. AddTruck2Row overwrites them all through
            ' ItemArray, so they matter only for rows that are built field by field.
            Me.columnSelected.DefaultValue = false
            Me.columnBKharidId.DefaultValue = CType(0,Long)
            Me.columnBTakhsisId.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTruck2Row() As Truck2Row
            ' Returns a detached row that holds the defaults. The caller must set the required
            ' columns before passing the row to AddTruck2Row; until then it is not part of Rows.
            Return CType(Me.NewRow,Truck2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates goes through here, which is why the casts to Truck2Row
            ' elsewhere in the class are valid.
            Return New Truck2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row type to use when it builds row arrays, so arrays of
            ' rows from this table are typed as Truck2Row.
            Return GetType(Truck2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call first raises the untyped RowChanged event; the typed event follows.
            ' The check against the event's hidden delegate field skips building the event
            ' arguments when no handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.Truck2RowChangedEvent) Is Nothing) Then
                RaiseEvent Truck2RowChanged(Me, New Truck2RowChangeEvent(CType(e.Row,Truck2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' RowChanging fires before the change is committed. An exception thrown by a handler
            ' of either the untyped or the typed event propagates and stops the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.Truck2RowChangingEvent) Is Nothing) Then
                RaiseEvent Truck2RowChanging(Me, New Truck2RowChangeEvent(CType(e.Row,Truck2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this fires, the row is already marked Deleted. A handler that reads its
            ' current values throws DeletedRowInaccessibleException and must read the Original
            ' version instead.
            MyBase.OnRowDeleted(e)
            If (Not (Me.Truck2RowDeletedEvent) Is Nothing) Then
                RaiseEvent Truck2RowDeleted(Me, New Truck2RowChangeEvent(CType(e.Row,Truck2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the row is marked Deleted, so handlers can still read its current
            ' values here.
            MyBase.OnRowDeleting(e)
            If (Not (Me.Truck2RowDeletingEvent) Is Nothing) Then
                RaiseEvent Truck2RowDeleting(Me, New Truck2RowChangeEvent(CType(e.Row,Truck2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTruck2Row(ByVal row As Truck2Row)
            ' Rows.Remove detaches the row at once instead of marking it Deleted, so no deletion
            ' remains pending for a later save to a database. Call Delete on the row when that
            ' pending delete is needed. Removing a row that is not in this table throws.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
