Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DebitCreditPersonsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DebitCreditPersonsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnTitleNoSpace As Global.System.Data.DataColumn
        
        Private columnDebit As Global.System.Data.DataColumn
        
        Private columnChequeIn As Global.System.Data.DataColumn
        
        Private columnChequeOut As Global.System.Data.DataColumn
        
        Private columnOrderSellMah As Global.System.Data.DataColumn
        
        Private columnOrderSellRouz As Global.System.Data.DataColumn
        
        Private columnOrderSellNaghdi As Global.System.Data.DataColumn
        
        Private columnOrderSellVarizi As Global.System.Data.DataColumn
        
        Private columnOrderSellVaznPool As Global.System.Data.DataColumn
        
        Private columnOrderSellNamoshakhas As Global.System.Data.DataColumn
        
        Private columnOrderSellHavaleh As Global.System.Data.DataColumn
        
        Private columnOrderBuyMah As Global.System.Data.DataColumn
        
        Private columnOrderBuyRouz As Global.System.Data.DataColumn
        
        Private columnOrderBuyNaghdi As Global.System.Data.DataColumn
        
        Private columnOrderBuyVarizi As Global.System.Data.DataColumn
        
        Private columnOrderBuyVaznPool As Global.System.Data.DataColumn
        
        Private columnOrderBuyNamoshakhas As Global.System.Data.DataColumn
        
        Private columnOrderBuyHavaleh As Global.System.Data.DataColumn
        
        Private columnFactorModdat As Global.System.Data.DataColumn
        
        Private columnDebitNow As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnSumFactor As Global.System.Data.DataColumn
        
        Private columnSumPishPardakhtDebit As Global.System.Data.DataColumn
        
        Private columnSumPishPardakhtCredit As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnTotalSarresid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDebitCreditPersonsRow( _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Flags As Short,  _
                    ByVal Code As String,  _
                    ByVal Title As String,  _
                    ByVal TitleNoSpace As String,  _
                    ByVal Debit As Decimal,  _
                    ByVal ChequeIn As Decimal,  _
                    ByVal ChequeOut As Decimal,  _
                    ByVal OrderSellMah As Decimal,  _
                    ByVal OrderSellRouz As Decimal,  _
                    ByVal OrderSellNaghdi As Decimal,  _
                    ByVal OrderSellVarizi As Decimal,  _
                    ByVal OrderSellVaznPool As Decimal,  _
                    ByVal OrderSellNamoshakhas As Decimal,  _
                    ByVal OrderSellHavaleh As Decimal,  _
                    ByVal OrderBuyMah As Decimal,  _
                    ByVal OrderBuyRouz As Decimal,  _
                    ByVal OrderBuyNaghdi As Decimal,  _
                    ByVal OrderBuyVarizi As Decimal,  _
                    ByVal OrderBuyVaznPool As Decimal,  _
                    ByVal OrderBuyNamoshakhas As Decimal,  _
                    ByVal OrderBuyHavaleh As Decimal,  _
                    ByVal FactorModdat As Decimal,  _
                    ByVal DebitNow As Decimal,  _
                    ByVal Selected As Boolean,  _
                    ByVal Tel As String,  _
                    ByVal SumFactor As Decimal,  _
                    ByVal SumPishPardakhtDebit As Decimal,  _
                    ByVal SumPishPardakhtCredit As Decimal,  _
                    ByVal Description As String,  _
                    ByVal TotalSarresid As Decimal) As DebitCreditPersonsRow
            Dim rowDebitCreditPersonsRow As DebitCreditPersonsRow = CType(Me.NewRow,DebitCreditPersonsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Flags, Code, Title, TitleNoSpace, Debit, ChequeIn, ChequeOut, OrderSellMah, OrderSellRouz, OrderSellNaghdi, OrderSellVarizi, OrderSellVaznPool, OrderSellNamoshakhas, OrderSellHavaleh, OrderBuyMah, OrderBuyRouz, OrderBuyNaghdi, OrderBuyVarizi, OrderBuyVaznPool, OrderBuyNamoshakhas, OrderBuyHavaleh, FactorModdat, DebitNow, Selected, Tel, SumFactor, SumPishPardakhtDebit, SumPishPardakhtCredit, Description, TotalSarresid}
            rowDebitCreditPersonsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDebitCreditPersonsRow)
            Return rowDebitCreditPersonsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDebitCreditPersonsRow( _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Flags As Short,  _
                    ByVal Code As String,  _
                    ByVal Title As String,  _
                    ByVal TitleNoSpace As String,  _
                    ByVal Debit As Decimal,  _
                    ByVal ChequeIn As Decimal,  _
                    ByVal ChequeOut As Decimal,  _
                    ByVal OrderSellMah As Decimal,  _
                    ByVal OrderSellRouz As Decimal,  _
                    ByVal OrderSellNaghdi As Decimal,  _
                    ByVal OrderSellVarizi As Decimal,  _
                    ByVal OrderSellVaznPool As Decimal,  _
                    ByVal OrderSellNamoshakhas As Decimal,  _
                    ByVal OrderSellHavaleh As Decimal,  _
                    ByVal OrderBuyMah As Decimal,  _
                    ByVal OrderBuyRouz As Decimal,  _
                    ByVal OrderBuyNaghdi As Decimal,  _
                    ByVal OrderBuyVarizi As Decimal,  _
                    ByVal OrderBuyVaznPool As Decimal,  _
                    ByVal OrderBuyNamoshakhas As Decimal,  _
                    ByVal OrderBuyHavaleh As Decimal,  _
                    ByVal FactorModdat As Decimal,  _
                    ByVal DebitNow As Decimal,  _
                    ByVal Selected As Boolean,  _
                    ByVal Tel As String,  _
                    ByVal SumFactor As Decimal,  _
                    ByVal SumPishPardakhtDebit As Decimal,  _
                    ByVal SumPishPardakhtCredit As Decimal,  _
                    ByVal Description As String) As DebitCreditPersonsRow
            Dim rowDebitCreditPersonsRow As DebitCreditPersonsRow = CType(Me.NewRow,DebitCreditPersonsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Flags, Code, Title, TitleNoSpace, Debit, ChequeIn, ChequeOut, OrderSellMah, OrderSellRouz, OrderSellNaghdi, OrderSellVarizi, OrderSellVaznPool, OrderSellNamoshakhas, OrderSellHavaleh, OrderBuyMah, OrderBuyRouz, OrderBuyNaghdi, OrderBuyVarizi, OrderBuyVaznPool, OrderBuyNamoshakhas, OrderBuyHavaleh, FactorModdat, DebitNow, Selected, Tel, SumFactor, SumPishPardakhtDebit, SumPishPardakhtCredit, Description, Nothing}
            rowDebitCreditPersonsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDebitCreditPersonsRow)
            Return rowDebitCreditPersonsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DebitCreditPersonsDataTable = CType(MyBase.Clone,DebitCreditPersonsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DebitCreditPersonsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnChequeIn = MyBase.Columns("ChequeIn")
            Me.columnChequeOut = MyBase.Columns("ChequeOut")
            Me.columnOrderSellMah = MyBase.Columns("OrderSellMah")
            Me.columnOrderSellRouz = MyBase.Columns("OrderSellRouz")
            Me.columnOrderSellNaghdi = MyBase.Columns("OrderSellNaghdi")
            Me.columnOrderSellVarizi = MyBase.Columns("OrderSellVarizi")
            Me.columnOrderSellVaznPool = MyBase.Columns("OrderSellVaznPool")
            Me.columnOrderSellNamoshakhas = MyBase.Columns("OrderSellNamoshakhas")
            Me.columnOrderSellHavaleh = MyBase.Columns("OrderSellHavaleh")
            Me.columnOrderBuyMah = MyBase.Columns("OrderBuyMah")
            Me.columnOrderBuyRouz = MyBase.Columns("OrderBuyRouz")
            Me.columnOrderBuyNaghdi = MyBase.Columns("OrderBuyNaghdi")
            Me.columnOrderBuyVarizi = MyBase.Columns("OrderBuyVarizi")
            Me.columnOrderBuyVaznPool = MyBase.Columns("OrderBuyVaznPool")
            Me.columnOrderBuyNamoshakhas = MyBase.Columns("OrderBuyNamoshakhas")
            Me.columnOrderBuyHavaleh = MyBase.Columns("OrderBuyHavaleh")
            Me.columnFactorModdat = MyBase.Columns("FactorModdat")
            Me.columnDebitNow = MyBase.Columns("DebitNow")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnSumFactor = MyBase.Columns("SumFactor")
            Me.columnSumPishPardakhtDebit = MyBase.Columns("SumPishPardakhtDebit")
            Me.columnSumPishPardakhtCredit = MyBase.Columns("SumPishPardakhtCredit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTotalSarresid = MyBase.Columns("TotalSarresid")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnChequeIn = New Global.System.Data.DataColumn("ChequeIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeIn)
            Me.columnChequeOut = New Global.System.Data.DataColumn("ChequeOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOut)
            Me.columnOrderSellMah = New Global.System.Data.DataColumn("OrderSellMah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellMah)
            Me.columnOrderSellRouz = New Global.System.Data.DataColumn("OrderSellRouz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellRouz)
            Me.columnOrderSellNaghdi = New Global.System.Data.DataColumn("OrderSellNaghdi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellNaghdi)
            Me.columnOrderSellVarizi = New Global.System.Data.DataColumn("OrderSellVarizi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellVarizi)
            Me.columnOrderSellVaznPool = New Global.System.Data.DataColumn("OrderSellVaznPool", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellVaznPool)
            Me.columnOrderSellNamoshakhas = New Global.System.Data.DataColumn("OrderSellNamoshakhas", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellNamoshakhas)
            Me.columnOrderSellHavaleh = New Global.System.Data.DataColumn("OrderSellHavaleh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellHavaleh)
            Me.columnOrderBuyMah = New Global.System.Data.DataColumn("OrderBuyMah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyMah)
            Me.columnOrderBuyRouz = New Global.System.Data.DataColumn("OrderBuyRouz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyRouz)
            Me.columnOrderBuyNaghdi = New Global.System.Data.DataColumn("OrderBuyNaghdi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyNaghdi)
            Me.columnOrderBuyVarizi = New Global.System.Data.DataColumn("OrderBuyVarizi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyVarizi)
            Me.columnOrderBuyVaznPool = New Global.System.Data.DataColumn("OrderBuyVaznPool", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyVaznPool)
            Me.columnOrderBuyNamoshakhas = New Global.System.Data.DataColumn("OrderBuyNamoshakhas", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyNamoshakhas)
            Me.columnOrderBuyHavaleh = New Global.System.Data.DataColumn("OrderBuyHavaleh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyHavaleh)
            Me.columnFactorModdat = New Global.System.Data.DataColumn("FactorModdat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorModdat)
            Me.columnDebitNow = New Global.System.Data.DataColumn("DebitNow", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitNow)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnSumFactor = New Global.System.Data.DataColumn("SumFactor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumFactor)
            Me.columnSumPishPardakhtDebit = New Global.System.Data.DataColumn("SumPishPardakhtDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPishPardakhtDebit)
            Me.columnSumPishPardakhtCredit = New Global.System.Data.DataColumn("SumPishPardakhtCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPishPardakhtCredit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTotalSarresid = New Global.System.Data.DataColumn("TotalSarresid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSarresid)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = false
            Me.columnOrderSellMah.Caption = "OrderMah"
            Me.columnOrderSellRouz.Caption = "OrderRouz"
            Me.columnOrderBuyMah.Caption = "OrderMah"
            Me.columnOrderBuyRouz.Caption = "OrderRouz"
            Me.columnOrderBuyNaghdi.Caption = "OrderNaghdi"
            Me.columnOrderBuyVarizi.Caption = "OrderVarizi"
            Me.columnOrderBuyVaznPool.Caption = "OrderVaznPool"
            Me.columnOrderBuyNamoshakhas.Caption = "OrderNamoshakhas"
            Me.columnOrderBuyHavaleh.Caption = "OrderHavaleh"
            Me.columnSelected.DefaultValue = false
            Me.columnTotalSarresid.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewDebitCreditPersonsRow() As DebitCreditPersonsRow
            Return CType(Me.NewRow,DebitCreditPersonsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DebitCreditPersonsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DebitCreditPersonsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.TotalSarresidColumn.Expression = "SumFactor+SumPishPardakhtDebit-SumPishPardakhtCredit"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DebitCreditPersonsRowChangedEvent) Is Nothing) Then
                RaiseEvent DebitCreditPersonsRowChanged(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row,DebitCreditPersonsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DebitCreditPersonsRowChangingEvent) Is Nothing) Then
                RaiseEvent DebitCreditPersonsRowChanging(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row,DebitCreditPersonsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DebitCreditPersonsRowDeletedEvent) Is Nothing) Then
                RaiseEvent DebitCreditPersonsRowDeleted(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row,DebitCreditPersonsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DebitCreditPersonsRowDeletingEvent) Is Nothing) Then
                RaiseEvent DebitCreditPersonsRowDeleting(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row,DebitCreditPersonsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveDebitCreditPersonsRow(ByVal row As DebitCreditPersonsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTemp = New dsTemp()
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
            attribute2.FixedValue = "DebitCreditPersonsDataTable"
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
    Partial Public Class ChequeInValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChequeInValuesRow)
        
        Private columnDebit As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ChequeInValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChequeInValuesRow
            Get
                Return CType(Me.Rows(index),ChequeInValuesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ChequeInValuesRowChanging As ChequeInValuesRowChangeEventHandler
        
    End Class
    
End Class
