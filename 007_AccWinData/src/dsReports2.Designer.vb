Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("AccWarehouse8ColBalance")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouse8ColBalanceDataTable(ds.Tables("AccWarehouse8ColBalance")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseInfoDataTable(ds.Tables("ViwAccWarehouseInfo")))
            End If
            If (Not (ds.Tables("ViwAccFactorDaysEnd")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorDaysEndDataTable(ds.Tables("ViwAccFactorDaysEnd")))
            End If
            If (Not (ds.Tables("AccSellFactorLastBuyerDate")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorLastBuyerDateDataTable(ds.Tables("AccSellFactorLastBuyerDate")))
            End If
            If (Not (ds.Tables("ViwAccPersonInfo")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccPersonInfoDataTable(ds.Tables("ViwAccPersonInfo")))
            End If
            If (Not (ds.Tables("AccDocs")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocsDataTable(ds.Tables("AccDocs")))
            End If
            If (Not (ds.Tables("ViwSellAndBuyForm1Document")) Is Nothing) Then
                MyBase.Tables.Add(New ViwSellAndBuyForm1DocumentDataTable(ds.Tables("ViwSellAndBuyForm1Document")))
            End If
            If (Not (ds.Tables("ViwAccWarehouse")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseDataTable(ds.Tables("ViwAccWarehouse")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseSum2")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseSum2DataTable(ds.Tables("ViwAccWarehouseSum2")))
            End If
            If (Not (ds.Tables("AccSellFactorAddress")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorAddressDataTable(ds.Tables("AccSellFactorAddress")))
            End If
            If (Not (ds.Tables("AccSellFactorSummary")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorSummaryDataTable(ds.Tables("AccSellFactorSummary")))
            End If
            If (Not (ds.Tables("ViwSellFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwSellFactorDetailDataTable(ds.Tables("ViwSellFactorDetail")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseSumAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseSumAccountDataTable(ds.Tables("ViwAccWarehouseSumAccount")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseSum")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseSumDataTable(ds.Tables("ViwAccWarehouseSum")))
            End If
            If (Not (ds.Tables("AccWarehouseBalance")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseBalanceDataTable(ds.Tables("AccWarehouseBalance")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseDetailsDataTable(ds.Tables("ViwAccWarehouseDetails")))
            End If
            If (Not (ds.Tables("ViwSellAndBuyForm1ByDate")) Is Nothing) Then
                MyBase.Tables.Add(New ViwSellAndBuyForm1ByDateDataTable(ds.Tables("ViwSellAndBuyForm1ByDate")))
            End If
            If (Not (ds.Tables("ViwSellFactorByDate")) Is Nothing) Then
                MyBase.Tables.Add(New ViwSellFactorByDateDataTable(ds.Tables("ViwSellFactorByDate")))
            End If
            If (Not (ds.Tables("AccSellFactorTrucksSummary")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorTrucksSummaryDataTable(ds.Tables("AccSellFactorTrucksSummary")))
            End If
            If (Not (ds.Tables("AccChequeWeightedMean")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeWeightedMeanDataTable(ds.Tables("AccChequeWeightedMean")))
            End If
            If (Not (ds.Tables("WareCount")) Is Nothing) Then
                MyBase.Tables.Add(New WareCountDataTable(ds.Tables("WareCount")))
            End If
            If (Not (ds.Tables("ViwWareCount")) Is Nothing) Then
                MyBase.Tables.Add(New ViwWareCountDataTable(ds.Tables("ViwWareCount")))
            End If
            If (Not (ds.Tables("SellFactorStatistic")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorStatisticDataTable(ds.Tables("SellFactorStatistic")))
            End If
            If (Not (ds.Tables("SellFactorStatisticList")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorStatisticListDataTable(ds.Tables("SellFactorStatisticList")))
            End If
            If (Not (ds.Tables("ViwAccSellFactor")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccSellFactorDataTable(ds.Tables("ViwAccSellFactor")))
            End If
            If (Not (ds.Tables("ViwAccFactor")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorDataTable(ds.Tables("ViwAccFactor")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseDaysEnd")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseDaysEndDataTable(ds.Tables("ViwAccWarehouseDaysEnd")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseRem")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseRemDataTable(ds.Tables("ViwAccWarehouseRem")))
            End If
            If (Not (ds.Tables("ViwAccSellFactor2")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccSellFactor2DataTable(ds.Tables("ViwAccSellFactor2")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccWarehouse8ColBalance = CType(MyBase.Tables("AccWarehouse8ColBalance"),AccWarehouse8ColBalanceDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccWarehouse8ColBalance) Is Nothing) Then
                Me.tableAccWarehouse8ColBalance.InitVars
            End If
        End If
        Me.tableViwAccWarehouseInfo = CType(MyBase.Tables("ViwAccWarehouseInfo"),ViwAccWarehouseInfoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseInfo) Is Nothing) Then
                Me.tableViwAccWarehouseInfo.InitVars
            End If
        End If
        Me.tableViwAccFactorDaysEnd = CType(MyBase.Tables("ViwAccFactorDaysEnd"),ViwAccFactorDaysEndDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccFactorDaysEnd) Is Nothing) Then
                Me.tableViwAccFactorDaysEnd.InitVars
            End If
        End If
        Me.tableAccSellFactorLastBuyerDate = CType(MyBase.Tables("AccSellFactorLastBuyerDate"),AccSellFactorLastBuyerDateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccSellFactorLastBuyerDate) Is Nothing) Then
                Me.tableAccSellFactorLastBuyerDate.InitVars
            End If
        End If
        Me.tableViwAccPersonInfo = CType(MyBase.Tables("ViwAccPersonInfo"),ViwAccPersonInfoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccPersonInfo) Is Nothing) Then
                Me.tableViwAccPersonInfo.InitVars
            End If
        End If
        Me.tableAccDocs = CType(MyBase.Tables("AccDocs"),AccDocsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccDocs) Is Nothing) Then
                Me.tableAccDocs.InitVars
            End If
        End If
        Me.tableViwSellAndBuyForm1Document = CType(MyBase.Tables("ViwSellAndBuyForm1Document"),ViwSellAndBuyForm1DocumentDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwSellAndBuyForm1Document) Is Nothing) Then
                Me.tableViwSellAndBuyForm1Document.InitVars
            End If
        End If
        Me.tableViwAccWarehouse = CType(MyBase.Tables("ViwAccWarehouse"),ViwAccWarehouseDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouse) Is Nothing) Then
                Me.tableViwAccWarehouse.InitVars
            End If
        End If
        Me.tableViwAccWarehouseSum2 = CType(MyBase.Tables("ViwAccWarehouseSum2"),ViwAccWarehouseSum2DataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseSum2) Is Nothing) Then
                Me.tableViwAccWarehouseSum2.InitVars
            End If
        End If
        Me.tableAccSellFactorAddress = CType(MyBase.Tables("AccSellFactorAddress"),AccSellFactorAddressDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccSellFactorAddress) Is Nothing) Then
                Me.tableAccSellFactorAddress.InitVars
            End If
        End If
        Me.tableAccSellFactorSummary = CType(MyBase.Tables("AccSellFactorSummary"),AccSellFactorSummaryDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccSellFactorSummary) Is Nothing) Then
                Me.tableAccSellFactorSummary.InitVars
            End If
        End If
        Me.tableViwSellFactorDetail = CType(MyBase.Tables("ViwSellFactorDetail"),ViwSellFactorDetailDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwSellFactorDetail) Is Nothing) Then
                Me.tableViwSellFactorDetail.InitVars
            End If
        End If
        Me.tableViwAccWarehouseSumAccount = CType(MyBase.Tables("ViwAccWarehouseSumAccount"),ViwAccWarehouseSumAccountDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseSumAccount) Is Nothing) Then
                Me.tableViwAccWarehouseSumAccount.InitVars
            End If
        End If
        Me.tableViwAccWarehouseSum = CType(MyBase.Tables("ViwAccWarehouseSum"),ViwAccWarehouseSumDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseSum) Is Nothing) Then
                Me.tableViwAccWarehouseSum.InitVars
            End If
        End If
        Me.tableAccWarehouseBalance = CType(MyBase.Tables("AccWarehouseBalance"),AccWarehouseBalanceDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccWarehouseBalance) Is Nothing) Then
                Me.tableAccWarehouseBalance.InitVars
            End If
        End If
        Me.tableViwAccWarehouseDetails = CType(MyBase.Tables("ViwAccWarehouseDetails"),ViwAccWarehouseDetailsDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseDetails) Is Nothing) Then
                Me.tableViwAccWarehouseDetails.InitVars
            End If
        End If
        Me.tableViwSellAndBuyForm1ByDate = CType(MyBase.Tables("ViwSellAndBuyForm1ByDate"),ViwSellAndBuyForm1ByDateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwSellAndBuyForm1ByDate) Is Nothing) Then
                Me.tableViwSellAndBuyForm1ByDate.InitVars
            End If
        End If
        Me.tableViwSellFactorByDate = CType(MyBase.Tables("ViwSellFactorByDate"),ViwSellFactorByDateDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwSellFactorByDate) Is Nothing) Then
                Me.tableViwSellFactorByDate.InitVars
            End If
        End If
        Me.tableAccSellFactorTrucksSummary = CType(MyBase.Tables("AccSellFactorTrucksSummary"),AccSellFactorTrucksSummaryDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccSellFactorTrucksSummary) Is Nothing) Then
                Me.tableAccSellFactorTrucksSummary.InitVars
            End If
        End If
        Me.tableAccChequeWeightedMean = CType(MyBase.Tables("AccChequeWeightedMean"),AccChequeWeightedMeanDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAccChequeWeightedMean) Is Nothing) Then
                Me.tableAccChequeWeightedMean.InitVars
            End If
        End If
        Me.tableWareCount = CType(MyBase.Tables("WareCount"),WareCountDataTable)
        If (initTable = True) Then
            If (Not (Me.tableWareCount) Is Nothing) Then
                Me.tableWareCount.InitVars
            End If
        End If
        Me.tableViwWareCount = CType(MyBase.Tables("ViwWareCount"),ViwWareCountDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwWareCount) Is Nothing) Then
                Me.tableViwWareCount.InitVars
            End If
        End If
        Me.tableSellFactorStatistic = CType(MyBase.Tables("SellFactorStatistic"),SellFactorStatisticDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSellFactorStatistic) Is Nothing) Then
                Me.tableSellFactorStatistic.InitVars
            End If
        End If
        Me.tableSellFactorStatisticList = CType(MyBase.Tables("SellFactorStatisticList"),SellFactorStatisticListDataTable)
        If (initTable = True) Then
            If (Not (Me.tableSellFactorStatisticList) Is Nothing) Then
                Me.tableSellFactorStatisticList.InitVars
            End If
        End If
        Me.tableViwAccSellFactor = CType(MyBase.Tables("ViwAccSellFactor"),ViwAccSellFactorDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccSellFactor) Is Nothing) Then
                Me.tableViwAccSellFactor.InitVars
            End If
        End If
        Me.tableViwAccFactor = CType(MyBase.Tables("ViwAccFactor"),ViwAccFactorDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccFactor) Is Nothing) Then
                Me.tableViwAccFactor.InitVars
            End If
        End If
        Me.tableViwAccWarehouseDaysEnd = CType(MyBase.Tables("ViwAccWarehouseDaysEnd"),ViwAccWarehouseDaysEndDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseDaysEnd) Is Nothing) Then
                Me.tableViwAccWarehouseDaysEnd.InitVars
            End If
        End If
        Me.tableViwAccWarehouseRem = CType(MyBase.Tables("ViwAccWarehouseRem"),ViwAccWarehouseRemDataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccWarehouseRem) Is Nothing) Then
                Me.tableViwAccWarehouseRem.InitVars
            End If
        End If
        Me.tableViwAccSellFactor2 = CType(MyBase.Tables("ViwAccSellFactor2"),ViwAccSellFactor2DataTable)
        If (initTable = True) Then
            If (Not (Me.tableViwAccSellFactor2) Is Nothing) Then
                Me.tableViwAccSellFactor2.InitVars
            End If
        End If
        Me.relationFK_WareCount_ViwWareCount = Me.Relations("FK_WareCount_ViwWareCount")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsReports2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsReports2.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = false
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccWarehouse8ColBalance = New AccWarehouse8ColBalanceDataTable(false)
        MyBase.Tables.Add(Me.tableAccWarehouse8ColBalance)
        Me.tableViwAccWarehouseInfo = New ViwAccWarehouseInfoDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseInfo)
        Me.tableViwAccFactorDaysEnd = New ViwAccFactorDaysEndDataTable()
        MyBase.Tables.Add(Me.tableViwAccFactorDaysEnd)
        Me.tableAccSellFactorLastBuyerDate = New AccSellFactorLastBuyerDateDataTable()
        MyBase.Tables.Add(Me.tableAccSellFactorLastBuyerDate)
        Me.tableViwAccPersonInfo = New ViwAccPersonInfoDataTable()
        MyBase.Tables.Add(Me.tableViwAccPersonInfo)
        Me.tableAccDocs = New AccDocsDataTable()
        MyBase.Tables.Add(Me.tableAccDocs)
        Me.tableViwSellAndBuyForm1Document = New ViwSellAndBuyForm1DocumentDataTable()
        MyBase.Tables.Add(Me.tableViwSellAndBuyForm1Document)
        Me.tableViwAccWarehouse = New ViwAccWarehouseDataTable(false)
        MyBase.Tables.Add(Me.tableViwAccWarehouse)
        Me.tableViwAccWarehouseSum2 = New ViwAccWarehouseSum2DataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseSum2)
        Me.tableAccSellFactorAddress = New AccSellFactorAddressDataTable()
        MyBase.Tables.Add(Me.tableAccSellFactorAddress)
        Me.tableAccSellFactorSummary = New AccSellFactorSummaryDataTable()
        MyBase.Tables.Add(Me.tableAccSellFactorSummary)
        Me.tableViwSellFactorDetail = New ViwSellFactorDetailDataTable(false)
        MyBase.Tables.Add(Me.tableViwSellFactorDetail)
        Me.tableViwAccWarehouseSumAccount = New ViwAccWarehouseSumAccountDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseSumAccount)
        Me.tableViwAccWarehouseSum = New ViwAccWarehouseSumDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseSum)
        Me.tableAccWarehouseBalance = New AccWarehouseBalanceDataTable(false)
        MyBase.Tables.Add(Me.tableAccWarehouseBalance)
        Me.tableViwAccWarehouseDetails = New ViwAccWarehouseDetailsDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseDetails)
        Me.tableViwSellAndBuyForm1ByDate = New ViwSellAndBuyForm1ByDateDataTable()
        MyBase.Tables.Add(Me.tableViwSellAndBuyForm1ByDate)
        Me.tableViwSellFactorByDate = New ViwSellFactorByDateDataTable()
        MyBase.Tables.Add(Me.tableViwSellFactorByDate)
        Me.tableAccSellFactorTrucksSummary = New AccSellFactorTrucksSummaryDataTable()
        MyBase.Tables.Add(Me.tableAccSellFactorTrucksSummary)
        Me.tableAccChequeWeightedMean = New AccChequeWeightedMeanDataTable(false)
        MyBase.Tables.Add(Me.tableAccChequeWeightedMean)
        Me.tableWareCount = New WareCountDataTable(false)
        MyBase.Tables.Add(Me.tableWareCount)
        Me.tableViwWareCount = New ViwWareCountDataTable(false)
        MyBase.Tables.Add(Me.tableViwWareCount)
        Me.tableSellFactorStatistic = New SellFactorStatisticDataTable()
        MyBase.Tables.Add(Me.tableSellFactorStatistic)
        Me.tableSellFactorStatisticList = New SellFactorStatisticListDataTable()
        MyBase.Tables.Add(Me.tableSellFactorStatisticList)
        Me.tableViwAccSellFactor = New ViwAccSellFactorDataTable(false)
        MyBase.Tables.Add(Me.tableViwAccSellFactor)
        Me.tableViwAccFactor = New ViwAccFactorDataTable()
        MyBase.Tables.Add(Me.tableViwAccFactor)
        Me.tableViwAccWarehouseDaysEnd = New ViwAccWarehouseDaysEndDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseDaysEnd)
        Me.tableViwAccWarehouseRem = New ViwAccWarehouseRemDataTable()
        MyBase.Tables.Add(Me.tableViwAccWarehouseRem)
        Me.tableViwAccSellFactor2 = New ViwAccSellFactor2DataTable()
        MyBase.Tables.Add(Me.tableViwAccSellFactor2)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_WareCount_ViwWareCount", New Global.System.Data.DataColumn() {Me.tableWareCount.TotalIDColumn, Me.tableWareCount.ControlIDColumn, Me.tableWareCount.DetailID1Column, Me.tableWareCount.DetailID2Column}, New Global.System.Data.DataColumn() {Me.tableViwWareCount.TotalIDColumn, Me.tableViwWareCount.ControlIDColumn, Me.tableViwWareCount.DetailID1Column, Me.tableViwWareCount.DetailID2Column})
        Me.tableViwWareCount.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_WareCount_ViwWareCount = New Global.System.Data.DataRelation("FK_WareCount_ViwWareCount", New Global.System.Data.DataColumn() {Me.tableWareCount.TotalIDColumn, Me.tableWareCount.ControlIDColumn, Me.tableWareCount.DetailID1Column, Me.tableWareCount.DetailID2Column}, New Global.System.Data.DataColumn() {Me.tableViwWareCount.TotalIDColumn, Me.tableViwWareCount.ControlIDColumn, Me.tableViwWareCount.DetailID1Column, Me.tableViwWareCount.DetailID2Column}, false)
        Me.Relations.Add(Me.relationFK_WareCount_ViwWareCount)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccWarehouse8ColBalance() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccFactorDaysEnd() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccSellFactorLastBuyerDate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccPersonInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDocs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwSellAndBuyForm1Document() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseSum2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccSellFactorAddress() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccSellFactorSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwSellFactorDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseSumAccount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseSum() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccWarehouseBalance() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwSellAndBuyForm1ByDate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwSellFactorByDate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccSellFactorTrucksSummary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccChequeWeightedMean() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeWareCount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwWareCount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSellFactorStatistic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSellFactorStatisticList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccSellFactor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccFactor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseDaysEnd() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccWarehouseRem() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwAccSellFactor2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
