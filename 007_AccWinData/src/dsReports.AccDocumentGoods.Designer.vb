Option Strict Off
Option Explicit On

Partial Public Class dsReports
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccDocumentGoodsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocumentGoodsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CreditPrevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditPrev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DebitPrevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitPrev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Detail2TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail2Title
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TempNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TempDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Detail1TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail1Title
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ControlTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TotalTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RemainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ItemIDsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemIDs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CreditMilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditMil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DebitMilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitMil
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocumentGoodsRow
            Get
                Return CType(Me.Rows(index),AccDocumentGoodsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocumentGoodsRowChanging As AccDocumentGoodsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocumentGoodsRowChanged As AccDocumentGoodsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocumentGoodsRowDeleting As AccDocumentGoodsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocumentGoodsRowDeleted As AccDocumentGoodsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccDocumentGoodsRow(ByVal row As AccDocumentGoodsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccDocumentGoodsRow( _
                    ByVal ID As Long,  _
                    ByVal Number As Long,  _
                    ByVal UserNumber As Long,  _
                    ByVal DocDate As Date,  _
                    ByVal Flags As Integer,  _
                    ByVal IsPermanent As Boolean,  _
                    ByVal ItemID As Long,  _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Credit As Decimal,  _
                    ByVal Debit As Decimal,  _
                    ByVal Description As String,  _
                    ByVal EndDate As Date,  _
                    ByVal EndDatePer As String,  _
                    ByVal DocDatePer As String,  _
                    ByVal TotalCode As String,  _
                    ByVal ControlCode As String,  _
                    ByVal DetailCode1 As String,  _
                    ByVal DetailCode2 As String,  _
                    ByVal AccTitle As String,  _
                    ByVal BackColor As Integer,  _
                    ByVal ForeColor As Integer,  _
                    ByVal Selected As Boolean,  _
                    ByVal RelationID As Long,  _
                    ByVal ShowOrder As Integer,  _
                    ByVal FactorNum As Integer,  _
                    ByVal Confirmed As Long,  _
                    ByVal IsDebit As Boolean,  _
                    ByVal SysName As String,  _
                    ByVal Code As String,  _
                    ByVal CreditPrev As Decimal,  _
                    ByVal DebitPrev As Decimal,  _
                    ByVal CostCenter As Long,  _
                    ByVal Project As Long,  _
                    ByVal Detail2Title As String,  _
                    ByVal TempNumber As Long,  _
                    ByVal TempDate As Date,  _
                    ByVal Detail1Title As String,  _
                    ByVal ControlTitle As String,  _
                    ByVal TotalTitle As String,  _
                    ByVal Remain As Decimal,  _
                    ByVal ItemIDs As String,  _
                    ByVal CreditMil As Decimal,  _
                    ByVal DebitMil As Decimal) As AccDocumentGoodsRow
            Dim rowAccDocumentGoodsRow As AccDocumentGoodsRow = CType(Me.NewRow,AccDocumentGoodsRow)
            Dim columnValuesArray() As Object = New Object() {ID, Number, UserNumber, DocDate, Flags, IsPermanent, ItemID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, EndDate, EndDatePer, DocDatePer, TotalCode, ControlCode, DetailCode1, DetailCode2, AccTitle, BackColor, ForeColor, Selected, RelationID, ShowOrder, FactorNum, Confirmed, IsDebit, SysName, Code, CreditPrev, DebitPrev, CostCenter, Project, Detail2Title, TempNumber, TempDate, Detail1Title, ControlTitle, TotalTitle, Remain, ItemIDs, CreditMil, DebitMil}
            rowAccDocumentGoodsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocumentGoodsRow)
            Return rowAccDocumentGoodsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccDocumentGoodsRow( _
                    ByVal ID As Long,  _
                    ByVal Number As Long,  _
                    ByVal UserNumber As Long,  _
                    ByVal DocDate As Date,  _
                    ByVal Flags As Integer,  _
                    ByVal IsPermanent As Boolean,  _
                    ByVal ItemID As Long,  _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Credit As Decimal,  _
                    ByVal Debit As Decimal,  _
                    ByVal Description As String,  _
                    ByVal EndDate As Date,  _
                    ByVal EndDatePer As String,  _
                    ByVal DocDatePer As String,  _
                    ByVal TotalCode As String,  _
                    ByVal ControlCode As String,  _
                    ByVal DetailCode1 As String,  _
                    ByVal DetailCode2 As String,  _
                    ByVal AccTitle As String,  _
                    ByVal BackColor As Integer,  _
                    ByVal ForeColor As Integer,  _
                    ByVal Selected As Boolean,  _
                    ByVal RelationID As Long,  _
                    ByVal ShowOrder As Integer,  _
                    ByVal FactorNum As Integer,  _
                    ByVal Confirmed As Long,  _
                    ByVal SysName As String,  _
                    ByVal CreditPrev As Decimal,  _
                    ByVal DebitPrev As Decimal,  _
                    ByVal CostCenter As Long,  _
                    ByVal Project As Long,  _
                    ByVal Detail2Title As String,  _
                    ByVal TempNumber As Long,  _
                    ByVal TempDate As Date,  _
                    ByVal Detail1Title As String,  _
                    ByVal ControlTitle As String,  _
                    ByVal TotalTitle As String,  _
                    ByVal Remain As Decimal,  _
                    ByVal ItemIDs As String) As AccDocumentGoodsRow
            Dim rowAccDocumentGoodsRow As AccDocumentGoodsRow = CType(Me.NewRow,AccDocumentGoodsRow)
            Dim columnValuesArray() As Object = New Object() {ID, Number, UserNumber, DocDate, Flags, IsPermanent, ItemID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, EndDate, EndDatePer, DocDatePer, TotalCode, ControlCode, DetailCode1, DetailCode2, AccTitle, BackColor, ForeColor, Selected, RelationID, ShowOrder, FactorNum, Confirmed, Nothing, SysName, Nothing, CreditPrev, DebitPrev, CostCenter, Project, Detail2Title, TempNumber, TempDate, Detail1Title, ControlTitle, TotalTitle, Remain, ItemIDs, Nothing, Nothing}
            rowAccDocumentGoodsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocumentGoodsRow)
            Return rowAccDocumentGoodsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocumentGoodsDataTable = CType(MyBase.Clone,AccDocumentGoodsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocumentGoodsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnEndDatePer = MyBase.Columns("EndDatePer")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnTotalCode = MyBase.Columns("TotalCode")
            Me.columnControlCode = MyBase.Columns("ControlCode")
            Me.columnDetailCode1 = MyBase.Columns("DetailCode1")
            Me.columnDetailCode2 = MyBase.Columns("DetailCode2")
            Me.columnAccTitle = MyBase.Columns("AccTitle")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnRelationID = MyBase.Columns("RelationID")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
            Me.columnFactorNum = MyBase.Columns("FactorNum")
            Me.columnConfirmed = MyBase.Columns("Confirmed")
            Me.columnIsDebit = MyBase.Columns("IsDebit")
            Me.columnSysName = MyBase.Columns("SysName")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnCreditPrev = MyBase.Columns("CreditPrev")
            Me.columnDebitPrev = MyBase.Columns("DebitPrev")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnDetail2Title = MyBase.Columns("Detail2Title")
            Me.columnTempNumber = MyBase.Columns("TempNumber")
            Me.columnTempDate = MyBase.Columns("TempDate")
            Me.columnDetail1Title = MyBase.Columns("Detail1Title")
            Me.columnControlTitle = MyBase.Columns("ControlTitle")
            Me.columnTotalTitle = MyBase.Columns("TotalTitle")
            Me.columnRemain = MyBase.Columns("Remain")
            Me.columnItemIDs = MyBase.Columns("ItemIDs")
            Me.columnCreditMil = MyBase.Columns("CreditMil")
            Me.columnDebitMil = MyBase.Columns("DebitMil")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnEndDatePer = New Global.System.Data.DataColumn("EndDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDatePer)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnTotalCode = New Global.System.Data.DataColumn("TotalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCode)
            Me.columnControlCode = New Global.System.Data.DataColumn("ControlCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlCode)
            Me.columnDetailCode1 = New Global.System.Data.DataColumn("DetailCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailCode1)
            Me.columnDetailCode2 = New Global.System.Data.DataColumn("DetailCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailCode2)
            Me.columnAccTitle = New Global.System.Data.DataColumn("AccTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccTitle)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnRelationID = New Global.System.Data.DataColumn("RelationID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationID)
            Me.columnShowOrder = New Global.System.Data.DataColumn("ShowOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowOrder)
            Me.columnFactorNum = New Global.System.Data.DataColumn("FactorNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorNum)
            Me.columnConfirmed = New Global.System.Data.DataColumn("Confirmed", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmed)
            Me.columnIsDebit = New Global.System.Data.DataColumn("IsDebit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDebit)
            Me.columnSysName = New Global.System.Data.DataColumn("SysName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSysName)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnCreditPrev = New Global.System.Data.DataColumn("CreditPrev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditPrev)
            Me.columnDebitPrev = New Global.System.Data.DataColumn("DebitPrev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitPrev)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnDetail2Title = New Global.System.Data.DataColumn("Detail2Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetail2Title)
            Me.columnTempNumber = New Global.System.Data.DataColumn("TempNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempNumber)
            Me.columnTempDate = New Global.System.Data.DataColumn("TempDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempDate)
            Me.columnDetail1Title = New Global.System.Data.DataColumn("Detail1Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetail1Title)
            Me.columnControlTitle = New Global.System.Data.DataColumn("ControlTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlTitle)
            Me.columnTotalTitle = New Global.System.Data.DataColumn("TotalTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTitle)
            Me.columnRemain = New Global.System.Data.DataColumn("Remain", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemain)
            Me.columnItemIDs = New Global.System.Data.DataColumn("ItemIDs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemIDs)
            Me.columnCreditMil = New Global.System.Data.DataColumn("CreditMil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditMil)
            Me.columnDebitMil = New Global.System.Data.DataColumn("DebitMil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitMil)
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnCredit.DefaultValue = CType(0,Decimal)
            Me.columnDebit.DefaultValue = CType(0,Decimal)
            Me.columnTotalCode.DefaultValue = ""
            Me.columnControlCode.DefaultValue = ""
            Me.columnDetailCode1.DefaultValue = ""
            Me.columnDetailCode2.DefaultValue = ""
            Me.columnConfirmed.DefaultValue = CType(0,Long)
            Me.columnIsDebit.ReadOnly = true
            Me.columnCode.ReadOnly = true
            Me.columnCreditPrev.Caption = "Credit"
            Me.columnCreditPrev.DefaultValue = CType(0,Decimal)
            Me.columnDebitPrev.Caption = "Debit"
            Me.columnDebitPrev.DefaultValue = CType(0,Decimal)
            Me.columnCostCenter.DefaultValue = CType(0,Long)
            Me.columnProject.DefaultValue = CType(0,Long)
            Me.columnDetail2Title.DefaultValue = ""
            Me.columnDetail2Title.MaxLength = 1000
            Me.columnTempNumber.DefaultValue = CType(0,Long)
            Me.columnDetail1Title.DefaultValue = ""
            Me.columnDetail1Title.MaxLength = 1000
            Me.columnControlTitle.DefaultValue = ""
            Me.columnControlTitle.MaxLength = 100
            Me.columnTotalTitle.DefaultValue = ""
            Me.columnTotalTitle.MaxLength = 500
            Me.columnRemain.DefaultValue = CType(0,Decimal)
            Me.columnItemIDs.DefaultValue = "-1"
            Me.columnCreditMil.ReadOnly = true
            Me.columnCreditMil.Caption = "Credit"
            Me.columnCreditMil.DefaultValue = CType(0,Decimal)
            Me.columnDebitMil.ReadOnly = true
            Me.columnDebitMil.Caption = "Debit"
            Me.columnDebitMil.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccDocumentGoodsRow() As AccDocumentGoodsRow
            Return CType(Me.NewRow,AccDocumentGoodsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocumentGoodsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocumentGoodsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.IsDebitColumn.Expression = "Debit>0"
            Me.CodeColumn.Expression = "TRIM(TotalCode)+iif(ISNULL(ControlCode,'')='' OR ControlCode='""""','','-'+TRIM"& _ 
                "(ControlCode)+iif(ISNULL(DetailCode1,'')='' OR DetailCode1='""""','','-'+TRIM("& _ 
                "DetailCode1)+iif(ISNULL(DetailCode2,'')='' OR TRIM(DetailCode2)='""""','','-'+De"& _ 
                "tailCode2)))"
            Me.CreditMilColumn.Expression = "Credit/1000000"
            Me.DebitMilColumn.Expression = "Debit/1000000"
        End Sub
        
    End Class
    
End Class
