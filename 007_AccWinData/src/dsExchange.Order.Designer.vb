Option Strict Off
Option Explicit On

Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of OrderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function AddOrderRow( _
                    ByVal Number As Long,  _
                    ByVal OrderDate As Date,  _
                    ByVal OrderTotalID As Long,  _
                    ByVal OrderControlID As Long,  _
                    ByVal OrderDetailID1 As Long,  _
                    ByVal OrderDetailID2 As Long,  _
                    ByVal OrderName As String,  _
                    ByVal Type As Long,  _
                    ByVal Source As String,  _
                    ByVal BuyerName As String,  _
                    ByVal SellerName As String,  _
                    ByVal Request As Decimal,  _
                    ByVal RequestText As String,  _
                    ByVal SendDate As Date,  _
                    ByVal BuyTypeStr As String,  _
                    ByVal BuyType As Integer,  _
                    ByVal BuyTime As Integer,  _
                    ByVal SellPrice As Decimal,  _
                    ByVal BuyPrice As Decimal,  _
                    ByVal City As String,  _
                    ByVal Destination As String,  _
                    ByVal Address As String,  _
                    ByVal Description As String,  _
                    ByVal Trailer As Boolean,  _
                    ByVal BuyerRef As Long,  _
                    ByVal PerOrderDate As String,  _
                    ByVal Add1 As String,  _
                    ByVal Add2 As String,  _
                    ByVal Period As Short,  _
                    ByVal ForeColor As Long,  _
                    ByVal BackColor As Long,  _
                    ByVal MGoodNo As Integer,  _
                    ByVal MOrderNo As Integer,  _
                    ByVal MOrderRow As Integer,  _
                    ByVal Msin As Single,  _
                    ByVal Mdob As Single,  _
                    ByVal MCustCode As Integer,  _
                    ByVal Trl As Single,  _
                    ByVal Tel As String,  _
                    ByVal HAMLcode As Integer,  _
                    ByVal CompanyCode As Integer,  _
                    ByVal CustCode As String,  _
                    ByVal Meli As String,  _
                    ByVal Selected As Boolean,  _
                    ByVal BaseID As Long,  _
                    ByVal PostalCode As String,  _
                    ByVal FinancialCode As String,  _
                    ByVal AddressBandar As String,  _
                    ByVal Destination50 As String,  _
                    ByVal DestinationBandar As String,  _
                    ByVal DestCode As String,  _
                    ByVal AddressOrig As String,  _
                    ByVal Cottage As String,  _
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
                    ByVal BKharidId As String) As OrderRow
            Dim rowOrderRow As OrderRow = CType(Me.NewRow,OrderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, OrderName, Type, Source, BuyerName, SellerName, Request, RequestText, SendDate, BuyTypeStr, BuyType, BuyTime, SellPrice, BuyPrice, City, Destination, Address, Description, Trailer, BuyerRef, PerOrderDate, Add1, Add2, Period, ForeColor, BackColor, MGoodNo, MOrderNo, MOrderRow, Msin, Mdob, MCustCode, Trl, Tel, HAMLcode, CompanyCode, CustCode, Meli, Selected, BaseID, PostalCode, FinancialCode, AddressBandar, Destination50, DestinationBandar, DestCode, AddressOrig, Cottage, BPeygiri, BOstan, BShahr, BPardakhti, BKhShomHesab, BShivPardakht, BShenArzeh, BKhShenasMelli, BKhCodePosti, BKhAddress, BShenVariz, BKhMobile, BKhYekta, BTak, BJoft, BBarnamehNashodeh, BTakhsis, BKharidId}
            rowOrderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOrderRow)
            Return rowOrderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As OrderRow
            Return CType(Me.Rows.Find(New Object() {ID}),OrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OrderDataTable = CType(MyBase.Clone,OrderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OrderDataTable()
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
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnBuyerName = MyBase.Columns("BuyerName")
            Me.columnSellerName = MyBase.Columns("SellerName")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestText = MyBase.Columns("RequestText")
            Me.columnSendDate = MyBase.Columns("SendDate")
            Me.columnBuyTypeStr = MyBase.Columns("BuyTypeStr")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnBuyTime = MyBase.Columns("BuyTime")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDestination = MyBase.Columns("Destination")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTrailer = MyBase.Columns("Trailer")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnPerOrderDate = MyBase.Columns("PerOrderDate")
            Me.columnAdd1 = MyBase.Columns("Add1")
            Me.columnAdd2 = MyBase.Columns("Add2")
            Me.columnPeriod = MyBase.Columns("Period")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnMGoodNo = MyBase.Columns("MGoodNo")
            Me.columnMOrderNo = MyBase.Columns("MOrderNo")
            Me.columnMOrderRow = MyBase.Columns("MOrderRow")
            Me.columnMsin = MyBase.Columns("Msin")
            Me.columnMdob = MyBase.Columns("Mdob")
            Me.columnMCustCode = MyBase.Columns("MCustCode")
            Me.columnTrl = MyBase.Columns("Trl")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnHAMLcode = MyBase.Columns("HAMLcode")
            Me.columnCompanyCode = MyBase.Columns("CompanyCode")
            Me.columnCustCode = MyBase.Columns("CustCode")
            Me.columnMeli = MyBase.Columns("Meli")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnBaseID = MyBase.Columns("BaseID")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnAddressBandar = MyBase.Columns("AddressBandar")
            Me.columnDestination50 = MyBase.Columns("Destination50")
            Me.columnDestinationBandar = MyBase.Columns("DestinationBandar")
            Me.columnDestCode = MyBase.Columns("DestCode")
            Me.columnAddressOrig = MyBase.Columns("AddressOrig")
            Me.columnCottage = MyBase.Columns("Cottage")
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
        End Sub
        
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
            Me.columnOrderName = New Global.System.Data.DataColumn("OrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderName)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnBuyerName = New Global.System.Data.DataColumn("BuyerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerName)
            Me.columnSellerName = New Global.System.Data.DataColumn("SellerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellerName)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestText = New Global.System.Data.DataColumn("RequestText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestText)
            Me.columnSendDate = New Global.System.Data.DataColumn("SendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendDate)
            Me.columnBuyTypeStr = New Global.System.Data.DataColumn("BuyTypeStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTypeStr)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTrailer = New Global.System.Data.DataColumn("Trailer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailer)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnPerOrderDate = New Global.System.Data.DataColumn("PerOrderDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerOrderDate)
            Me.columnAdd1 = New Global.System.Data.DataColumn("Add1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd1)
            Me.columnAdd2 = New Global.System.Data.DataColumn("Add2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdd2)
            Me.columnPeriod = New Global.System.Data.DataColumn("Period", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriod)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnMGoodNo = New Global.System.Data.DataColumn("MGoodNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMGoodNo)
            Me.columnMOrderNo = New Global.System.Data.DataColumn("MOrderNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOrderNo)
            Me.columnMOrderRow = New Global.System.Data.DataColumn("MOrderRow", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOrderRow)
            Me.columnMsin = New Global.System.Data.DataColumn("Msin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsin)
            Me.columnMdob = New Global.System.Data.DataColumn("Mdob", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMdob)
            Me.columnMCustCode = New Global.System.Data.DataColumn("MCustCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMCustCode)
            Me.columnTrl = New Global.System.Data.DataColumn("Trl", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrl)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnHAMLcode = New Global.System.Data.DataColumn("HAMLcode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAMLcode)
            Me.columnCompanyCode = New Global.System.Data.DataColumn("CompanyCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCode)
            Me.columnCustCode = New Global.System.Data.DataColumn("CustCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustCode)
            Me.columnMeli = New Global.System.Data.DataColumn("Meli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeli)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnBaseID = New Global.System.Data.DataColumn("BaseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseID)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnAddressBandar = New Global.System.Data.DataColumn("AddressBandar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressBandar)
            Me.columnDestination50 = New Global.System.Data.DataColumn("Destination50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination50)
            Me.columnDestinationBandar = New Global.System.Data.DataColumn("DestinationBandar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestinationBandar)
            Me.columnDestCode = New Global.System.Data.DataColumn("DestCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestCode)
            Me.columnAddressOrig = New Global.System.Data.DataColumn("AddressOrig", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressOrig)
            Me.columnCottage = New Global.System.Data.DataColumn("Cottage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottage)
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
            Me.columnBKharidId = New Global.System.Data.DataColumn("BKharidId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKharidId)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnOrderTotalID.Caption = "OrderName"
            Me.columnOrderControlID.Caption = "OrderName"
            Me.columnOrderDetailID1.Caption = "OrderName"
            Me.columnOrderDetailID2.Caption = "OrderName"
            Me.columnSource.MaxLength = 100
            Me.columnRequest.AllowDBNull = false
            Me.columnRequestText.MaxLength = 250
            Me.columnSellPrice.AllowDBNull = false
            Me.columnSellPrice.Caption = "BuyPrice"
            Me.columnBuyPrice.AllowDBNull = false
            Me.columnCity.MaxLength = 50
            Me.columnDestination.MaxLength = 100
            Me.columnAddress.MaxLength = 250
            Me.columnDescription.MaxLength = 2000
            Me.columnTrailer.AllowDBNull = false
            Me.columnAdd1.MaxLength = 75
            Me.columnAdd2.MaxLength = 75
            Me.columnTel.MaxLength = 50
            Me.columnHAMLcode.DefaultValue = CType(0,Integer)
            Me.columnCompanyCode.DefaultValue = CType(0,Integer)
            Me.columnCustCode.DefaultValue = " "
            Me.columnCustCode.MaxLength = 10
            Me.columnMeli.MaxLength = 15
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnPostalCode.DefaultValue = " "
            Me.columnFinancialCode.DefaultValue = " "
            Me.columnAddressBandar.MaxLength = 250
            Me.columnDestination50.MaxLength = 50
            Me.columnDestinationBandar.MaxLength = 70
            Me.columnDestCode.MaxLength = 12
            Me.columnAddressOrig.Caption = "Address"
            Me.columnAddressOrig.MaxLength = 250
            Me.columnCottage.DefaultValue = CType("",String)
            Me.columnCottage.MaxLength = 10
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
            Me.columnBTak.DefaultValue = CType(false,Boolean)
            Me.columnBJoft.DefaultValue = CType(false,Boolean)
            Me.columnBBarnamehNashodeh.DefaultValue = CType(0,Decimal)
            Me.columnBTakhsis.DefaultValue = CType("",String)
            Me.columnBTakhsis.MaxLength = 15
            Me.columnBKharidId.DefaultValue = CType("",String)
            Me.columnBKharidId.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewOrderRow() As OrderRow
            Return CType(Me.NewRow,OrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OrderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OrderRowChangedEvent) Is Nothing) Then
                RaiseEvent OrderRowChanged(Me, New OrderRowChangeEvent(CType(e.Row,OrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OrderRowChangingEvent) Is Nothing) Then
                RaiseEvent OrderRowChanging(Me, New OrderRowChangeEvent(CType(e.Row,OrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OrderRowDeletedEvent) Is Nothing) Then
                RaiseEvent OrderRowDeleted(Me, New OrderRowChangeEvent(CType(e.Row,OrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OrderRowDeletingEvent) Is Nothing) Then
                RaiseEvent OrderRowDeleting(Me, New OrderRowChangeEvent(CType(e.Row,OrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveOrderRow(ByVal row As OrderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsExchange = New dsExchange()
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
            attribute2.FixedValue = "OrderDataTable"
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
