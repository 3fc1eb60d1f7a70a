Option Strict Off
Option Explicit On

Partial Public Class dsReports
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccChequeReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeReportRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDebitTotalID As Global.System.Data.DataColumn
        
        Private columnDebitControlID As Global.System.Data.DataColumn
        
        Private columnDebitDetailID1 As Global.System.Data.DataColumn
        
        Private columnDebitDetailID2 As Global.System.Data.DataColumn
        
        Private columnCreditTotalID As Global.System.Data.DataColumn
        
        Private columnCreditControlID As Global.System.Data.DataColumn
        
        Private columnCreditDetailID1 As Global.System.Data.DataColumn
        
        Private columnCreditDetailID2 As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnDocItemRelationID As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnBankBranch As Global.System.Data.DataColumn
        
        Private columnChequeNo As Global.System.Data.DataColumn
        
        Private columnChequeDate As Global.System.Data.DataColumn
        
        Private columnChequeValue As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCashDate As Global.System.Data.DataColumn
        
        Private columnCashDocNumber As Global.System.Data.DataColumn
        
        Private columnCashItemRelationID As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnChequeDatePer As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnCashDocItemID As Global.System.Data.DataColumn
        
        Private columnItemDescription As Global.System.Data.DataColumn
        
        Private columnCashItemDescription As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnProject As Global.System.Data.DataColumn
        
        Private columnTotalCode As Global.System.Data.DataColumn
        
        Private columnControlCode As Global.System.Data.DataColumn
        
        Private columnDetail1Code As Global.System.Data.DataColumn
        
        Private columnDetail2Code As Global.System.Data.DataColumn
        
        Private columnTotalTitle As Global.System.Data.DataColumn
        
        Private columnControlTitle As Global.System.Data.DataColumn
        
        Private columnDetail1Title As Global.System.Data.DataColumn
        
        Private columnDetail2Title As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnCreateDatePer As Global.System.Data.DataColumn
        
        Private columnUpdateDatePer As Global.System.Data.DataColumn
        
        Private columnUpdaterName As Global.System.Data.DataColumn
        
        Private columnPersonTotalID As Global.System.Data.DataColumn
        
        Private columnPersonControlID As Global.System.Data.DataColumn
        
        Private columnPersonDetailID1 As Global.System.Data.DataColumn
        
        Private columnPersonDetailID2 As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnAccFrom As Global.System.Data.DataColumn
        
        Private columnAccTo As Global.System.Data.DataColumn
        
        Private columnReturnDescription As Global.System.Data.DataColumn
        
        Private columnReturnNumber As Global.System.Data.DataColumn
        
        Private columnReturnFlags As Global.System.Data.DataColumn
        
        Private columnReturnIsPermanent As Global.System.Data.DataColumn
        
        Private columnReturnDocItemID As Global.System.Data.DataColumn
        
        Private columnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnReturnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnCashDocHeaderID As Global.System.Data.DataColumn
        
        Private columnCostCenterTitle As Global.System.Data.DataColumn
        
        Private columnProjectTitle As Global.System.Data.DataColumn
        
        Private columnTypeText As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeReportRowChanging As AccChequeReportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeReportRowChanged As AccChequeReportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeReportRowDeleting As AccChequeReportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeReportRowDeleted As AccChequeReportRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ReturnDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ReturnDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocHeaderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CashDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocHeaderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TypeTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeText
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeReportRow
            Get
                Return CType(Me.Rows(index),AccChequeReportRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccChequeReportRow(ByVal row As AccChequeReportRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccChequeReportRow( _
                    ByVal DebitTotalID As Long,  _
                    ByVal DebitControlID As Long,  _
                    ByVal DebitDetailID1 As Long,  _
                    ByVal DebitDetailID2 As Long,  _
                    ByVal CreditTotalID As Long,  _
                    ByVal CreditControlID As Long,  _
                    ByVal CreditDetailID1 As Long,  _
                    ByVal CreditDetailID2 As Long,  _
                    ByVal DocNumber As Long,  _
                    ByVal DocItemRelationID As Integer,  _
                    ByVal BankName As String,  _
                    ByVal BankBranch As String,  _
                    ByVal ChequeNo As Long,  _
                    ByVal ChequeDate As Date,  _
                    ByVal ChequeValue As Decimal,  _
                    ByVal Description As String,  _
                    ByVal Status As Short,  _
                    ByVal CashDate As Date,  _
                    ByVal CashDocNumber As Long,  _
                    ByVal CashItemRelationID As Integer,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal Selected As Boolean,  _
                    ByVal ChequeDatePer As String,  _
                    ByVal BackColor As Integer,  _
                    ByVal ForeColor As Integer,  _
                    ByVal DocItemID As Long,  _
                    ByVal CashDocItemID As Long,  _
                    ByVal ItemDescription As String,  _
                    ByVal CashItemDescription As String,  _
                    ByVal CostCenter As Long,  _
                    ByVal Project As Long,  _
                    ByVal TotalCode As String,  _
                    ByVal ControlCode As String,  _
                    ByVal Detail1Code As String,  _
                    ByVal Detail2Code As String,  _
                    ByVal TotalTitle As String,  _
                    ByVal ControlTitle As String,  _
                    ByVal Detail1Title As String,  _
                    ByVal Detail2Title As String,  _
                    ByVal CreateDate As Date,  _
                    ByVal CreateDatePer As String,  _
                    ByVal UpdateDatePer As String,  _
                    ByVal UpdaterName As String,  _
                    ByVal PersonTotalID As Long,  _
                    ByVal PersonControlID As Long,  _
                    ByVal PersonDetailID1 As Long,  _
                    ByVal PersonDetailID2 As Long,  _
                    ByVal Type As String,  _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal AccFrom As String,  _
                    ByVal AccTo As String,  _
                    ByVal ReturnDescription As String,  _
                    ByVal ReturnNumber As Long,  _
                    ByVal ReturnFlags As Integer,  _
                    ByVal ReturnIsPermanent As Boolean,  _
                    ByVal ReturnDocItemID As Long,  _
                    ByVal DocHeaderID As Long,  _
                    ByVal ReturnDocHeaderID As Long,  _
                    ByVal CashDocHeaderID As Long,  _
                    ByVal CostCenterTitle As String,  _
                    ByVal ProjectTitle As String,  _
                    ByVal TypeText As String) As AccChequeReportRow
            Dim rowAccChequeReportRow As AccChequeReportRow = CType(Me.NewRow,AccChequeReportRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DebitTotalID, DebitControlID, DebitDetailID1, DebitDetailID2, CreditTotalID, CreditControlID, CreditDetailID1, CreditDetailID2, DocNumber, DocItemRelationID, BankName, BankBranch, ChequeNo, ChequeDate, ChequeValue, Description, Status, CashDate, CashDocNumber, CashItemRelationID, UpdateDate, Updater, Selected, ChequeDatePer, BackColor, ForeColor, DocItemID, CashDocItemID, ItemDescription, CashItemDescription, CostCenter, Project, TotalCode, ControlCode, Detail1Code, Detail2Code, TotalTitle, ControlTitle, Detail1Title, Detail2Title, CreateDate, CreateDatePer, UpdateDatePer, UpdaterName, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Type, TotalID, ControlID, DetailID1, DetailID2, AccFrom, AccTo, ReturnDescription, ReturnNumber, ReturnFlags, ReturnIsPermanent, ReturnDocItemID, DocHeaderID, ReturnDocHeaderID, CashDocHeaderID, CostCenterTitle, ProjectTitle, TypeText}
            rowAccChequeReportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeReportRow)
            Return rowAccChequeReportRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccChequeReportRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccChequeReportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeReportDataTable = CType(MyBase.Clone,AccChequeReportDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeReportDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDebitTotalID = MyBase.Columns("DebitTotalID")
            Me.columnDebitControlID = MyBase.Columns("DebitControlID")
            Me.columnDebitDetailID1 = MyBase.Columns("DebitDetailID1")
            Me.columnDebitDetailID2 = MyBase.Columns("DebitDetailID2")
            Me.columnCreditTotalID = MyBase.Columns("CreditTotalID")
            Me.columnCreditControlID = MyBase.Columns("CreditControlID")
            Me.columnCreditDetailID1 = MyBase.Columns("CreditDetailID1")
            Me.columnCreditDetailID2 = MyBase.Columns("CreditDetailID2")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankBranch = MyBase.Columns("BankBranch")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCashDate = MyBase.Columns("CashDate")
            Me.columnCashDocNumber = MyBase.Columns("CashDocNumber")
            Me.columnCashItemRelationID = MyBase.Columns("CashItemRelationID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnChequeDatePer = MyBase.Columns("ChequeDatePer")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnCashDocItemID = MyBase.Columns("CashDocItemID")
            Me.columnItemDescription = MyBase.Columns("ItemDescription")
            Me.columnCashItemDescription = MyBase.Columns("CashItemDescription")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnTotalCode = MyBase.Columns("TotalCode")
            Me.columnControlCode = MyBase.Columns("ControlCode")
            Me.columnDetail1Code = MyBase.Columns("Detail1Code")
            Me.columnDetail2Code = MyBase.Columns("Detail2Code")
            Me.columnTotalTitle = MyBase.Columns("TotalTitle")
            Me.columnControlTitle = MyBase.Columns("ControlTitle")
            Me.columnDetail1Title = MyBase.Columns("Detail1Title")
            Me.columnDetail2Title = MyBase.Columns("Detail2Title")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnCreateDatePer = MyBase.Columns("CreateDatePer")
            Me.columnUpdateDatePer = MyBase.Columns("UpdateDatePer")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnType = MyBase.Columns("Type")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnAccFrom = MyBase.Columns("AccFrom")
            Me.columnAccTo = MyBase.Columns("AccTo")
            Me.columnReturnDescription = MyBase.Columns("ReturnDescription")
            Me.columnReturnNumber = MyBase.Columns("ReturnNumber")
            Me.columnReturnFlags = MyBase.Columns("ReturnFlags")
            Me.columnReturnIsPermanent = MyBase.Columns("ReturnIsPermanent")
            Me.columnReturnDocItemID = MyBase.Columns("ReturnDocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnReturnDocHeaderID = MyBase.Columns("ReturnDocHeaderID")
            Me.columnCashDocHeaderID = MyBase.Columns("CashDocHeaderID")
            Me.columnCostCenterTitle = MyBase.Columns("CostCenterTitle")
            Me.columnProjectTitle = MyBase.Columns("ProjectTitle")
            Me.columnTypeText = MyBase.Columns("TypeText")
        End Sub
        
    End Class
    
End Class
