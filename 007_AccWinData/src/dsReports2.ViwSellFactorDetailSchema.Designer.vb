Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwSellFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellFactorDetailRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnBuyerTotalID = New Global.System.Data.DataColumn("BuyerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerTotalID)
            Me.columnBuyerControlID = New Global.System.Data.DataColumn("BuyerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerControlID)
            Me.columnBuyerDetailID1 = New Global.System.Data.DataColumn("BuyerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID1)
            Me.columnBuyerDetailID2 = New Global.System.Data.DataColumn("BuyerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerDetailID2)
            Me.columnSellerTotalID = New Global.System.Data.DataColumn("SellerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerTotalID)
            Me.columnSellerControlID = New Global.System.Data.DataColumn("SellerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerControlID)
            Me.columnSellerDetailID1 = New Global.System.Data.DataColumn("SellerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID1)
            Me.columnSellerDetailID2 = New Global.System.Data.DataColumn("SellerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerDetailID2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnRequestText = New Global.System.Data.DataColumn("RequestText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestText)
            Me.columnSendDate = New Global.System.Data.DataColumn("SendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDate)
            Me.columnControlA = New Global.System.Data.DataColumn("ControlA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlA)
            Me.columnControlB = New Global.System.Data.DataColumn("ControlB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlB)
            Me.columnControlC = New Global.System.Data.DataColumn("ControlC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlC)
            Me.columnControlD = New Global.System.Data.DataColumn("ControlD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlD)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnSellTime = New Global.System.Data.DataColumn("SellTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTime)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocItemType = New Global.System.Data.DataColumn("DocItemType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnTrailer = New Global.System.Data.DataColumn("Trailer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailer)
            Me.columnTrucksWeight = New Global.System.Data.DataColumn("TrucksWeight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWeight)
            Me.columnOrderDatePer = New Global.System.Data.DataColumn("OrderDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDatePer)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnTrucksDocItemID = New Global.System.Data.DataColumn("TrucksDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDocItemID)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnTrucksWeigh = New Global.System.Data.DataColumn("TrucksWeigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWeigh)
            Me.columnTrucksDocItemRelationID = New Global.System.Data.DataColumn("TrucksDocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDocItemRelationID)
            Me.columnTrucksID = New Global.System.Data.DataColumn("TrucksID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksID)
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnTrucksDate = New Global.System.Data.DataColumn("TrucksDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDate)
            Me.columnTrucksStatus = New Global.System.Data.DataColumn("TrucksStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksStatus)
            Me.columnTrucksDocHeaderID = New Global.System.Data.DataColumn("TrucksDocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDocHeaderID)
            Me.columnTrucksPerDate = New Global.System.Data.DataColumn("TrucksPerDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksPerDate)
            Me.columnRequestTrucksUnit = New Global.System.Data.DataColumn("RequestTrucksUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestTrucksUnit)
            Me.columnSellerName = New Global.System.Data.DataColumn("SellerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerName)
            Me.columnBuyerName = New Global.System.Data.DataColumn("BuyerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerName)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnOrderName = New Global.System.Data.DataColumn("OrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderName)
            Me.columnDiffrence = New Global.System.Data.DataColumn("Diffrence", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffrence)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnBarName = New Global.System.Data.DataColumn("BarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarName)
            Me.columnTrucksDescription = New Global.System.Data.DataColumn("TrucksDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDescription)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnTotalBuyPrice = New Global.System.Data.DataColumn("TotalBuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBuyPrice)
            Me.columnTotalSellPrice = New Global.System.Data.DataColumn("TotalSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSellPrice)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
            Me.columnPack = New Global.System.Data.DataColumn("Pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPack)
            Me.columnTotalBenefit = New Global.System.Data.DataColumn("TotalBenefit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBenefit)
            Me.columnSellTypeStr = New Global.System.Data.DataColumn("SellTypeStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTypeStr)
            Me.columnBuyTypeStr = New Global.System.Data.DataColumn("BuyTypeStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTypeStr)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnBarbari = New Global.System.Data.DataColumn("Barbari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarbari)
            Me.columnCanceler = New Global.System.Data.DataColumn("Canceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceler)
            Me.columnPermanentDate = New Global.System.Data.DataColumn("PermanentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanentDate)
            Me.columnPermanenter = New Global.System.Data.DataColumn("Permanenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanenter)
            Me.columnSender = New Global.System.Data.DataColumn("Sender", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSender)
            Me.columnMainWareOutID = New Global.System.Data.DataColumn("MainWareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainWareOutID)
            Me.columnMainWareInID = New Global.System.Data.DataColumn("MainWareInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainWareInID)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnMelliCode = New Global.System.Data.DataColumn("MelliCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliCode)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnSellerPaid = New Global.System.Data.DataColumn("SellerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerPaid)
            Me.columnBuyerPaid = New Global.System.Data.DataColumn("BuyerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerPaid)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnProfitType = New Global.System.Data.DataColumn("ProfitType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfitType)
            Me.columnBuyPrice2 = New Global.System.Data.DataColumn("BuyPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice2)
            Me.columnSellPrice2 = New Global.System.Data.DataColumn("SellPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice2)
            Me.columnWareOrderNum = New Global.System.Data.DataColumn("WareOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderNum)
            Me.columnWareOrderID = New Global.System.Data.DataColumn("WareOrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderID)
            Me.columnMojavez = New Global.System.Data.DataColumn("Mojavez", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMojavez)
            Me.columnAppData = New Global.System.Data.DataColumn("AppData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppData)
            Me.columnMainFactorID = New Global.System.Data.DataColumn("MainFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainFactorID)
            Me.columnTrucksFactorID = New Global.System.Data.DataColumn("TrucksFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksFactorID)
            Me.columnTrucksCanceler = New Global.System.Data.DataColumn("TrucksCanceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksCanceler)
            Me.columnTrucksCancelDate = New Global.System.Data.DataColumn("TrucksCancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksCancelDate)
            Me.columnTrucksInserter = New Global.System.Data.DataColumn("TrucksInserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksInserter)
            Me.columnBSK = New Global.System.Data.DataColumn("BSK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSK)
            Me.columnValue1 = New Global.System.Data.DataColumn("Value1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue1)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnValue3 = New Global.System.Data.DataColumn("Value3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue3)
            Me.columnValue4 = New Global.System.Data.DataColumn("Value4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue4)
            Me.columnValue5 = New Global.System.Data.DataColumn("Value5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue5)
            Me.columnSellPriceSum = New Global.System.Data.DataColumn("SellPriceSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPriceSum)
            Me.columnBuyPriceSum = New Global.System.Data.DataColumn("BuyPriceSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPriceSum)
            Me.columnSellPriceSumRial = New Global.System.Data.DataColumn("SellPriceSumRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPriceSumRial)
            Me.columnBuyPriceSumRial = New Global.System.Data.DataColumn("BuyPriceSumRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPriceSumRial)
            Me.columnTotalBenefitSum = New Global.System.Data.DataColumn("TotalBenefitSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBenefitSum)
            Me.columnShipID = New Global.System.Data.DataColumn("ShipID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipID)
            Me.columnSign1User = New Global.System.Data.DataColumn("Sign1User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1User)
            Me.columnSign1Date = New Global.System.Data.DataColumn("Sign1Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1Date)
            Me.columnSign2User = New Global.System.Data.DataColumn("Sign2User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2User)
            Me.columnSign2Date = New Global.System.Data.DataColumn("Sign2Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2Date)
            Me.columnIsFalsi = New Global.System.Data.DataColumn("IsFalsi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFalsi)
            Me.columnZir5Darsad = New Global.System.Data.DataColumn("Zir5Darsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZir5Darsad)
            Me.columnHaghAmalKari = New Global.System.Data.DataColumn("HaghAmalKari", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaghAmalKari)
            Me.columnType1Code = New Global.System.Data.DataColumn("Type1Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType1Code)
            Me.columnCityCode = New Global.System.Data.DataColumn("CityCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCityCode)
            Me.columnKalaTypeID = New Global.System.Data.DataColumn("KalaTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaTypeID)
            Me.columnDestCode = New Global.System.Data.DataColumn("DestCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestCode)
            Me.columnAddressOrig = New Global.System.Data.DataColumn("AddressOrig", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressOrig)
            Me.columnTrucksWareOutID = New Global.System.Data.DataColumn("TrucksWareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWareOutID)
            Me.columnTrucksWareInID = New Global.System.Data.DataColumn("TrucksWareInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWareInID)
            Me.columnTruckName = New Global.System.Data.DataColumn("TruckName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckName)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnFDate = New Global.System.Data.DataColumn("FDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDate)
            Me.columnHamlTotalID = New Global.System.Data.DataColumn("HamlTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlTotalID)
            Me.columnHamlControlID = New Global.System.Data.DataColumn("HamlControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlControlID)
            Me.columnHamlDetailID1 = New Global.System.Data.DataColumn("HamlDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID1)
            Me.columnHamlDetailID2 = New Global.System.Data.DataColumn("HamlDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID2)
            Me.columnHamlPrice = New Global.System.Data.DataColumn("HamlPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlPrice)
            Me.columnChaperTotalID = New Global.System.Data.DataColumn("ChaperTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperTotalID)
            Me.columnChaperControlID = New Global.System.Data.DataColumn("ChaperControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperControlID)
            Me.columnChaperDetailID1 = New Global.System.Data.DataColumn("ChaperDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID1)
            Me.columnChaperDetailID2 = New Global.System.Data.DataColumn("ChaperDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID2)
            Me.columnChaperPrice = New Global.System.Data.DataColumn("ChaperPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperPrice)
            Me.columnTrucksUpdater = New Global.System.Data.DataColumn("TrucksUpdater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksUpdater)
            Me.columnTrucksUpdateDate = New Global.System.Data.DataColumn("TrucksUpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksUpdateDate)
            Me.columnTrucksFlags = New Global.System.Data.DataColumn("TrucksFlags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksFlags)
            Me.columnCottage = New Global.System.Data.DataColumn("Cottage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottage)
            Me.columnBuyerCostCenter = New Global.System.Data.DataColumn("BuyerCostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCostCenter)
            Me.columnBuyerProject = New Global.System.Data.DataColumn("BuyerProject", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerProject)
            Me.columnSellerCostCenter = New Global.System.Data.DataColumn("SellerCostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerCostCenter)
            Me.columnSellerProject = New Global.System.Data.DataColumn("SellerProject", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerProject)
            Me.columnBPeygiri = New Global.System.Data.DataColumn("BPeygiri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPeygiri)
            Me.columnBOstan = New Global.System.Data.DataColumn("BOstan", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOstan)
            Me.columnBShahr = New Global.System.Data.DataColumn("BShahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShahr)
            Me.columnBPardakhti = New Global.System.Data.DataColumn("BPardakhti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPardakhti)
            Me.columnBKhShomHesab = New Global.System.Data.DataColumn("BKhShomHesab", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhShomHesab)
            Me.columnBShivPardakht = New Global.System.Data.DataColumn("BShivPardakht", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShivPardakht)
            Me.columnBShenArzeh = New Global.System.Data.DataColumn("BShenArzeh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShenArzeh)
            Me.columnBKhShenasMelli = New Global.System.Data.DataColumn("BKhShenasMelli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhShenasMelli)
            Me.columnBKhCodePosti = New Global.System.Data.DataColumn("BKhCodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhCodePosti)
            Me.columnBKhAddress = New Global.System.Data.DataColumn("BKhAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhAddress)
            Me.columnBShenVariz = New Global.System.Data.DataColumn("BShenVariz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBShenVariz)
            Me.columnBKhMobile = New Global.System.Data.DataColumn("BKhMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhMobile)
            Me.columnBKhYekta = New Global.System.Data.DataColumn("BKhYekta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKhYekta)
            Me.columnBJoft = New Global.System.Data.DataColumn("BJoft", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBJoft)
            Me.columnBTak = New Global.System.Data.DataColumn("BTak", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTak)
            Me.columnBBarnamehNashodeh = New Global.System.Data.DataColumn("BBarnamehNashodeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBarnamehNashodeh)
            Me.columnBTakhsis = New Global.System.Data.DataColumn("BTakhsis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsis)
            Me.columnBarnameSerial = New Global.System.Data.DataColumn("BarnameSerial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameSerial)
            Me.columnTaghirMaghsad = New Global.System.Data.DataColumn("TaghirMaghsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirMaghsad)
            Me.columnBarnameAvval = New Global.System.Data.DataColumn("BarnameAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameAvval)
            Me.columnBarnameSerialAvval = New Global.System.Data.DataColumn("BarnameSerialAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameSerialAvval)
            Me.columnDestinationAvval = New Global.System.Data.DataColumn("DestinationAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestinationAvval)
            Me.columnCottageAvval = New Global.System.Data.DataColumn("CottageAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageAvval)
            Me.columnNumberAvval = New Global.System.Data.DataColumn("NumberAvval", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberAvval)
            Me.columnBKharidId = New Global.System.Data.DataColumn("BKharidId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKharidId)
            Me.columnBTakhsisId = New Global.System.Data.DataColumn("BTakhsisId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsisId)
            Me.columnMoreStr0 = New Global.System.Data.DataColumn("MoreStr0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr0)
            Me.columnMoreStr1 = New Global.System.Data.DataColumn("MoreStr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr1)
            Me.columnMoreStr2 = New Global.System.Data.DataColumn("MoreStr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr2)
            Me.columnMoreStr3 = New Global.System.Data.DataColumn("MoreStr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr3)
            Me.columnMoreStr4 = New Global.System.Data.DataColumn("MoreStr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr4)
            Me.columnMoreStr5 = New Global.System.Data.DataColumn("MoreStr5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr5)
            Me.columnMoreStr6 = New Global.System.Data.DataColumn("MoreStr6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr6)
            Me.columnMoreStr7 = New Global.System.Data.DataColumn("MoreStr7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr7)
            Me.columnMoreStr8 = New Global.System.Data.DataColumn("MoreStr8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr8)
            Me.columnMoreStr9 = New Global.System.Data.DataColumn("MoreStr9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreStr9)
            Me.columnMoreNum0 = New Global.System.Data.DataColumn("MoreNum0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum0)
            Me.columnMoreNum1 = New Global.System.Data.DataColumn("MoreNum1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum1)
            Me.columnMoreNum2 = New Global.System.Data.DataColumn("MoreNum2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum2)
            Me.columnMoreNum3 = New Global.System.Data.DataColumn("MoreNum3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum3)
            Me.columnMoreNum4 = New Global.System.Data.DataColumn("MoreNum4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum4)
            Me.columnMoreNum5 = New Global.System.Data.DataColumn("MoreNum5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum5)
            Me.columnMoreNum6 = New Global.System.Data.DataColumn("MoreNum6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum6)
            Me.columnMoreNum7 = New Global.System.Data.DataColumn("MoreNum7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum7)
            Me.columnMoreNum8 = New Global.System.Data.DataColumn("MoreNum8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum8)
            Me.columnMoreNum9 = New Global.System.Data.DataColumn("MoreNum9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreNum9)
            Me.columnMoreDate0 = New Global.System.Data.DataColumn("MoreDate0", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate0)
            Me.columnMoreDate1 = New Global.System.Data.DataColumn("MoreDate1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate1)
            Me.columnMoreDate2 = New Global.System.Data.DataColumn("MoreDate2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate2)
            Me.columnMoreDate3 = New Global.System.Data.DataColumn("MoreDate3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate3)
            Me.columnMoreDate4 = New Global.System.Data.DataColumn("MoreDate4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate4)
            Me.columnMoreDate5 = New Global.System.Data.DataColumn("MoreDate5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate5)
            Me.columnMoreDate6 = New Global.System.Data.DataColumn("MoreDate6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate6)
            Me.columnMoreDate7 = New Global.System.Data.DataColumn("MoreDate7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate7)
            Me.columnMoreDate8 = New Global.System.Data.DataColumn("MoreDate8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate8)
            Me.columnMoreDate9 = New Global.System.Data.DataColumn("MoreDate9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreDate9)
            Me.columnMoreFlags = New Global.System.Data.DataColumn("MoreFlags", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreFlags)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnOrderFullCode = New Global.System.Data.DataColumn("OrderFullCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderFullCode)
            Me.columnOrderFullTitle = New Global.System.Data.DataColumn("OrderFullTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderFullTitle)
            Me.columnBuyerCode = New Global.System.Data.DataColumn("BuyerCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCode)
            Me.columnBuyerTitle = New Global.System.Data.DataColumn("BuyerTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerTitle)
            Me.columnBuyerFullCode = New Global.System.Data.DataColumn("BuyerFullCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerFullCode)
            Me.columnBuyerFullTitle = New Global.System.Data.DataColumn("BuyerFullTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerFullTitle)
            Me.columnSellerCode = New Global.System.Data.DataColumn("SellerCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerCode)
            Me.columnSellerTitle = New Global.System.Data.DataColumn("SellerTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerTitle)
            Me.columnSellerFullCode = New Global.System.Data.DataColumn("SellerFullCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerFullCode)
            Me.columnSellerFullTitle = New Global.System.Data.DataColumn("SellerFullTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerFullTitle)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnWareInID = New Global.System.Data.DataColumn("WareInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInID)
            Me.columnFactorNumber = New Global.System.Data.DataColumn("FactorNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorNumber)
            Me.columnWareInNumber = New Global.System.Data.DataColumn("WareInNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInNumber)
            Me.columnWareOutNumber = New Global.System.Data.DataColumn("WareOutNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutNumber)
            Me.columnAvarezSeller = New Global.System.Data.DataColumn("AvarezSeller", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezSeller)
            Me.columnAvarezBuyer = New Global.System.Data.DataColumn("AvarezBuyer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezBuyer)
            Me.columnHamlCode = New Global.System.Data.DataColumn("HamlCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlCode)
            Me.columnCompanyCode = New Global.System.Data.DataColumn("CompanyCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCode)
            Me.columnFactorLazem = New Global.System.Data.DataColumn("FactorLazem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorLazem)
            Me.columnMainStatus = New Global.System.Data.DataColumn("MainStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainStatus)
            Me.columnTaghirStatus = New Global.System.Data.DataColumn("TaghirStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirStatus)
            Me.columnVizTotalID = New Global.System.Data.DataColumn("VizTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizTotalID)
            Me.columnVizControlID = New Global.System.Data.DataColumn("VizControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizControlID)
            Me.columnVizDetailID1 = New Global.System.Data.DataColumn("VizDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizDetailID1)
            Me.columnVizDetailID2 = New Global.System.Data.DataColumn("VizDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizDetailID2)
            Me.columnVizValue = New Global.System.Data.DataColumn("VizValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizValue)
            Me.columnShomNameh = New Global.System.Data.DataColumn("ShomNameh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomNameh)
            Me.columnTarikhNameh = New Global.System.Data.DataColumn("TarikhNameh", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhNameh)
            Me.columnTarikhNamehPer = New Global.System.Data.DataColumn("TarikhNamehPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhNamehPer)
            Me.columnFactorLazemNone = New Global.System.Data.DataColumn("FactorLazemNone", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorLazemNone)
            Me.columnFactorLazemNo = New Global.System.Data.DataColumn("FactorLazemNo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorLazemNo)
            Me.columnFactorLazemYes = New Global.System.Data.DataColumn("FactorLazemYes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorLazemYes)
            Me.columnTaghirFee = New Global.System.Data.DataColumn("TaghirFee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirFee)
            Me.columnTaghirVazn = New Global.System.Data.DataColumn("TaghirVazn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirVazn)
            Me.columnTrucksDatePer = New Global.System.Data.DataColumn("TrucksDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDatePer)
            Me.columnSendDatePer = New Global.System.Data.DataColumn("SendDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDatePer)
            Me.columnUpdateDatePer = New Global.System.Data.DataColumn("UpdateDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDatePer)
            Me.columnReportDatePer = New Global.System.Data.DataColumn("ReportDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDatePer)
            Me.columnInsertDatePer = New Global.System.Data.DataColumn("InsertDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDatePer)
            Me.columnPermanentDatePer = New Global.System.Data.DataColumn("PermanentDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanentDatePer)
            Me.columnCancelDatePer = New Global.System.Data.DataColumn("CancelDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDatePer)
            Me.columnTrucksCancelDatePer = New Global.System.Data.DataColumn("TrucksCancelDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksCancelDatePer)
            Me.columnSign1DatePer = New Global.System.Data.DataColumn("Sign1DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1DatePer)
            Me.columnSign2DatePer = New Global.System.Data.DataColumn("Sign2DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2DatePer)
            Me.columnTrucksUpdateDatePer = New Global.System.Data.DataColumn("TrucksUpdateDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksUpdateDatePer)
            Me.columnMainUnitName = New Global.System.Data.DataColumn("MainUnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainUnitName)
            Me.columnInserterName = New Global.System.Data.DataColumn("InserterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserterName)
            Me.columnUpdaterName = New Global.System.Data.DataColumn("UpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterName)
            Me.columnCancelerName = New Global.System.Data.DataColumn("CancelerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelerName)
            Me.columnMainInserterName = New Global.System.Data.DataColumn("MainInserterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainInserterName)
            Me.columnMainUpdaterName = New Global.System.Data.DataColumn("MainUpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainUpdaterName)
            Me.columnMainCancelerName = New Global.System.Data.DataColumn("MainCancelerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainCancelerName)
            Me.columnMainPermanenterName = New Global.System.Data.DataColumn("MainPermanenterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainPermanenterName)
            Me.columnBuyerProjectTitle = New Global.System.Data.DataColumn("BuyerProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerProjectTitle)
            Me.columnSellerProjectTitle = New Global.System.Data.DataColumn("SellerProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerProjectTitle)
            Me.columnBuyerCostCenterTitle = New Global.System.Data.DataColumn("BuyerCostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCostCenterTitle)
            Me.columnSellerCostCenterTitle = New Global.System.Data.DataColumn("SellerCostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerCostCenterTitle)
            Me.columnTruckDocNumber = New Global.System.Data.DataColumn("TruckDocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckDocNumber)
            Me.columnMainDocNumber = New Global.System.Data.DataColumn("MainDocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainDocNumber)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTrucksID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnSource.MaxLength = 100
            Me.columnRequest.AllowDBNull = false
            Me.columnRequestText.MaxLength = 100
            Me.columnControlA.AllowDBNull = false
            Me.columnControlB.AllowDBNull = false
            Me.columnControlC.AllowDBNull = false
            Me.columnControlD.AllowDBNull = false
            Me.columnSellPrice.AllowDBNull = false
            Me.columnBuyPrice.AllowDBNull = false
            Me.columnCity.MaxLength = 100
            Me.columnDestination.MaxLength = 100
            Me.columnAddress.MaxLength = 500
            Me.columnDescription.MaxLength = 2000
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnTrailer.AllowDBNull = false
            Me.columnTrucksWeight.ReadOnly = true
            Me.columnOrderDatePer.ReadOnly = true
            Me.columnOrderDatePer.MaxLength = 12
            Me.columnTruckNo.MaxLength = 25
            Me.columnTrucksID.AllowDBNull = false
            Me.columnTrucksID.ReadOnly = true
            Me.columnTrucksID.Unique = true
            Me.columnPrintCount.AllowDBNull = false
            Me.columnSellerName.DefaultValue = CType(" ",String)
            Me.columnBuyerName.DefaultValue = CType(" ",String)
            Me.columnUnitName.DefaultValue = CType(" ",String)
            Me.columnOrderName.DefaultValue = CType(" ",String)
            Me.columnBarName.MaxLength = 25
            Me.columnTrucksDescription.MaxLength = 100
            Me.columnTotalBuyPrice.ReadOnly = true
            Me.columnTotalBuyPrice.Caption = "TotalSellPrice"
            Me.columnTotalBuyPrice.DefaultValue = CType(0,Decimal)
            Me.columnTotalSellPrice.ReadOnly = true
            Me.columnTotalSellPrice.DefaultValue = CType(0,Decimal)
            Me.columnTotalBenefit.ReadOnly = true
            Me.columnSellTypeStr.DefaultValue = CType(" ",String)
            Me.columnBuyTypeStr.DefaultValue = CType(" ",String)
            Me.columnBarbari.MaxLength = 100
            Me.columnPostalCode.MaxLength = 10
            Me.columnFinancialCode.MaxLength = 20
            Me.columnMelliCode.MaxLength = 15
            Me.columnTel.MaxLength = 50
            Me.columnAppData.MaxLength = 1000
            Me.columnBSK.MaxLength = 20
            Me.columnValue1.Caption = "SellPrice2"
            Me.columnValue1.DefaultValue = CType(0,Decimal)
            Me.columnValue2.Caption = "SellPrice2"
            Me.columnValue2.DefaultValue = CType(0,Decimal)
            Me.columnValue3.ReadOnly = true
            Me.columnValue3.Caption = "SellPrice2"
            Me.columnValue3.DefaultValue = CType(0,Decimal)
            Me.columnValue4.ReadOnly = true
            Me.columnValue4.Caption = "SellPrice2"
            Me.columnValue4.DefaultValue = CType(0,Decimal)
            Me.columnValue5.ReadOnly = true
            Me.columnValue5.Caption = "SellPrice2"
            Me.columnValue5.DefaultValue = CType(0,Decimal)
            Me.columnSellPriceSum.ReadOnly = true
            Me.columnSellPriceSum.DefaultValue = CType(0,Decimal)
            Me.columnBuyPriceSum.ReadOnly = true
            Me.columnBuyPriceSum.DefaultValue = CType(0,Decimal)
            Me.columnSellPriceSumRial.ReadOnly = true
            Me.columnSellPriceSumRial.Caption = "SellPrice2"
            Me.columnSellPriceSumRial.DefaultValue = CType(0,Decimal)
            Me.columnBuyPriceSumRial.ReadOnly = true
            Me.columnBuyPriceSumRial.DefaultValue = CType(0,Decimal)
            Me.columnTotalBenefitSum.ReadOnly = true
            Me.columnTotalBenefitSum.DefaultValue = CType(0,Decimal)
            Me.columnShipID.DefaultValue = CType(0,Long)
            Me.columnIsFalsi.AllowDBNull = false
            Me.columnIsFalsi.DefaultValue = CType(true,Boolean)
            Me.columnZir5Darsad.AllowDBNull = false
            Me.columnZir5Darsad.DefaultValue = CType(false,Boolean)
            Me.columnHaghAmalKari.AllowDBNull = false
            Me.columnHaghAmalKari.DefaultValue = CType(false,Boolean)
            Me.columnType1Code.DefaultValue = CType(5,Integer)
            Me.columnCityCode.DefaultValue = CType("",String)
            Me.columnCityCode.MaxLength = 7
            Me.columnKalaTypeID.DefaultValue = CType(5,Integer)
            Me.columnDestCode.DefaultValue = CType("",String)
            Me.columnDestCode.MaxLength = 12
            Me.columnAddressOrig.DefaultValue = CType("",String)
            Me.columnTruckName.MaxLength = 100
            Me.columnFDate.ReadOnly = true
            Me.columnFDate.MaxLength = 12
            Me.columnHamlTotalID.DefaultValue = CType(0,Long)
            Me.columnHamlControlID.DefaultValue = CType(0,Long)
            Me.columnHamlDetailID1.DefaultValue = CType(0,Long)
            Me.columnHamlDetailID2.DefaultValue = CType(0,Long)
            Me.columnHamlPrice.DefaultValue = CType(0,Decimal)
            Me.columnChaperTotalID.DefaultValue = CType(0,Long)
            Me.columnChaperControlID.DefaultValue = CType(0,Long)
            Me.columnChaperDetailID1.DefaultValue = CType(0,Long)
            Me.columnChaperDetailID2.DefaultValue = CType(0,Long)
            Me.columnChaperPrice.DefaultValue = CType(0,Decimal)
            Me.columnTrucksUpdater.DefaultValue = CType(0,Long)
            Me.columnTrucksFlags.DefaultValue = CType(0,Integer)
            Me.columnCottage.DefaultValue = CType("0",String)
            Me.columnCottage.MaxLength = 10
            Me.columnBuyerCostCenter.DefaultValue = CType(0,Long)
            Me.columnBuyerProject.DefaultValue = CType(0,Long)
            Me.columnSellerCostCenter.DefaultValue = CType(0,Long)
            Me.columnSellerProject.DefaultValue = CType(0,Long)
            Me.columnBPeygiri.DefaultValue = CType("",String)
            Me.columnBPeygiri.MaxLength = 15
            Me.columnBOstan.DefaultValue = CType(0,Integer)
            Me.columnBShahr.DefaultValue = CType(0,Integer)
            Me.columnBPardakhti.DefaultValue = CType(0,Decimal)
            Me.columnBKhShomHesab.DefaultValue = CType("",String)
            Me.columnBKhShomHesab.MaxLength = 25
            Me.columnBShivPardakht.DefaultValue = CType("",String)
            Me.columnBShivPardakht.MaxLength = 10
            Me.columnBShenArzeh.DefaultValue = CType("",String)
            Me.columnBShenArzeh.MaxLength = 20
            Me.columnBKhShenasMelli.DefaultValue = CType("",String)
            Me.columnBKhShenasMelli.MaxLength = 11
            Me.columnBKhCodePosti.DefaultValue = CType("",String)
            Me.columnBKhCodePosti.MaxLength = 10
            Me.columnBKhAddress.DefaultValue = CType("",String)
            Me.columnBKhAddress.MaxLength = 250
            Me.columnBShenVariz.DefaultValue = CType("",String)
            Me.columnBShenVariz.MaxLength = 15
            Me.columnBKhMobile.DefaultValue = CType("",String)
            Me.columnBKhMobile.MaxLength = 50
            Me.columnBKhYekta.DefaultValue = CType("",String)
            Me.columnBKhYekta.MaxLength = 15
            Me.columnBJoft.DefaultValue = CType(false,Boolean)
            Me.columnBTak.DefaultValue = CType(false,Boolean)
            Me.columnBBarnamehNashodeh.DefaultValue = CType(0,Decimal)
            Me.columnBTakhsis.DefaultValue = CType("",String)
            Me.columnBTakhsis.MaxLength = 15
            Me.columnBarnameSerial.DefaultValue = CType("",String)
            Me.columnBarnameSerial.MaxLength = 25
            Me.columnTaghirMaghsad.DefaultValue = CType(false,Boolean)
            Me.columnBarnameAvval.DefaultValue = CType("",String)
            Me.columnBarnameAvval.MaxLength = 25
            Me.columnBarnameSerialAvval.MaxLength = 25
            Me.columnDestinationAvval.DefaultValue = CType("",String)
            Me.columnDestinationAvval.MaxLength = 100
            Me.columnCottageAvval.DefaultValue = CType("",String)
            Me.columnCottageAvval.MaxLength = 10
            Me.columnNumberAvval.DefaultValue = CType(0,Long)
            Me.columnBKharidId.DefaultValue = CType(0,Long)
            Me.columnBTakhsisId.DefaultValue = CType(0,Long)
            Me.columnMoreStr0.MaxLength = 500
            Me.columnMoreStr1.MaxLength = 500
            Me.columnMoreStr2.MaxLength = 500
            Me.columnMoreStr3.MaxLength = 500
            Me.columnMoreStr4.MaxLength = 500
            Me.columnMoreStr5.MaxLength = 500
            Me.columnMoreStr6.MaxLength = 500
            Me.columnMoreStr7.MaxLength = 500
            Me.columnMoreStr8.MaxLength = 500
            Me.columnMoreStr9.MaxLength = 500
            Me.columnMoreNum0.MaxLength = 30
            Me.columnMoreNum1.MaxLength = 30
            Me.columnMoreNum2.MaxLength = 30
            Me.columnMoreNum3.MaxLength = 30
            Me.columnMoreNum4.MaxLength = 30
            Me.columnMoreNum5.MaxLength = 30
            Me.columnMoreNum6.MaxLength = 30
            Me.columnMoreNum7.MaxLength = 30
            Me.columnMoreNum8.MaxLength = 30
            Me.columnMoreNum9.MaxLength = 30
            Me.columnOrderCode.MaxLength = 20
            Me.columnOrderTitle.MaxLength = 1000
            Me.columnOrderFullCode.MaxLength = 1000
            Me.columnOrderFullTitle.MaxLength = 1000
            Me.columnBuyerCode.MaxLength = 20
            Me.columnBuyerTitle.MaxLength = 1000
            Me.columnBuyerFullCode.MaxLength = 1000
            Me.columnBuyerFullTitle.MaxLength = 1000
            Me.columnSellerCode.MaxLength = 20
            Me.columnSellerTitle.MaxLength = 1000
            Me.columnSellerFullCode.MaxLength = 1000
            Me.columnSellerFullTitle.MaxLength = 1000
            Me.columnFactorID.DefaultValue = CType(0,Long)
            Me.columnWareOutID.DefaultValue = CType(0,Long)
            Me.columnWareInID.DefaultValue = CType(0,Long)
            Me.columnFactorNumber.DefaultValue = CType(0,Long)
            Me.columnWareInNumber.DefaultValue = CType(0,Long)
            Me.columnWareOutNumber.DefaultValue = CType(0,Long)
            Me.columnAvarezSeller.DefaultValue = CType(0,Double)
            Me.columnAvarezBuyer.DefaultValue = CType(0,Double)
            Me.columnHamlCode.DefaultValue = CType(0,Integer)
            Me.columnCompanyCode.DefaultValue = CType(0,Integer)
            Me.columnFactorLazem.DefaultValue = CType(0,Integer)
            Me.columnMainStatus.Caption = "Expr1"
            Me.columnMainStatus.DefaultValue = CType(0,Integer)
            Me.columnTaghirStatus.DefaultValue = CType(0,Integer)
            Me.columnVizTotalID.DefaultValue = CType(0,Long)
            Me.columnVizControlID.DefaultValue = CType(0,Long)
            Me.columnVizDetailID1.DefaultValue = CType(0,Long)
            Me.columnVizDetailID2.DefaultValue = CType(0,Long)
            Me.columnVizValue.DefaultValue = CType(0,Decimal)
            Me.columnShomNameh.DefaultValue = CType("",String)
            Me.columnShomNameh.MaxLength = 50
            Me.columnTarikhNamehPer.DefaultValue = CType("",String)
            Me.columnFactorLazemNone.ReadOnly = true
            Me.columnFactorLazemNo.ReadOnly = true
            Me.columnFactorLazemYes.ReadOnly = true
            Me.columnTaghirFee.ReadOnly = true
            Me.columnTaghirVazn.ReadOnly = true
            Me.columnTrucksDatePer.ReadOnly = true
            Me.columnTrucksDatePer.DefaultValue = CType(" ",String)
            Me.columnTrucksDatePer.MaxLength = 10
            Me.columnSendDatePer.ReadOnly = true
            Me.columnSendDatePer.DefaultValue = CType(" ",String)
            Me.columnSendDatePer.MaxLength = 10
            Me.columnUpdateDatePer.ReadOnly = true
            Me.columnUpdateDatePer.DefaultValue = CType(" ",String)
            Me.columnUpdateDatePer.MaxLength = 10
            Me.columnReportDatePer.ReadOnly = true
            Me.columnReportDatePer.DefaultValue = CType(" ",String)
            Me.columnReportDatePer.MaxLength = 10
            Me.columnInsertDatePer.ReadOnly = true
            Me.columnInsertDatePer.DefaultValue = CType(" ",String)
            Me.columnInsertDatePer.MaxLength = 10
            Me.columnPermanentDatePer.ReadOnly = true
            Me.columnPermanentDatePer.DefaultValue = CType(" ",String)
            Me.columnPermanentDatePer.MaxLength = 10
            Me.columnCancelDatePer.ReadOnly = true
            Me.columnCancelDatePer.DefaultValue = CType(" ",String)
            Me.columnCancelDatePer.MaxLength = 10
            Me.columnTrucksCancelDatePer.ReadOnly = true
            Me.columnTrucksCancelDatePer.DefaultValue = CType(" ",String)
            Me.columnTrucksCancelDatePer.MaxLength = 10
            Me.columnSign1DatePer.ReadOnly = true
            Me.columnSign1DatePer.DefaultValue = CType(" ",String)
            Me.columnSign1DatePer.MaxLength = 10
            Me.columnSign2DatePer.ReadOnly = true
            Me.columnSign2DatePer.DefaultValue = CType(" ",String)
            Me.columnSign2DatePer.MaxLength = 10
            Me.columnTrucksUpdateDatePer.ReadOnly = true
            Me.columnTrucksUpdateDatePer.DefaultValue = CType(" ",String)
            Me.columnTrucksUpdateDatePer.MaxLength = 10
            Me.columnMainUnitName.DefaultValue = CType(" ",String)
            Me.columnMainUnitName.MaxLength = 100
            Me.columnInserterName.ReadOnly = true
            Me.columnInserterName.DefaultValue = CType(" ",String)
            Me.columnInserterName.MaxLength = 101
            Me.columnUpdaterName.ReadOnly = true
            Me.columnUpdaterName.DefaultValue = CType(" ",String)
            Me.columnUpdaterName.MaxLength = 101
            Me.columnCancelerName.ReadOnly = true
            Me.columnCancelerName.DefaultValue = CType(" ",String)
            Me.columnCancelerName.MaxLength = 101
            Me.columnMainInserterName.ReadOnly = true
            Me.columnMainInserterName.DefaultValue = CType(" ",String)
            Me.columnMainInserterName.MaxLength = 101
            Me.columnMainUpdaterName.ReadOnly = true
            Me.columnMainUpdaterName.DefaultValue = CType(" ",String)
            Me.columnMainUpdaterName.MaxLength = 101
            Me.columnMainCancelerName.ReadOnly = true
            Me.columnMainCancelerName.DefaultValue = CType(" ",String)
            Me.columnMainCancelerName.MaxLength = 101
            Me.columnMainPermanenterName.ReadOnly = true
            Me.columnMainPermanenterName.DefaultValue = CType(" ",String)
            Me.columnMainPermanenterName.MaxLength = 101
            Me.columnBuyerProjectTitle.DefaultValue = CType(" ",String)
            Me.columnBuyerProjectTitle.MaxLength = 1000
            Me.columnSellerProjectTitle.DefaultValue = CType(" ",String)
            Me.columnSellerProjectTitle.MaxLength = 1000
            Me.columnBuyerCostCenterTitle.DefaultValue = CType(" ",String)
            Me.columnBuyerCostCenterTitle.MaxLength = 1000
            Me.columnSellerCostCenterTitle.DefaultValue = CType(" ",String)
            Me.columnSellerCostCenterTitle.MaxLength = 1000
            Me.columnTruckDocNumber.DefaultValue = CType(0,Long)
            Me.columnMainDocNumber.DefaultValue = CType(0,Long)
        End Sub
        
    End Class
    
End Class
