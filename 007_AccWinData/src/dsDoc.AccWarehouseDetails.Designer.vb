Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function AddAccWarehouseDetailsRow(ByVal parentAccWarehouseRowByAccWarehouseAccWarehouseDetails As AccWarehouseRow, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Request As Decimal, ByVal RequestUnit As Long, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal IsSaved As Boolean, ByVal parentAccDocItemRowByAccDocItem_AccWarehouseDetails As AccDocItemRow, ByVal parentAccDocHeaderRowByFK_AccDocHeader_AccWarehouseDetails As AccDocHeaderRow, ByVal Status As Integer, ByVal OtherTotalID As Long, ByVal OtherDetailID2 As Long, ByVal OtherDetailID1 As Long, ByVal OtherControlID As Long, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal SerialFrom As String, ByVal SerialTo As String, ByVal Oft As Double, ByVal Routobat As Double, ByVal OftPayeh As Double, ByVal RoutobatPayeh As Double, ByVal RequestPayeh As Decimal, ByVal Time As Integer, ByVal Description As String, ByVal UserNumber As String, ByVal Haml As Decimal, ByVal Takhfif As Decimal, ByVal PrdDate As Date, ByVal ExpDate As Date, ByVal WarehouseNo As Long, ByVal SFKeshti As String, ByVal SFMojavez As String, ByVal SFTonaj As Decimal, ByVal SFBarbari As String, ByVal SFMabda As String, ByVal SFCommision As Double, ByVal SFAnbarStart As Date, ByVal SFAnbarEnd1 As Date, ByVal SFAnbarEnd2 As Date, ByVal SFAfzayeshType As Integer, ByVal SFAfzayesh1 As Decimal, ByVal SFAfzayesh2 As Decimal, ByVal SFSarak As Double, ByVal VRequest As Decimal, ByVal VDate As Date, ByVal VUpdater As Long, ByVal VDatePer As String, ByVal VUpdaterName As String, ByVal Maliat As Decimal, ByVal Avarez As Decimal) As AccWarehouseDetailsRow
            Dim rowAccWarehouseDetailsRow As AccWarehouseDetailsRow = CType(Me.NewRow,AccWarehouseDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Request, RequestUnit, NetPrice, TotalPrice, IsSaved, Nothing, Nothing, Status, OtherTotalID, OtherDetailID2, OtherDetailID1, OtherControlID, Value2, Unit2, SerialFrom, SerialTo, Oft, Routobat, OftPayeh, RoutobatPayeh, RequestPayeh, Time, Description, UserNumber, Haml, Takhfif, PrdDate, ExpDate, WarehouseNo, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayeshType, SFAfzayesh1, SFAfzayesh2, SFSarak, VRequest, VDate, VUpdater, VDatePer, VUpdaterName, Maliat, Avarez}
            If (Not (parentAccWarehouseRowByAccWarehouseAccWarehouseDetails) Is Nothing) Then
                columnValuesArray(1) = parentAccWarehouseRowByAccWarehouseAccWarehouseDetails(0)
            End If
            If (Not (parentAccDocItemRowByAccDocItem_AccWarehouseDetails) Is Nothing) Then
                columnValuesArray(11) = parentAccDocItemRowByAccDocItem_AccWarehouseDetails(0)
            End If
            If (Not (parentAccDocHeaderRowByFK_AccDocHeader_AccWarehouseDetails) Is Nothing) Then
                columnValuesArray(12) = parentAccDocHeaderRowByFK_AccDocHeader_AccWarehouseDetails(0)
            End If
            rowAccWarehouseDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouseDetailsRow)
            Return rowAccWarehouseDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccWarehouseDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouseDetailsDataTable = CType(MyBase.Clone,AccWarehouseDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouseDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnIsSaved = MyBase.Columns("IsSaved")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnOtherTotalID = MyBase.Columns("OtherTotalID")
            Me.columnOtherDetailID2 = MyBase.Columns("OtherDetailID2")
            Me.columnOtherDetailID1 = MyBase.Columns("OtherDetailID1")
            Me.columnOtherControlID = MyBase.Columns("OtherControlID")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnUnit2 = MyBase.Columns("Unit2")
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
            Me.columnVRequest = MyBase.Columns("VRequest")
            Me.columnVDate = MyBase.Columns("VDate")
            Me.columnVUpdater = MyBase.Columns("VUpdater")
            Me.columnVDatePer = MyBase.Columns("VDatePer")
            Me.columnVUpdaterName = MyBase.Columns("VUpdaterName")
            Me.columnMaliat = MyBase.Columns("Maliat")
            Me.columnAvarez = MyBase.Columns("Avarez")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnIsSaved = New Global.System.Data.DataColumn("IsSaved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSaved)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnOtherTotalID = New Global.System.Data.DataColumn("OtherTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherTotalID)
            Me.columnOtherDetailID2 = New Global.System.Data.DataColumn("OtherDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID2)
            Me.columnOtherDetailID1 = New Global.System.Data.DataColumn("OtherDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID1)
            Me.columnOtherControlID = New Global.System.Data.DataColumn("OtherControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherControlID)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnUnit2 = New Global.System.Data.DataColumn("Unit2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2)
            Me.columnSerialFrom = New Global.System.Data.DataColumn("SerialFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialFrom)
            Me.columnSerialTo = New Global.System.Data.DataColumn("SerialTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialTo)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnRoutobat = New Global.System.Data.DataColumn("Routobat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoutobat)
            Me.columnOftPayeh = New Global.System.Data.DataColumn("OftPayeh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOftPayeh)
            Me.columnRoutobatPayeh = New Global.System.Data.DataColumn("RoutobatPayeh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoutobatPayeh)
            Me.columnRequestPayeh = New Global.System.Data.DataColumn("RequestPayeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestPayeh)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnHaml = New Global.System.Data.DataColumn("Haml", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaml)
            Me.columnTakhfif = New Global.System.Data.DataColumn("Takhfif", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTakhfif)
            Me.columnPrdDate = New Global.System.Data.DataColumn("PrdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrdDate)
            Me.columnExpDate = New Global.System.Data.DataColumn("ExpDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpDate)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnSFKeshti = New Global.System.Data.DataColumn("SFKeshti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFKeshti)
            Me.columnSFMojavez = New Global.System.Data.DataColumn("SFMojavez", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFMojavez)
            Me.columnSFTonaj = New Global.System.Data.DataColumn("SFTonaj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFTonaj)
            Me.columnSFBarbari = New Global.System.Data.DataColumn("SFBarbari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFBarbari)
            Me.columnSFMabda = New Global.System.Data.DataColumn("SFMabda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFMabda)
            Me.columnSFCommision = New Global.System.Data.DataColumn("SFCommision", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFCommision)
            Me.columnSFAnbarStart = New Global.System.Data.DataColumn("SFAnbarStart", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarStart)
            Me.columnSFAnbarEnd1 = New Global.System.Data.DataColumn("SFAnbarEnd1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd1)
            Me.columnSFAnbarEnd2 = New Global.System.Data.DataColumn("SFAnbarEnd2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd2)
            Me.columnSFAfzayeshType = New Global.System.Data.DataColumn("SFAfzayeshType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayeshType)
            Me.columnSFAfzayesh1 = New Global.System.Data.DataColumn("SFAfzayesh1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayesh1)
            Me.columnSFAfzayesh2 = New Global.System.Data.DataColumn("SFAfzayesh2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayesh2)
            Me.columnSFSarak = New Global.System.Data.DataColumn("SFSarak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFSarak)
            Me.columnVRequest = New Global.System.Data.DataColumn("VRequest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRequest)
            Me.columnVDate = New Global.System.Data.DataColumn("VDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDate)
            Me.columnVUpdater = New Global.System.Data.DataColumn("VUpdater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVUpdater)
            Me.columnVDatePer = New Global.System.Data.DataColumn("VDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDatePer)
            Me.columnVUpdaterName = New Global.System.Data.DataColumn("VUpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVUpdaterName)
            Me.columnMaliat = New Global.System.Data.DataColumn("Maliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliat)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnWarehouseID.AllowDBNull = false
            Me.columnWarehouseID.DefaultValue = CType(0,Long)
            Me.columnOrderTotalID.AllowDBNull = false
            Me.columnOrderTotalID.DefaultValue = CType(0,Long)
            Me.columnOrderControlID.AllowDBNull = false
            Me.columnOrderControlID.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID1.AllowDBNull = false
            Me.columnOrderDetailID1.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID2.AllowDBNull = false
            Me.columnOrderDetailID2.DefaultValue = CType(0,Long)
            Me.columnRequest.AllowDBNull = false
            Me.columnRequest.DefaultValue = CType(0,Decimal)
            Me.columnRequestUnit.AllowDBNull = false
            Me.columnRequestUnit.DefaultValue = CType(0,Long)
            Me.columnNetPrice.AllowDBNull = false
            Me.columnNetPrice.DefaultValue = CType(0,Decimal)
            Me.columnTotalPrice.AllowDBNull = false
            Me.columnTotalPrice.DefaultValue = CType(0,Decimal)
            Me.columnIsSaved.DefaultValue = CType(false,Boolean)
            Me.columnDocItemID.AllowDBNull = false
            Me.columnDocItemID.DefaultValue = CType(0,Long)
            Me.columnDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnStatus.DefaultValue = CType(0,Integer)
            Me.columnOtherTotalID.Caption = "OrderTotalID"
            Me.columnOtherTotalID.DefaultValue = CType(0,Long)
            Me.columnOtherDetailID2.Caption = "OrderDetailID2"
            Me.columnOtherDetailID2.DefaultValue = CType(0,Long)
            Me.columnOtherDetailID1.Caption = "OrderDetailID1"
            Me.columnOtherDetailID1.DefaultValue = CType(0,Long)
            Me.columnOtherControlID.Caption = "OrderControlID"
            Me.columnOtherControlID.DefaultValue = CType(0,Long)
            Me.columnValue2.DefaultValue = CType(0,Decimal)
            Me.columnUnit2.DefaultValue = CType(0,Long)
            Me.columnSerialFrom.DefaultValue = " "
            Me.columnSerialFrom.MaxLength = 20
            Me.columnSerialTo.DefaultValue = " "
            Me.columnSerialTo.MaxLength = 20
            Me.columnOft.DefaultValue = CType(0,Double)
            Me.columnRoutobat.DefaultValue = CType(0,Double)
            Me.columnOftPayeh.DefaultValue = CType(0,Double)
            Me.columnRoutobatPayeh.DefaultValue = CType(0,Double)
            Me.columnRequestPayeh.DefaultValue = CType(0,Decimal)
            Me.columnTime.DefaultValue = CType(0,Integer)
            Me.columnDescription.DefaultValue = " "
            Me.columnDescription.MaxLength = 1000
            Me.columnUserNumber.DefaultValue = "0"
            Me.columnUserNumber.MaxLength = 10
            Me.columnHaml.DefaultValue = CType(0,Decimal)
            Me.columnTakhfif.DefaultValue = CType(0,Decimal)
            Me.columnWarehouseNo.DefaultValue = CType(0,Long)
            Me.columnSFKeshti.DefaultValue = " "
            Me.columnSFKeshti.MaxLength = 100
            Me.columnSFMojavez.DefaultValue = "0"
            Me.columnSFMojavez.MaxLength = 30
            Me.columnSFTonaj.DefaultValue = CType(0,Decimal)
            Me.columnSFBarbari.DefaultValue = " "
            Me.columnSFBarbari.MaxLength = 100
            Me.columnSFMabda.DefaultValue = " "
            Me.columnSFMabda.MaxLength = 100
            Me.columnSFCommision.DefaultValue = CType(0,Double)
            Me.columnSFAfzayeshType.DefaultValue = CType(2,Integer)
            Me.columnSFAfzayesh1.DefaultValue = CType(0,Decimal)
            Me.columnSFAfzayesh2.DefaultValue = CType(0,Decimal)
            Me.columnSFSarak.Caption = "SFCommision"
            Me.columnSFSarak.DefaultValue = CType(0,Double)
            Me.columnVDatePer.DefaultValue = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccWarehouseDetailsRow() As AccWarehouseDetailsRow
            Return CType(Me.NewRow,AccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouseDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouseDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDetailsRowChanged(Me, New AccWarehouseDetailsRowChangeEvent(CType(e.Row,AccWarehouseDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouseDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDetailsRowChanging(Me, New AccWarehouseDetailsRowChangeEvent(CType(e.Row,AccWarehouseDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouseDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDetailsRowDeleted(Me, New AccWarehouseDetailsRowChangeEvent(CType(e.Row,AccWarehouseDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouseDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDetailsRowDeleting(Me, New AccWarehouseDetailsRowChangeEvent(CType(e.Row,AccWarehouseDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccWarehouseDetailsRow(ByVal row As AccWarehouseDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccWarehouseDetailsDataTable"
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
    
End Class
