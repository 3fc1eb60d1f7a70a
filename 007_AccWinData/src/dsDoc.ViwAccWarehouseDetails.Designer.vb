Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnWarehouseID As Global.System.Data.DataColumn
        
        Private columnRequest As Global.System.Data.DataColumn
        
        Private columnNetPrice As Global.System.Data.DataColumn
        
        Private columnTotalPrice As Global.System.Data.DataColumn
        
        Private columnRequestUnit As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnOrderTitle As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnUsedDocNumber As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnOtherTitle As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnOrderCode As Global.System.Data.DataColumn
        
        Private columnOtherCode As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnUnit2 As Global.System.Data.DataColumn
        
        Private columnUnit2Name As Global.System.Data.DataColumn
        
        Private columnSerialFrom As Global.System.Data.DataColumn
        
        Private columnSerialTo As Global.System.Data.DataColumn
        
        Private columnOft As Global.System.Data.DataColumn
        
        Private columnRoutobat As Global.System.Data.DataColumn
        
        Private columnOftPayeh As Global.System.Data.DataColumn
        
        Private columnRoutobatPayeh As Global.System.Data.DataColumn
        
        Private columnRequestPayeh As Global.System.Data.DataColumn
        
        Private columnTime As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnUserNumber As Global.System.Data.DataColumn
        
        Private columnHaml As Global.System.Data.DataColumn
        
        Private columnTakhfif As Global.System.Data.DataColumn
        
        Private columnPrdDate As Global.System.Data.DataColumn
        
        Private columnExpDate As Global.System.Data.DataColumn
        
        Private columnWarehouseNo As Global.System.Data.DataColumn
        
        Private columnSFKeshti As Global.System.Data.DataColumn
        
        Private columnSFMojavez As Global.System.Data.DataColumn
        
        Private columnSFTonaj As Global.System.Data.DataColumn
        
        Private columnSFBarbari As Global.System.Data.DataColumn
        
        Private columnSFMabda As Global.System.Data.DataColumn
        
        Private columnSFCommision As Global.System.Data.DataColumn
        
        Private columnSFAnbarStart As Global.System.Data.DataColumn
        
        Private columnSFAnbarEnd1 As Global.System.Data.DataColumn
        
        Private columnSFAnbarEnd2 As Global.System.Data.DataColumn
        
        Private columnSFAfzayeshType As Global.System.Data.DataColumn
        
        Private columnSFAfzayesh1 As Global.System.Data.DataColumn
        
        Private columnSFAfzayesh2 As Global.System.Data.DataColumn
        
        Private columnSFAnbarStartPer As Global.System.Data.DataColumn
        
        Private columnSFAnbarEnd1Per As Global.System.Data.DataColumn
        
        Private columnSFAnbarEnd2Per As Global.System.Data.DataColumn
        
        Private columnSFAfzayeshTypeName As Global.System.Data.DataColumn
        
        Private columnSFSarak As Global.System.Data.DataColumn
        
        Private columnVRequest As Global.System.Data.DataColumn
        
        Private columnVDate As Global.System.Data.DataColumn
        
        Private columnVUpdater As Global.System.Data.DataColumn
        
        Private columnVDatePer As Global.System.Data.DataColumn
        
        Private columnVUpdaterName As Global.System.Data.DataColumn
        
        Private columnVRem As Global.System.Data.DataColumn
        
        Private columnMaliat As Global.System.Data.DataColumn
        
        Private columnAvarez As Global.System.Data.DataColumn
        
        Private columnSerials As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDetailsRowDeleting As ViwAccWarehouseDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDetailsRowDeleted As ViwAccWarehouseDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwAccWarehouseDetailsRow(ByVal row As ViwAccWarehouseDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseDetailsRow(ByVal parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails As AccWarehouseDetailsRow, ByVal parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails As AccWarehouseRow, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal OrderTitle As String, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal Status As Integer, ByVal Selected As Boolean, ByVal UsedDocNumber As Long, ByVal DocNumber As Long, ByVal OtherTitle As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal OrderCode As String, ByVal OtherCode As String, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal Unit2Name As String, ByVal SerialFrom As String, ByVal SerialTo As String, ByVal Oft As Double, ByVal Routobat As Double, ByVal OftPayeh As Double, ByVal RoutobatPayeh As Double, ByVal RequestPayeh As Decimal, ByVal Time As Integer, ByVal Description As String, ByVal UserNumber As String, ByVal Haml As Decimal, ByVal Takhfif As Decimal, ByVal PrdDate As Date, ByVal ExpDate As Date, ByVal WarehouseNo As Long, ByVal SFKeshti As String, ByVal SFMojavez As String, ByVal SFTonaj As String, ByVal SFBarbari As String, ByVal SFMabda As String, ByVal SFCommision As Double, ByVal SFAnbarStart As Date, ByVal SFAnbarEnd1 As Date, ByVal SFAnbarEnd2 As Date, ByVal SFAfzayeshType As Integer, ByVal SFAfzayesh1 As Decimal, ByVal SFAfzayesh2 As Decimal, ByVal SFAnbarStartPer As String, ByVal SFAnbarEnd1Per As String, ByVal SFAnbarEnd2Per As String, ByVal SFAfzayeshTypeName As String, ByVal SFSarak As Double, ByVal VRequest As Decimal, ByVal VDate As Date, ByVal VUpdater As Long, ByVal VDatePer As String, ByVal VUpdaterName As String, ByVal VRem As Decimal, ByVal Maliat As Decimal, ByVal Avarez As Decimal, ByVal Serials As String) As ViwAccWarehouseDetailsRow
            Dim rowViwAccWarehouseDetailsRow As ViwAccWarehouseDetailsRow = CType(Me.NewRow,ViwAccWarehouseDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, DocItemID, DocHeaderID, Status, Selected, UsedDocNumber, DocNumber, OtherTitle, BackColor, ForeColor, OrderCode, OtherCode, Value2, Unit2, Unit2Name, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, Description, UserNumber, Haml, Takhfif, PrdDate, ExpDate, WarehouseNo, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayeshType, SFAfzayesh1, SFAfzayesh2, SFAnbarStartPer, SFAnbarEnd1Per, SFAnbarEnd2Per, SFAfzayeshTypeName, SFSarak, VRequest, VDate, VUpdater, VDatePer, VUpdaterName, VRem, Maliat, Avarez, Serials}
            If (Not (parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails) Is Nothing) Then
                columnValuesArray(0) = parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails(0)
            End If
            If (Not (parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails) Is Nothing) Then
                columnValuesArray(1) = parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails(0)
            End If
            rowViwAccWarehouseDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseDetailsRow)
            Return rowViwAccWarehouseDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseDetailsRow(ByVal parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails As AccWarehouseDetailsRow, ByVal parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails As AccWarehouseRow, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal OrderTitle As String, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal Status As Integer, ByVal Selected As Boolean, ByVal UsedDocNumber As Long, ByVal DocNumber As Long, ByVal OtherTitle As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal OrderCode As String, ByVal OtherCode As String, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal Unit2Name As String, ByVal SerialFrom As String, ByVal SerialTo As String, ByVal Oft As Double, ByVal Routobat As Double, ByVal OftPayeh As Double, ByVal RoutobatPayeh As Double, ByVal RequestPayeh As Decimal, ByVal Time As Integer, ByVal Description As String, ByVal UserNumber As String, ByVal Haml As Decimal, ByVal Takhfif As Decimal, ByVal PrdDate As Date, ByVal ExpDate As Date, ByVal WarehouseNo As Long, ByVal SFKeshti As String, ByVal SFMojavez As String, ByVal SFTonaj As String, ByVal SFBarbari As String, ByVal SFMabda As String, ByVal SFCommision As Double, ByVal SFAnbarStart As Date, ByVal SFAnbarEnd1 As Date, ByVal SFAnbarEnd2 As Date, ByVal SFAfzayeshType As Integer, ByVal SFAfzayesh1 As Decimal, ByVal SFAfzayesh2 As Decimal, ByVal SFAnbarStartPer As String, ByVal SFAnbarEnd1Per As String, ByVal SFAnbarEnd2Per As String, ByVal SFAfzayeshTypeName As String, ByVal SFSarak As Double, ByVal VRequest As Decimal, ByVal VDate As Date, ByVal VUpdater As Long, ByVal VDatePer As String, ByVal VUpdaterName As String, ByVal Maliat As Decimal, ByVal Avarez As Decimal, ByVal Serials As String) As ViwAccWarehouseDetailsRow
            Dim rowViwAccWarehouseDetailsRow As ViwAccWarehouseDetailsRow = CType(Me.NewRow,ViwAccWarehouseDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, DocItemID, DocHeaderID, Status, Selected, UsedDocNumber, DocNumber, OtherTitle, BackColor, ForeColor, OrderCode, OtherCode, Value2, Unit2, Unit2Name, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, Description, UserNumber, Haml, Takhfif, PrdDate, ExpDate, WarehouseNo, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayeshType, SFAfzayesh1, SFAfzayesh2, SFAnbarStartPer, SFAnbarEnd1Per, SFAnbarEnd2Per, SFAfzayeshTypeName, SFSarak, VRequest, VDate, VUpdater, VDatePer, VUpdaterName, Nothing, Maliat, Avarez, Serials}
            If (Not (parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails) Is Nothing) Then
                columnValuesArray(0) = parentAccWarehouseDetailsRowByAccWarehouseDetailsViwAccWarehouseDetails(0)
            End If
            If (Not (parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails) Is Nothing) Then
                columnValuesArray(1) = parentAccWarehouseRowByFK_AccWarehouse_ViwAccWarehouseDetails(0)
            End If
            rowViwAccWarehouseDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseDetailsRow)
            Return rowViwAccWarehouseDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As ViwAccWarehouseDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViwAccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseDetailsDataTable = CType(MyBase.Clone,ViwAccWarehouseDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnUsedDocNumber = MyBase.Columns("UsedDocNumber")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnOtherTitle = MyBase.Columns("OtherTitle")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnOtherCode = MyBase.Columns("OtherCode")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnUnit2 = MyBase.Columns("Unit2")
            Me.columnUnit2Name = MyBase.Columns("Unit2Name")
            Me.columnSerialFrom = MyBase.Columns("SerialFrom")
            Me.columnSerialTo = MyBase.Columns("SerialTo")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnRoutobat = MyBase.Columns("Routobat")
            Me.columnOftPayeh = MyBase.Columns("OftPayeh")
            Me.columnRoutobatPayeh = MyBase.Columns("RoutobatPayeh")
            Me.columnRequestPayeh = MyBase.Columns("RequestPayeh")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnHaml = MyBase.Columns("Haml")
            Me.columnTakhfif = MyBase.Columns("Takhfif")
            Me.columnPrdDate = MyBase.Columns("PrdDate")
            Me.columnExpDate = MyBase.Columns("ExpDate")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnSFKeshti = MyBase.Columns("SFKeshti")
            Me.columnSFMojavez = MyBase.Columns("SFMojavez")
            Me.columnSFTonaj = MyBase.Columns("SFTonaj")
            Me.columnSFBarbari = MyBase.Columns("SFBarbari")
            Me.columnSFMabda = MyBase.Columns("SFMabda")
            Me.columnSFCommision = MyBase.Columns("SFCommision")
            Me.columnSFAnbarStart = MyBase.Columns("SFAnbarStart")
            Me.columnSFAnbarEnd1 = MyBase.Columns("SFAnbarEnd1")
            Me.columnSFAnbarEnd2 = MyBase.Columns("SFAnbarEnd2")
            Me.columnSFAfzayeshType = MyBase.Columns("SFAfzayeshType")
            Me.columnSFAfzayesh1 = MyBase.Columns("SFAfzayesh1")
            Me.columnSFAfzayesh2 = MyBase.Columns("SFAfzayesh2")
            Me.columnSFAnbarStartPer = MyBase.Columns("SFAnbarStartPer")
            Me.columnSFAnbarEnd1Per = MyBase.Columns("SFAnbarEnd1Per")
            Me.columnSFAnbarEnd2Per = MyBase.Columns("SFAnbarEnd2Per")
            Me.columnSFAfzayeshTypeName = MyBase.Columns("SFAfzayeshTypeName")
            Me.columnSFSarak = MyBase.Columns("SFSarak")
            Me.columnVRequest = MyBase.Columns("VRequest")
            Me.columnVDate = MyBase.Columns("VDate")
            Me.columnVUpdater = MyBase.Columns("VUpdater")
            Me.columnVDatePer = MyBase.Columns("VDatePer")
            Me.columnVUpdaterName = MyBase.Columns("VUpdaterName")
            Me.columnVRem = MyBase.Columns("VRem")
            Me.columnMaliat = MyBase.Columns("Maliat")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnSerials = MyBase.Columns("Serials")
        End Sub
        
    End Class
    
End Class
