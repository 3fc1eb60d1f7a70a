Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccSellFactor2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactor2Row)
        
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
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnProfitType = New Global.System.Data.DataColumn("ProfitType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfitType)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnAddDescriptionToDoc = New Global.System.Data.DataColumn("AddDescriptionToDoc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddDescriptionToDoc)
            Me.columnBuyerPaid = New Global.System.Data.DataColumn("BuyerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerPaid)
            Me.columnSellerPaid = New Global.System.Data.DataColumn("SellerPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerPaid)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnMelliCode = New Global.System.Data.DataColumn("MelliCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliCode)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnBuyPrice2 = New Global.System.Data.DataColumn("BuyPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice2)
            Me.columnSellPrice2 = New Global.System.Data.DataColumn("SellPrice2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice2)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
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
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnWareInID = New Global.System.Data.DataColumn("WareInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInID)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnWareOrderID = New Global.System.Data.DataColumn("WareOrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderID)
            Me.columnAppData = New Global.System.Data.DataColumn("AppData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppData)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnSign1User = New Global.System.Data.DataColumn("Sign1User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1User)
            Me.columnSign1Date = New Global.System.Data.DataColumn("Sign1Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign1Date)
            Me.columnSign2User = New Global.System.Data.DataColumn("Sign2User", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2User)
            Me.columnSign2Date = New Global.System.Data.DataColumn("Sign2Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSign2Date)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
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
            Me.columnBTak = New Global.System.Data.DataColumn("BTak", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTak)
            Me.columnBJoft = New Global.System.Data.DataColumn("BJoft", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBJoft)
            Me.columnBBarnamehNashodeh = New Global.System.Data.DataColumn("BBarnamehNashodeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBBarnamehNashodeh)
            Me.columnBTakhsis = New Global.System.Data.DataColumn("BTakhsis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsis)
            Me.columnAvarezSeller = New Global.System.Data.DataColumn("AvarezSeller", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezSeller)
            Me.columnAvarezBuyer = New Global.System.Data.DataColumn("AvarezBuyer", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezBuyer)
            Me.columnHamlCode = New Global.System.Data.DataColumn("HamlCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlCode)
            Me.columnCompanyCode = New Global.System.Data.DataColumn("CompanyCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCode)
            Me.columnTrucksWeight = New Global.System.Data.DataColumn("TrucksWeight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWeight)
            Me.columnTrucksPack = New Global.System.Data.DataColumn("TrucksPack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksPack)
            Me.columnOrderDatePer = New Global.System.Data.DataColumn("OrderDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDatePer)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnTrucksDocItemID = New Global.System.Data.DataColumn("TrucksDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksDocItemID)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnUpdateDatePer = New Global.System.Data.DataColumn("UpdateDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDatePer)
            Me.columnInsertDatePer = New Global.System.Data.DataColumn("InsertDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDatePer)
            Me.columnSendDatePer = New Global.System.Data.DataColumn("SendDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDatePer)
            Me.columnCancelDatePer = New Global.System.Data.DataColumn("CancelDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDatePer)
            Me.columnFirstTruckDatePer = New Global.System.Data.DataColumn("FirstTruckDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstTruckDatePer)
            Me.columnLastTruckDatePer = New Global.System.Data.DataColumn("LastTruckDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastTruckDatePer)
            Me.columnHasMelliImage = New Global.System.Data.DataColumn("HasMelliImage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasMelliImage)
            Me.columnBuyerProjectTitle = New Global.System.Data.DataColumn("BuyerProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerProjectTitle)
            Me.columnSellerProjectTitle = New Global.System.Data.DataColumn("SellerProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerProjectTitle)
            Me.columnBuyerCostCenterTitle = New Global.System.Data.DataColumn("BuyerCostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCostCenterTitle)
            Me.columnSellerCostCenterTitle = New Global.System.Data.DataColumn("SellerCostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerCostCenterTitle)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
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
            Me.columnAddress.MaxLength = 4000
            Me.columnDescription.MaxLength = 3000
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnPrintCount.AllowDBNull = false
            Me.columnMelliCode.MaxLength = 15
            Me.columnTel.MaxLength = 50
            Me.columnBarbari.MaxLength = 100
            Me.columnPostalCode.MaxLength = 10
            Me.columnFinancialCode.MaxLength = 20
            Me.columnAppData.MaxLength = 1000
            Me.columnIsFalsi.AllowDBNull = false
            Me.columnZir5Darsad.AllowDBNull = false
            Me.columnHaghAmalKari.AllowDBNull = false
            Me.columnCityCode.MaxLength = 7
            Me.columnDestCode.MaxLength = 12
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
            Me.columnCottage.MaxLength = 10
            Me.columnBPeygiri.MaxLength = 15
            Me.columnBKhShomHesab.MaxLength = 25
            Me.columnBShivPardakht.MaxLength = 10
            Me.columnBShenArzeh.MaxLength = 20
            Me.columnBKhShenasMelli.MaxLength = 11
            Me.columnBKhCodePosti.MaxLength = 10
            Me.columnBKhAddress.MaxLength = 250
            Me.columnBShenVariz.MaxLength = 15
            Me.columnBKhMobile.MaxLength = 50
            Me.columnBKhYekta.MaxLength = 15
            Me.columnBTakhsis.MaxLength = 15
            Me.columnTrucksWeight.ReadOnly = true
            Me.columnTrucksPack.ReadOnly = true
            Me.columnOrderDatePer.ReadOnly = true
            Me.columnOrderDatePer.MaxLength = 10
            Me.columnSelected.ReadOnly = true
            Me.columnTrucksDocItemID.ReadOnly = true
            Me.columnTruckNo.ReadOnly = true
            Me.columnTruckNo.MaxLength = 2147483647
            Me.columnUpdateDatePer.ReadOnly = true
            Me.columnUpdateDatePer.MaxLength = 10
            Me.columnInsertDatePer.ReadOnly = true
            Me.columnInsertDatePer.MaxLength = 10
            Me.columnSendDatePer.ReadOnly = true
            Me.columnSendDatePer.MaxLength = 10
            Me.columnCancelDatePer.ReadOnly = true
            Me.columnCancelDatePer.MaxLength = 10
            Me.columnFirstTruckDatePer.ReadOnly = true
            Me.columnFirstTruckDatePer.MaxLength = 10
            Me.columnLastTruckDatePer.ReadOnly = true
            Me.columnLastTruckDatePer.MaxLength = 10
            Me.columnHasMelliImage.ReadOnly = true
            Me.columnBuyerProjectTitle.DefaultValue = CType(" ",String)
            Me.columnBuyerProjectTitle.MaxLength = 1000
            Me.columnSellerProjectTitle.DefaultValue = CType(" ",String)
            Me.columnSellerProjectTitle.MaxLength = 1000
            Me.columnBuyerCostCenterTitle.DefaultValue = CType(" ",String)
            Me.columnBuyerCostCenterTitle.MaxLength = 1000
            Me.columnSellerCostCenterTitle.DefaultValue = CType(" ",String)
            Me.columnSellerCostCenterTitle.MaxLength = 1000
        End Sub
        
    End Class
    
End Class
