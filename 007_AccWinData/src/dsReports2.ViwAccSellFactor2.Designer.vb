Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccSellFactor2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactor2Row)
        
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
        
        Private columnPrintCount As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnProfitType As Global.System.Data.DataColumn
        
        Private columnBuyerRef As Global.System.Data.DataColumn
        
        Private columnAddDescriptionToDoc As Global.System.Data.DataColumn
        
        Private columnBuyerPaid As Global.System.Data.DataColumn
        
        Private columnSellerPaid As Global.System.Data.DataColumn
        
        Private columnIsPermanent As Global.System.Data.DataColumn
        
        Private columnMelliCode As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnBuyPrice2 As Global.System.Data.DataColumn
        
        Private columnSellPrice2 As Global.System.Data.DataColumn
        
        Private columnInsertDate As Global.System.Data.DataColumn
        
        Private columnInserter As Global.System.Data.DataColumn
        
        Private columnBarbari As Global.System.Data.DataColumn
        
        Private columnCanceler As Global.System.Data.DataColumn
        
        Private columnPermanentDate As Global.System.Data.DataColumn
        
        Private columnPermanenter As Global.System.Data.DataColumn
        
        Private columnSender As Global.System.Data.DataColumn
        
        Private columnWareOutID As Global.System.Data.DataColumn
        
        Private columnWareInID As Global.System.Data.DataColumn
        
        Private columnPostalCode As Global.System.Data.DataColumn
        
        Private columnFinancialCode As Global.System.Data.DataColumn
        
        Private columnWareOrderID As Global.System.Data.DataColumn
        
        Private columnAppData As Global.System.Data.DataColumn
        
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
        
        Private columnAvarezSeller As Global.System.Data.DataColumn
        
        Private columnAvarezBuyer As Global.System.Data.DataColumn
        
        Private columnHamlCode As Global.System.Data.DataColumn
        
        Private columnCompanyCode As Global.System.Data.DataColumn
        
        Private columnTrucksWeight As Global.System.Data.DataColumn
        
        Private columnTrucksPack As Global.System.Data.DataColumn
        
        Private columnOrderDatePer As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnTrucksDocItemID As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnUpdateDatePer As Global.System.Data.DataColumn
        
        Private columnInsertDatePer As Global.System.Data.DataColumn
        
        Private columnSendDatePer As Global.System.Data.DataColumn
        
        Private columnCancelDatePer As Global.System.Data.DataColumn
        
        Private columnFirstTruckDatePer As Global.System.Data.DataColumn
        
        Private columnLastTruckDatePer As Global.System.Data.DataColumn
        
        Private columnHasMelliImage As Global.System.Data.DataColumn
        
        Private columnBuyerProjectTitle As Global.System.Data.DataColumn
        
        Private columnSellerProjectTitle As Global.System.Data.DataColumn
        
        Private columnBuyerCostCenterTitle As Global.System.Data.DataColumn
        
        Private columnSellerCostCenterTitle As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccSellFactor2RowDeleted As ViwAccSellFactor2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwAccSellFactor2Row(ByVal row As ViwAccSellFactor2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccSellFactor2Row( _
                    ByVal ID As Long,  _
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
                    ByVal PrintCount As Integer,  _
                    ByVal CancelDate As Date,  _
                    ByVal ProfitType As Integer,  _
                    ByVal BuyerRef As Long,  _
                    ByVal AddDescriptionToDoc As Boolean,  _
                    ByVal BuyerPaid As Boolean,  _
                    ByVal SellerPaid As Boolean,  _
                    ByVal IsPermanent As Boolean,  _
                    ByVal MelliCode As String,  _
                    ByVal Tel As String,  _
                    ByVal BuyPrice2 As Decimal,  _
                    ByVal SellPrice2 As Decimal,  _
                    ByVal InsertDate As Date,  _
                    ByVal Inserter As Long,  _
                    ByVal Barbari As String,  _
                    ByVal Canceler As Long,  _
                    ByVal PermanentDate As Date,  _
                    ByVal Permanenter As Long,  _
                    ByVal Sender As Long,  _
                    ByVal WareOutID As Long,  _
                    ByVal WareInID As Long,  _
                    ByVal PostalCode As String,  _
                    ByVal FinancialCode As String,  _
                    ByVal WareOrderID As Long,  _
                    ByVal AppData As String,  _
                    ByVal FactorID As Long,  _
                    ByVal Sign1User As Long,  _
                    ByVal Sign1Date As Date,  _
                    ByVal Sign2User As Long,  _
                    ByVal Sign2Date As Date,  _
                    ByVal Flags As Long,  _
                    ByVal IsFalsi As Boolean,  _
                    ByVal Zir5Darsad As Boolean,  _
                    ByVal HaghAmalKari As Boolean,  _
                    ByVal Type1Code As Integer,  _
                    ByVal CityCode As String,  _
                    ByVal KalaTypeID As Integer,  _
                    ByVal DestCode As String,  _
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
                    ByVal BTak As Boolean,  _
                    ByVal BJoft As Boolean,  _
                    ByVal BBarnamehNashodeh As Decimal,  _
                    ByVal BTakhsis As String,  _
                    ByVal AvarezSeller As Double,  _
                    ByVal AvarezBuyer As Double,  _
                    ByVal HamlCode As Integer,  _
                    ByVal CompanyCode As Integer,  _
                    ByVal TrucksWeight As Decimal,  _
                    ByVal TrucksPack As Integer,  _
                    ByVal OrderDatePer As String,  _
                    ByVal Selected As Boolean,  _
                    ByVal TrucksDocItemID As Long,  _
                    ByVal TruckNo As String,  _
                    ByVal UpdateDatePer As String,  _
                    ByVal InsertDatePer As String,  _
                    ByVal SendDatePer As String,  _
                    ByVal CancelDatePer As String,  _
                    ByVal FirstTruckDatePer As String,  _
                    ByVal LastTruckDatePer As String,  _
                    ByVal HasMelliImage As Boolean,  _
                    ByVal BuyerProjectTitle As String,  _
                    ByVal SellerProjectTitle As String,  _
                    ByVal BuyerCostCenterTitle As String,  _
                    ByVal SellerCostCenterTitle As String) As ViwAccSellFactor2Row
            Dim rowViwAccSellFactor2Row As ViwAccSellFactor2Row = CType(Me.NewRow,ViwAccSellFactor2Row)
            Dim columnValuesArray() As Object = New Object() {ID, Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, Request, RequestUnit, RequestText, SendDate, ControlA, ControlB, ControlC, ControlD, SellType, SellTime, SellPrice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItemRelationID, DocItemType, Description, UpdateDate, Updater, Trailer, PrintCount, CancelDate, ProfitType, BuyerRef, AddDescriptionToDoc, BuyerPaid, SellerPaid, IsPermanent, MelliCode, Tel, BuyPrice2, SellPrice2, InsertDate, Inserter, Barbari, Canceler, PermanentDate, Permanenter, Sender, WareOutID, WareInID, PostalCode, FinancialCode, WareOrderID, AppData, FactorID, Sign1User, Sign1Date, Sign2User, Sign2Date, Flags, IsFalsi, Zir5Darsad, HaghAmalKari, Type1Code, CityCode, KalaTypeID, DestCode, MoreStr0, MoreStr1, MoreStr2, MoreStr3, MoreStr4, MoreStr5, MoreStr6, MoreStr7, MoreStr8, MoreStr9, MoreNum0, MoreNum1, MoreNum2, MoreNum3, MoreNum4, MoreNum5, MoreNum6, MoreNum7, MoreNum8, MoreNum9, MoreDate0, MoreDate1, MoreDate2, MoreDate3, MoreDate4, MoreDate5, MoreDate6, MoreDate7, MoreDate8, MoreDate9, MoreFlags, Cottage, BuyerCostCenter, BuyerProject, SellerCostCenter, SellerProject, BPeygiri, BOstan, BShahr, BPardakhti, BKhShomHesab, BShivPardakht, BShenArzeh, BKhShenasMelli, BKhCodePosti, BKhAddress, BShenVariz, BKhMobile, BKhYekta, BTak, BJoft, BBarnamehNashodeh, BTakhsis, AvarezSeller, AvarezBuyer, HamlCode, CompanyCode, TrucksWeight, TrucksPack, OrderDatePer, Selected, TrucksDocItemID, TruckNo, UpdateDatePer, InsertDatePer, SendDatePer, CancelDatePer, FirstTruckDatePer, LastTruckDatePer, HasMelliImage, BuyerProjectTitle, SellerProjectTitle, BuyerCostCenterTitle, SellerCostCenterTitle}
            rowViwAccSellFactor2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccSellFactor2Row)
            Return rowViwAccSellFactor2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As ViwAccSellFactor2Row
            Return CType(Me.Rows.Find(New Object() {ID}),ViwAccSellFactor2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccSellFactor2DataTable = CType(MyBase.Clone,ViwAccSellFactor2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccSellFactor2DataTable()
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
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnProfitType = MyBase.Columns("ProfitType")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnAddDescriptionToDoc = MyBase.Columns("AddDescriptionToDoc")
            Me.columnBuyerPaid = MyBase.Columns("BuyerPaid")
            Me.columnSellerPaid = MyBase.Columns("SellerPaid")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnMelliCode = MyBase.Columns("MelliCode")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnBuyPrice2 = MyBase.Columns("BuyPrice2")
            Me.columnSellPrice2 = MyBase.Columns("SellPrice2")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnBarbari = MyBase.Columns("Barbari")
            Me.columnCanceler = MyBase.Columns("Canceler")
            Me.columnPermanentDate = MyBase.Columns("PermanentDate")
            Me.columnPermanenter = MyBase.Columns("Permanenter")
            Me.columnSender = MyBase.Columns("Sender")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnWareInID = MyBase.Columns("WareInID")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnWareOrderID = MyBase.Columns("WareOrderID")
            Me.columnAppData = MyBase.Columns("AppData")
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
            Me.columnAvarezSeller = MyBase.Columns("AvarezSeller")
            Me.columnAvarezBuyer = MyBase.Columns("AvarezBuyer")
            Me.columnHamlCode = MyBase.Columns("HamlCode")
            Me.columnCompanyCode = MyBase.Columns("CompanyCode")
            Me.columnTrucksWeight = MyBase.Columns("TrucksWeight")
            Me.columnTrucksPack = MyBase.Columns("TrucksPack")
            Me.columnOrderDatePer = MyBase.Columns("OrderDatePer")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnTrucksDocItemID = MyBase.Columns("TrucksDocItemID")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnUpdateDatePer = MyBase.Columns("UpdateDatePer")
            Me.columnInsertDatePer = MyBase.Columns("InsertDatePer")
            Me.columnSendDatePer = MyBase.Columns("SendDatePer")
            Me.columnCancelDatePer = MyBase.Columns("CancelDatePer")
            Me.columnFirstTruckDatePer = MyBase.Columns("FirstTruckDatePer")
            Me.columnLastTruckDatePer = MyBase.Columns("LastTruckDatePer")
            Me.columnHasMelliImage = MyBase.Columns("HasMelliImage")
            Me.columnBuyerProjectTitle = MyBase.Columns("BuyerProjectTitle")
            Me.columnSellerProjectTitle = MyBase.Columns("SellerProjectTitle")
            Me.columnBuyerCostCenterTitle = MyBase.Columns("BuyerCostCenterTitle")
            Me.columnSellerCostCenterTitle = MyBase.Columns("SellerCostCenterTitle")
        End Sub
        
    End Class
    
End Class
