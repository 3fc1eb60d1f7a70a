Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccWarehouseDaysEndDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDaysEndRow)
        
        Private columnInOROut As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnMainUserNumber As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnWarehouse As Global.System.Data.DataColumn
        
        Private columnPersonTotalID As Global.System.Data.DataColumn
        
        Private columnPersonControlID As Global.System.Data.DataColumn
        
        Private columnPersonDetailID1 As Global.System.Data.DataColumn
        
        Private columnPersonDetailID2 As Global.System.Data.DataColumn
        
        Private columnMainDescription As Global.System.Data.DataColumn
        
        Private columnMainUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnWarehouseIDTo As Global.System.Data.DataColumn
        
        Private columnFormID As Global.System.Data.DataColumn
        
        Private columnFromForm As Global.System.Data.DataColumn
        
        Private columnOutID As Global.System.Data.DataColumn
        
        Private columnMainTakhfif As Global.System.Data.DataColumn
        
        Private columnHamlAndOther As Global.System.Data.DataColumn
        
        Private columnTakhfifDocItemID As Global.System.Data.DataColumn
        
        Private columnTakhfifDocHeaderID As Global.System.Data.DataColumn
        
        Private columnHamlDocItemID As Global.System.Data.DataColumn
        
        Private columnHamlDocHeaderID As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnProject As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnWarehouseID As Global.System.Data.DataColumn
        
        Private columnRequest As Global.System.Data.DataColumn
        
        Private columnNetPrice As Global.System.Data.DataColumn
        
        Private columnTotalPrice As Global.System.Data.DataColumn
        
        Private columnRequestUnit As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnOrderTitle As Global.System.Data.DataColumn
        
        Private columnOtherTitle As Global.System.Data.DataColumn
        
        Private columnOrderTotalID As Global.System.Data.DataColumn
        
        Private columnOrderControlID As Global.System.Data.DataColumn
        
        Private columnOrderDetailID1 As Global.System.Data.DataColumn
        
        Private columnOrderDetailID2 As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnUsedDocNumber As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnOtherTotalID As Global.System.Data.DataColumn
        
        Private columnOtherControlID As Global.System.Data.DataColumn
        
        Private columnOtherDetailID1 As Global.System.Data.DataColumn
        
        Private columnOtherDetailID2 As Global.System.Data.DataColumn
        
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
        
        Private columnSFSarak As Global.System.Data.DataColumn
        
        Private columnDaysEnd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFBarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFBarbari
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFMabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMabda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFCommisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFCommision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAnbarStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAnbarEnd1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAnbarEnd2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAfzayeshTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayeshType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAfzayesh1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFAfzayesh2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SFSarakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFSarak
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DaysEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysEnd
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseDaysEndRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseDaysEndRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDaysEndRowChanging As ViwAccWarehouseDaysEndRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDaysEndRowChanged As ViwAccWarehouseDaysEndRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDaysEndRowDeleting As ViwAccWarehouseDaysEndRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseDaysEndRowDeleted As ViwAccWarehouseDaysEndRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwAccWarehouseDaysEndRow(ByVal row As ViwAccWarehouseDaysEndRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseDaysEndRow( _
                    ByVal InOROut As Byte,  _
                    ByVal Number As Long,  _
                    ByVal MainUserNumber As Long,  _
                    ByVal _Date As Date,  _
                    ByVal Warehouse As Long,  _
                    ByVal PersonTotalID As Long,  _
                    ByVal PersonControlID As Long,  _
                    ByVal PersonDetailID1 As Long,  _
                    ByVal PersonDetailID2 As Long,  _
                    ByVal MainDescription As String,  _
                    ByVal MainUpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal WarehouseIDTo As Long,  _
                    ByVal FormID As Long,  _
                    ByVal FromForm As Integer,  _
                    ByVal OutID As Long,  _
                    ByVal MainTakhfif As Decimal,  _
                    ByVal HamlAndOther As Decimal,  _
                    ByVal TakhfifDocItemID As Long,  _
                    ByVal TakhfifDocHeaderID As Long,  _
                    ByVal HamlDocItemID As Long,  _
                    ByVal HamlDocHeaderID As Long,  _
                    ByVal CostCenter As Long,  _
                    ByVal Project As Long,  _
                    ByVal Flags As Long,  _
                    ByVal ID As Long,  _
                    ByVal WarehouseID As Long,  _
                    ByVal Request As Decimal,  _
                    ByVal NetPrice As Decimal,  _
                    ByVal TotalPrice As Decimal,  _
                    ByVal RequestUnit As Long,  _
                    ByVal UnitName As String,  _
                    ByVal OrderTitle As String,  _
                    ByVal OtherTitle As String,  _
                    ByVal OrderTotalID As Long,  _
                    ByVal OrderControlID As Long,  _
                    ByVal OrderDetailID1 As Long,  _
                    ByVal OrderDetailID2 As Long,  _
                    ByVal DocItemID As Long,  _
                    ByVal DocHeaderID As Long,  _
                    ByVal Status As Integer,  _
                    ByVal Selected As Boolean,  _
                    ByVal UsedDocNumber As Long,  _
                    ByVal DocNumber As Long,  _
                    ByVal OtherTotalID As Long,  _
                    ByVal OtherControlID As Long,  _
                    ByVal OtherDetailID1 As Long,  _
                    ByVal OtherDetailID2 As Long,  _
                    ByVal Value2 As Decimal,  _
                    ByVal Unit2 As Long,  _
                    ByVal Unit2Name As String,  _
                    ByVal SerialFrom As String,  _
                    ByVal SerialTo As String,  _
                    ByVal Oft As Double,  _
                    ByVal Routobat As Double,  _
                    ByVal OftPayeh As Double,  _
                    ByVal RoutobatPayeh As Double,  _
                    ByVal RequestPayeh As Decimal,  _
                    ByVal Time As Integer,  _
                    ByVal Description As String,  _
                    ByVal UserNumber As String,  _
                    ByVal Haml As Decimal,  _
                    ByVal Takhfif As Decimal,  _
                    ByVal PrdDate As Date,  _
                    ByVal ExpDate As Date,  _
                    ByVal WarehouseNo As Long,  _
                    ByVal SFKeshti As String,  _
                    ByVal SFMojavez As String,  _
                    ByVal SFTonaj As Decimal,  _
                    ByVal SFBarbari As String,  _
                    ByVal SFMabda As String,  _
                    ByVal SFCommision As Double,  _
                    ByVal SFAnbarStart As Date,  _
                    ByVal SFAnbarEnd1 As Date,  _
                    ByVal SFAnbarEnd2 As Date,  _
                    ByVal SFAfzayeshType As Integer,  _
                    ByVal SFAfzayesh1 As Decimal,  _
                    ByVal SFAfzayesh2 As Decimal,  _
                    ByVal SFSarak As Double,  _
                    ByVal DaysEnd As Integer) As ViwAccWarehouseDaysEndRow
            Dim rowViwAccWarehouseDaysEndRow As ViwAccWarehouseDaysEndRow = CType(Me.NewRow,ViwAccWarehouseDaysEndRow)
            Dim columnValuesArray() As Object = New Object() {InOROut, Number, MainUserNumber, _Date, Warehouse, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, MainDescription, MainUpdateDate, Updater, WarehouseIDTo, FormID, FromForm, OutID, MainTakhfif, HamlAndOther, TakhfifDocItemID, TakhfifDocHeaderID, HamlDocItemID, HamlDocHeaderID, CostCenter, Project, Flags, ID, WarehouseID, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, OtherTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, DocItemID, DocHeaderID, Status, Selected, UsedDocNumber, DocNumber, OtherTotalID, OtherControlID, OtherDetailID1, OtherDetailID2, Value2, Unit2, Unit2Name, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, Description, UserNumber, Haml, Takhfif, PrdDate, ExpDate, WarehouseNo, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayeshType, SFAfzayesh1, SFAfzayesh2, SFSarak, DaysEnd}
            rowViwAccWarehouseDaysEndRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseDaysEndRow)
            Return rowViwAccWarehouseDaysEndRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As ViwAccWarehouseDaysEndRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViwAccWarehouseDaysEndRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseDaysEndDataTable = CType(MyBase.Clone,ViwAccWarehouseDaysEndDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseDaysEndDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnInOROut = MyBase.Columns("InOROut")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnMainUserNumber = MyBase.Columns("MainUserNumber")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnMainDescription = MyBase.Columns("MainDescription")
            Me.columnMainUpdateDate = MyBase.Columns("MainUpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnWarehouseIDTo = MyBase.Columns("WarehouseIDTo")
            Me.columnFormID = MyBase.Columns("FormID")
            Me.columnFromForm = MyBase.Columns("FromForm")
            Me.columnOutID = MyBase.Columns("OutID")
            Me.columnMainTakhfif = MyBase.Columns("MainTakhfif")
            Me.columnHamlAndOther = MyBase.Columns("HamlAndOther")
            Me.columnTakhfifDocItemID = MyBase.Columns("TakhfifDocItemID")
            Me.columnTakhfifDocHeaderID = MyBase.Columns("TakhfifDocHeaderID")
            Me.columnHamlDocItemID = MyBase.Columns("HamlDocItemID")
            Me.columnHamlDocHeaderID = MyBase.Columns("HamlDocHeaderID")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnID = MyBase.Columns("ID")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOtherTitle = MyBase.Columns("OtherTitle")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnUsedDocNumber = MyBase.Columns("UsedDocNumber")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnOtherTotalID = MyBase.Columns("OtherTotalID")
            Me.columnOtherControlID = MyBase.Columns("OtherControlID")
            Me.columnOtherDetailID1 = MyBase.Columns("OtherDetailID1")
            Me.columnOtherDetailID2 = MyBase.Columns("OtherDetailID2")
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
            Me.columnSFSarak = MyBase.Columns("SFSarak")
            Me.columnDaysEnd = MyBase.Columns("DaysEnd")
        End Sub
        
    End Class
    
End Class
