Option Strict Off
Option Explicit On

Partial Public Class dsChicken
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class viwChickenDataTable
        Inherits Global.System.Data.TypedTableBase(Of viwChickenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
            Me.columnFormPrice = New Global.System.Data.DataColumn("FormPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormPrice)
            Me.columnBasePrice = New Global.System.Data.DataColumn("BasePrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasePrice)
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnSellerTotalID = New Global.System.Data.DataColumn("SellerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerTotalID)
            Me.columnSellerControlID = New Global.System.Data.DataColumn("SellerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerControlID)
            Me.columnSellerDetailID1 = New Global.System.Data.DataColumn("SellerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID1)
            Me.columnSellerDetailID2 = New Global.System.Data.DataColumn("SellerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID2)
            Me.columnBuyerTotalID = New Global.System.Data.DataColumn("BuyerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerTotalID)
            Me.columnBuyerControlID = New Global.System.Data.DataColumn("BuyerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerControlID)
            Me.columnBuyerDetailID1 = New Global.System.Data.DataColumn("BuyerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID1)
            Me.columnBuyerDetailID2 = New Global.System.Data.DataColumn("BuyerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnBox = New Global.System.Data.DataColumn("Box", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBox)
            Me.columnEachBox = New Global.System.Data.DataColumn("EachBox", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEachBox)
            Me.columnTotalCount = New Global.System.Data.DataColumn("TotalCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCount)
            Me.columnMean = New Global.System.Data.DataColumn("Mean", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMean)
            Me.columnUsedMean = New Global.System.Data.DataColumn("UsedMean", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsedMean)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnBuyPriceTypeAdd = New Global.System.Data.DataColumn("BuyPriceTypeAdd", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPriceTypeAdd)
            Me.columnBuyPriceActual = New Global.System.Data.DataColumn("BuyPriceActual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPriceActual)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnSellPriceTypeAdd = New Global.System.Data.DataColumn("SellPriceTypeAdd", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPriceTypeAdd)
            Me.columnSellPriceActual = New Global.System.Data.DataColumn("SellPriceActual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPriceActual)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnTruckRunner = New Global.System.Data.DataColumn("TruckRunner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckRunner)
            Me.columnTruckBarName = New Global.System.Data.DataColumn("TruckBarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckBarName)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
            Me.columnTruckPrice = New Global.System.Data.DataColumn("TruckPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckPrice)
            Me.columnTruckPrice2 = New Global.System.Data.DataColumn("TruckPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckPrice2)
            Me.columnTruckTotalID = New Global.System.Data.DataColumn("TruckTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTotalID)
            Me.columnTruckControlID = New Global.System.Data.DataColumn("TruckControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckControlID)
            Me.columnTruckDetailID1 = New Global.System.Data.DataColumn("TruckDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckDetailID1)
            Me.columnTruckDetailID2 = New Global.System.Data.DataColumn("TruckDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckDetailID2)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnSendDate = New Global.System.Data.DataColumn("SendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDate)
            Me.columnBuyPayTime = New Global.System.Data.DataColumn("BuyPayTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPayTime)
            Me.columnSellPayTime = New Global.System.Data.DataColumn("SellPayTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPayTime)
            Me.columnCanceled = New Global.System.Data.DataColumn("Canceled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceled)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnMelliCode = New Global.System.Data.DataColumn("MelliCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliCode)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnBuyerPaid = New Global.System.Data.DataColumn("BuyerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerPaid)
            Me.columnSellerPaid = New Global.System.Data.DataColumn("SellerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerPaid)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnDocIsValid = New Global.System.Data.DataColumn("DocIsValid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocIsValid)
            Me.columnMeanMin = New Global.System.Data.DataColumn("MeanMin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeanMin)
            Me.columnMeanMax = New Global.System.Data.DataColumn("MeanMax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeanMax)
            Me.columnBaseWeight = New Global.System.Data.DataColumn("BaseWeight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseWeight)
            Me.columnPriceUp = New Global.System.Data.DataColumn("PriceUp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceUp)
            Me.columnWeightUp = New Global.System.Data.DataColumn("WeightUp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeightUp)
            Me.columnBaseBuyMonth = New Global.System.Data.DataColumn("BaseBuyMonth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseBuyMonth)
            Me.columnBuyIsFix = New Global.System.Data.DataColumn("BuyIsFix", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyIsFix)
            Me.columnBuyFix = New Global.System.Data.DataColumn("BuyFix", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyFix)
            Me.columnBuyPercent = New Global.System.Data.DataColumn("BuyPercent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPercent)
            Me.columnBaseSellMonth = New Global.System.Data.DataColumn("BaseSellMonth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseSellMonth)
            Me.columnSellIsFix = New Global.System.Data.DataColumn("SellIsFix", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellIsFix)
            Me.columnSellFix = New Global.System.Data.DataColumn("SellFix", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFix)
            Me.columnSellPercent = New Global.System.Data.DataColumn("SellPercent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPercent)
            Me.columnMorghdari = New Global.System.Data.DataColumn("Morghdari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorghdari)
            Me.columnBuyDays = New Global.System.Data.DataColumn("BuyDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyDays)
            Me.columnSellDays = New Global.System.Data.DataColumn("SellDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellDays)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnSellerName = New Global.System.Data.DataColumn("SellerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerName)
            Me.columnOrderName = New Global.System.Data.DataColumn("OrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderName)
            Me.columnBuyerName = New Global.System.Data.DataColumn("BuyerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerName)
            Me.columnTedadStr = New Global.System.Data.DataColumn("TedadStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTedadStr)
            Me.columnBuyTypeStr = New Global.System.Data.DataColumn("BuyTypeStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTypeStr)
            Me.columnSellTypeStr = New Global.System.Data.DataColumn("SellTypeStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTypeStr)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnSendDatePer = New Global.System.Data.DataColumn("SendDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDatePer)
            Me.columnBuyPayTimePer = New Global.System.Data.DataColumn("BuyPayTimePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPayTimePer)
            Me.columnSellPayTimePer = New Global.System.Data.DataColumn("SellPayTimePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPayTimePer)
            Me.columnCancelDatePer = New Global.System.Data.DataColumn("CancelDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDatePer)
            Me.columnInsertDatePer = New Global.System.Data.DataColumn("InsertDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDatePer)
            Me.columnInserterName = New Global.System.Data.DataColumn("InserterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserterName)
            Me.columnUpdateDatePer = New Global.System.Data.DataColumn("UpdateDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDatePer)
            Me.columnUpdaterName = New Global.System.Data.DataColumn("UpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterName)
            Me.columnReportDateStr = New Global.System.Data.DataColumn("ReportDateStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDateStr)
            Me.columnOrderDateStr = New Global.System.Data.DataColumn("OrderDateStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDateStr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnNumber.AllowDBNull = false
            Me.columnNumber.DefaultValue = CType(0,Long)
            Me.columnOrderDate.AllowDBNull = false
            Me.columnFormPrice.AllowDBNull = false
            Me.columnBasePrice.AllowDBNull = false
            Me.columnBasePrice.DefaultValue = CType(0,Decimal)
            Me.columnPrintCount.AllowDBNull = false
            Me.columnPrintCount.DefaultValue = CType(0,Integer)
            Me.columnOrderTotalID.AllowDBNull = false
            Me.columnOrderTotalID.DefaultValue = CType(0,Long)
            Me.columnOrderControlID.AllowDBNull = false
            Me.columnOrderControlID.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID1.AllowDBNull = false
            Me.columnOrderDetailID1.DefaultValue = CType(0,Long)
            Me.columnOrderDetailID2.AllowDBNull = false
            Me.columnOrderDetailID2.DefaultValue = CType(0,Long)
            Me.columnSellerTotalID.AllowDBNull = false
            Me.columnSellerTotalID.DefaultValue = CType(0,Long)
            Me.columnSellerControlID.AllowDBNull = false
            Me.columnSellerControlID.DefaultValue = CType(0,Long)
            Me.columnSellerDetailID1.AllowDBNull = false
            Me.columnSellerDetailID1.DefaultValue = CType(0,Long)
            Me.columnSellerDetailID2.AllowDBNull = false
            Me.columnSellerDetailID2.DefaultValue = CType(0,Long)
            Me.columnBuyerTotalID.AllowDBNull = false
            Me.columnBuyerTotalID.DefaultValue = CType(0,Long)
            Me.columnBuyerControlID.AllowDBNull = false
            Me.columnBuyerControlID.DefaultValue = CType(0,Long)
            Me.columnBuyerDetailID1.AllowDBNull = false
            Me.columnBuyerDetailID1.DefaultValue = CType(0,Long)
            Me.columnBuyerDetailID2.AllowDBNull = false
            Me.columnBuyerDetailID2.DefaultValue = CType(0,Long)
            Me.columnRequest.AllowDBNull = false
            Me.columnRequest.DefaultValue = CType(0,Decimal)
            Me.columnBox.AllowDBNull = false
            Me.columnBox.DefaultValue = CType(0,Integer)
            Me.columnEachBox.AllowDBNull = false
            Me.columnEachBox.DefaultValue = CType(0,Integer)
            Me.columnTotalCount.DefaultValue = CType(0,Integer)
            Me.columnMean.DefaultValue = CType(0,Decimal)
            Me.columnUsedMean.AllowDBNull = false
            Me.columnUsedMean.DefaultValue = CType(0,Decimal)
            Me.columnBuyType.AllowDBNull = false
            Me.columnBuyType.DefaultValue = CType(0,Integer)
            Me.columnBuyPrice.AllowDBNull = false
            Me.columnBuyPrice.DefaultValue = CType(0,Decimal)
            Me.columnBuyPriceTypeAdd.AllowDBNull = false
            Me.columnBuyPriceTypeAdd.DefaultValue = CType(0,Decimal)
            Me.columnBuyPriceActual.DefaultValue = CType(0,Decimal)
            Me.columnSellType.AllowDBNull = false
            Me.columnSellType.DefaultValue = CType(0,Integer)
            Me.columnSellPrice.AllowDBNull = false
            Me.columnSellPrice.DefaultValue = CType(0,Decimal)
            Me.columnSellPriceTypeAdd.AllowDBNull = false
            Me.columnSellPriceTypeAdd.DefaultValue = CType(0,Decimal)
            Me.columnSellPriceActual.DefaultValue = CType(0,Decimal)
            Me.columnTruckNo.AllowDBNull = false
            Me.columnTruckNo.DefaultValue = CType("",String)
            Me.columnTruckNo.MaxLength = 25
            Me.columnTruckRunner.AllowDBNull = false
            Me.columnTruckRunner.DefaultValue = CType("",String)
            Me.columnTruckRunner.MaxLength = 50
            Me.columnTruckBarName.AllowDBNull = false
            Me.columnTruckBarName.DefaultValue = CType("",String)
            Me.columnTruckBarName.MaxLength = 25
            Me.columnTruckTel.AllowDBNull = false
            Me.columnTruckTel.DefaultValue = CType("",String)
            Me.columnTruckTel.MaxLength = 50
            Me.columnTruckPrice.AllowDBNull = false
            Me.columnTruckPrice.DefaultValue = CType(0,Decimal)
            Me.columnTruckPrice2.AllowDBNull = false
            Me.columnTruckPrice2.DefaultValue = CType(0,Decimal)
            Me.columnTruckTotalID.AllowDBNull = false
            Me.columnTruckTotalID.DefaultValue = CType(0,Long)
            Me.columnTruckControlID.AllowDBNull = false
            Me.columnTruckControlID.DefaultValue = CType(0,Long)
            Me.columnTruckDetailID1.AllowDBNull = false
            Me.columnTruckDetailID1.DefaultValue = CType(0,Long)
            Me.columnTruckDetailID2.AllowDBNull = false
            Me.columnTruckDetailID2.DefaultValue = CType(0,Long)
            Me.columnSource.AllowDBNull = false
            Me.columnSource.DefaultValue = CType("",String)
            Me.columnSource.MaxLength = 100
            Me.columnSendDate.AllowDBNull = false
            Me.columnBuyPayTime.AllowDBNull = false
            Me.columnSellPayTime.AllowDBNull = false
            Me.columnCanceled.AllowDBNull = false
            Me.columnCanceled.DefaultValue = CType(false,Boolean)
            Me.columnCancelDate.AllowDBNull = false
            Me.columnMelliCode.AllowDBNull = false
            Me.columnMelliCode.DefaultValue = CType("",String)
            Me.columnMelliCode.MaxLength = 15
            Me.columnCity.AllowDBNull = false
            Me.columnCity.DefaultValue = CType("",String)
            Me.columnCity.MaxLength = 50
            Me.columnDestination.AllowDBNull = false
            Me.columnDestination.DefaultValue = CType("",String)
            Me.columnDestination.MaxLength = 50
            Me.columnAddress.AllowDBNull = false
            Me.columnAddress.DefaultValue = CType("",String)
            Me.columnAddress.MaxLength = 500
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnDescription.MaxLength = 1000
            Me.columnBuyerPaid.AllowDBNull = false
            Me.columnBuyerPaid.DefaultValue = CType(false,Boolean)
            Me.columnSellerPaid.AllowDBNull = false
            Me.columnSellerPaid.DefaultValue = CType(false,Boolean)
            Me.columnIsPermanent.AllowDBNull = false
            Me.columnIsPermanent.DefaultValue = CType(false,Boolean)
            Me.columnDocItemID.AllowDBNull = false
            Me.columnDocItemRelationID.AllowDBNull = false
            Me.columnDocHeaderID.AllowDBNull = false
            Me.columnInsertDate.AllowDBNull = false
            Me.columnInserter.AllowDBNull = false
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnReportDate.AllowDBNull = false
            Me.columnBuyerRef.AllowDBNull = false
            Me.columnDocIsValid.AllowDBNull = false
            Me.columnMeanMin.AllowDBNull = false
            Me.columnMeanMax.AllowDBNull = false
            Me.columnBaseWeight.AllowDBNull = false
            Me.columnPriceUp.AllowDBNull = false
            Me.columnWeightUp.AllowDBNull = false
            Me.columnBaseBuyMonth.AllowDBNull = false
            Me.columnBuyIsFix.AllowDBNull = false
            Me.columnBuyFix.AllowDBNull = false
            Me.columnBuyPercent.AllowDBNull = false
            Me.columnBaseSellMonth.AllowDBNull = false
            Me.columnSellIsFix.AllowDBNull = false
            Me.columnSellFix.AllowDBNull = false
            Me.columnSellPercent.AllowDBNull = false
            Me.columnMorghdari.AllowDBNull = false
            Me.columnMorghdari.MaxLength = 50
            Me.columnBuyDays.AllowDBNull = false
            Me.columnSellDays.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            Me.columnSellerName.DefaultValue = CType("",String)
            Me.columnOrderName.DefaultValue = CType("",String)
            Me.columnBuyerName.DefaultValue = CType("",String)
            Me.columnTedadStr.DefaultValue = CType("",String)
            Me.columnBuyTypeStr.DefaultValue = CType("",String)
            Me.columnSellTypeStr.DefaultValue = CType("",String)
            Me.columnSendDatePer.DefaultValue = CType("",String)
            Me.columnSendDatePer.MaxLength = 12
            Me.columnBuyPayTimePer.DefaultValue = CType("",String)
            Me.columnBuyPayTimePer.MaxLength = 12
            Me.columnSellPayTimePer.DefaultValue = CType("",String)
            Me.columnSellPayTimePer.MaxLength = 12
            Me.columnCancelDatePer.DefaultValue = CType("",String)
            Me.columnCancelDatePer.MaxLength = 12
            Me.columnInsertDatePer.DefaultValue = CType("",String)
            Me.columnInsertDatePer.MaxLength = 12
            Me.columnInserterName.DefaultValue = CType("",String)
            Me.columnUpdateDatePer.DefaultValue = CType("",String)
            Me.columnUpdateDatePer.MaxLength = 12
            Me.columnUpdaterName.DefaultValue = CType("",String)
            Me.columnReportDateStr.DefaultValue = CType("",String)
            Me.columnReportDateStr.MaxLength = 12
            Me.columnOrderDateStr.DefaultValue = CType("",String)
            Me.columnOrderDateStr.MaxLength = 12
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewviwChickenRow() As viwChickenRow
            Return CType(Me.NewRow,viwChickenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New viwChickenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(viwChickenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.viwChickenRowChangedEvent) Is Nothing) Then
                RaiseEvent viwChickenRowChanged(Me, New viwChickenRowChangeEvent(CType(e.Row,viwChickenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.viwChickenRowChangingEvent) Is Nothing) Then
                RaiseEvent viwChickenRowChanging(Me, New viwChickenRowChangeEvent(CType(e.Row,viwChickenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.viwChickenRowDeletedEvent) Is Nothing) Then
                RaiseEvent viwChickenRowDeleted(Me, New viwChickenRowChangeEvent(CType(e.Row,viwChickenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.viwChickenRowDeletingEvent) Is Nothing) Then
                RaiseEvent viwChickenRowDeleting(Me, New viwChickenRowChangeEvent(CType(e.Row,viwChickenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveviwChickenRow(ByVal row As viwChickenRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
