Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwSellFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellFactorDetailRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwSellFactorDetailRow( _
                    ByVal Number As Long,  _
                    ByVal OrderDate As Date,  _
                    ByVal OrderTotalID As Long,  _
                    ByVal OrderControlID As Long,  _
                    ByVal OrderDetailID1 As Long,  _
                    ByVal OrderDetailID2 As Long,  _
                    ByVal Type As Long,  _
                    ByVal Source As String,  _
                    ByVal BuyerTotalID As Long,  _
                    ByVal BuyerControlID As Long,  _
                    ByVal BuyerDetailID1 As Long,  _
                    ByVal BuyerDetailID2 As Long,  _
                    ByVal SellerTotalID As Long,  _
                    ByVal SellerControlID As Long,  _
                    ByVal SellerDetailID1 As Long,  _
                    ByVal SellerDetailID2 As Long,  _
                    ByVal Request As Decimal,  _
                    ByVal RequestUnit As Long,  _
                    ByVal RequestText As String,  _
                    ByVal SendDate As Date,  _
                    ByVal ControlA As Boolean,  _
                    ByVal ControlB As Boolean,  _
                    ByVal ControlC As Boolean,  _
                    ByVal ControlD As Boolean,  _
                    ByVal SellType As Integer,  _
                    ByVal SellTime As Integer,  _
                    ByVal SellPrice As Decimal,  _
                    ByVal BuyType As Integer,  _
                    ByVal BuyTime As Integer,  _
                    ByVal BuyPrice As Decimal,  _
                    ByVal City As String,  _
                    ByVal Destination As String,  _
                    ByVal Address As String,  _
                    ByVal DocItemID As Long,  _
                    ByVal DocItemRelationID As Integer,  _
                    ByVal DocItemType As Integer,  _
                    ByVal Description As String,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal Trailer As Boolean,  _
                    ByVal TrucksWeight As Decimal,  _
                    ByVal OrderDatePer As String,  _
                    ByVal Selected As Boolean,  _
                    ByVal TrucksDocItemID As Long,  _
                    ByVal TruckNo As String,  _
                    ByVal TrucksWeigh As Decimal,  _
                    ByVal TrucksDocItemRelationID As Integer,  _
                    ByVal TrucksID As Long,  _
                    ByVal PrintCount As Integer,  _
                    ByVal TrucksDate As Date,  _
                    ByVal TrucksStatus As Integer,  _
                    ByVal TrucksDocHeaderID As Long,  _
                    ByVal TrucksPerDate As String,  _
                    ByVal RequestTrucksUnit As Decimal,  _
                    ByVal SellerName As String,  _
                    ByVal BuyerName As String,  _
                    ByVal UnitName As String,  _
                    ByVal OrderName As String,  _
                    ByVal Diffrence As Decimal,  _
                    ByVal ForeColor As Integer,  _
                    ByVal BackColor As Integer,  _
                    ByVal Status As Integer,  _
                    ByVal Flags As Integer,  _
                    ByVal BarName As String,  _
                    ByVal TrucksDescription As String,  _
                    ByVal ReportDate As Date,  _
                    ByVal BuyerRef As Long,  _
                    ByVal TruckTel As String,  _
                    ByVal Pack As Integer,  _
                    ByVal SellTypeStr As String,  _
                    ByVal BuyTypeStr As String,  _
                    ByVal Inserter As Long,  _
                    ByVal InsertDate As Date,  _
                    ByVal Barbari As String,  _
                    ByVal Canceler As Long,  _
                    ByVal PermanentDate As Date,  _
                    ByVal Permanenter As Long,  _
                    ByVal Sender As Long,  _
                    ByVal MainWareOutID As Long,  _
                    ByVal MainWareInID As Long,  _
                    ByVal PostalCode As String,  _
                    ByVal FinancialCode As String,  _
                    ByVal MelliCode As String,  _
                    ByVal Tel As String,  _
                    ByVal IsPermanent As Boolean,  _
                    ByVal SellerPaid As Boolean,  _
                    ByVal BuyerPaid As Boolean,  _
                    ByVal CancelDate As Date,  _
                    ByVal ProfitType As Integer,  _
                    ByVal BuyPrice2 As Decimal,  _
                    ByVal SellPrice2 As Decimal,  _
                    ByVal WareOrderNum As String,  _
                    ByVal WareOrderID As Long,  _
                    ByVal Mojavez As String,  _
                    ByVal AppData As String,  _
                    ByVal MainFactorID As Long,  _
                    ByVal TrucksFactorID As Long,  _
                    ByVal TrucksCanceler As Long,  _
                    ByVal TrucksCancelDate As Date,  _
                    ByVal TrucksInserter As Long,  _
                    ByVal BSK As String,  _
                    ByVal Value1 As Decimal,  _
                    ByVal Value2 As Decimal,  _
                    ByVal ShipID As Long,  _
                    ByVal Sign1User As Long,  _
                    ByVal Sign1Date As Date,  _
                    ByVal Sign2User As Long,  _
                    ByVal Sign2Date As Date,  _
                    ByVal IsFalsi As Boolean,  _
                    ByVal Zir5Darsad As Boolean,  _
                    ByVal HaghAmalKari As Boolean,  _
                    ByVal Type1Code As Integer,  _
                    ByVal CityCode As String,  _
                    ByVal KalaTypeID As Integer,  _
                    ByVal DestCode As String,  _
                    ByVal AddressOrig As String,  _
                    ByVal TrucksWareOutID As Long,  _
                    ByVal TrucksWareInID As Long,  _
                    ByVal TruckName As String,  _
                    ByVal Unit As Long,  _
                    ByVal FDate As String,  _
                    ByVal HamlTotalID As Long,  _
                    ByVal HamlControlID As Long,  _
                    ByVal HamlDetailID1 As Long,  _
                    ByVal HamlDetailID2 As Long,  _
                    ByVal HamlPrice As Decimal,  _
                    ByVal ChaperTotalID As Long,  _
                    ByVal ChaperControlID As Long,  _
                    ByVal ChaperDetailID1 As Long,  _
                    ByVal ChaperDetailID2 As Long,  _
                    ByVal ChaperPrice As Decimal,  _
                    ByVal TrucksUpdater As Long,  _
                    ByVal TrucksUpdateDate As Date,  _
                    ByVal TrucksFlags As Integer,  _
                    ByVal Cottage As String,  _
                    ByVal BuyerCostCenter As Long,  _
                    ByVal BuyerProject As Long,  _
                    ByVal SellerCostCenter As Long,  _
                    ByVal SellerProject As Long,  _
                    ByVal BPeygiri As String,  _
                    ByVal BOstan As Integer,  _
                    ByVal BShahr As Integer,  _
                    ByVal BPardakhti As Decimal,  _
                    ByVal BKhShomHesab As String,  _
                    ByVal BShivPardakht As String,  _
                    ByVal BShenArzeh As String,  _
                    ByVal BKhShenasMelli As String,  _
                    ByVal BKhCodePosti As String,  _
                    ByVal BKhAddress As String,  _
                    ByVal BShenVariz As String,  _
                    ByVal BKhMobile As String,  _
                    ByVal BKhYekta As String,  _
                    ByVal BJoft As Boolean,  _
                    ByVal BTak As Boolean,  _
                    ByVal BBarnamehNashodeh As Decimal,  _
                    ByVal BTakhsis As String,  _
                    ByVal BarnameSerial As String,  _
                    ByVal TaghirMaghsad As Boolean,  _
                    ByVal BarnameAvval As String,  _
                    ByVal BarnameSerialAvval As String,  _
                    ByVal DestinationAvval As String,  _
                    ByVal CottageAvval As String,  _
                    ByVal NumberAvval As Long,  _
                    ByVal BKharidId As Long,  _
                    ByVal BTakhsisId As Long,  _
                    ByVal MoreStr0 As String,  _
                    ByVal MoreStr1 As String,  _
                    ByVal MoreStr2 As String,  _
                    ByVal MoreStr3 As String,  _
                    ByVal MoreStr4 As String,  _
                    ByVal MoreStr5 As String,  _
                    ByVal MoreStr6 As String,  _
                    ByVal MoreStr7 As String,  _
                    ByVal MoreStr8 As String,  _
                    ByVal MoreStr9 As String,  _
                    ByVal MoreNum0 As String,  _
                    ByVal MoreNum1 As String,  _
                    ByVal MoreNum2 As String,  _
                    ByVal MoreNum3 As String,  _
                    ByVal MoreNum4 As String,  _
                    ByVal MoreNum5 As String,  _
                    ByVal MoreNum6 As String,  _
                    ByVal MoreNum7 As String,  _
                    ByVal MoreNum8 As String,  _
                    ByVal MoreNum9 As String,  _
                    ByVal MoreDate0 As Date,  _
                    ByVal MoreDate1 As Date,  _
                    ByVal MoreDate2 As Date,  _
                    ByVal MoreDate3 As Date,  _
                    ByVal MoreDate4 As Date,  _
                    ByVal MoreDate5 As Date,  _
                    ByVal MoreDate6 As Date,  _
                    ByVal MoreDate7 As Date,  _
                    ByVal MoreDate8 As Date,  _
                    ByVal MoreDate9 As Date,  _
                    ByVal MoreFlags As Long,  _
                    ByVal OrderCode As String,  _
                    ByVal OrderTitle As String,  _
                    ByVal OrderFullCode As String,  _
                    ByVal OrderFullTitle As String,  _
                    ByVal BuyerCode As String,  _
                    ByVal BuyerTitle As String,  _
                    ByVal BuyerFullCode As String,  _
                    ByVal BuyerFullTitle As String,  _
                    ByVal SellerCode As String,  _
                    ByVal SellerTitle As String,  _
                    ByVal SellerFullCode As String,  _
                    ByVal SellerFullTitle As String,  _
                    ByVal FactorID As Long,  _
                    ByVal WareOutID As Long,  _
                    ByVal WareInID As Long,  _
                    ByVal FactorNumber As Long,  _
                    ByVal WareInNumber As Long,  _
                    ByVal WareOutNumber As Long,  _
                    ByVal AvarezSeller As Double,  _
                    ByVal AvarezBuyer As Double,  _
                    ByVal HamlCode As Integer,  _
                    ByVal CompanyCode As Integer,  _
                    ByVal FactorLazem As Integer,  _
                    ByVal MainStatus As Integer,  _
                    ByVal TaghirStatus As Integer,  _
                    ByVal VizTotalID As Long,  _
                    ByVal VizControlID As Long,  _
                    ByVal VizDetailID1 As Long,  _
                    ByVal VizDetailID2 As Long,  _
                    ByVal VizValue As Decimal,  _
                    ByVal ShomNameh As String,  _
                    ByVal TarikhNameh As Date,  _
                    ByVal TarikhNamehPer As String,  _
                    ByVal TrucksDatePer As String,  _
                    ByVal SendDatePer As String,  _
                    ByVal UpdateDatePer As String,  _
                    ByVal ReportDatePer As String,  _
                    ByVal InsertDatePer As String,  _
                    ByVal PermanentDatePer As String,  _
                    ByVal CancelDatePer As String,  _
                    ByVal TrucksCancelDatePer As String,  _
                    ByVal Sign1DatePer As String,  _
                    ByVal Sign2DatePer As String,  _
                    ByVal TrucksUpdateDatePer As String,  _
                    ByVal MainUnitName As String,  _
                    ByVal InserterName As String,  _
                    ByVal UpdaterName As String,  _
                    ByVal CancelerName As String,  _
                    ByVal MainInserterName As String,  _
                    ByVal MainUpdaterName As String,  _
                    ByVal MainCancelerName As String,  _
                    ByVal MainPermanenterName As String,  _
                    ByVal BuyerProjectTitle As String,  _
                    ByVal SellerProjectTitle As String,  _
                    ByVal BuyerCostCenterTitle As String,  _
                    ByVal SellerCostCenterTitle As String,  _
                    ByVal TruckDocNumber As Long,  _
                    ByVal MainDocNumber As Long) As ViwSellFactorDetailRow
            Dim rowViwSellFactorDetailRow As ViwSellFactorDetailRow = CType(Me.NewRow,ViwSellFactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, Request, RequestUnit, RequestText, SendDate, ControlA, ControlB, ControlC, ControlD, SellType, SellTime, SellPrice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItemRelationID, DocItemType, Description, UpdateDate, Updater, Trailer, TrucksWeight, OrderDatePer, Selected, TrucksDocItemID, TruckNo, TrucksWeigh, TrucksDocItemRelationID, TrucksID, PrintCount, TrucksDate, TrucksStatus, TrucksDocHeaderID, TrucksPerDate, RequestTrucksUnit, SellerName, BuyerName, UnitName, OrderName, Diffrence, ForeColor, BackColor, Status, Flags, BarName, TrucksDescription, ReportDate, Nothing, Nothing, BuyerRef, TruckTel, Pack, Nothing, SellTypeStr, BuyTypeStr, Inserter, InsertDate, Barbari, Canceler, PermanentDate, Permanenter, Sender, MainWareOutID, MainWareInID, PostalCode, FinancialCode, MelliCode, Tel, IsPermanent, SellerPaid, BuyerPaid, CancelDate, ProfitType, BuyPrice2, SellPrice2, WareOrderNum, WareOrderID, Mojavez, AppData, MainFactorID, TrucksFactorID, TrucksCanceler, TrucksCancelDate, TrucksInserter, BSK, Value1, Value2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, ShipID, Sign1User, Sign1Date, Sign2User, Sign2Date, IsFalsi, Zir5Darsad, HaghAmalKari, Type1Code, CityCode, KalaTypeID, DestCode, AddressOrig, TrucksWareOutID, TrucksWareInID, TruckName, Unit, FDate, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, TrucksUpdater, TrucksUpdateDate, TrucksFlags, Cottage, BuyerCostCenter, BuyerProject, SellerCostCenter, SellerProject, BPeygiri, BOstan, BShahr, BPardakhti, BKhShomHesab, BShivPardakht, BShenArzeh, BKhShenasMelli, BKhCodePosti, BKhAddress, BShenVariz, BKhMobile, BKhYekta, BJoft, BTak, BBarnamehNashodeh, BTakhsis, BarnameSerial, TaghirMaghsad, BarnameAvval, BarnameSerialAvval, DestinationAvval, CottageAvval, NumberAvval, BKharidId, BTakhsisId, MoreStr0, MoreStr1, MoreStr2, MoreStr3, MoreStr4, MoreStr5, MoreStr6, MoreStr7, MoreStr8, MoreStr9, MoreNum0, MoreNum1, MoreNum2, MoreNum3, MoreNum4, MoreNum5, MoreNum6, MoreNum7, MoreNum8, MoreNum9, MoreDate0, MoreDate1, MoreDate2, MoreDate3, MoreDate4, MoreDate5, MoreDate6, MoreDate7, MoreDate8, MoreDate9, MoreFlags, OrderCode, OrderTitle, OrderFullCode, OrderFullTitle, BuyerCode, BuyerTitle, BuyerFullCode, BuyerFullTitle, SellerCode, SellerTitle, SellerFullCode, SellerFullTitle, FactorID, WareOutID, WareInID, FactorNumber, WareInNumber, WareOutNumber, AvarezSeller, AvarezBuyer, HamlCode, CompanyCode, FactorLazem, MainStatus, TaghirStatus, VizTotalID, VizControlID, VizDetailID1, VizDetailID2, VizValue, ShomNameh, TarikhNameh, TarikhNamehPer, Nothing, Nothing, Nothing, Nothing, Nothing, TrucksDatePer, SendDatePer, UpdateDatePer, ReportDatePer, InsertDatePer, PermanentDatePer, CancelDatePer, TrucksCancelDatePer, Sign1DatePer, Sign2DatePer, TrucksUpdateDatePer, MainUnitName, InserterName, UpdaterName, CancelerName, MainInserterName, MainUpdaterName, MainCancelerName, MainPermanenterName, BuyerProjectTitle, SellerProjectTitle, BuyerCostCenterTitle, SellerCostCenterTitle, TruckDocNumber, MainDocNumber}
            rowViwSellFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwSellFactorDetailRow)
            Return rowViwSellFactorDetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByTrucksID(ByVal TrucksID As Long) As ViwSellFactorDetailRow
            Return CType(Me.Rows.Find(New Object() {TrucksID}),ViwSellFactorDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwSellFactorDetailDataTable = CType(MyBase.Clone,ViwSellFactorDetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwSellFactorDetailDataTable()
        End Function
        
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
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnTrucksWeigh = MyBase.Columns("TrucksWeigh")
            Me.columnTrucksDocItemRelationID = MyBase.Columns("TrucksDocItemRelationID")
            Me.columnTrucksID = MyBase.Columns("TrucksID")
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnTrucksDate = MyBase.Columns("TrucksDate")
            Me.columnTrucksStatus = MyBase.Columns("TrucksStatus")
            Me.columnTrucksDocHeaderID = MyBase.Columns("TrucksDocHeaderID")
            Me.columnTrucksPerDate = MyBase.Columns("TrucksPerDate")
            Me.columnRequestTrucksUnit = MyBase.Columns("RequestTrucksUnit")
            Me.columnSellerName = MyBase.Columns("SellerName")
            Me.columnBuyerName = MyBase.Columns("BuyerName")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnDiffrence = MyBase.Columns("Diffrence")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnBarName = MyBase.Columns("BarName")
            Me.columnTrucksDescription = MyBase.Columns("TrucksDescription")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnTotalBuyPrice = MyBase.Columns("TotalBuyPrice")
            Me.columnTotalSellPrice = MyBase.Columns("TotalSellPrice")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
            Me.columnPack = MyBase.Columns("Pack")
            Me.columnTotalBenefit = MyBase.Columns("TotalBenefit")
            Me.columnSellTypeStr = MyBase.Columns("SellTypeStr")
            Me.columnBuyTypeStr = MyBase.Columns("BuyTypeStr")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnBarbari = MyBase.Columns("Barbari")
            Me.columnCanceler = MyBase.Columns("Canceler")
            Me.columnPermanentDate = MyBase.Columns("PermanentDate")
            Me.columnPermanenter = MyBase.Columns("Permanenter")
            Me.columnSender = MyBase.Columns("Sender")
            Me.columnMainWareOutID = MyBase.Columns("MainWareOutID")
            Me.columnMainWareInID = MyBase.Columns("MainWareInID")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnMelliCode = MyBase.Columns("MelliCode")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnSellerPaid = MyBase.Columns("SellerPaid")
            Me.columnBuyerPaid = MyBase.Columns("BuyerPaid")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnProfitType = MyBase.Columns("ProfitType")
            Me.columnBuyPrice2 = MyBase.Columns("BuyPrice2")
            Me.columnSellPrice2 = MyBase.Columns("SellPrice2")
            Me.columnWareOrderNum = MyBase.Columns("WareOrderNum")
            Me.columnWareOrderID = MyBase.Columns("WareOrderID")
            Me.columnMojavez = MyBase.Columns("Mojavez")
            Me.columnAppData = MyBase.Columns("AppData")
            Me.columnMainFactorID = MyBase.Columns("MainFactorID")
            Me.columnTrucksFactorID = MyBase.Columns("TrucksFactorID")
            Me.columnTrucksCanceler = MyBase.Columns("TrucksCanceler")
            Me.columnTrucksCancelDate = MyBase.Columns("TrucksCancelDate")
            Me.columnTrucksInserter = MyBase.Columns("TrucksInserter")
            Me.columnBSK = MyBase.Columns("BSK")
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
            Me.columnShipID = MyBase.Columns("ShipID")
            Me.columnSign1User = MyBase.Columns("Sign1User")
            Me.columnSign1Date = MyBase.Columns("Sign1Date")
            Me.columnSign2User = MyBase.Columns("Sign2User")
            Me.columnSign2Date = MyBase.Columns("Sign2Date")
            Me.columnIsFalsi = MyBase.Columns("IsFalsi")
            Me.columnZir5Darsad = MyBase.Columns("Zir5Darsad")
            Me.columnHaghAmalKari = MyBase.Columns("HaghAmalKari")
            Me.columnType1Code = MyBase.Columns("Type1Code")
            Me.columnCityCode = MyBase.Columns("CityCode")
            Me.columnKalaTypeID = MyBase.Columns("KalaTypeID")
            Me.columnDestCode = MyBase.Columns("DestCode")
            Me.columnAddressOrig = MyBase.Columns("AddressOrig")
            Me.columnTrucksWareOutID = MyBase.Columns("TrucksWareOutID")
            Me.columnTrucksWareInID = MyBase.Columns("TrucksWareInID")
            Me.columnTruckName = MyBase.Columns("TruckName")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnFDate = MyBase.Columns("FDate")
            Me.columnHamlTotalID = MyBase.Columns("HamlTotalID")
            Me.columnHamlControlID = MyBase.Columns("HamlControlID")
            Me.columnHamlDetailID1 = MyBase.Columns("HamlDetailID1")
            Me.columnHamlDetailID2 = MyBase.Columns("HamlDetailID2")
            Me.columnHamlPrice = MyBase.Columns("HamlPrice")
            Me.columnChaperTotalID = MyBase.Columns("ChaperTotalID")
            Me.columnChaperControlID = MyBase.Columns("ChaperControlID")
            Me.columnChaperDetailID1 = MyBase.Columns("ChaperDetailID1")
            Me.columnChaperDetailID2 = MyBase.Columns("ChaperDetailID2")
            Me.columnChaperPrice = MyBase.Columns("ChaperPrice")
            Me.columnTrucksUpdater = MyBase.Columns("TrucksUpdater")
            Me.columnTrucksUpdateDate = MyBase.Columns("TrucksUpdateDate")
            Me.columnTrucksFlags = MyBase.Columns("TrucksFlags")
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
            Me.columnBJoft = MyBase.Columns("BJoft")
            Me.columnBTak = MyBase.Columns("BTak")
            Me.columnBBarnamehNashodeh = MyBase.Columns("BBarnamehNashodeh")
            Me.columnBTakhsis = MyBase.Columns("BTakhsis")
            Me.columnBarnameSerial = MyBase.Columns("BarnameSerial")
            Me.columnTaghirMaghsad = MyBase.Columns("TaghirMaghsad")
            Me.columnBarnameAvval = MyBase.Columns("BarnameAvval")
            Me.columnBarnameSerialAvval = MyBase.Columns("BarnameSerialAvval")
            Me.columnDestinationAvval = MyBase.Columns("DestinationAvval")
            Me.columnCottageAvval = MyBase.Columns("CottageAvval")
            Me.columnNumberAvval = MyBase.Columns("NumberAvval")
            Me.columnBKharidId = MyBase.Columns("BKharidId")
            Me.columnBTakhsisId = MyBase.Columns("BTakhsisId")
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
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOrderFullCode = MyBase.Columns("OrderFullCode")
            Me.columnOrderFullTitle = MyBase.Columns("OrderFullTitle")
            Me.columnBuyerCode = MyBase.Columns("BuyerCode")
            Me.columnBuyerTitle = MyBase.Columns("BuyerTitle")
            Me.columnBuyerFullCode = MyBase.Columns("BuyerFullCode")
            Me.columnBuyerFullTitle = MyBase.Columns("BuyerFullTitle")
            Me.columnSellerCode = MyBase.Columns("SellerCode")
            Me.columnSellerTitle = MyBase.Columns("SellerTitle")
            Me.columnSellerFullCode = MyBase.Columns("SellerFullCode")
            Me.columnSellerFullTitle = MyBase.Columns("SellerFullTitle")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnWareInID = MyBase.Columns("WareInID")
            Me.columnFactorNumber = MyBase.Columns("FactorNumber")
            Me.columnWareInNumber = MyBase.Columns("WareInNumber")
            Me.columnWareOutNumber = MyBase.Columns("WareOutNumber")
            Me.columnAvarezSeller = MyBase.Columns("AvarezSeller")
            Me.columnAvarezBuyer = MyBase.Columns("AvarezBuyer")
            Me.columnHamlCode = MyBase.Columns("HamlCode")
            Me.columnCompanyCode = MyBase.Columns("CompanyCode")
            Me.columnFactorLazem = MyBase.Columns("FactorLazem")
            Me.columnMainStatus = MyBase.Columns("MainStatus")
            Me.columnTaghirStatus = MyBase.Columns("TaghirStatus")
            Me.columnVizTotalID = MyBase.Columns("VizTotalID")
            Me.columnVizControlID = MyBase.Columns("VizControlID")
            Me.columnVizDetailID1 = MyBase.Columns("VizDetailID1")
            Me.columnVizDetailID2 = MyBase.Columns("VizDetailID2")
            Me.columnVizValue = MyBase.Columns("VizValue")
            Me.columnShomNameh = MyBase.Columns("ShomNameh")
            Me.columnTarikhNameh = MyBase.Columns("TarikhNameh")
            Me.columnTarikhNamehPer = MyBase.Columns("TarikhNamehPer")
            Me.columnFactorLazemNone = MyBase.Columns("FactorLazemNone")
            Me.columnFactorLazemNo = MyBase.Columns("FactorLazemNo")
            Me.columnFactorLazemYes = MyBase.Columns("FactorLazemYes")
            Me.columnTaghirFee = MyBase.Columns("TaghirFee")
            Me.columnTaghirVazn = MyBase.Columns("TaghirVazn")
            Me.columnTrucksDatePer = MyBase.Columns("TrucksDatePer")
            Me.columnSendDatePer = MyBase.Columns("SendDatePer")
            Me.columnUpdateDatePer = MyBase.Columns("UpdateDatePer")
            Me.columnReportDatePer = MyBase.Columns("ReportDatePer")
            Me.columnInsertDatePer = MyBase.Columns("InsertDatePer")
            Me.columnPermanentDatePer = MyBase.Columns("PermanentDatePer")
            Me.columnCancelDatePer = MyBase.Columns("CancelDatePer")
            Me.columnTrucksCancelDatePer = MyBase.Columns("TrucksCancelDatePer")
            Me.columnSign1DatePer = MyBase.Columns("Sign1DatePer")
            Me.columnSign2DatePer = MyBase.Columns("Sign2DatePer")
            Me.columnTrucksUpdateDatePer = MyBase.Columns("TrucksUpdateDatePer")
            Me.columnMainUnitName = MyBase.Columns("MainUnitName")
            Me.columnInserterName = MyBase.Columns("InserterName")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnCancelerName = MyBase.Columns("CancelerName")
            Me.columnMainInserterName = MyBase.Columns("MainInserterName")
            Me.columnMainUpdaterName = MyBase.Columns("MainUpdaterName")
            Me.columnMainCancelerName = MyBase.Columns("MainCancelerName")
            Me.columnMainPermanenterName = MyBase.Columns("MainPermanenterName")
            Me.columnBuyerProjectTitle = MyBase.Columns("BuyerProjectTitle")
            Me.columnSellerProjectTitle = MyBase.Columns("SellerProjectTitle")
            Me.columnBuyerCostCenterTitle = MyBase.Columns("BuyerCostCenterTitle")
            Me.columnSellerCostCenterTitle = MyBase.Columns("SellerCostCenterTitle")
            Me.columnTruckDocNumber = MyBase.Columns("TruckDocNumber")
            Me.columnMainDocNumber = MyBase.Columns("MainDocNumber")
        End Sub
        
    End Class
    
End Class
