Option Strict Off
Option Explicit On

Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DailyCreditDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyCreditRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnLatDate As Global.System.Data.DataColumn
        
        Private columnPerDate As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnCash As Global.System.Data.DataColumn
        
        Private columnBank As Global.System.Data.DataColumn
        
        Private columnChequeIn As Global.System.Data.DataColumn
        
        Private columnChequeCash As Global.System.Data.DataColumn
        
        Private columnSales As Global.System.Data.DataColumn
        
        Private columnOtherIncoms As Global.System.Data.DataColumn
        
        Private columnIncoms As Global.System.Data.DataColumn
        
        Private columnChequeOut As Global.System.Data.DataColumn
        
        Private columnBuys As Global.System.Data.DataColumn
        
        Private columnOtherOutcoms As Global.System.Data.DataColumn
        
        Private columnOutcoms As Global.System.Data.DataColumn
        
        Private columnRemainder As Global.System.Data.DataColumn
        
        Private columnRemainderSum As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnChequeInCount As Global.System.Data.DataColumn
        
        Private columnChequeCashCount As Global.System.Data.DataColumn
        
        Private columnChequeOutCount As Global.System.Data.DataColumn
        
        Private columnPishPardakht As Global.System.Data.DataColumn
        
        Private columnPishDaryaft As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "DailyCredit"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LatDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PerDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeCashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeCash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OtherIncomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherIncoms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IncomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncoms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BuysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuys
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OtherOutcomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherOutcoms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutcomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutcoms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RemainderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RemainderSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainderSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeInCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeInCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeCashCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeCashCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChequeOutCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOutCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PishPardakhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPishPardakht
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PishDaryaftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPishDaryaft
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyCreditRow
            Get
                Return CType(Me.Rows(index),DailyCreditRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DailyCreditRowChanging As DailyCreditRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DailyCreditRowChanged As DailyCreditRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DailyCreditRowDeleting As DailyCreditRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DailyCreditRowDeleted As DailyCreditRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDailyCreditRow(ByVal row As DailyCreditRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDailyCreditRow(ByVal LatDate As Date, ByVal PerDate As String, ByVal Description As String, ByVal Cash As Decimal, ByVal Bank As Decimal, ByVal ChequeIn As Decimal, ByVal ChequeCash As Decimal, ByVal Sales As Decimal, ByVal OtherIncoms As Decimal, ByVal Incoms As Decimal, ByVal ChequeOut As Decimal, ByVal Buys As Decimal, ByVal OtherOutcoms As Decimal, ByVal Outcoms As Decimal, ByVal Remainder As Decimal, ByVal RemainderSum As Decimal, ByVal Selected As Boolean, ByVal ChequeInCount As Integer, ByVal ChequeCashCount As Integer, ByVal ChequeOutCount As Integer, ByVal PishPardakht As Decimal, ByVal PishDaryaft As Decimal) As DailyCreditRow
            Dim rowDailyCreditRow As DailyCreditRow = CType(Me.NewRow,DailyCreditRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LatDate, PerDate, Description, Cash, Bank, ChequeIn, ChequeCash, Sales, OtherIncoms, Incoms, ChequeOut, Buys, OtherOutcoms, Outcoms, Remainder, RemainderSum, Selected, ChequeInCount, ChequeCashCount, ChequeOutCount, PishPardakht, PishDaryaft}
            rowDailyCreditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyCreditRow)
            Return rowDailyCreditRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDailyCreditRow(ByVal LatDate As Date, ByVal PerDate As String, ByVal Description As String, ByVal Cash As Decimal, ByVal Bank As Decimal, ByVal ChequeIn As Decimal, ByVal ChequeCash As Decimal, ByVal Sales As Decimal, ByVal OtherIncoms As Decimal, ByVal ChequeOut As Decimal, ByVal Buys As Decimal, ByVal OtherOutcoms As Decimal, ByVal RemainderSum As Decimal, ByVal Selected As Boolean, ByVal ChequeInCount As Integer, ByVal ChequeCashCount As Integer, ByVal ChequeOutCount As Integer, ByVal PishPardakht As Decimal, ByVal PishDaryaft As Decimal) As DailyCreditRow
            Dim rowDailyCreditRow As DailyCreditRow = CType(Me.NewRow,DailyCreditRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LatDate, PerDate, Description, Cash, Bank, ChequeIn, ChequeCash, Sales, OtherIncoms, Nothing, ChequeOut, Buys, OtherOutcoms, Nothing, Nothing, RemainderSum, Selected, ChequeInCount, ChequeCashCount, ChequeOutCount, PishPardakht, PishDaryaft}
            rowDailyCreditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyCreditRow)
            Return rowDailyCreditRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As DailyCreditRow
            Return CType(Me.Rows.Find(New Object() {ID}),DailyCreditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyCreditDataTable = CType(MyBase.Clone,DailyCreditDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyCreditDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnLatDate = MyBase.Columns("LatDate")
            Me.columnPerDate = MyBase.Columns("PerDate")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCash = MyBase.Columns("Cash")
            Me.columnBank = MyBase.Columns("Bank")
            Me.columnChequeIn = MyBase.Columns("ChequeIn")
            Me.columnChequeCash = MyBase.Columns("ChequeCash")
            Me.columnSales = MyBase.Columns("Sales")
            Me.columnOtherIncoms = MyBase.Columns("OtherIncoms")
            Me.columnIncoms = MyBase.Columns("Incoms")
            Me.columnChequeOut = MyBase.Columns("ChequeOut")
            Me.columnBuys = MyBase.Columns("Buys")
            Me.columnOtherOutcoms = MyBase.Columns("OtherOutcoms")
            Me.columnOutcoms = MyBase.Columns("Outcoms")
            Me.columnRemainder = MyBase.Columns("Remainder")
            Me.columnRemainderSum = MyBase.Columns("RemainderSum")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnChequeInCount = MyBase.Columns("ChequeInCount")
            Me.columnChequeCashCount = MyBase.Columns("ChequeCashCount")
            Me.columnChequeOutCount = MyBase.Columns("ChequeOutCount")
            Me.columnPishPardakht = MyBase.Columns("PishPardakht")
            Me.columnPishDaryaft = MyBase.Columns("PishDaryaft")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnLatDate = New Global.System.Data.DataColumn("LatDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatDate)
            Me.columnPerDate = New Global.System.Data.DataColumn("PerDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerDate)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCash = New Global.System.Data.DataColumn("Cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCash)
            Me.columnBank = New Global.System.Data.DataColumn("Bank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBank)
            Me.columnChequeIn = New Global.System.Data.DataColumn("ChequeIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeIn)
            Me.columnChequeCash = New Global.System.Data.DataColumn("ChequeCash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeCash)
            Me.columnSales = New Global.System.Data.DataColumn("Sales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales)
            Me.columnOtherIncoms = New Global.System.Data.DataColumn("OtherIncoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherIncoms)
            Me.columnIncoms = New Global.System.Data.DataColumn("Incoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncoms)
            Me.columnChequeOut = New Global.System.Data.DataColumn("ChequeOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOut)
            Me.columnBuys = New Global.System.Data.DataColumn("Buys", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuys)
            Me.columnOtherOutcoms = New Global.System.Data.DataColumn("OtherOutcoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherOutcoms)
            Me.columnOutcoms = New Global.System.Data.DataColumn("Outcoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutcoms)
            Me.columnRemainder = New Global.System.Data.DataColumn("Remainder", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainder)
            Me.columnRemainderSum = New Global.System.Data.DataColumn("RemainderSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainderSum)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnChequeInCount = New Global.System.Data.DataColumn("ChequeInCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeInCount)
            Me.columnChequeCashCount = New Global.System.Data.DataColumn("ChequeCashCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeCashCount)
            Me.columnChequeOutCount = New Global.System.Data.DataColumn("ChequeOutCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOutCount)
            Me.columnPishPardakht = New Global.System.Data.DataColumn("PishPardakht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPishPardakht)
            Me.columnPishDaryaft = New Global.System.Data.DataColumn("PishDaryaft", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPishDaryaft)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnDescription.MaxLength = 200
            Me.columnCash.DefaultValue = CType(0,Decimal)
            Me.columnBank.DefaultValue = CType(0,Decimal)
            Me.columnChequeIn.DefaultValue = CType(0,Decimal)
            Me.columnChequeCash.DefaultValue = CType(0,Decimal)
            Me.columnSales.DefaultValue = CType(0,Decimal)
            Me.columnOtherIncoms.DefaultValue = CType(0,Decimal)
            Me.columnIncoms.ReadOnly = true
            Me.columnIncoms.DefaultValue = CType(0,Decimal)
            Me.columnChequeOut.DefaultValue = CType(0,Decimal)
            Me.columnBuys.DefaultValue = CType(0,Decimal)
            Me.columnOtherOutcoms.DefaultValue = CType(0,Decimal)
            Me.columnOutcoms.ReadOnly = true
            Me.columnOutcoms.DefaultValue = CType(0,Decimal)
            Me.columnRemainder.ReadOnly = true
            Me.columnRemainder.Caption = "OrderRouz"
            Me.columnRemainder.DefaultValue = CType(0,Decimal)
            Me.columnRemainderSum.Caption = "OrderRouz"
            Me.columnRemainderSum.DefaultValue = CType(0,Decimal)
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnPishPardakht.DefaultValue = CType(0,Decimal)
            Me.columnPishDaryaft.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDailyCreditRow() As DailyCreditRow
            Return CType(Me.NewRow,DailyCreditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyCreditRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyCreditRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitExpressions()
            Me.IncomsColumn.Expression = "Cash+Bank+ChequeIn+ChequeCash+PishDaryaft+Sales+OtherIncoms"
            Me.OutcomsColumn.Expression = "ChequeOut+PishPardakht+Buys+OtherOutcoms"
            Me.RemainderColumn.Expression = "Incoms-Outcoms"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DailyCreditRowChanged(Me, New DailyCreditRowChangeEvent(CType(e.Row,DailyCreditRow), e.Action))
        End Sub
        
    End Class
    
End Class
