Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwSellFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellFactorDetailRow)

        Private columnTrucksCancelDatePer As Global.System.Data.DataColumn

        Private columnSign1DatePer As Global.System.Data.DataColumn

        Private columnSign2DatePer As Global.System.Data.DataColumn

        Private columnTrucksUpdateDatePer As Global.System.Data.DataColumn

        Private columnMainUnitName As Global.System.Data.DataColumn

        Private columnInserterName As Global.System.Data.DataColumn

        Private columnUpdaterName As Global.System.Data.DataColumn

        Private columnCancelerName As Global.System.Data.DataColumn

        Private columnMainInserterName As Global.System.Data.DataColumn

        Private columnMainUpdaterName As Global.System.Data.DataColumn

        Private columnMainCancelerName As Global.System.Data.DataColumn

        Private columnMainPermanenterName As Global.System.Data.DataColumn

        Private columnBuyerProjectTitle As Global.System.Data.DataColumn

        Private columnSellerProjectTitle As Global.System.Data.DataColumn

        Private columnBuyerCostCenterTitle As Global.System.Data.DataColumn

        Private columnSellerCostCenterTitle As Global.System.Data.DataColumn

        Private columnTruckDocNumber As Global.System.Data.DataColumn

        Private columnMainDocNumber As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property TrucksCancelDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksCancelDatePer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property Sign1DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1DatePer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property Sign2DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2DatePer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property TrucksUpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksUpdateDatePer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainUnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainUnitName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property InserterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserterName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property CancelerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelerName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainInserterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainInserterName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainUpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainUpdaterName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainCancelerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainCancelerName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainPermanenterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainPermanenterName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property BuyerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProjectTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property SellerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProjectTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property BuyerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenterTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property SellerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenterTitle
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property TruckDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckDocNumber
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public ReadOnly Property MainDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainDocNumber
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As ViwSellFactorDetailRow
            Get
                Return CType(Me.Rows(index), ViwSellFactorDetailRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Event ViwSellFactorDetailRowChanging As ViwSellFactorDetailRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Event ViwSellFactorDetailRowChanged As ViwSellFactorDetailRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Event ViwSellFactorDetailRowDeleting As ViwSellFactorDetailRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Event ViwSellFactorDetailRowDeleted As ViwSellFactorDetailRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Overloads Sub AddViwSellFactorDetailRow(ByVal row As ViwSellFactorDetailRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Overloads Function AddViwSellFactorDetailRow(ByVal Number As Long, ByVal OrderDate As Date, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Type As Long, ByVal Source As String, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal Request As Decimal, ByVal RequestUnit As Long, ByVal RequestText As String, ByVal SendDate As Date, ByVal ControlA As Boolean, ByVal ControlB As Boolean, ByVal ControlC As Boolean, ByVal ControlD As Boolean, ByVal SellType As Integer, ByVal SellTime As Integer, ByVal SellPrice As Decimal, ByVal BuyType As Integer, ByVal BuyTime As Integer, ByVal BuyPrice As Decimal, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocItemType As Integer, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Trailer As Boolean, ByVal TrucksWeight As Decimal, ByVal OrderDatePer As String, ByVal Selected As Boolean, ByVal TrucksDocItemID As Long, ByVal TruckNo As String, ByVal TrucksWeigh As Decimal, ByVal TrucksDocItemRelationID As Integer, ByVal TrucksID As Long, ByVal PrintCount As Integer, ByVal TrucksDate As Date, ByVal TrucksStatus As Integer, ByVal TrucksDocHeaderID As Long, ByVal TrucksPerDate As String, ByVal RequestTrucksUnit As Decimal, ByVal SellerName As String, ByVal BuyerName As String, ByVal UnitName As String, ByVal OrderName As String, ByVal Diffrence As Decimal, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal Status As Integer, ByVal Flags As Integer, ByVal BarName As String, ByVal TrucksDescription As String, ByVal ReportDate As Date, ByVal TotalBuyPrice As Decimal, ByVal TotalSellPrice As Decimal, ByVal BuyerRef As Long, ByVal TruckTel As String, ByVal Pack As Integer, ByVal TotalBenefit As Decimal, ByVal SellTypeStr As String, ByVal BuyTypeStr As String, ByVal Inserter As Long, ByVal InsertDate As Date, ByVal Barbari As String, ByVal Canceler As Long, ByVal PermanentDate As Date, ByVal Permanenter As Long, ByVal Sender As Long, ByVal MainWareOutID As Long, ByVal MainWareInID As Long, ByVal PostalCode As String, ByVal FinancialCode As String, ByVal MelliCode As String, ByVal Tel As String, ByVal IsPermanent As Boolean, ByVal SellerPaid As Boolean, ByVal BuyerPaid As Boolean, ByVal CancelDate As Date, ByVal ProfitType As Integer, ByVal BuyPrice2 As Decimal, ByVal SellPrice2 As Decimal, ByVal WareOrderNum As String, ByVal WareOrderID As Long, ByVal Mojavez As String, ByVal AppData As String, ByVal MainFactorID As Long, ByVal TrucksFactorID As Long, ByVal TrucksCanceler As Long, ByVal TrucksCancelDate As Date, ByVal TrucksInserter As Long, ByVal BSK As String, ByVal Value1 As Decimal, ByVal Value2 As Decimal, ByVal Value3 As Decimal, ByVal Value4 As Decimal, ByVal Value5 As Decimal, ByVal SellPriceSum As Decimal, ByVal BuyPriceSum As Decimal, ByVal SellPriceSumRial As Decimal, ByVal BuyPriceSumRial As Decimal, ByVal TotalBenefitSum As Decimal, ByVal ShipID As Long, ByVal Sign1User As Long, ByVal Sign1Date As Date, ByVal Sign2User As Long, ByVal Sign2Date As Date, ByVal IsFalsi As Boolean, ByVal Zir5Darsad As Boolean, ByVal HaghAmalKari As Boolean, ByVal Type1Code As Integer, ByVal CityCode As String, ByVal KalaTypeID As Integer, ByVal DestCode As String, ByVal AddressOrig As String, ByVal TrucksWareOutID As Long, ByVal TrucksWareInID As Long, ByVal TruckName As String, ByVal Unit As Long, ByVal FDate As String, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal HamlPrice As Decimal, ByVal ChaperTotalID As Long, ByVal ChaperControlID As Long, ByVal ChaperDetailID1 As Long, ByVal ChaperDetailID2 As Long, ByVal ChaperPrice As Decimal, ByVal TrucksUpdater As Long, ByVal TrucksUpdateDate As Date, ByVal TrucksFlags As Integer, ByVal Cottage As String, ByVal BuyerCostCenter As Long, ByVal BuyerProject As Long, ByVal SellerCostCenter As Long, ByVal SellerProject As Long, ByVal BPeygiri As String, ByVal BOstan As Integer, ByVal BShahr As Integer, ByVal BPardakhti As Decimal, ByVal BKhShomHesab As String, ByVal BShivPardakht As String, ByVal BShenArzeh As String, ByVal BKhShenasMelli As String, ByVal BKhCodePosti As String, ByVal BKhAddress As String, ByVal BShenVariz As String, ByVal BKhMobile As String, ByVal BKhYekta As String, ByVal BJoft As Boolean, ByVal BTak As Boolean, ByVal BBarnamehNashodeh As Decimal, ByVal BTakhsis As String, ByVal BarnameSerial As String, ByVal TaghirMaghsad As Boolean, ByVal BarnameAvval As String, ByVal BarnameSerialAvval As String, ByVal DestinationAvval As String, ByVal CottageAvval As String, ByVal NumberAvval As Long, ByVal BKharidId As Long, ByVal BTakhsisId As Long, ByVal MoreStr0 As String, ByVal MoreStr1 As String, ByVal MoreStr2 As String, ByVal MoreStr3 As String, ByVal MoreStr4 As String, ByVal MoreStr5 As String, ByVal MoreStr6 As String, ByVal MoreStr7 As String, ByVal MoreStr8 As String, ByVal MoreStr9 As String, ByVal MoreNum0 As String, ByVal MoreNum1 As String, ByVal MoreNum2 As String, ByVal MoreNum3 As String, ByVal MoreNum4 As String, ByVal MoreNum5 As String, ByVal MoreNum6 As String, ByVal MoreNum7 As String, ByVal MoreNum8 As String, ByVal MoreNum9 As String, ByVal MoreDate0 As Date, ByVal MoreDate1 As Date, ByVal MoreDate2 As Date, ByVal MoreDate3 As Date, ByVal MoreDate4 As Date, ByVal MoreDate5 As Date, ByVal MoreDate6 As Date, ByVal MoreDate7 As Date, ByVal MoreDate8 As Date, ByVal MoreDate9 As Date, ByVal MoreFlags As Long, ByVal OrderCode As String, ByVal OrderTitle As String, ByVal OrderFullCode As String, ByVal OrderFullTitle As String, ByVal BuyerCode As String, ByVal BuyerTitle As String, ByVal BuyerFullCode As String, ByVal BuyerFullTitle As String, ByVal SellerCode As String, ByVal SellerTitle As String, ByVal SellerFullCode As String, ByVal SellerFullTitle As String, ByVal FactorID As Long, ByVal WareOutID As Long, ByVal WareInID As Long, ByVal FactorNumber As Long, ByVal WareInNumber As Long, ByVal WareOutNumber As Long, ByVal AvarezSeller As Double, ByVal AvarezBuyer As Double, ByVal HamlCode As Integer, ByVal CompanyCode As Integer, ByVal FactorLazem As Integer, ByVal MainStatus As Integer, ByVal TaghirStatus As Integer, ByVal VizTotalID As Long, ByVal VizControlID As Long, ByVal VizDetailID1 As Long, ByVal VizDetailID2 As Long, ByVal VizValue As Decimal, ByVal ShomNameh As String, ByVal TarikhNameh As Date, ByVal TarikhNamehPer As String, ByVal FactorLazemNone As Boolean, ByVal FactorLazemNo As Boolean, ByVal FactorLazemYes As Boolean, ByVal TaghirFee As Boolean, ByVal TaghirVazn As Boolean, ByVal TrucksDatePer As String, ByVal SendDatePer As String, ByVal UpdateDatePer As String, ByVal ReportDatePer As String, ByVal InsertDatePer As String, ByVal PermanentDatePer As String, ByVal CancelDatePer As String, ByVal TrucksCancelDatePer As String, ByVal Sign1DatePer As String, ByVal Sign2DatePer As String, ByVal TrucksUpdateDatePer As String, ByVal MainUnitName As String, ByVal InserterName As String, ByVal UpdaterName As String, ByVal CancelerName As String, ByVal MainInserterName As String, ByVal MainUpdaterName As String, ByVal MainCancelerName As String, ByVal MainPermanenterName As String, ByVal BuyerProjectTitle As String, ByVal SellerProjectTitle As String, ByVal BuyerCostCenterTitle As String, ByVal SellerCostCenterTitle As String, ByVal TruckDocNumber As Long, ByVal MainDocNumber As Long) As ViwSellFactorDetailRow
            Dim rowViwSellFactorDetailRow As ViwSellFactorDetailRow = CType(Me.NewRow, ViwSellFactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, Request, RequestUnit, RequestText, SendDate, ControlA, ControlB, ControlC, ControlD, SellType, SellTime, SellPrice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItemRelationID, DocItemType, Description, UpdateDate, Updater, Trailer, TrucksWeight, OrderDatePer, Selected, TrucksDocItemID, TruckNo, TrucksWeigh, TrucksDocItemRelationID, TrucksID, PrintCount, TrucksDate, TrucksStatus, TrucksDocHeaderID, TrucksPerDate, RequestTrucksUnit, SellerName, BuyerName, UnitName, OrderName, Diffrence, ForeColor, BackColor, Status, Flags, BarName, TrucksDescription, ReportDate, TotalBuyPrice, TotalSellPrice, BuyerRef, TruckTel, Pack, TotalBenefit, SellTypeStr, BuyTypeStr, Inserter, InsertDate, Barbari, Canceler, PermanentDate, Permanenter, Sender, MainWareOutID, MainWareInID, PostalCode, FinancialCode, MelliCode, Tel, IsPermanent, SellerPaid, BuyerPaid, CancelDate, ProfitType, BuyPrice2, SellPrice2, WareOrderNum, WareOrderID, Mojavez, AppData, MainFactorID, TrucksFactorID, TrucksCanceler, TrucksCancelDate, TrucksInserter, BSK, Value1, Value2, Value3, Value4, Value5, SellPriceSum, BuyPriceSum, SellPriceSumRial, BuyPriceSumRial, TotalBenefitSum, ShipID, Sign1User, Sign1Date, Sign2User, Sign2Date, IsFalsi, Zir5Darsad, HaghAmalKari, Type1Code, CityCode, KalaTypeID, DestCode, AddressOrig, TrucksWareOutID, TrucksWareInID, TruckName, Unit, FDate, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, TrucksUpdater, TrucksUpdateDate, TrucksFlags, Cottage, BuyerCostCenter, BuyerProject, SellerCostCenter, SellerProject, BPeygiri, BOstan, BShahr, BPardakhti, BKhShomHesab, BShivPardakht, BShenArzeh, BKhShenasMelli, BKhCodePosti, BKhAddress, BShenVariz, BKhMobile, BKhYekta, BJoft, BTak, BBarnamehNashodeh, BTakhsis, BarnameSerial, TaghirMaghsad, BarnameAvval, BarnameSerialAvval, DestinationAvval, CottageAvval, NumberAvval, BKharidId, BTakhsisId, MoreStr0, MoreStr1, MoreStr2, MoreStr3, MoreStr4, MoreStr5, MoreStr6, MoreStr7, MoreStr8, MoreStr9, MoreNum0, MoreNum1, MoreNum2, MoreNum3, MoreNum4, MoreNum5, MoreNum6, MoreNum7, MoreNum8, MoreNum9, MoreDate0, MoreDate1, MoreDate2, MoreDate3, MoreDate4, MoreDate5, MoreDate6, MoreDate7, MoreDate8, MoreDate9, MoreFlags, OrderCode, OrderTitle, OrderFullCode, OrderFullTitle, BuyerCode, BuyerTitle, BuyerFullCode, BuyerFullTitle, SellerCode, SellerTitle, SellerFullCode, SellerFullTitle, FactorID, WareOutID, WareInID, FactorNumber, WareInNumber, WareOutNumber, AvarezSeller, AvarezBuyer, HamlCode, CompanyCode, FactorLazem, MainStatus, TaghirStatus, VizTotalID, VizControlID, VizDetailID1, VizDetailID2, VizValue, ShomNameh, TarikhNameh, TarikhNamehPer, FactorLazemNone, FactorLazemNo, FactorLazemYes, TaghirFee, TaghirVazn, TrucksDatePer, SendDatePer, UpdateDatePer, ReportDatePer, InsertDatePer, PermanentDatePer, CancelDatePer, TrucksCancelDatePer, Sign1DatePer, Sign2DatePer, TrucksUpdateDatePer, MainUnitName, InserterName, UpdaterName, CancelerName, MainInserterName, MainUpdaterName, MainCancelerName, MainPermanenterName, BuyerProjectTitle, SellerProjectTitle, BuyerCostCenterTitle, SellerCostCenterTitle, TruckDocNumber, MainDocNumber}
            rowViwSellFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwSellFactorDetailRow)
            Return rowViwSellFactorDetailRow
        End Function

    End Class

End Class
