' Holds trucks as a strongly typed in-memory table of 48 columns, nested inside the dsExchange
' DataSet. InitClass builds the columns in a fixed order and sets the ID key, nullability, lengths
' and defaults. The AddTruckRow overload that takes one argument per column relies on that order
' when it fills a row positionally. Clone depends on InitVars, which rebinds the cached column
' fields by name. Row events from the base DataTable are re-raised as TruckRow events.
' GetTypedTableSchema describes the table for XML schema export and registers the DataSet schema
' once per schema set.
Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TruckDataTable
        Inherits Global.System.Data.TypedTableBase(Of TruckRow)
        
        ''' <summary>
        ''' Each columnXxx field caches the DataColumn of the same name so typed code can reach a
        ''' column without a string lookup; InitClass creates these columns and InitVars re-reads
        ''' them, so any column added or renamed must be handled in both places.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSellFactorNumber As Global.System.Data.DataColumn
        
        Private columnSellFactorID As Global.System.Data.DataColumn
        
        Private columnBuyerRef As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnWeigh As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnFDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnBarName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnReportDate As Global.System.Data.DataColumn
        
        Private columnPack As Global.System.Data.DataColumn
        
        Private columnTruckTel As Global.System.Data.DataColumn
        
        Private columnHamlTotalID As Global.System.Data.DataColumn
        
        Private columnHamlControlID As Global.System.Data.DataColumn
        
        Private columnHamlDetailID1 As Global.System.Data.DataColumn
        
        Private columnHamlDetailID2 As Global.System.Data.DataColumn
        
        Private columnHamlPrice As Global.System.Data.DataColumn
        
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
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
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
        ''' These four events are raised only from the OnRow* overrides below, always after the base
        ''' DataTable has raised its own untyped event for the same change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TruckRowChanging As TruckRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TruckRowChanged As TruckRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TruckRowDeleting As TruckRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TruckRowDeleted As TruckRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that the caller has already built, normally from NewTruckRow. Adding it
        ''' enforces the constraints set in InitClass, such as the unique ID and the columns that
        ''' reject DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddTruckRow(ByVal row As TruckRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. The parameters follow the exact column order
        ''' of InitClass, and the Date column's parameter is named _Date because Date is a Visual
        ''' Basic keyword. The value-typed parameters (Long, Integer, Decimal, Date, Boolean) can
        ''' never be Nothing, so this overload always writes an explicit value into those columns. A
        ''' String parameter passed as Nothing is a null entry in the item array rather than a
        ''' value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTruckRow( _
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
                    ByVal Seller As String) As TruckRow
            ' NewRow builds the row through NewRowFromBuilder, so the cast to TruckRow always
            ' succeeds. The row stays detached until Rows.Add.
            Dim rowTruckRow As TruckRow = CType(Me.NewRow,TruckRow)
            ' ItemArray assigns by position, so entry k lands in column ordinal k. For example,
            ' index 0 is ID, index 4 is _Date and goes to "Date", and index 47 is Seller.
            ' Reordering either this array or the Columns.Add calls in InitClass would silently
            ' put values into the wrong columns.
            Dim columnValuesArray() As Object = New Object() {ID, SellFactorNumber, SellFactorID, BuyerRef, _Date, TruckNo, Weigh, Unit, FDate, Status, Flags, BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, ShipID, BSK, TruckName, HamlName, UnitName, Chaper, ShipName, ForeColor, BackColor, Selected, Address, BarOrder, Buyer, CustCode, MelliCode, Destinotion, OrderName, Pay, Source, HAMLcode, MGoodNo, Seller}
            ' Each value is converted to its column's type here. A string longer than its column's
            ' MaxLength, such as a TruckNo over 25 characters, fails at this point, before the row
            ' is added.
            rowTruckRow.ItemArray = columnValuesArray
            ' A second row with an ID already in the table violates Constraint1 and throws instead
            ' of being added. The caller then gets no row back.
            Me.Rows.Add(rowTruckRow)
            Return rowTruckRow
        End Function
        
        ''' <summary>
        ''' Looks up a row by primary key. This works because InitClass makes Constraint1 on ID the
        ''' primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As TruckRow
            ' Rows.Find returns Nothing when no row has this ID, so callers must check the result
            ' before using it.
            Return CType(Me.Rows.Find(New Object() {ID}),TruckRow)
        End Function
        
        ''' <summary>
        ''' Copies the table's structure without its rows. The copy comes from CreateInstance, so it
        ''' is a TruckDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the new table through CreateInstance and copies the schema
            ' onto it. The copy therefore has its own DataColumn objects, different from this
            ' table's.
            Dim cln As TruckDataTable = CType(MyBase.Clone,TruckDataTable)
            ' Rebinds the cloned table's column fields to its own columns. Without this step,
            ' typed access on the clone could reach this table's columns or find none at all.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base DataTable operations such as Clone produce a TruckDataTable instead of a plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TruckDataTable()
        End Function
        
        ''' <summary>
        ''' Points every cached column field at the column with the same name already in the Columns
        ''' collection, and creates nothing. The string indexer returns Nothing for a name that is
        ''' absent, which leaves that field Nothing and makes later typed access to the column fail.
        ''' </summary>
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
        End Sub
        
        ''' <summary>
        ''' Builds the schema from scratch: 48 columns added in the order that AddTruckRow's item
        ''' array depends on, followed by the key, nullability, length and default settings. It must
        ''' run on an empty column collection, because adding a column name twice throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element makes each column serialize as a child XML element of the row
            ' rather than as an attribute.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSellFactorNumber = New Global.System.Data.DataColumn("SellFactorNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorNumber)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            ' The extended properties on the Date column record the member names that go with it
            ' (DateColumn and columnDate), because its own name clashes with the Date keyword.
            ' Only this column carries them.
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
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
            ' The final True makes this unique constraint on ID the table's primary key, which is
            ' what FindByID and duplicate-ID rejection rely on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' A seed and step of -1 mean that, when ID auto-increment is switched on, rows created
            ' locally get keys -1, -2, -3 and so on, which stay apart from positive keys already
            ' stored.
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            ' ID, SellFactorNumber, SellFactorID and TruckNo reject DBNull. A row missing any of
            ' them cannot be added or finish an edit.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnSellFactorNumber.AllowDBNull = false
            Me.columnSellFactorNumber.Caption = "SellFactorID"
            Me.columnSellFactorID.AllowDBNull = false
            ' TruckNo is the only string column that is both required and length-capped, at 25
            ' characters. String columns without a MaxLength here accept any length.
            Me.columnTruckNo.AllowDBNull = false
            Me.columnTruckNo.MaxLength = 25
            ' ReadOnly blocks changes to FDate on rows that are already in the table, and its
            ' values are capped at 12 characters.
            Me.columnFDate.ReadOnly = true
            Me.columnFDate.MaxLength = 12
            Me.columnBarName.MaxLength = 25
            Me.columnDescription.MaxLength = 100
            Me.columnTruckTel.MaxLength = 200
            Me.columnBSK.MaxLength = 20
            Me.columnTruckName.MaxLength = 100
            ' New rows start with Selected = False rather than DBNull, so code that reads the flag
            ' on a fresh row from NewTruckRow gets a Boolean.
            Me.columnSelected.DefaultValue = false
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that already carries the column defaults, such as Selected =
        ''' False. The row is not in the table until it is passed to AddTruckRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTruckRow() As TruckRow
            Return CType(Me.NewRow,TruckRow)
        End Function
        
        ''' <summary>
        ''' Every row the table creates goes through here, which makes the TruckRow casts in
        ''' NewTruckRow, AddTruckRow and the event overrides valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TruckRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base DataTable which row class to use when it creates typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TruckRow)
        End Function
        
        ''' <summary>
        ''' Calling the base first means untyped RowChanged handlers run before TruckRowChanged, and
        ''' the typed event carries the same row and action as the base event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TruckRowChanged(Me, New TruckRowChangeEvent(CType(e.Row,TruckRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a change is applied. Handlers of either the base or the typed event can
        ''' throw to reject it, and the typed event only fires if the base call returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TruckRowChanging(Me, New TruckRowChangeEvent(CType(e.Row,TruckRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' By the time this runs, the row's state is Deleted, so handlers should read its values
        ''' through the Original version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TruckRowDeleted(Me, New TruckRowChangeEvent(CType(e.Row,TruckRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before the delete takes effect, in the same base-then-typed order as the other
        ''' overrides.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TruckRowDeleting(Me, New TruckRowChangeEvent(CType(e.Row,TruckRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so no
        ''' deletion is left for a later data adapter update to send.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTruckRow(ByVal row As TruckRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Produces the XML schema type for this table: any content from the XML Schema namespace
        ''' followed by one diffgram element, tagged with the DataSet namespace and the table type
        ''' name. It also adds the dsExchange schema to xs, unless the comparison below finds a
        ''' matching copy already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' A fresh dsExchange is created only to read its Namespace and its serializable
            ' schema. No data is involved.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsExchange = New dsExchange()
            ' This wildcard allows zero or more elements from the XML Schema namespace, which is
            ' where an inline schema appears. Lax processing validates those elements only where a
            ' declaration is known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how an unbounded MaxOccurs is expressed on XmlSchemaParticle.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The diffgram wildcard sets MinOccurs to 1 and leaves MaxOccurs at its default of 1,
            ' so exactly one diffgram element is expected after the schema content.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes are fixed values, so a consumer of the schema can tell which DataSet
            ' namespace and which table class the content belongs to.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TruckDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema is what gets registered in xs. The complex type built above only
            ' refers to it through the fixed attributes.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The byte comparison below only runs when xs already holds schemas for the same
            ' target namespace. Otherwise the schema is added straight away.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds this DataSet's schema and s2 is refilled with each candidate from xs in
                ' turn, so both are compared as serialized bytes rather than as object references.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Several schemas can share one target namespace, so each one in that group is
                    ' checked in turn.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each Write keeps bytes left from a longer earlier
                        ' candidate from joining the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different lengths are skipped without reading a byte. Both
                        ' positions are rewound only when the lengths match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per pass and stops at the end of s1
                            ' or at a differing pair. For two 500-byte streams that differ at byte
                            ' 10, the loop exits with s1.Position at 10, short of 500.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 has been read to its end, the candidate counts as already
                            ' present, and the type is returned without adding a second copy of
                            ' the schema to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The streams are closed on every path out of the comparison, including the
                    ' early Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This point is reached when no matching schema was found, so the DataSet schema is
            ' registered here before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
