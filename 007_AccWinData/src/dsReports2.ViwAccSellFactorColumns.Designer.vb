Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccSellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactorRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnOrderDate As Global.System.Data.DataColumn
        
        Private columnOrderTotalID As Global.System.Data.DataColumn
        
        Private columnOrderControlID As Global.System.Data.DataColumn
        
        Private columnOrderDetailID1 As Global.System.Data.DataColumn
        
        Private columnOrderDetailID2 As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnBuyerTotalID As Global.System.Data.DataColumn
        
        Private columnBuyerControlID As Global.System.Data.DataColumn
        
        Private columnBuyerDetailID1 As Global.System.Data.DataColumn
        
        Private columnBuyerDetailID2 As Global.System.Data.DataColumn
        
        Private columnSellerTotalID As Global.System.Data.DataColumn
        
        Private columnSellerControlID As Global.System.Data.DataColumn
        
        Private columnSellerDetailID1 As Global.System.Data.DataColumn
        
        Private columnSellerDetailID2 As Global.System.Data.DataColumn
        
        Private columnRequest As Global.System.Data.DataColumn
        
        Private columnRequestUnit As Global.System.Data.DataColumn
        
        Private columnRequestText As Global.System.Data.DataColumn
        
        Private columnSendDate As Global.System.Data.DataColumn
        
        Private columnControlA As Global.System.Data.DataColumn
        
        Private columnControlB As Global.System.Data.DataColumn
        
        Private columnControlC As Global.System.Data.DataColumn
        
        Private columnControlD As Global.System.Data.DataColumn
        
        Private columnSellType As Global.System.Data.DataColumn
        
        Private columnSellTime As Global.System.Data.DataColumn
        
        Private columnSellPrice As Global.System.Data.DataColumn
        
        Private columnBuyType As Global.System.Data.DataColumn
        
        Private columnBuyTime As Global.System.Data.DataColumn
        
        Private columnBuyPrice As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDestination As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnDocItemRelationID As Global.System.Data.DataColumn
        
        Private columnDocItemType As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnTrailer As Global.System.Data.DataColumn
        
        Private columnTrucksWeight As Global.System.Data.DataColumn
        
        Private columnOrderDatePer As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnTrucksDocItemID As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnSellerName As Global.System.Data.DataColumn
        
        Private columnBuyerName As Global.System.Data.DataColumn
        
        Private columnDiffrence As Global.System.Data.DataColumn
        
        Private columnOrderName As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnWeightStr As Global.System.Data.DataColumn
        
        Private columnPrintCount As Global.System.Data.DataColumn
        
        Private columnRequestTrucksUnit As Global.System.Data.DataColumn
        
        Private columnBuyerRef As Global.System.Data.DataColumn
        
        Private columnMelliCode As Global.System.Data.DataColumn
        
        Private columnRequestBenefit As Global.System.Data.DataColumn
        
        Private columnTrucksBenefit As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnHamlDate As Global.System.Data.DataColumn
        
        Private columnDirkard As Global.System.Data.DataColumn
        
        Private columnTafavot As Global.System.Data.DataColumn
        
        Private columnTotalSell As Global.System.Data.DataColumn
        
        Private columnAvance As Global.System.Data.DataColumn
        
        Private columnTimeInDays As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnNetPrice As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnMainBuyerRef As Global.System.Data.DataColumn
        
        Private columnBuyTimeStr As Global.System.Data.DataColumn
        
        Private columnSellTimeStr As Global.System.Data.DataColumn
        
        Private columnEdited As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnProfitType As Global.System.Data.DataColumn
        
        Private columnAddDescriptionToDoc As Global.System.Data.DataColumn
        
        Private columnBuyerPaid As Global.System.Data.DataColumn
        
        Private columnSellerPaid As Global.System.Data.DataColumn
        
        Private columnIsPermanent As Global.System.Data.DataColumn
        
        Private columnInsertDate As Global.System.Data.DataColumn
        
        Private columnInserter As Global.System.Data.DataColumn
        
        Private columnBarbari As Global.System.Data.DataColumn
        
        Private columnCanceler As Global.System.Data.DataColumn
        
        Private columnUpdateDatePer As Global.System.Data.DataColumn
        
        Private columnInsertDatePer As Global.System.Data.DataColumn
        
        Private columnCancelDatePer As Global.System.Data.DataColumn
        
        Private columnSendDatePer As Global.System.Data.DataColumn
        
        Private columnSentPercent As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnCodeModallal As Global.System.Data.DataColumn
        
        Private columnShomHavaleh As Global.System.Data.DataColumn
        
        Private columnInserterName As Global.System.Data.DataColumn
        
        Private columnPostalCode As Global.System.Data.DataColumn
        
        Private columnShahr As Global.System.Data.DataColumn
        
        Private columnOstan As Global.System.Data.DataColumn
        
        Private columnCodeShar As Global.System.Data.DataColumn
        
        Private columnCodeOstan As Global.System.Data.DataColumn
        
        Private columnPermanentDate As Global.System.Data.DataColumn
        
        Private columnPermanenter As Global.System.Data.DataColumn
        
        Private columnPermanentDatePer As Global.System.Data.DataColumn
        
        Private columnPermanenterName As Global.System.Data.DataColumn
        
        Private columnUpdaterName As Global.System.Data.DataColumn
        
        Private columnCancelerName As Global.System.Data.DataColumn
        
        Private columnFinancialCode As Global.System.Data.DataColumn
        
        Private columnVizitor As Global.System.Data.DataColumn
        
        Private columnVizitorPercent As Global.System.Data.DataColumn
        
        Private columnVizitorValue As Global.System.Data.DataColumn
        
        Private columnTotalBuy As Global.System.Data.DataColumn
        
        Private columnVizitorTotalID As Global.System.Data.DataColumn
        
        Private columnVizitorControlID As Global.System.Data.DataColumn
        
        Private columnVizitorDetailID1 As Global.System.Data.DataColumn
        
        Private columnVizitorDetailID2 As Global.System.Data.DataColumn
        
        Private columnBuyerCode As Global.System.Data.DataColumn
        
        Private columnSellerCode As Global.System.Data.DataColumn
        
        Private columnVizitorCode As Global.System.Data.DataColumn
        
        Private columnOrderCode As Global.System.Data.DataColumn
        
        Private columnBuyPrice2 As Global.System.Data.DataColumn
        
        Private columnSellPrice2 As Global.System.Data.DataColumn
        
        Private columnSender As Global.System.Data.DataColumn
        
        Private columnWareOutID As Global.System.Data.DataColumn
        
        Private columnWareInID As Global.System.Data.DataColumn
        
        Private columnWareOrderID As Global.System.Data.DataColumn
        
        Private columnAppData As Global.System.Data.DataColumn
        
        Private columnFirstTruckDatePer As Global.System.Data.DataColumn
        
        Private columnLastTruckDatePer As Global.System.Data.DataColumn
        
        Private columnPeygiri As Global.System.Data.DataColumn
        
        Private columnWareOrderNum As Global.System.Data.DataColumn
        
        Private columnTotalBuyPrice As Global.System.Data.DataColumn
        
        Private columnTotalBuyPrice2 As Global.System.Data.DataColumn
        
        Private columnTotalSellPrice2 As Global.System.Data.DataColumn
        
        Private columnTotalSellPrice As Global.System.Data.DataColumn
        
        Private columnDiffRialBuy As Global.System.Data.DataColumn
        
        Private columnDiffRialSell As Global.System.Data.DataColumn
        
        Private columnValue1 As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnValue3 As Global.System.Data.DataColumn
        
        Private columnValue4 As Global.System.Data.DataColumn
        
        Private columnValue5 As Global.System.Data.DataColumn
        
        Private columnSellPriceSum As Global.System.Data.DataColumn
        
        Private columnBuyPriceSum As Global.System.Data.DataColumn
        
        Private columnSellPriceSumRial As Global.System.Data.DataColumn
        
        Private columnBuyPriceSumRial As Global.System.Data.DataColumn
        
        Private columnTotalBenefitSum As Global.System.Data.DataColumn
        
        Private columnFactorID As Global.System.Data.DataColumn
        
        Private columnSign1User As Global.System.Data.DataColumn
        
        Private columnSign1Date As Global.System.Data.DataColumn
        
        Private columnSign2User As Global.System.Data.DataColumn
        
        Private columnSign2Date As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnIsFalsi As Global.System.Data.DataColumn
        
        Private columnZir5Darsad As Global.System.Data.DataColumn
        
        Private columnHaghAmalKari As Global.System.Data.DataColumn
        
        Private columnType1Code As Global.System.Data.DataColumn
        
        Private columnCityCode As Global.System.Data.DataColumn
        
        Private columnKalaTypeID As Global.System.Data.DataColumn
        
        Private columnDestCode As Global.System.Data.DataColumn
        
        Private columnAddressOrig As Global.System.Data.DataColumn
        
        Private columnHasMelliImage As Global.System.Data.DataColumn
        
        Private columnBuyEndDate As Global.System.Data.DataColumn
        
        Private columnBuyEndDatePer As Global.System.Data.DataColumn
        
        Private columnSellEndDate As Global.System.Data.DataColumn
        
        Private columnSellEndDatePer As Global.System.Data.DataColumn
        
        Private columnMoreStr0 As Global.System.Data.DataColumn
        
        Private columnMoreStr1 As Global.System.Data.DataColumn
        
        Private columnMoreStr2 As Global.System.Data.DataColumn
        
        Private columnMoreStr3 As Global.System.Data.DataColumn
        
        Private columnMoreStr4 As Global.System.Data.DataColumn
        
        Private columnMoreStr5 As Global.System.Data.DataColumn
        
        Private columnMoreStr6 As Global.System.Data.DataColumn
        
        Private columnMoreStr7 As Global.System.Data.DataColumn
        
        Private columnMoreStr8 As Global.System.Data.DataColumn
        
        Private columnMoreStr9 As Global.System.Data.DataColumn
        
        Private columnMoreNum0 As Global.System.Data.DataColumn
        
        Private columnMoreNum1 As Global.System.Data.DataColumn
        
        Private columnMoreNum2 As Global.System.Data.DataColumn
        
        Private columnMoreNum3 As Global.System.Data.DataColumn
        
        Private columnMoreNum4 As Global.System.Data.DataColumn
        
        Private columnMoreNum5 As Global.System.Data.DataColumn
        
        Private columnMoreNum6 As Global.System.Data.DataColumn
        
        Private columnMoreNum7 As Global.System.Data.DataColumn
        
        Private columnMoreNum8 As Global.System.Data.DataColumn
        
        Private columnMoreNum9 As Global.System.Data.DataColumn
        
        Private columnMoreDate0 As Global.System.Data.DataColumn
        
        Private columnMoreDate1 As Global.System.Data.DataColumn
        
        Private columnMoreDate2 As Global.System.Data.DataColumn
        
        Private columnMoreDate3 As Global.System.Data.DataColumn
        
        Private columnMoreDate4 As Global.System.Data.DataColumn
        
        Private columnMoreDate5 As Global.System.Data.DataColumn
        
        Private columnMoreDate6 As Global.System.Data.DataColumn
        
        Private columnMoreDate7 As Global.System.Data.DataColumn
        
        Private columnMoreDate8 As Global.System.Data.DataColumn
        
        Private columnMoreDate9 As Global.System.Data.DataColumn
        
        Private columnMoreFlags As Global.System.Data.DataColumn
        
        Private columnMoreDatePer0 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer1 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer2 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer3 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer4 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer5 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer6 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer7 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer8 As Global.System.Data.DataColumn
        
        Private columnMoreDatePer9 As Global.System.Data.DataColumn
        
        Private columnCottage As Global.System.Data.DataColumn
        
        Private columnBuyerCostCenter As Global.System.Data.DataColumn
        
        Private columnBuyerProject As Global.System.Data.DataColumn
        
        Private columnSellerCostCenter As Global.System.Data.DataColumn
        
        Private columnSellerProject As Global.System.Data.DataColumn
        
        Private columnBPeygiri As Global.System.Data.DataColumn
        
        Private columnBOstan As Global.System.Data.DataColumn
        
        Private columnBShahr As Global.System.Data.DataColumn
        
        Private columnBPardakhti As Global.System.Data.DataColumn
        
        Private columnBKhShomHesab As Global.System.Data.DataColumn
        
        Private columnBShivPardakht As Global.System.Data.DataColumn
        
        Private columnBShenArzeh As Global.System.Data.DataColumn
        
        Private columnBKhShenasMelli As Global.System.Data.DataColumn
        
        Private columnBKhCodePosti As Global.System.Data.DataColumn
        
        Private columnBKhAddress As Global.System.Data.DataColumn
        
        Private columnBShenVariz As Global.System.Data.DataColumn
        
        Private columnBKhMobile As Global.System.Data.DataColumn
        
        Private columnBKhYekta As Global.System.Data.DataColumn
        
        Private columnBTak As Global.System.Data.DataColumn
        
        Private columnBJoft As Global.System.Data.DataColumn
        
        Private columnBBarnamehNashodeh As Global.System.Data.DataColumn
        
        Private columnBTakhsis As Global.System.Data.DataColumn
        
        Private columnBKharidId As Global.System.Data.DataColumn
        
        Private columnFactorNum As Global.System.Data.DataColumn
        
        Private columnHamlCode As Global.System.Data.DataColumn
        
        Private columnCompanyCode As Global.System.Data.DataColumn
        
        Private columnTrucksPack As Global.System.Data.DataColumn
        
        Private columnAvarezSeller As Global.System.Data.DataColumn
        
        Private columnAvarezBuyer As Global.System.Data.DataColumn
        
        Private columnFactorLazem As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnTaghirStatus As Global.System.Data.DataColumn
        
        Private columnVizTotalID As Global.System.Data.DataColumn
        
        Private columnVizControlID As Global.System.Data.DataColumn
        
        Private columnVizDetailID1 As Global.System.Data.DataColumn
        
        Private columnVizDetailID2 As Global.System.Data.DataColumn
        
        Private columnVizValue As Global.System.Data.DataColumn
        
        Private columnFactorLazemNone As Global.System.Data.DataColumn
        
        Private columnFactorLazemNo As Global.System.Data.DataColumn
        
        Private columnFactorLazemYes As Global.System.Data.DataColumn
        
        Private columnTaghirFee As Global.System.Data.DataColumn
        
        Private columnTaghirVazn As Global.System.Data.DataColumn
        
        Private columnSign1DatePer As Global.System.Data.DataColumn
        
        Private columnSign2DatePer As Global.System.Data.DataColumn
        
        Private columnOrderFullCode As Global.System.Data.DataColumn
        
        Private columnOrderFullTitle As Global.System.Data.DataColumn
        
        Private columnBuyerFullCode As Global.System.Data.DataColumn
        
        Private columnBuyerFullTitle As Global.System.Data.DataColumn
        
        Private columnSellerFullCode As Global.System.Data.DataColumn
        
        Private columnSellerFullTitle As Global.System.Data.DataColumn
        
        Private columnBuyerProjectTitle As Global.System.Data.DataColumn
        
        Private columnSellerProjectTitle As Global.System.Data.DataColumn
        
        Private columnBuyerCostCenterTitle As Global.System.Data.DataColumn
        
        Private columnSellerCostCenterTitle As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnOrderDate = MyBase.Columns("OrderDate")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnBuyerTotalID = MyBase.Columns("BuyerTotalID")
            Me.columnBuyerControlID = MyBase.Columns("BuyerControlID")
            Me.columnBuyerDetailID1 = MyBase.Columns("BuyerDetailID1")
            Me.columnBuyerDetailID2 = MyBase.Columns("BuyerDetailID2")
            Me.columnSellerTotalID = MyBase.Columns("SellerTotalID")
            Me.columnSellerControlID = MyBase.Columns("SellerControlID")
            Me.columnSellerDetailID1 = MyBase.Columns("SellerDetailID1")
            Me.columnSellerDetailID2 = MyBase.Columns("SellerDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnRequestText = MyBase.Columns("RequestText")
            Me.columnSendDate = MyBase.Columns("SendDate")
            Me.columnControlA = MyBase.Columns("ControlA")
            Me.columnControlB = MyBase.Columns("ControlB")
            Me.columnControlC = MyBase.Columns("ControlC")
            Me.columnControlD = MyBase.Columns("ControlD")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnSellTime = MyBase.Columns("SellTime")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnBuyTime = MyBase.Columns("BuyTime")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDestination = MyBase.Columns("Destination")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnDocItemType = MyBase.Columns("DocItemType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnTrailer = MyBase.Columns("Trailer")
            Me.columnTrucksWeight = MyBase.Columns("TrucksWeight")
            Me.columnOrderDatePer = MyBase.Columns("OrderDatePer")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnTrucksDocItemID = MyBase.Columns("TrucksDocItemID")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnSellerName = MyBase.Columns("SellerName")
            Me.columnBuyerName = MyBase.Columns("BuyerName")
            Me.columnDiffrence = MyBase.Columns("Diffrence")
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnWeightStr = MyBase.Columns("WeightStr")
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnRequestTrucksUnit = MyBase.Columns("RequestTrucksUnit")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnMelliCode = MyBase.Columns("MelliCode")
            Me.columnRequestBenefit = MyBase.Columns("RequestBenefit")
            Me.columnTrucksBenefit = MyBase.Columns("TrucksBenefit")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnHamlDate = MyBase.Columns("HamlDate")
            Me.columnDirkard = MyBase.Columns("Dirkard")
            Me.columnTafavot = MyBase.Columns("Tafavot")
            Me.columnTotalSell = MyBase.Columns("TotalSell")
            Me.columnAvance = MyBase.Columns("Avance")
            Me.columnTimeInDays = MyBase.Columns("TimeInDays")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnMainBuyerRef = MyBase.Columns("MainBuyerRef")
            Me.columnBuyTimeStr = MyBase.Columns("BuyTimeStr")
            Me.columnSellTimeStr = MyBase.Columns("SellTimeStr")
            Me.columnEdited = MyBase.Columns("Edited")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnProfitType = MyBase.Columns("ProfitType")
            Me.columnAddDescriptionToDoc = MyBase.Columns("AddDescriptionToDoc")
            Me.columnBuyerPaid = MyBase.Columns("BuyerPaid")
            Me.columnSellerPaid = MyBase.Columns("SellerPaid")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnBarbari = MyBase.Columns("Barbari")
            Me.columnCanceler = MyBase.Columns("Canceler")
            Me.columnUpdateDatePer = MyBase.Columns("UpdateDatePer")
            Me.columnInsertDatePer = MyBase.Columns("InsertDatePer")
            Me.columnCancelDatePer = MyBase.Columns("CancelDatePer")
            Me.columnSendDatePer = MyBase.Columns("SendDatePer")
            Me.columnSentPercent = MyBase.Columns("SentPercent")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnCodeModallal = MyBase.Columns("CodeModallal")
            Me.columnShomHavaleh = MyBase.Columns("ShomHavaleh")
            Me.columnInserterName = MyBase.Columns("InserterName")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnShahr = MyBase.Columns("Shahr")
            Me.columnOstan = MyBase.Columns("Ostan")
            Me.columnCodeShar = MyBase.Columns("CodeShar")
            Me.columnCodeOstan = MyBase.Columns("CodeOstan")
            Me.columnPermanentDate = MyBase.Columns("PermanentDate")
            Me.columnPermanenter = MyBase.Columns("Permanenter")
            Me.columnPermanentDatePer = MyBase.Columns("PermanentDatePer")
            Me.columnPermanenterName = MyBase.Columns("PermanenterName")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnCancelerName = MyBase.Columns("CancelerName")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnVizitor = MyBase.Columns("Vizitor")
            Me.columnVizitorPercent = MyBase.Columns("VizitorPercent")
            Me.columnVizitorValue = MyBase.Columns("VizitorValue")
            Me.columnTotalBuy = MyBase.Columns("TotalBuy")
            Me.columnVizitorTotalID = MyBase.Columns("VizitorTotalID")
            Me.columnVizitorControlID = MyBase.Columns("VizitorControlID")
            Me.columnVizitorDetailID1 = MyBase.Columns("VizitorDetailID1")
            Me.columnVizitorDetailID2 = MyBase.Columns("VizitorDetailID2")
            Me.columnBuyerCode = MyBase.Columns("BuyerCode")
            Me.columnSellerCode = MyBase.Columns("SellerCode")
            Me.columnVizitorCode = MyBase.Columns("VizitorCode")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnBuyPrice2 = MyBase.Columns("BuyPrice2")
            Me.columnSellPrice2 = MyBase.Columns("SellPrice2")
            Me.columnSender = MyBase.Columns("Sender")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnWareInID = MyBase.Columns("WareInID")
            Me.columnWareOrderID = MyBase.Columns("WareOrderID")
            Me.columnAppData = MyBase.Columns("AppData")
            Me.columnFirstTruckDatePer = MyBase.Columns("FirstTruckDatePer")
            Me.columnLastTruckDatePer = MyBase.Columns("LastTruckDatePer")
            Me.columnPeygiri = MyBase.Columns("Peygiri")
            Me.columnWareOrderNum = MyBase.Columns("WareOrderNum")
            Me.columnTotalBuyPrice = MyBase.Columns("TotalBuyPrice")
            Me.columnTotalBuyPrice2 = MyBase.Columns("TotalBuyPrice2")
            Me.columnTotalSellPrice2 = MyBase.Columns("TotalSellPrice2")
            Me.columnTotalSellPrice = MyBase.Columns("TotalSellPrice")
            Me.columnDiffRialBuy = MyBase.Columns("DiffRialBuy")
            Me.columnDiffRialSell = MyBase.Columns("DiffRialSell")
            Me.columnValue1 = MyBase.Columns("Value1")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnValue3 = MyBase.Columns("Value3")
            Me.columnValue4 = MyBase.Columns("Value4")
            Me.columnValue5 = MyBase.Columns("Value5")
            Me.columnSellPriceSum = MyBase.Columns("SellPriceSum")
            Me.columnBuyPriceSum = MyBase.Columns("BuyPriceSum")
            Me.columnSellPriceSumRial = MyBase.Columns("SellPriceSumRial")
            Me.columnBuyPriceSumRial = MyBase.Columns("BuyPriceSumRial")
            Me.columnTotalBenefitSum = MyBase.Columns("TotalBenefitSum")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnSign1User = MyBase.Columns("Sign1User")
            Me.columnSign1Date = MyBase.Columns("Sign1Date")
            Me.columnSign2User = MyBase.Columns("Sign2User")
            Me.columnSign2Date = MyBase.Columns("Sign2Date")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsFalsi = MyBase.Columns("IsFalsi")
            Me.columnZir5Darsad = MyBase.Columns("Zir5Darsad")
            Me.columnHaghAmalKari = MyBase.Columns("HaghAmalKari")
            Me.columnType1Code = MyBase.Columns("Type1Code")
            Me.columnCityCode = MyBase.Columns("CityCode")
            Me.columnKalaTypeID = MyBase.Columns("KalaTypeID")
            Me.columnDestCode = MyBase.Columns("DestCode")
            Me.columnAddressOrig = MyBase.Columns("AddressOrig")
            Me.columnHasMelliImage = MyBase.Columns("HasMelliImage")
            Me.columnBuyEndDate = MyBase.Columns("BuyEndDate")
            Me.columnBuyEndDatePer = MyBase.Columns("BuyEndDatePer")
            Me.columnSellEndDate = MyBase.Columns("SellEndDate")
            Me.columnSellEndDatePer = MyBase.Columns("SellEndDatePer")
            Me.columnMoreStr0 = MyBase.Columns("MoreStr0")
            Me.columnMoreStr1 = MyBase.Columns("MoreStr1")
            Me.columnMoreStr2 = MyBase.Columns("MoreStr2")
            Me.columnMoreStr3 = MyBase.Columns("MoreStr3")
            Me.columnMoreStr4 = MyBase.Columns("MoreStr4")
            Me.columnMoreStr5 = MyBase.Columns("MoreStr5")
            Me.columnMoreStr6 = MyBase.Columns("MoreStr6")
            Me.columnMoreStr7 = MyBase.Columns("MoreStr7")
            Me.columnMoreStr8 = MyBase.Columns("MoreStr8")
            Me.columnMoreStr9 = MyBase.Columns("MoreStr9")
            Me.columnMoreNum0 = MyBase.Columns("MoreNum0")
            Me.columnMoreNum1 = MyBase.Columns("MoreNum1")
            Me.columnMoreNum2 = MyBase.Columns("MoreNum2")
            Me.columnMoreNum3 = MyBase.Columns("MoreNum3")
            Me.columnMoreNum4 = MyBase.Columns("MoreNum4")
            Me.columnMoreNum5 = MyBase.Columns("MoreNum5")
            Me.columnMoreNum6 = MyBase.Columns("MoreNum6")
            Me.columnMoreNum7 = MyBase.Columns("MoreNum7")
            Me.columnMoreNum8 = MyBase.Columns("MoreNum8")
            Me.columnMoreNum9 = MyBase.Columns("MoreNum9")
            Me.columnMoreDate0 = MyBase.Columns("MoreDate0")
            Me.columnMoreDate1 = MyBase.Columns("MoreDate1")
            Me.columnMoreDate2 = MyBase.Columns("MoreDate2")
            Me.columnMoreDate3 = MyBase.Columns("MoreDate3")
            Me.columnMoreDate4 = MyBase.Columns("MoreDate4")
            Me.columnMoreDate5 = MyBase.Columns("MoreDate5")
            Me.columnMoreDate6 = MyBase.Columns("MoreDate6")
            Me.columnMoreDate7 = MyBase.Columns("MoreDate7")
            Me.columnMoreDate8 = MyBase.Columns("MoreDate8")
            Me.columnMoreDate9 = MyBase.Columns("MoreDate9")
            Me.columnMoreFlags = MyBase.Columns("MoreFlags")
            Me.columnMoreDatePer0 = MyBase.Columns("MoreDatePer0")
            Me.columnMoreDatePer1 = MyBase.Columns("MoreDatePer1")
            Me.columnMoreDatePer2 = MyBase.Columns("MoreDatePer2")
            Me.columnMoreDatePer3 = MyBase.Columns("MoreDatePer3")
            Me.columnMoreDatePer4 = MyBase.Columns("MoreDatePer4")
            Me.columnMoreDatePer5 = MyBase.Columns("MoreDatePer5")
            Me.columnMoreDatePer6 = MyBase.Columns("MoreDatePer6")
            Me.columnMoreDatePer7 = MyBase.Columns("MoreDatePer7")
            Me.columnMoreDatePer8 = MyBase.Columns("MoreDatePer8")
            Me.columnMoreDatePer9 = MyBase.Columns("MoreDatePer9")
            Me.columnCottage = MyBase.Columns("Cottage")
            Me.columnBuyerCostCenter = MyBase.Columns("BuyerCostCenter")
            Me.columnBuyerProject = MyBase.Columns("BuyerProject")
            Me.columnSellerCostCenter = MyBase.Columns("SellerCostCenter")
            Me.columnSellerProject = MyBase.Columns("SellerProject")
            Me.columnBPeygiri = MyBase.Columns("BPeygiri")
            Me.columnBOstan = MyBase.Columns("BOstan")
            Me.columnBShahr = MyBase.Columns("BShahr")
            Me.columnBPardakhti = MyBase.Columns("BPardakhti")
            Me.columnBKhShomHesab = MyBase.Columns("BKhShomHesab")
            Me.columnBShivPardakht = MyBase.Columns("BShivPardakht")
            Me.columnBShenArzeh = MyBase.Columns("BShenArzeh")
            Me.columnBKhShenasMelli = MyBase.Columns("BKhShenasMelli")
            Me.columnBKhCodePosti = MyBase.Columns("BKhCodePosti")
            Me.columnBKhAddress = MyBase.Columns("BKhAddress")
            Me.columnBShenVariz = MyBase.Columns("BShenVariz")
            Me.columnBKhMobile = MyBase.Columns("BKhMobile")
            Me.columnBKhYekta = MyBase.Columns("BKhYekta")
            Me.columnBTak = MyBase.Columns("BTak")
            Me.columnBJoft = MyBase.Columns("BJoft")
            Me.columnBBarnamehNashodeh = MyBase.Columns("BBarnamehNashodeh")
            Me.columnBTakhsis = MyBase.Columns("BTakhsis")
            Me.columnBKharidId = MyBase.Columns("BKharidId")
            Me.columnFactorNum = MyBase.Columns("FactorNum")
            Me.columnHamlCode = MyBase.Columns("HamlCode")
            Me.columnCompanyCode = MyBase.Columns("CompanyCode")
            Me.columnTrucksPack = MyBase.Columns("TrucksPack")
            Me.columnAvarezSeller = MyBase.Columns("AvarezSeller")
            Me.columnAvarezBuyer = MyBase.Columns("AvarezBuyer")
            Me.columnFactorLazem = MyBase.Columns("FactorLazem")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnTaghirStatus = MyBase.Columns("TaghirStatus")
            Me.columnVizTotalID = MyBase.Columns("VizTotalID")
            Me.columnVizControlID = MyBase.Columns("VizControlID")
            Me.columnVizDetailID1 = MyBase.Columns("VizDetailID1")
            Me.columnVizDetailID2 = MyBase.Columns("VizDetailID2")
            Me.columnVizValue = MyBase.Columns("VizValue")
            Me.columnFactorLazemNone = MyBase.Columns("FactorLazemNone")
            Me.columnFactorLazemNo = MyBase.Columns("FactorLazemNo")
            Me.columnFactorLazemYes = MyBase.Columns("FactorLazemYes")
            Me.columnTaghirFee = MyBase.Columns("TaghirFee")
            Me.columnTaghirVazn = MyBase.Columns("TaghirVazn")
            Me.columnSign1DatePer = MyBase.Columns("Sign1DatePer")
            Me.columnSign2DatePer = MyBase.Columns("Sign2DatePer")
            Me.columnOrderFullCode = MyBase.Columns("OrderFullCode")
            Me.columnOrderFullTitle = MyBase.Columns("OrderFullTitle")
            Me.columnBuyerFullCode = MyBase.Columns("BuyerFullCode")
            Me.columnBuyerFullTitle = MyBase.Columns("BuyerFullTitle")
            Me.columnSellerFullCode = MyBase.Columns("SellerFullCode")
            Me.columnSellerFullTitle = MyBase.Columns("SellerFullTitle")
            Me.columnBuyerProjectTitle = MyBase.Columns("BuyerProjectTitle")
            Me.columnSellerProjectTitle = MyBase.Columns("SellerProjectTitle")
            Me.columnBuyerCostCenterTitle = MyBase.Columns("BuyerCostCenterTitle")
            Me.columnSellerCostCenterTitle = MyBase.Columns("SellerCostCenterTitle")
        End Sub
        
    End Class
    
End Class
