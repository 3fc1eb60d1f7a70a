Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccWarehouseDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseRow(ByVal InOrOut As String, ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal DatePer As String, ByVal WarehouseNo As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal PersonTitle As String, ByVal WarehouseID As Long, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal OrderTitle As String, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Selected As Boolean, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal UnitName2 As String, ByVal RequestIn2 As Decimal, ByVal RequestOut2 As Decimal, ByVal Status As Integer, ByVal FromForm As Integer, ByVal FactorID As Long, ByVal WarehouseIDTo As Long, ByVal OtherTitle As String, ByVal OtherDetailID2 As Long, ByVal OtherDetailID1 As Long, ByVal OtherControlID As Long, ByVal OtherTotalID As Long, ByVal DocNumber As Long, ByVal UsedDocNumber As Long, ByVal ErrorText As String, ByVal RequestRem As Decimal, ByVal RequestRem2 As Decimal, ByVal Code As String, ByVal SerialFrom As String, ByVal SerialTo As String, ByVal Oft As Double, ByVal Routobat As Double, ByVal OftPayeh As Double, ByVal RoutobatPayeh As Double, ByVal RequestPayeh As Decimal, ByVal Time As Integer, ByVal DetailDescription As String, ByVal DetailUserNumber As String, ByVal OutID As Long, ByVal Takhfif As Decimal, ByVal HamlAndOther As Decimal, ByVal TakhfifDocItemID As Long, ByVal TakhfifDocHeaderID As Long, ByVal HamlDocItemID As Long, ByVal HamlDocHeaderID As Long, ByVal DetailHaml As Decimal, ByVal DetailTakhfif As Decimal, ByVal WarehouseName As String, ByVal IsInOrOut As Integer, ByVal CostCenter As Long, ByVal Project As Long, ByVal VRequest As Decimal, ByVal VDate As Date, ByVal VDatePer As String, ByVal VUpdater As Long, ByVal VUpdatername As String, ByVal FactorNum As Integer, ByVal SerialNum As Integer, ByVal GDatePer As String, ByVal FormType As Integer, ByVal FormID As Long, ByVal Flags As Long, ByVal PrintDesc As String, ByVal NoteDesc As String, ByVal FactorFee As Decimal, ByVal FactorTotal As Decimal, ByVal FactorProfit As Decimal) As ViwAccWarehouseRow
            Dim rowViwAccWarehouseRow As ViwAccWarehouseRow = CType(Me.NewRow,ViwAccWarehouseRow)
            Dim columnValuesArray() As Object = New Object() {InOrOut, Number, UserNumber, _Date, DatePer, WarehouseNo, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Description, UpdateDate, Updater, PersonTitle, Nothing, WarehouseID, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Selected, RequestIn, RequestOut, BackColor, ForeColor, DocItemID, DocHeaderID, Value2, Unit2, UnitName2, RequestIn2, RequestOut2, Status, FromForm, FactorID, WarehouseIDTo, OtherTitle, OtherDetailID2, OtherDetailID1, OtherControlID, OtherTotalID, DocNumber, UsedDocNumber, ErrorText, RequestRem, RequestRem2, Code, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, DetailDescription, DetailUserNumber, OutID, Takhfif, HamlAndOther, TakhfifDocItemID, TakhfifDocHeaderID, HamlDocItemID, HamlDocHeaderID, DetailHaml, DetailTakhfif, WarehouseName, IsInOrOut, CostCenter, Project, VRequest, VDate, VDatePer, VUpdater, VUpdatername, FactorNum, SerialNum, GDatePer, FormType, FormID, Flags, PrintDesc, NoteDesc, FactorFee, FactorTotal, FactorProfit}
            rowViwAccWarehouseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseRow)
            Return rowViwAccWarehouseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseRow(ByVal InOrOut As String, ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal DatePer As String, ByVal WarehouseNo As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal PersonTitle As String, ByVal WarehouseID As Long, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal OrderTitle As String, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Selected As Boolean, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal UnitName2 As String, ByVal RequestIn2 As Decimal, ByVal RequestOut2 As Decimal, ByVal Status As Integer, ByVal FromForm As Integer, ByVal FactorID As Long, ByVal WarehouseIDTo As Long, ByVal OtherTitle As String, ByVal OtherDetailID2 As Long, ByVal OtherDetailID1 As Long, ByVal OtherControlID As Long, ByVal OtherTotalID As Long, ByVal DocNumber As Long, ByVal UsedDocNumber As Long, ByVal ErrorText As String, ByVal RequestRem As Decimal, ByVal RequestRem2 As Decimal, ByVal Code As String, ByVal SerialFrom As String, ByVal SerialTo As String, ByVal Oft As Double, ByVal Routobat As Double, ByVal OftPayeh As Double, ByVal RoutobatPayeh As Double, ByVal RequestPayeh As Decimal, ByVal Time As Integer, ByVal DetailDescription As String, ByVal DetailUserNumber As String, ByVal OutID As Long, ByVal Takhfif As Decimal, ByVal HamlAndOther As Decimal, ByVal TakhfifDocItemID As Long, ByVal TakhfifDocHeaderID As Long, ByVal HamlDocItemID As Long, ByVal HamlDocHeaderID As Long, ByVal DetailHaml As Decimal, ByVal DetailTakhfif As Decimal, ByVal WarehouseName As String, ByVal CostCenter As Long, ByVal Project As Long, ByVal VRequest As Decimal, ByVal VDate As Date, ByVal VDatePer As String, ByVal VUpdater As Long, ByVal VUpdatername As String, ByVal FactorNum As Integer, ByVal SerialNum As Integer, ByVal GDatePer As String, ByVal FormType As Integer, ByVal FormID As Long, ByVal Flags As Long, ByVal PrintDesc As String, ByVal NoteDesc As String, ByVal FactorFee As Decimal) As ViwAccWarehouseRow
            Dim rowViwAccWarehouseRow As ViwAccWarehouseRow = CType(Me.NewRow,ViwAccWarehouseRow)
            Dim columnValuesArray() As Object = New Object() {InOrOut, Number, UserNumber, _Date, DatePer, WarehouseNo, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Description, UpdateDate, Updater, PersonTitle, Nothing, WarehouseID, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Selected, RequestIn, RequestOut, BackColor, ForeColor, DocItemID, DocHeaderID, Value2, Unit2, UnitName2, RequestIn2, RequestOut2, Status, FromForm, FactorID, WarehouseIDTo, OtherTitle, OtherDetailID2, OtherDetailID1, OtherControlID, OtherTotalID, DocNumber, UsedDocNumber, ErrorText, RequestRem, RequestRem2, Code, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, DetailDescription, DetailUserNumber, OutID, Takhfif, HamlAndOther, TakhfifDocItemID, TakhfifDocHeaderID, HamlDocItemID, HamlDocHeaderID, DetailHaml, DetailTakhfif, WarehouseName, Nothing, CostCenter, Project, VRequest, VDate, VDatePer, VUpdater, VUpdatername, FactorNum, SerialNum, GDatePer, FormType, FormID, Flags, PrintDesc, NoteDesc, FactorFee, Nothing, Nothing}
            rowViwAccWarehouseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseRow)
            Return rowViwAccWarehouseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseDataTable = CType(MyBase.Clone,ViwAccWarehouseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnInOrOut = MyBase.Columns("InOrOut")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnPersonTitle = MyBase.Columns("PersonTitle")
            Me.columnID = MyBase.Columns("ID")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnRequestIn = MyBase.Columns("RequestIn")
            Me.columnRequestOut = MyBase.Columns("RequestOut")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnUnit2 = MyBase.Columns("Unit2")
            Me.columnUnitName2 = MyBase.Columns("UnitName2")
            Me.columnRequestIn2 = MyBase.Columns("RequestIn2")
            Me.columnRequestOut2 = MyBase.Columns("RequestOut2")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFromForm = MyBase.Columns("FromForm")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnWarehouseIDTo = MyBase.Columns("WarehouseIDTo")
            Me.columnOtherTitle = MyBase.Columns("OtherTitle")
            Me.columnOtherDetailID2 = MyBase.Columns("OtherDetailID2")
            Me.columnOtherDetailID1 = MyBase.Columns("OtherDetailID1")
            Me.columnOtherControlID = MyBase.Columns("OtherControlID")
            Me.columnOtherTotalID = MyBase.Columns("OtherTotalID")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnUsedDocNumber = MyBase.Columns("UsedDocNumber")
            Me.columnErrorText = MyBase.Columns("ErrorText")
            Me.columnRequestRem = MyBase.Columns("RequestRem")
            Me.columnRequestRem2 = MyBase.Columns("RequestRem2")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnSerialFrom = MyBase.Columns("SerialFrom")
            Me.columnSerialTo = MyBase.Columns("SerialTo")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnRoutobat = MyBase.Columns("Routobat")
            Me.columnOftPayeh = MyBase.Columns("OftPayeh")
            Me.columnRoutobatPayeh = MyBase.Columns("RoutobatPayeh")
            Me.columnRequestPayeh = MyBase.Columns("RequestPayeh")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnDetailDescription = MyBase.Columns("DetailDescription")
            Me.columnDetailUserNumber = MyBase.Columns("DetailUserNumber")
            Me.columnOutID = MyBase.Columns("OutID")
            Me.columnTakhfif = MyBase.Columns("Takhfif")
            Me.columnHamlAndOther = MyBase.Columns("HamlAndOther")
            Me.columnTakhfifDocItemID = MyBase.Columns("TakhfifDocItemID")
            Me.columnTakhfifDocHeaderID = MyBase.Columns("TakhfifDocHeaderID")
            Me.columnHamlDocItemID = MyBase.Columns("HamlDocItemID")
            Me.columnHamlDocHeaderID = MyBase.Columns("HamlDocHeaderID")
            Me.columnDetailHaml = MyBase.Columns("DetailHaml")
            Me.columnDetailTakhfif = MyBase.Columns("DetailTakhfif")
            Me.columnWarehouseName = MyBase.Columns("WarehouseName")
            Me.columnIsInOrOut = MyBase.Columns("IsInOrOut")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnVRequest = MyBase.Columns("VRequest")
            Me.columnVDate = MyBase.Columns("VDate")
            Me.columnVDatePer = MyBase.Columns("VDatePer")
            Me.columnVUpdater = MyBase.Columns("VUpdater")
            Me.columnVUpdatername = MyBase.Columns("VUpdaterName")
            Me.columnFactorNum = MyBase.Columns("FactorNum")
            Me.columnSerialNum = MyBase.Columns("SerialNum")
            Me.columnGDatePer = MyBase.Columns("GDatePer")
            Me.columnFormType = MyBase.Columns("FormType")
            Me.columnFormID = MyBase.Columns("FormID")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnPrintDesc = MyBase.Columns("PrintDesc")
            Me.columnNoteDesc = MyBase.Columns("NoteDesc")
            Me.columnFactorFee = MyBase.Columns("FactorFee")
            Me.columnFactorTotal = MyBase.Columns("FactorTotal")
            Me.columnFactorProfit = MyBase.Columns("FactorProfit")
        End Sub
        
    End Class
    
End Class
