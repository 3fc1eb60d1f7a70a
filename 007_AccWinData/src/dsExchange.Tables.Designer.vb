Option Strict Off
Option Explicit On

Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub OrderRowChangeEventHandler(ByVal sender As Object, ByVal e As OrderRowChangeEvent)
    
    Public Delegate Sub OrderToTalrovioRowChangeEventHandler(ByVal sender As Object, ByVal e As OrderToTalrovioRowChangeEvent)
    
    Public Delegate Sub XML2RowChangeEventHandler(ByVal sender As Object, ByVal e As XML2RowChangeEvent)
    
    Public Delegate Sub OutputTrucksRowChangeEventHandler(ByVal sender As Object, ByVal e As OutputTrucksRowChangeEvent)
    
    Public Delegate Sub OutputFromTalrovioRowChangeEventHandler(ByVal sender As Object, ByVal e As OutputFromTalrovioRowChangeEvent)
    
    Public Delegate Sub XML2TrucksRowChangeEventHandler(ByVal sender As Object, ByVal e As XML2TrucksRowChangeEvent)
    
    Public Delegate Sub TruckRowChangeEventHandler(ByVal sender As Object, ByVal e As TruckRowChangeEvent)
    
    Public Delegate Sub XML3TrucksRowChangeEventHandler(ByVal sender As Object, ByVal e As XML3TrucksRowChangeEvent)
    
    Public Delegate Sub Truck2RowChangeEventHandler(ByVal sender As Object, ByVal e As Truck2RowChangeEvent)
    
    Public Delegate Sub BandarPardisRowChangeEventHandler(ByVal sender As Object, ByVal e As BandarPardisRowChangeEvent)
    
    Public Delegate Sub BandarDicRowChangeEventHandler(ByVal sender As Object, ByVal e As BandarDicRowChangeEvent)
    
    Partial Public Class OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of OrderRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Order"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDate
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property BuyerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerName
            End Get
        End Property

        Public ReadOnly Property SellerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerName
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestText
            End Get
        End Property

        Public ReadOnly Property SendDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDate
            End Get
        End Property

        Public ReadOnly Property BuyTypeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTypeStr
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property BuyTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTime
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
            End Get
        End Property

        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property DestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property PerOrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerOrderDate
            End Get
        End Property

        Public ReadOnly Property Add1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdd1
            End Get
        End Property

        Public ReadOnly Property Add2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdd2
            End Get
        End Property

        Public ReadOnly Property PeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriod
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property MGoodNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMGoodNo
            End Get
        End Property

        Public ReadOnly Property MOrderNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOrderNo
            End Get
        End Property

        Public ReadOnly Property MOrderRowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOrderRow
            End Get
        End Property

        Public ReadOnly Property MsinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsin
            End Get
        End Property

        Public ReadOnly Property MdobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMdob
            End Get
        End Property

        Public ReadOnly Property MCustCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMCustCode
            End Get
        End Property

        Public ReadOnly Property TrlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrl
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property HAMLcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAMLcode
            End Get
        End Property

        Public ReadOnly Property CompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCode
            End Get
        End Property

        Public ReadOnly Property CustCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustCode
            End Get
        End Property

        Public ReadOnly Property MeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeli
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property BaseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseID
            End Get
        End Property

        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property AddressBandarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressBandar
            End Get
        End Property

        Public ReadOnly Property Destination50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination50
            End Get
        End Property

        Public ReadOnly Property DestinationBandarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinationBandar
            End Get
        End Property

        Public ReadOnly Property DestCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestCode
            End Get
        End Property

        Public ReadOnly Property AddressOrigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressOrig
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property BPeygiriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPeygiri
            End Get
        End Property

        Public ReadOnly Property BOstanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOstan
            End Get
        End Property

        Public ReadOnly Property BShahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShahr
            End Get
        End Property

        Public ReadOnly Property BPardakhtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPardakhti
            End Get
        End Property

        Public ReadOnly Property BKhShomHesabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhShomHesab
            End Get
        End Property

        Public ReadOnly Property BShivPardakhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShivPardakht
            End Get
        End Property

        Public ReadOnly Property BShenArzehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShenArzeh
            End Get
        End Property

        Public ReadOnly Property BKhShenasMelliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhShenasMelli
            End Get
        End Property

        Public ReadOnly Property BKhCodePostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhCodePosti
            End Get
        End Property

        Public ReadOnly Property BKhAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhAddress
            End Get
        End Property

        Public ReadOnly Property BShenVarizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShenVariz
            End Get
        End Property

        Public ReadOnly Property BKhMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhMobile
            End Get
        End Property

        Public ReadOnly Property BKhYektaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhYekta
            End Get
        End Property

        Public ReadOnly Property BTakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTak
            End Get
        End Property

        Public ReadOnly Property BJoftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBJoft
            End Get
        End Property

        Public ReadOnly Property BBarnamehNashodehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBarnamehNashodeh
            End Get
        End Property

        Public ReadOnly Property BTakhsisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsis
            End Get
        End Property

        Public ReadOnly Property BKharidIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKharidId
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As OrderRow
            Get
                Return CType(Me.Rows(index),OrderRow)
            End Get
        End Property

        Public Sub AddOrderRow(ByVal row As OrderRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OrderRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrder As OrderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrder = CType(Me.Table,OrderDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableOrder.IDColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableOrder.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableOrder.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableOrder.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableOrder.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableOrder.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableOrder.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableOrder.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableOrder.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableOrder.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableOrder.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableOrder.OrderNameColumn) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableOrder.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableOrder.SourceColumn),String)
            End Get
            Set
                Me(Me.tableOrder.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerName() As String
            Get
                Return CType(Me(Me.tableOrder.BuyerNameColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BuyerNameColumn) = value
            End Set
        End Property

        Public Property SellerName() As String
            Get
                Return CType(Me(Me.tableOrder.SellerNameColumn),String)
            End Get
            Set
                Me(Me.tableOrder.SellerNameColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableOrder.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableOrder.RequestColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableOrder.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableOrder.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableOrder.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableOrder.SendDateColumn) = value
            End Set
        End Property

        Public Property BuyTypeStr() As String
            Get
                Return CType(Me(Me.tableOrder.BuyTypeStrColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BuyTypeStrColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableOrder.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableOrder.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.BuyTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableOrder.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableOrder.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableOrder.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableOrder.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableOrder.CityColumn),String)
            End Get
            Set
                Me(Me.tableOrder.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableOrder.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableOrder.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableOrder.AddressColumn),String)
            End Get
            Set
                Me(Me.tableOrder.AddressColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableOrder.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableOrder.DescriptionColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableOrder.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrder.TrailerColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableOrder.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.BuyerRefColumn) = value
            End Set
        End Property

        Public Property PerOrderDate() As String
            Get
                Return CType(Me(Me.tableOrder.PerOrderDateColumn),String)
            End Get
            Set
                Me(Me.tableOrder.PerOrderDateColumn) = value
            End Set
        End Property

        Public Property Add1() As String
            Get
                Return CType(Me(Me.tableOrder.Add1Column),String)
            End Get
            Set
                Me(Me.tableOrder.Add1Column) = value
            End Set
        End Property

        Public Property Add2() As String
            Get
                Return CType(Me(Me.tableOrder.Add2Column),String)
            End Get
            Set
                Me(Me.tableOrder.Add2Column) = value
            End Set
        End Property

        Public Property Period() As Short
            Get
                Return CType(Me(Me.tableOrder.PeriodColumn),Short)
            End Get
            Set
                Me(Me.tableOrder.PeriodColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Long
            Get
                Return CType(Me(Me.tableOrder.ForeColorColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Long
            Get
                Return CType(Me(Me.tableOrder.BackColorColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.BackColorColumn) = value
            End Set
        End Property

        Public Property MGoodNo() As Integer
            Get
                Return CType(Me(Me.tableOrder.MGoodNoColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.MGoodNoColumn) = value
            End Set
        End Property

        Public Property MOrderNo() As Integer
            Get
                Return CType(Me(Me.tableOrder.MOrderNoColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.MOrderNoColumn) = value
            End Set
        End Property

        Public Property MOrderRow() As Integer
            Get
                Return CType(Me(Me.tableOrder.MOrderRowColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.MOrderRowColumn) = value
            End Set
        End Property

        Public Property Msin() As Single
            Get
                Return CType(Me(Me.tableOrder.MsinColumn),Single)
            End Get
            Set
                Me(Me.tableOrder.MsinColumn) = value
            End Set
        End Property

        Public Property Mdob() As Single
            Get
                Return CType(Me(Me.tableOrder.MdobColumn),Single)
            End Get
            Set
                Me(Me.tableOrder.MdobColumn) = value
            End Set
        End Property

        Public Property MCustCode() As Integer
            Get
                Return CType(Me(Me.tableOrder.MCustCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.MCustCodeColumn) = value
            End Set
        End Property

        Public Property Trl() As Single
            Get
                Return CType(Me(Me.tableOrder.TrlColumn),Single)
            End Get
            Set
                Me(Me.tableOrder.TrlColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableOrder.TelColumn),String)
            End Get
            Set
                Me(Me.tableOrder.TelColumn) = value
            End Set
        End Property

        Public Property HAMLcode() As Integer
            Get
                Return CType(Me(Me.tableOrder.HAMLcodeColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.HAMLcodeColumn) = value
            End Set
        End Property

        Public Property CompanyCode() As Integer
            Get
                Return CType(Me(Me.tableOrder.CompanyCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.CompanyCodeColumn) = value
            End Set
        End Property

        Public Property CustCode() As String
            Get
                Return CType(Me(Me.tableOrder.CustCodeColumn),String)
            End Get
            Set
                Me(Me.tableOrder.CustCodeColumn) = value
            End Set
        End Property

        Public Property Meli() As String
            Get
                Return CType(Me(Me.tableOrder.MeliColumn),String)
            End Get
            Set
                Me(Me.tableOrder.MeliColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableOrder.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrder.SelectedColumn) = value
            End Set
        End Property

        Public Property BaseID() As Long
            Get
                Return CType(Me(Me.tableOrder.BaseIDColumn),Long)
            End Get
            Set
                Me(Me.tableOrder.BaseIDColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableOrder.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableOrder.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableOrder.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableOrder.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property AddressBandar() As String
            Get
                Return CType(Me(Me.tableOrder.AddressBandarColumn),String)
            End Get
            Set
                Me(Me.tableOrder.AddressBandarColumn) = value
            End Set
        End Property

        Public Property Destination50() As String
            Get
                Return CType(Me(Me.tableOrder.Destination50Column),String)
            End Get
            Set
                Me(Me.tableOrder.Destination50Column) = value
            End Set
        End Property

        Public Property DestinationBandar() As String
            Get
                Return CType(Me(Me.tableOrder.DestinationBandarColumn),String)
            End Get
            Set
                Me(Me.tableOrder.DestinationBandarColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableOrder.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableOrder.DestCodeColumn) = value
            End Set
        End Property

        Public Property AddressOrig() As String
            Get
                Return CType(Me(Me.tableOrder.AddressOrigColumn),String)
            End Get
            Set
                Me(Me.tableOrder.AddressOrigColumn) = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                Return CType(Me(Me.tableOrder.CottageColumn),String)
            End Get
            Set
                Me(Me.tableOrder.CottageColumn) = value
            End Set
        End Property

        Public Property BPeygiri() As String
            Get
                Return CType(Me(Me.tableOrder.BPeygiriColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BPeygiriColumn) = value
            End Set
        End Property

        Public Property BOstan() As Integer
            Get
                Return CType(Me(Me.tableOrder.BOstanColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.BOstanColumn) = value
            End Set
        End Property

        Public Property BShahr() As Integer
            Get
                Return CType(Me(Me.tableOrder.BShahrColumn),Integer)
            End Get
            Set
                Me(Me.tableOrder.BShahrColumn) = value
            End Set
        End Property

        Public Property BPardakhti() As Decimal
            Get
                Return CType(Me(Me.tableOrder.BPardakhtiColumn),Decimal)
            End Get
            Set
                Me(Me.tableOrder.BPardakhtiColumn) = value
            End Set
        End Property

        Public Property BKhShomHesab() As String
            Get
                Return CType(Me(Me.tableOrder.BKhShomHesabColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhShomHesabColumn) = value
            End Set
        End Property

        Public Property BShivPardakht() As String
            Get
                Return CType(Me(Me.tableOrder.BShivPardakhtColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BShivPardakhtColumn) = value
            End Set
        End Property

        Public Property BShenArzeh() As String
            Get
                Return CType(Me(Me.tableOrder.BShenArzehColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BShenArzehColumn) = value
            End Set
        End Property

        Public Property BKhShenasMelli() As String
            Get
                Return CType(Me(Me.tableOrder.BKhShenasMelliColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhShenasMelliColumn) = value
            End Set
        End Property

        Public Property BKhCodePosti() As String
            Get
                Return CType(Me(Me.tableOrder.BKhCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhCodePostiColumn) = value
            End Set
        End Property

        Public Property BKhAddress() As String
            Get
                Return CType(Me(Me.tableOrder.BKhAddressColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhAddressColumn) = value
            End Set
        End Property

        Public Property BShenVariz() As String
            Get
                Return CType(Me(Me.tableOrder.BShenVarizColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BShenVarizColumn) = value
            End Set
        End Property

        Public Property BKhMobile() As String
            Get
                Return CType(Me(Me.tableOrder.BKhMobileColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhMobileColumn) = value
            End Set
        End Property

        Public Property BKhYekta() As String
            Get
                Return CType(Me(Me.tableOrder.BKhYektaColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKhYektaColumn) = value
            End Set
        End Property

        Public Property BTak() As Boolean
            Get
                Return CType(Me(Me.tableOrder.BTakColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrder.BTakColumn) = value
            End Set
        End Property

        Public Property BJoft() As Boolean
            Get
                Return CType(Me(Me.tableOrder.BJoftColumn),Boolean)
            End Get
            Set
                Me(Me.tableOrder.BJoftColumn) = value
            End Set
        End Property

        Public Property BBarnamehNashodeh() As Decimal
            Get
                Return CType(Me(Me.tableOrder.BBarnamehNashodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableOrder.BBarnamehNashodehColumn) = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CType(Me(Me.tableOrder.BTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BTakhsisColumn) = value
            End Set
        End Property

        Public Property BKharidId() As String
            Get
                Return CType(Me(Me.tableOrder.BKharidIdColumn),String)
            End Get
            Set
                Me(Me.tableOrder.BKharidIdColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableOrder.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableOrder.TypeColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableOrder.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableOrder.AddressColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOrder.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableOrder.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableOrder.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableOrder.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableOrder.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableOrder.TelColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableOrder.SelectedColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableOrder.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableOrder.FinancialCodeColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableOrder.BKharidIdColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class OrderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OrderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As OrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As OrderRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class OrderToTalrovioDataTable
        Inherits Global.System.Data.TypedTableBase(Of OrderToTalrovioRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "OrderToTalrovio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As OrderToTalrovioRow
            Get
                Return CType(Me.Rows(index),OrderToTalrovioRow)
            End Get
        End Property

        Public Event OrderToTalrovioRowChanging As OrderToTalrovioRowChangeEventHandler

        Public Event OrderToTalrovioRowChanged As OrderToTalrovioRowChangeEventHandler

        Public Event OrderToTalrovioRowDeleting As OrderToTalrovioRowChangeEventHandler

        Public Event OrderToTalrovioRowDeleted As OrderToTalrovioRowChangeEventHandler

        Public Overloads Sub AddOrderToTalrovioRow(ByVal row As OrderToTalrovioRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddOrderToTalrovioRow() As OrderToTalrovioRow
            Dim rowOrderToTalrovioRow As OrderToTalrovioRow = CType(Me.NewRow,OrderToTalrovioRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowOrderToTalrovioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOrderToTalrovioRow)
            Return rowOrderToTalrovioRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OrderToTalrovioDataTable = CType(MyBase.Clone,OrderToTalrovioDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OrderToTalrovioDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewOrderToTalrovioRow() As OrderToTalrovioRow
            Return CType(Me.NewRow,OrderToTalrovioRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OrderToTalrovioRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OrderToTalrovioRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OrderToTalrovioRowChangedEvent) Is Nothing) Then
                RaiseEvent OrderToTalrovioRowChanged(Me, New OrderToTalrovioRowChangeEvent(CType(e.Row,OrderToTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OrderToTalrovioRowChangingEvent) Is Nothing) Then
                RaiseEvent OrderToTalrovioRowChanging(Me, New OrderToTalrovioRowChangeEvent(CType(e.Row,OrderToTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OrderToTalrovioRowDeletedEvent) Is Nothing) Then
                RaiseEvent OrderToTalrovioRowDeleted(Me, New OrderToTalrovioRowChangeEvent(CType(e.Row,OrderToTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OrderToTalrovioRowDeletingEvent) Is Nothing) Then
                RaiseEvent OrderToTalrovioRowDeleting(Me, New OrderToTalrovioRowChangeEvent(CType(e.Row,OrderToTalrovioRow), e.Action))
            End If
        End Sub

        Public Sub RemoveOrderToTalrovioRow(ByVal row As OrderToTalrovioRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OrderToTalrovioRow
        Inherits Global.System.Data.DataRow
        
        Private tableOrderToTalrovio As OrderToTalrovioDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOrderToTalrovio = CType(Me.Table,OrderToTalrovioDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class OrderToTalrovioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OrderToTalrovioRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As OrderToTalrovioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As OrderToTalrovioRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class XML2DataTable
        Inherits Global.System.Data.TypedTableBase(Of XML2Row)
        
        Private columnNumber As Global.System.Data.DataColumn

        Private columnOrderDate As Global.System.Data.DataColumn

        Private columnOrderName As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnSource As Global.System.Data.DataColumn

        Private columnBuyerName As Global.System.Data.DataColumn

        Private columnSellerName As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnRequestText As Global.System.Data.DataColumn

        Private columnBuyType As Global.System.Data.DataColumn

        Private columnBuyTime As Global.System.Data.DataColumn

        Private columnBuyPrice As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnDestination As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnTrailer As Global.System.Data.DataColumn

        Private columnBuyerRef As Global.System.Data.DataColumn

        Private columnMeli As Global.System.Data.DataColumn

        Private columnPostalCode As Global.System.Data.DataColumn

        Private columnFinancialCode As Global.System.Data.DataColumn

        Private columnDestCode As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "XML2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDate
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property BuyerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerName
            End Get
        End Property

        Public ReadOnly Property SellerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerName
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestText
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property BuyTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTime
            End Get
        End Property

        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property DestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property MeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeli
            End Get
        End Property

        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property DestCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestCode
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As XML2Row
            Get
                Return CType(Me.Rows(index),XML2Row)
            End Get
        End Property

        Public Event XML2RowChanging As XML2RowChangeEventHandler

        Public Event XML2RowChanged As XML2RowChangeEventHandler

        Public Event XML2RowDeleting As XML2RowChangeEventHandler

        Public Event XML2RowDeleted As XML2RowChangeEventHandler

        Public Overloads Sub AddXML2Row(ByVal row As XML2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddXML2Row(ByVal Number As Long, ByVal OrderDate As String, ByVal OrderName As String, ByVal Type As Long, ByVal Source As String, ByVal BuyerName As String, ByVal SellerName As String, ByVal Request As String, ByVal RequestText As String, ByVal BuyType As Integer, ByVal BuyTime As Integer, ByVal BuyPrice As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal Trailer As String, ByVal BuyerRef As Long, ByVal Meli As String, ByVal PostalCode As String, ByVal FinancialCode As String, ByVal DestCode As String, ByVal Tel As String) As XML2Row
            Dim rowXML2Row As XML2Row = CType(Me.NewRow,XML2Row)
            Dim columnValuesArray() As Object = New Object() {Number, OrderDate, OrderName, Type, Source, BuyerName, SellerName, Request, RequestText, BuyType, BuyTime, BuyPrice, City, Destination, Address, Description, Trailer, BuyerRef, Meli, PostalCode, FinancialCode, DestCode, Tel}
            rowXML2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowXML2Row)
            Return rowXML2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As XML2DataTable = CType(MyBase.Clone,XML2DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New XML2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnOrderDate = MyBase.Columns("OrderDate")
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnBuyerName = MyBase.Columns("BuyerName")
            Me.columnSellerName = MyBase.Columns("SellerName")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestText = MyBase.Columns("RequestText")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnBuyTime = MyBase.Columns("BuyTime")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDestination = MyBase.Columns("Destination")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTrailer = MyBase.Columns("Trailer")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnMeli = MyBase.Columns("Meli")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnDestCode = MyBase.Columns("DestCode")
            Me.columnTel = MyBase.Columns("Tel")
        End Sub

        Private Sub InitClass()
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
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
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestText = New Global.System.Data.DataColumn("RequestText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestText)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTrailer = New Global.System.Data.DataColumn("Trailer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailer)
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnMeli = New Global.System.Data.DataColumn("Meli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeli)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnDestCode = New Global.System.Data.DataColumn("DestCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestCode)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
        End Sub

        Public Function NewXML2Row() As XML2Row
            Return CType(Me.NewRow,XML2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New XML2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(XML2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.XML2RowChangedEvent) Is Nothing) Then
                RaiseEvent XML2RowChanged(Me, New XML2RowChangeEvent(CType(e.Row,XML2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.XML2RowChangingEvent) Is Nothing) Then
                RaiseEvent XML2RowChanging(Me, New XML2RowChangeEvent(CType(e.Row,XML2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.XML2RowDeletedEvent) Is Nothing) Then
                RaiseEvent XML2RowDeleted(Me, New XML2RowChangeEvent(CType(e.Row,XML2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.XML2RowDeletingEvent) Is Nothing) Then
                RaiseEvent XML2RowDeleting(Me, New XML2RowChangeEvent(CType(e.Row,XML2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveXML2Row(ByVal row As XML2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class XML2Row
        Inherits Global.System.Data.DataRow
        
        Private tableXML2 As XML2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableXML2 = CType(Me.Table,XML2DataTable)
        End Sub

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableXML2.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableXML2.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As String
            Get
                Return CType(Me(Me.tableXML2.OrderDateColumn),String)
            End Get
            Set
                Me(Me.tableXML2.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableXML2.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableXML2.OrderNameColumn) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableXML2.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableXML2.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableXML2.SourceColumn),String)
            End Get
            Set
                Me(Me.tableXML2.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerName() As String
            Get
                Return CType(Me(Me.tableXML2.BuyerNameColumn),String)
            End Get
            Set
                Me(Me.tableXML2.BuyerNameColumn) = value
            End Set
        End Property

        Public Property SellerName() As String
            Get
                Return CType(Me(Me.tableXML2.SellerNameColumn),String)
            End Get
            Set
                Me(Me.tableXML2.SellerNameColumn) = value
            End Set
        End Property

        Public Property Request() As String
            Get
                Return CType(Me(Me.tableXML2.RequestColumn),String)
            End Get
            Set
                Me(Me.tableXML2.RequestColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableXML2.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableXML2.RequestTextColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableXML2.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableXML2.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableXML2.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableXML2.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As String
            Get
                Return CType(Me(Me.tableXML2.BuyPriceColumn),String)
            End Get
            Set
                Me(Me.tableXML2.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableXML2.CityColumn),String)
            End Get
            Set
                Me(Me.tableXML2.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableXML2.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableXML2.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableXML2.AddressColumn),String)
            End Get
            Set
                Me(Me.tableXML2.AddressColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableXML2.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableXML2.DescriptionColumn) = value
            End Set
        End Property

        Public Property Trailer() As String
            Get
                Return CType(Me(Me.tableXML2.TrailerColumn),String)
            End Get
            Set
                Me(Me.tableXML2.TrailerColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableXML2.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableXML2.BuyerRefColumn) = value
            End Set
        End Property

        Public Property Meli() As String
            Get
                Return CType(Me(Me.tableXML2.MeliColumn),String)
            End Get
            Set
                Me(Me.tableXML2.MeliColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableXML2.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableXML2.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableXML2.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableXML2.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableXML2.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableXML2.DestCodeColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableXML2.TelColumn),String)
            End Get
            Set
                Me(Me.tableXML2.TelColumn) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableXML2.TypeColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableXML2.RequestColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableXML2.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableXML2.AddressColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableXML2.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableXML2.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableXML2.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableXML2.FinancialCodeColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableXML2.TelColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class XML2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As XML2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As XML2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As XML2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class OutputTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutputTrucksRow)
        
        Private columnBuyerRef As Global.System.Data.DataColumn

        Private columnweight As Global.System.Data.DataColumn

        Private columnpack As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnBarName As Global.System.Data.DataColumn

        Private columnbardate As Global.System.Data.DataColumn

        Private columnBarNameSerial As Global.System.Data.DataColumn

        Private columnTruckTel As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnBuyer As Global.System.Data.DataColumn

        Private columnSeller As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnGoodno As Global.System.Data.DataColumn

        Private columnBarorder As Global.System.Data.DataColumn

        Private columnOrderno As Global.System.Data.DataColumn

        Private columnOrderrow As Global.System.Data.DataColumn

        Private columnTruckrent As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnPerDate As Global.System.Data.DataColumn

        Private columnHAMLcode As Global.System.Data.DataColumn

        Private columnBSK As Global.System.Data.DataColumn

        Private columnDName As Global.System.Data.DataColumn

        Private columnBKharidId As Global.System.Data.DataColumn

        Private columnBTakhsisId As Global.System.Data.DataColumn

        Private columnShomNameh As Global.System.Data.DataColumn

        Private columnTarikhName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "OutputTrucks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnweight
            End Get
        End Property

        Public ReadOnly Property packColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpack
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property

        Public ReadOnly Property bardateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbardate
            End Get
        End Property

        Public ReadOnly Property BarNameSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarNameSerial
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property

        Public ReadOnly Property SellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeller
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property GoodnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGoodno
            End Get
        End Property

        Public ReadOnly Property BarorderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarorder
            End Get
        End Property

        Public ReadOnly Property OrdernoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderno
            End Get
        End Property

        Public ReadOnly Property OrderrowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderrow
            End Get
        End Property

        Public ReadOnly Property TruckrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckrent
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property PerDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerDate
            End Get
        End Property

        Public ReadOnly Property HAMLcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAMLcode
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property DNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDName
            End Get
        End Property

        Public ReadOnly Property BKharidIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKharidId
            End Get
        End Property

        Public ReadOnly Property BTakhsisIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsisId
            End Get
        End Property

        Public ReadOnly Property ShomNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomNameh
            End Get
        End Property

        Public ReadOnly Property TarikhNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As OutputTrucksRow
            Get
                Return CType(Me.Rows(index),OutputTrucksRow)
            End Get
        End Property

        Public Event OutputTrucksRowChanging As OutputTrucksRowChangeEventHandler

        Public Event OutputTrucksRowChanged As OutputTrucksRowChangeEventHandler

        Public Event OutputTrucksRowDeleting As OutputTrucksRowChangeEventHandler

        Public Event OutputTrucksRowDeleted As OutputTrucksRowChangeEventHandler

        Public Overloads Sub AddOutputTrucksRow(ByVal row As OutputTrucksRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddOutputTrucksRow(ByVal BuyerRef As Decimal, ByVal weight As Integer, ByVal pack As Integer, ByVal TruckNo As String, ByVal BarName As String, ByVal bardate As Date, ByVal BarNameSerial As String, ByVal TruckTel As String, ByVal Number As Long, ByVal Buyer As String, ByVal Seller As String, ByVal Selected As Boolean, ByVal Goodno As Long, ByVal Barorder As Long, ByVal Orderno As Long, ByVal Orderrow As Long, ByVal Truckrent As Long, ByVal Description As String, ByVal PerDate As String, ByVal HAMLcode As Integer, ByVal BSK As String, ByVal DName As String, ByVal BKharidId As Long, ByVal BTakhsisId As Long, ByVal ShomNameh As String, ByVal TarikhName As Date) As OutputTrucksRow
            Dim rowOutputTrucksRow As OutputTrucksRow = CType(Me.NewRow,OutputTrucksRow)
            Dim columnValuesArray() As Object = New Object() {BuyerRef, weight, pack, TruckNo, BarName, bardate, BarNameSerial, TruckTel, Number, Buyer, Seller, Selected, Goodno, Barorder, Orderno, Orderrow, Truckrent, Description, PerDate, HAMLcode, BSK, DName, BKharidId, BTakhsisId, ShomNameh, TarikhName}
            rowOutputTrucksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutputTrucksRow)
            Return rowOutputTrucksRow
        End Function

        Public Function FindByBuyerRefweightpackTruckNoBarNamebardate(ByVal BuyerRef As Decimal, ByVal weight As Integer, ByVal pack As Integer, ByVal TruckNo As String, ByVal BarName As String, ByVal bardate As Date) As OutputTrucksRow
            Return CType(Me.Rows.Find(New Object() {BuyerRef, weight, pack, TruckNo, BarName, bardate}),OutputTrucksRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OutputTrucksDataTable = CType(MyBase.Clone,OutputTrucksDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OutputTrucksDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnweight = MyBase.Columns("Weight")
            Me.columnpack = MyBase.Columns("Pack")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnBarName = MyBase.Columns("BarName")
            Me.columnbardate = MyBase.Columns("BarDate")
            Me.columnBarNameSerial = MyBase.Columns("BarNameSerial")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnSeller = MyBase.Columns("Seller")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnGoodno = MyBase.Columns("GoodNo")
            Me.columnBarorder = MyBase.Columns("BarOrder")
            Me.columnOrderno = MyBase.Columns("OrderNo")
            Me.columnOrderrow = MyBase.Columns("OrderRow")
            Me.columnTruckrent = MyBase.Columns("TruckRent")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPerDate = MyBase.Columns("PerDate")
            Me.columnHAMLcode = MyBase.Columns("HAMLcode")
            Me.columnBSK = MyBase.Columns("BSK")
            Me.columnDName = MyBase.Columns("DName")
            Me.columnBKharidId = MyBase.Columns("BKharidId")
            Me.columnBTakhsisId = MyBase.Columns("BTakhsisId")
            Me.columnShomNameh = MyBase.Columns("ShomNameh")
            Me.columnTarikhName = MyBase.Columns("TarikhName")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OutputTrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutputTrucks As OutputTrucksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutputTrucks = CType(Me.Table,OutputTrucksDataTable)
        End Sub

        Public Property BuyerRef() As Decimal
            Get
                Return CType(Me(Me.tableOutputTrucks.BuyerRefColumn),Decimal)
            End Get
            Set
                Me(Me.tableOutputTrucks.BuyerRefColumn) = value
            End Set
        End Property

        Public Property weight() As Integer
            Get
                Return CType(Me(Me.tableOutputTrucks.weightColumn),Integer)
            End Get
            Set
                Me(Me.tableOutputTrucks.weightColumn) = value
            End Set
        End Property

        Public Property pack() As Integer
            Get
                Return CType(Me(Me.tableOutputTrucks.packColumn),Integer)
            End Get
            Set
                Me(Me.tableOutputTrucks.packColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.TruckNoColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.BarNameColumn) = value
            End Set
        End Property

        Public Property bardate() As Date
            Get
                Return CType(Me(Me.tableOutputTrucks.bardateColumn),Date)
            End Get
            Set
                Me(Me.tableOutputTrucks.bardateColumn) = value
            End Set
        End Property

        Public Property BarNameSerial() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.BarNameSerialColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.BarNameSerialColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.TruckTelColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.NumberColumn) = value
            End Set
        End Property

        Public Property Buyer() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.BuyerColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.BuyerColumn) = value
            End Set
        End Property

        Public Property Seller() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.SellerColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.SellerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableOutputTrucks.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableOutputTrucks.SelectedColumn) = value
            End Set
        End Property

        Public Property Goodno() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.GoodnoColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.GoodnoColumn) = value
            End Set
        End Property

        Public Property Barorder() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.BarorderColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.BarorderColumn) = value
            End Set
        End Property

        Public Property Orderno() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.OrdernoColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.OrdernoColumn) = value
            End Set
        End Property

        Public Property Orderrow() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.OrderrowColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.OrderrowColumn) = value
            End Set
        End Property

        Public Property Truckrent() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.TruckrentColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.TruckrentColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.DescriptionColumn) = value
            End Set
        End Property

        Public Property PerDate() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.PerDateColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.PerDateColumn) = value
            End Set
        End Property

        Public Property HAMLcode() As Integer
            Get
                Return CType(Me(Me.tableOutputTrucks.HAMLcodeColumn),Integer)
            End Get
            Set
                Me(Me.tableOutputTrucks.HAMLcodeColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.BSKColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.BSKColumn) = value
            End Set
        End Property

        Public Property DName() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.DNameColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.DNameColumn) = value
            End Set
        End Property

        Public Property BKharidId() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.BKharidIdColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.BKharidIdColumn) = value
            End Set
        End Property

        Public Property BTakhsisId() As Long
            Get
                Return CType(Me(Me.tableOutputTrucks.BTakhsisIdColumn),Long)
            End Get
            Set
                Me(Me.tableOutputTrucks.BTakhsisIdColumn) = value
            End Set
        End Property

        Public Property ShomNameh() As String
            Get
                Return CType(Me(Me.tableOutputTrucks.ShomNamehColumn),String)
            End Get
            Set
                Me(Me.tableOutputTrucks.ShomNamehColumn) = value
            End Set
        End Property

        Public Property TarikhName() As Date
            Get
                Return CType(Me(Me.tableOutputTrucks.TarikhNameColumn),Date)
            End Get
            Set
                Me(Me.tableOutputTrucks.TarikhNameColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableOutputTrucks.SelectedColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableOutputTrucks.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableOutputTrucks.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableOutputTrucks.BKharidIdColumn)
        End Function

        Public Function IsBTakhsisIdNull() As Boolean
            Return Me.IsNull(Me.tableOutputTrucks.BTakhsisIdColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class OutputTrucksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OutputTrucksRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As OutputTrucksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As OutputTrucksRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class OutputFromTalrovioDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutputFromTalrovioRow)
        
        Public Overloads Function AddOutputFromTalrovioRow(ByVal ref As String, ByVal weight As Integer, ByVal pack As Integer, ByVal carno As String, ByVal barno As String, ByVal bardate As Date, ByVal DTel As String, ByVal Number As Long, ByVal Buyer As String, ByVal Seller As String, ByVal Selected As Boolean) As OutputFromTalrovioRow
            Dim rowOutputFromTalrovioRow As OutputFromTalrovioRow = CType(Me.NewRow,OutputFromTalrovioRow)
            Dim columnValuesArray() As Object = New Object() {ref, weight, pack, carno, barno, bardate, DTel, Number, Buyer, Seller, Selected}
            rowOutputFromTalrovioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOutputFromTalrovioRow)
            Return rowOutputFromTalrovioRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OutputFromTalrovioDataTable = CType(MyBase.Clone,OutputFromTalrovioDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OutputFromTalrovioDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnref = MyBase.Columns("ref")
            Me.columnweight = MyBase.Columns("weight")
            Me.columnpack = MyBase.Columns("pack")
            Me.columncarno = MyBase.Columns("carno")
            Me.columnbarno = MyBase.Columns("barno")
            Me.columnbardate = MyBase.Columns("bardate")
            Me.columnDTel = MyBase.Columns("DTel")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnSeller = MyBase.Columns("Seller")
            Me.columnSelected = MyBase.Columns("Selected")
        End Sub

        Private Sub InitClass()
            Me.columnref = New Global.System.Data.DataColumn("ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnref)
            Me.columnweight = New Global.System.Data.DataColumn("weight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnweight)
            Me.columnpack = New Global.System.Data.DataColumn("pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpack)
            Me.columncarno = New Global.System.Data.DataColumn("carno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncarno)
            Me.columnbarno = New Global.System.Data.DataColumn("barno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarno)
            Me.columnbardate = New Global.System.Data.DataColumn("bardate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbardate)
            Me.columnDTel = New Global.System.Data.DataColumn("DTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTel)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columnSeller = New Global.System.Data.DataColumn("Seller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeller)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
        End Sub

        Public Function NewOutputFromTalrovioRow() As OutputFromTalrovioRow
            Return CType(Me.NewRow,OutputFromTalrovioRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OutputFromTalrovioRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OutputFromTalrovioRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.OutputFromTalrovioRowChangedEvent) Is Nothing) Then
                RaiseEvent OutputFromTalrovioRowChanged(Me, New OutputFromTalrovioRowChangeEvent(CType(e.Row,OutputFromTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.OutputFromTalrovioRowChangingEvent) Is Nothing) Then
                RaiseEvent OutputFromTalrovioRowChanging(Me, New OutputFromTalrovioRowChangeEvent(CType(e.Row,OutputFromTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.OutputFromTalrovioRowDeletedEvent) Is Nothing) Then
                RaiseEvent OutputFromTalrovioRowDeleted(Me, New OutputFromTalrovioRowChangeEvent(CType(e.Row,OutputFromTalrovioRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.OutputFromTalrovioRowDeletingEvent) Is Nothing) Then
                RaiseEvent OutputFromTalrovioRowDeleting(Me, New OutputFromTalrovioRowChangeEvent(CType(e.Row,OutputFromTalrovioRow), e.Action))
            End If
        End Sub

        Public Sub RemoveOutputFromTalrovioRow(ByVal row As OutputFromTalrovioRow)
            Me.Rows.Remove(row)
        End Sub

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
            attribute2.FixedValue = "OutputFromTalrovioDataTable"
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
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class OutputFromTalrovioRow
        Inherits Global.System.Data.DataRow
        
        Private tableOutputFromTalrovio As OutputFromTalrovioDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOutputFromTalrovio = CType(Me.Table,OutputFromTalrovioDataTable)
        End Sub

        Public Property ref() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.refColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.refColumn) = value
            End Set
        End Property

        Public Property weight() As Integer
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.weightColumn),Integer)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.weightColumn) = value
            End Set
        End Property

        Public Property pack() As Integer
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.packColumn),Integer)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.packColumn) = value
            End Set
        End Property

        Public Property carno() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.carnoColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.carnoColumn) = value
            End Set
        End Property

        Public Property barno() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.barnoColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.barnoColumn) = value
            End Set
        End Property

        Public Property bardate() As Date
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.bardateColumn),Date)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.bardateColumn) = value
            End Set
        End Property

        Public Property DTel() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.DTelColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.DTelColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.NumberColumn) = value
            End Set
        End Property

        Public Property Buyer() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.BuyerColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.BuyerColumn) = value
            End Set
        End Property

        Public Property Seller() As String
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.SellerColumn),String)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.SellerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableOutputFromTalrovio.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableOutputFromTalrovio.SelectedColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableOutputFromTalrovio.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class OutputFromTalrovioRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As OutputFromTalrovioRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As OutputFromTalrovioRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As OutputFromTalrovioRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class XML2TrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of XML2TrucksRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "XML2Trucks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As XML2TrucksRow
            Get
                Return CType(Me.Rows(index),XML2TrucksRow)
            End Get
        End Property

        Public Event XML2TrucksRowChanging As XML2TrucksRowChangeEventHandler

        Public Event XML2TrucksRowChanged As XML2TrucksRowChangeEventHandler

        Public Event XML2TrucksRowDeleting As XML2TrucksRowChangeEventHandler

        Public Event XML2TrucksRowDeleted As XML2TrucksRowChangeEventHandler

        Public Overloads Sub AddXML2TrucksRow(ByVal row As XML2TrucksRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddXML2TrucksRow() As XML2TrucksRow
            Dim rowXML2TrucksRow As XML2TrucksRow = CType(Me.NewRow,XML2TrucksRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowXML2TrucksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowXML2TrucksRow)
            Return rowXML2TrucksRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As XML2TrucksDataTable = CType(MyBase.Clone,XML2TrucksDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New XML2TrucksDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewXML2TrucksRow() As XML2TrucksRow
            Return CType(Me.NewRow,XML2TrucksRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New XML2TrucksRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(XML2TrucksRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.XML2TrucksRowChangedEvent) Is Nothing) Then
                RaiseEvent XML2TrucksRowChanged(Me, New XML2TrucksRowChangeEvent(CType(e.Row,XML2TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.XML2TrucksRowChangingEvent) Is Nothing) Then
                RaiseEvent XML2TrucksRowChanging(Me, New XML2TrucksRowChangeEvent(CType(e.Row,XML2TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.XML2TrucksRowDeletedEvent) Is Nothing) Then
                RaiseEvent XML2TrucksRowDeleted(Me, New XML2TrucksRowChangeEvent(CType(e.Row,XML2TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.XML2TrucksRowDeletingEvent) Is Nothing) Then
                RaiseEvent XML2TrucksRowDeleting(Me, New XML2TrucksRowChangeEvent(CType(e.Row,XML2TrucksRow), e.Action))
            End If
        End Sub

        Public Sub RemoveXML2TrucksRow(ByVal row As XML2TrucksRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class XML2TrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableXML2Trucks As XML2TrucksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableXML2Trucks = CType(Me.Table,XML2TrucksDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class XML2TrucksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As XML2TrucksRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As XML2TrucksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As XML2TrucksRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class TruckDataTable
        Inherits Global.System.Data.TypedTableBase(Of TruckRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Truck"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property SellFactorNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorNumber
            End Get
        End Property

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property WeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeigh
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property FDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDate
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property HamlTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlTotalID
            End Get
        End Property

        Public ReadOnly Property HamlControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlControlID
            End Get
        End Property

        Public ReadOnly Property HamlDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlPrice
            End Get
        End Property

        Public ReadOnly Property ChaperTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperTotalID
            End Get
        End Property

        Public ReadOnly Property ChaperControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperControlID
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID1
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID2
            End Get
        End Property

        Public ReadOnly Property ChaperPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperPrice
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property TruckNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckName
            End Get
        End Property

        Public ReadOnly Property HamlNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlName
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property ChaperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaper
            End Get
        End Property

        Public ReadOnly Property ShipNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipName
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property BarOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarOrder
            End Get
        End Property

        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property

        Public ReadOnly Property CustCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustCode
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property DestinotionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinotion
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property PayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property HAMLcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAMLcode
            End Get
        End Property

        Public ReadOnly Property MGoodNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMGoodNo
            End Get
        End Property

        Public ReadOnly Property SellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeller
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TruckRow
            Get
                Return CType(Me.Rows(index),TruckRow)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TruckRow
        Inherits Global.System.Data.DataRow
        
        Private tableTruck As TruckDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTruck = CType(Me.Table,TruckDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableTruck.IDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.IDColumn) = value
            End Set
        End Property

        Public Property SellFactorNumber() As Integer
            Get
                Return CType(Me(Me.tableTruck.SellFactorNumberColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.SellFactorNumberColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableTruck.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableTruck.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.BuyerRefColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableTruck.DateColumn),Date)
            End Get
            Set
                Me(Me.tableTruck.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableTruck.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableTruck.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableTruck.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableTruck.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableTruck.FDateColumn),String)
            End Get
            Set
                Me(Me.tableTruck.FDateColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableTruck.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.StatusColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableTruck.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.FlagsColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableTruck.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableTruck.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableTruck.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableTruck.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableTruck.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableTruck.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableTruck.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableTruck.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableTruck.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableTruck.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableTruck.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableTruck.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableTruck.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableTruck.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableTruck.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableTruck.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableTruck.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableTruck.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableTruck.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableTruck.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableTruck.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableTruck.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableTruck.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.ShipIDColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableTruck.BSKColumn),String)
            End Get
            Set
                Me(Me.tableTruck.BSKColumn) = value
            End Set
        End Property

        Public Property TruckName() As String
            Get
                Return CType(Me(Me.tableTruck.TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.TruckNameColumn) = value
            End Set
        End Property

        Public Property HamlName() As String
            Get
                Return CType(Me(Me.tableTruck.HamlNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.HamlNameColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableTruck.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.UnitNameColumn) = value
            End Set
        End Property

        Public Property Chaper() As String
            Get
                Return CType(Me(Me.tableTruck.ChaperColumn),String)
            End Get
            Set
                Me(Me.tableTruck.ChaperColumn) = value
            End Set
        End Property

        Public Property ShipName() As String
            Get
                Return CType(Me(Me.tableTruck.ShipNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.ShipNameColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Long
            Get
                Return CType(Me(Me.tableTruck.ForeColorColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Long
            Get
                Return CType(Me(Me.tableTruck.BackColorColumn),Long)
            End Get
            Set
                Me(Me.tableTruck.BackColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableTruck.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableTruck.SelectedColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableTruck.AddressColumn),String)
            End Get
            Set
                Me(Me.tableTruck.AddressColumn) = value
            End Set
        End Property

        Public Property BarOrder() As Integer
            Get
                Return CType(Me(Me.tableTruck.BarOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.BarOrderColumn) = value
            End Set
        End Property

        Public Property Buyer() As String
            Get
                Return CType(Me(Me.tableTruck.BuyerColumn),String)
            End Get
            Set
                Me(Me.tableTruck.BuyerColumn) = value
            End Set
        End Property

        Public Property CustCode() As String
            Get
                Return CType(Me(Me.tableTruck.CustCodeColumn),String)
            End Get
            Set
                Me(Me.tableTruck.CustCodeColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableTruck.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableTruck.MelliCodeColumn) = value
            End Set
        End Property

        Public Property Destinotion() As String
            Get
                Return CType(Me(Me.tableTruck.DestinotionColumn),String)
            End Get
            Set
                Me(Me.tableTruck.DestinotionColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableTruck.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck.OrderNameColumn) = value
            End Set
        End Property

        Public Property Pay() As String
            Get
                Return CType(Me(Me.tableTruck.PayColumn),String)
            End Get
            Set
                Me(Me.tableTruck.PayColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableTruck.SourceColumn),String)
            End Get
            Set
                Me(Me.tableTruck.SourceColumn) = value
            End Set
        End Property

        Public Property HAMLcode() As Integer
            Get
                Return CType(Me(Me.tableTruck.HAMLcodeColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.HAMLcodeColumn) = value
            End Set
        End Property

        Public Property MGoodNo() As Integer
            Get
                Return CType(Me(Me.tableTruck.MGoodNoColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck.MGoodNoColumn) = value
            End Set
        End Property

        Public Property Seller() As String
            Get
                Return CType(Me(Me.tableTruck.SellerColumn),String)
            End Get
            Set
                Me(Me.tableTruck.SellerColumn) = value
            End Set
        End Property

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableTruck.UnitColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableTruck.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableTruck.FlagsColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableTruck.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableTruck.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableTruck.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableTruck.ChaperPriceColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableTruck.UnitNameColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableTruck.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableTruck.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableTruck.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableTruck.SelectedColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableTruck.AddressColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class TruckRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TruckRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TruckRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TruckRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class XML3TrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of XML3TrucksRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "XML3Trucks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As XML3TrucksRow
            Get
                Return CType(Me.Rows(index),XML3TrucksRow)
            End Get
        End Property

        Public Event XML3TrucksRowChanging As XML3TrucksRowChangeEventHandler

        Public Event XML3TrucksRowChanged As XML3TrucksRowChangeEventHandler

        Public Event XML3TrucksRowDeleting As XML3TrucksRowChangeEventHandler

        Public Event XML3TrucksRowDeleted As XML3TrucksRowChangeEventHandler

        Public Overloads Sub AddXML3TrucksRow(ByVal row As XML3TrucksRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddXML3TrucksRow() As XML3TrucksRow
            Dim rowXML3TrucksRow As XML3TrucksRow = CType(Me.NewRow,XML3TrucksRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowXML3TrucksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowXML3TrucksRow)
            Return rowXML3TrucksRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As XML3TrucksDataTable = CType(MyBase.Clone,XML3TrucksDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New XML3TrucksDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewXML3TrucksRow() As XML3TrucksRow
            Return CType(Me.NewRow,XML3TrucksRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New XML3TrucksRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(XML3TrucksRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.XML3TrucksRowChangedEvent) Is Nothing) Then
                RaiseEvent XML3TrucksRowChanged(Me, New XML3TrucksRowChangeEvent(CType(e.Row,XML3TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.XML3TrucksRowChangingEvent) Is Nothing) Then
                RaiseEvent XML3TrucksRowChanging(Me, New XML3TrucksRowChangeEvent(CType(e.Row,XML3TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.XML3TrucksRowDeletedEvent) Is Nothing) Then
                RaiseEvent XML3TrucksRowDeleted(Me, New XML3TrucksRowChangeEvent(CType(e.Row,XML3TrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.XML3TrucksRowDeletingEvent) Is Nothing) Then
                RaiseEvent XML3TrucksRowDeleting(Me, New XML3TrucksRowChangeEvent(CType(e.Row,XML3TrucksRow), e.Action))
            End If
        End Sub

        Public Sub RemoveXML3TrucksRow(ByVal row As XML3TrucksRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class XML3TrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableXML3Trucks As XML3TrucksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableXML3Trucks = CType(Me.Table,XML3TrucksDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class XML3TrucksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As XML3TrucksRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As XML3TrucksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As XML3TrucksRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class Truck2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Truck2Row)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Truck2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property SellFactorNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorNumber
            End Get
        End Property

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property WeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeigh
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property FDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDate
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property HamlTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlTotalID
            End Get
        End Property

        Public ReadOnly Property HamlControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlControlID
            End Get
        End Property

        Public ReadOnly Property HamlDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlPrice
            End Get
        End Property

        Public ReadOnly Property ChaperTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperTotalID
            End Get
        End Property

        Public ReadOnly Property ChaperControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperControlID
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID1
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID2
            End Get
        End Property

        Public ReadOnly Property ChaperPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperPrice
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property TruckNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckName
            End Get
        End Property

        Public ReadOnly Property HamlNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlName
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property ChaperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaper
            End Get
        End Property

        Public ReadOnly Property ShipNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipName
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property BarOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarOrder
            End Get
        End Property

        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property

        Public ReadOnly Property CustCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustCode
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property DestinotionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinotion
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Truck2Row
        Inherits Global.System.Data.DataRow
        
        Private tableTruck2 As Truck2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTruck2 = CType(Me.Table,Truck2DataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableTruck2.IDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.IDColumn) = value
            End Set
        End Property

        Public Property SellFactorNumber() As Integer
            Get
                Return CType(Me(Me.tableTruck2.SellFactorNumberColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.SellFactorNumberColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableTruck2.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableTruck2.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.BuyerRefColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableTruck2.DateColumn),Date)
            End Get
            Set
                Me(Me.tableTruck2.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableTruck2.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableTruck2.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck2.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableTruck2.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableTruck2.FDateColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.FDateColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableTruck2.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.StatusColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableTruck2.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.FlagsColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableTruck2.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableTruck2.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableTruck2.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableTruck2.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableTruck2.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableTruck2.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableTruck2.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableTruck2.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableTruck2.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableTruck2.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableTruck2.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableTruck2.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableTruck2.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck2.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableTruck2.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableTruck2.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableTruck2.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableTruck2.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableTruck2.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableTruck2.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableTruck2.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableTruck2.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableTruck2.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.ShipIDColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableTruck2.BSKColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.BSKColumn) = value
            End Set
        End Property

        Public Property TruckName() As String
            Get
                Return CType(Me(Me.tableTruck2.TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.TruckNameColumn) = value
            End Set
        End Property

        Public Property HamlName() As String
            Get
                Return CType(Me(Me.tableTruck2.HamlNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.HamlNameColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableTruck2.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.UnitNameColumn) = value
            End Set
        End Property

        Public Property Chaper() As String
            Get
                Return CType(Me(Me.tableTruck2.ChaperColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.ChaperColumn) = value
            End Set
        End Property

        Public Property ShipName() As String
            Get
                Return CType(Me(Me.tableTruck2.ShipNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.ShipNameColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Long
            Get
                Return CType(Me(Me.tableTruck2.ForeColorColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Long
            Get
                Return CType(Me(Me.tableTruck2.BackColorColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.BackColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableTruck2.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableTruck2.SelectedColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableTruck2.AddressColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.AddressColumn) = value
            End Set
        End Property

        Public Property BarOrder() As Integer
            Get
                Return CType(Me(Me.tableTruck2.BarOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.BarOrderColumn) = value
            End Set
        End Property

        Public Property Buyer() As String
            Get
                Return CType(Me(Me.tableTruck2.BuyerColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.BuyerColumn) = value
            End Set
        End Property

        Public Property CustCode() As String
            Get
                Return CType(Me(Me.tableTruck2.CustCodeColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.CustCodeColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableTruck2.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.MelliCodeColumn) = value
            End Set
        End Property

        Public Property Destinotion() As String
            Get
                Return CType(Me(Me.tableTruck2.DestinotionColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.DestinotionColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableTruck2.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.OrderNameColumn) = value
            End Set
        End Property

        Public Property Pay() As String
            Get
                Return CType(Me(Me.tableTruck2.PayColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.PayColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableTruck2.SourceColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.SourceColumn) = value
            End Set
        End Property

        Public Property HAMLcode() As Integer
            Get
                Return CType(Me(Me.tableTruck2.HAMLcodeColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.HAMLcodeColumn) = value
            End Set
        End Property

        Public Property MGoodNo() As Integer
            Get
                Return CType(Me(Me.tableTruck2.MGoodNoColumn),Integer)
            End Get
            Set
                Me(Me.tableTruck2.MGoodNoColumn) = value
            End Set
        End Property

        Public Property Seller() As String
            Get
                Return CType(Me(Me.tableTruck2.SellerColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.SellerColumn) = value
            End Set
        End Property

        Public Property BKharidId() As Long
            Get
                Return CType(Me(Me.tableTruck2.BKharidIdColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.BKharidIdColumn) = value
            End Set
        End Property

        Public Property BTakhsisId() As Long
            Get
                Return CType(Me(Me.tableTruck2.BTakhsisIdColumn),Long)
            End Get
            Set
                Me(Me.tableTruck2.BTakhsisIdColumn) = value
            End Set
        End Property

        Public Property BarNameSerial() As String
            Get
                Return CType(Me(Me.tableTruck2.BarNameSerialColumn),String)
            End Get
            Set
                Me(Me.tableTruck2.BarNameSerialColumn) = value
            End Set
        End Property

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.UnitColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.FlagsColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableTruck2.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.ChaperPriceColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.UnitNameColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableTruck2.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableTruck2.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.SelectedColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.AddressColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.BKharidIdColumn)
        End Function

        Public Function IsBTakhsisIdNull() As Boolean
            Return Me.IsNull(Me.tableTruck2.BTakhsisIdColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class Truck2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Truck2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Truck2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Truck2Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class BandarPardisDataTable
        Inherits Global.System.Data.TypedTableBase(Of BandarPardisRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnSeller As Global.System.Data.DataColumn

        Private columnBuyer As Global.System.Data.DataColumn

        Private columncompanyCode As Global.System.Data.DataColumn

        Private columnSellFactorID As Global.System.Data.DataColumn

        Private columnbarDel As Global.System.Data.DataColumn

        Private columnbarDate As Global.System.Data.DataColumn

        Private columnbarTime As Global.System.Data.DataColumn

        Private columnbar_n As Global.System.Data.DataColumn

        Private columnbar_n_s As Global.System.Data.DataColumn

        Private columnhavNum As Global.System.Data.DataColumn

        Private columndMeli As Global.System.Data.DataColumn

        Private columndTel As Global.System.Data.DataColumn

        Private columnbbtgHararCode As Global.System.Data.DataColumn

        Private columnpaking As Global.System.Data.DataColumn

        Private columnkalaDesc As Global.System.Data.DataColumn

        Private columngH_Code As Global.System.Data.DataColumn

        Private columnexplain As Global.System.Data.DataColumn

        Private columnwH1 As Global.System.Data.DataColumn

        Private columnwH2 As Global.System.Data.DataColumn

        Private columnmany1 As Global.System.Data.DataColumn

        Private columnnetT As Global.System.Data.DataColumn

        Private columnkaCode As Global.System.Data.DataColumn

        Private columnbarGCode As Global.System.Data.DataColumn

        Private columntAmar As Global.System.Data.DataColumn

        Private columnfactory As Global.System.Data.DataColumn

        Private columnkra1 As Global.System.Data.DataColumn

        Private columnkra2 As Global.System.Data.DataColumn

        Private columnpish As Global.System.Data.DataColumn

        Private columnbarArzesh As Global.System.Data.DataColumn

        Private columndaryafti As Global.System.Data.DataColumn

        Private columnghComp As Global.System.Data.DataColumn

        Private columncomp As Global.System.Data.DataColumn

        Private columnghPaia As Global.System.Data.DataColumn

        Private columnpaia As Global.System.Data.DataColumn

        Private columnafzode As Global.System.Data.DataColumn

        Private columnbarBim As Global.System.Data.DataColumn

        Private columnbarBimAfzode As Global.System.Data.DataColumn

        Private columntambar As Global.System.Data.DataColumn

        Private columnbor As Global.System.Data.DataColumn

        Private columndName As Global.System.Data.DataColumn

        Private columndFam As Global.System.Data.DataColumn

        Private columnkind As Global.System.Data.DataColumn

        Private columntplk As Global.System.Data.DataColumn

        Private columnplName As Global.System.Data.DataColumn

        Private columntsp As Global.System.Data.DataColumn

        Private columndateSals As Global.System.Data.DataColumn

        Private columnbarMabda As Global.System.Data.DataColumn

        Private columnostanMabda As Global.System.Data.DataColumn

        Private columntargetCity As Global.System.Data.DataColumn

        Private columnostanMaghsad As Global.System.Data.DataColumn

        Private columnhazTakh As Global.System.Data.DataColumn

        Private columnbargiriMab As Global.System.Data.DataColumn

        Private columnazA2 As Global.System.Data.DataColumn

        Private columnbus As Global.System.Data.DataColumn

        Private columnfere_E_Code As Global.System.Data.DataColumn

        Private columnfere As Global.System.Data.DataColumn

        Private columnghFereAdd As Global.System.Data.DataColumn

        Private columnka_E_Code As Global.System.Data.DataColumn

        Private columntarGetName As Global.System.Data.DataColumn

        Private columnbarExp As Global.System.Data.DataColumn

        Private columnmbkhaal As Global.System.Data.DataColumn

        Private columnghErtebat As Global.System.Data.DataColumn

        Private columnkaGrp As Global.System.Data.DataColumn

        Private columnbarAdd As Global.System.Data.DataColumn

        Private columngrpName As Global.System.Data.DataColumn

        Private columnreceiverShKharid As Global.System.Data.DataColumn

        Private columnreceiverShTakhsis As Global.System.Data.DataColumn

        Private columnbillOfLadingCoutageCode As Global.System.Data.DataColumn

        Private columnbillLadingPlaceCode As Global.System.Data.DataColumn

        Private columnbillLadingPlaceName As Global.System.Data.DataColumn

        Private columnn52 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "BandarPardis"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property SellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeller
            End Get
        End Property

        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property

        Public ReadOnly Property companyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompanyCode
            End Get
        End Property

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property

        Public ReadOnly Property barDelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarDel
            End Get
        End Property

        Public ReadOnly Property barDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarDate
            End Get
        End Property

        Public ReadOnly Property barTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarTime
            End Get
        End Property

        Public ReadOnly Property bar_nColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbar_n
            End Get
        End Property

        Public ReadOnly Property bar_n_sColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbar_n_s
            End Get
        End Property

        Public ReadOnly Property havNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhavNum
            End Get
        End Property

        Public ReadOnly Property dMeliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndMeli
            End Get
        End Property

        Public ReadOnly Property dTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndTel
            End Get
        End Property

        Public ReadOnly Property bbtgHararCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbbtgHararCode
            End Get
        End Property

        Public ReadOnly Property pakingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaking
            End Get
        End Property

        Public ReadOnly Property kalaDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkalaDesc
            End Get
        End Property

        Public ReadOnly Property gH_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngH_Code
            End Get
        End Property

        Public ReadOnly Property explainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexplain
            End Get
        End Property

        Public ReadOnly Property wH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwH1
            End Get
        End Property

        Public ReadOnly Property wH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwH2
            End Get
        End Property

        Public ReadOnly Property many1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmany1
            End Get
        End Property

        Public ReadOnly Property netTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnetT
            End Get
        End Property

        Public ReadOnly Property kaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkaCode
            End Get
        End Property

        Public ReadOnly Property barGCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarGCode
            End Get
        End Property

        Public ReadOnly Property tAmarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAmar
            End Get
        End Property

        Public ReadOnly Property factoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfactory
            End Get
        End Property

        Public ReadOnly Property kra1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkra1
            End Get
        End Property

        Public ReadOnly Property kra2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnkra2
            End Get
        End Property

        Public ReadOnly Property pishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpish
            End Get
        End Property

        Public ReadOnly Property barArzeshColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarArzesh
            End Get
        End Property

        Public ReadOnly Property daryaftiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndaryafti
            End Get
        End Property

        Public ReadOnly Property ghCompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnghComp
            End Get
        End Property

        Public ReadOnly Property compColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomp
            End Get
        End Property

        Public ReadOnly Property ghPaiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnghPaia
            End Get
        End Property

        Public ReadOnly Property paiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaia
            End Get
        End Property

        Public ReadOnly Property afzodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnafzode
            End Get
        End Property

        Public ReadOnly Property barBimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarBim
            End Get
        End Property

        Public ReadOnly Property barBimAfzodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarBimAfzode
            End Get
        End Property

        Public ReadOnly Property tambarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntambar
            End Get
        End Property

        Public ReadOnly Property borColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbor
            End Get
        End Property

        Public ReadOnly Property dNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndName
            End Get
        End Property

        Public ReadOnly Property dFamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndFam
            End Get
        End Property

        Public ReadOnly Property kindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkind
            End Get
        End Property

        Public ReadOnly Property tplkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntplk
            End Get
        End Property

        Public ReadOnly Property plNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplName
            End Get
        End Property

        Public ReadOnly Property tspColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntsp
            End Get
        End Property

        Public ReadOnly Property dateSalsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndateSals
            End Get
        End Property

        Public ReadOnly Property barMabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarMabda
            End Get
        End Property

        Public ReadOnly Property ostanMabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnostanMabda
            End Get
        End Property

        Public ReadOnly Property targetCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntargetCity
            End Get
        End Property

        Public ReadOnly Property ostanMaghsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnostanMaghsad
            End Get
        End Property

        Public ReadOnly Property hazTakhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhazTakh
            End Get
        End Property

        Public ReadOnly Property bargiriMabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbargiriMab
            End Get
        End Property

        Public ReadOnly Property azA2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnazA2
            End Get
        End Property

        Public ReadOnly Property busColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbus
            End Get
        End Property

        Public ReadOnly Property fere_E_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfere_E_Code
            End Get
        End Property

        Public ReadOnly Property fereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfere
            End Get
        End Property

        Public ReadOnly Property ghFereAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnghFereAdd
            End Get
        End Property

        Public ReadOnly Property ka_E_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnka_E_Code
            End Get
        End Property

        Public ReadOnly Property tarGetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntarGetName
            End Get
        End Property

        Public ReadOnly Property barExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarExp
            End Get
        End Property

        Public ReadOnly Property mbkhaalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmbkhaal
            End Get
        End Property

        Public ReadOnly Property ghErtebatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnghErtebat
            End Get
        End Property

        Public ReadOnly Property kaGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkaGrp
            End Get
        End Property

        Public ReadOnly Property barAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarAdd
            End Get
        End Property

        Public ReadOnly Property grpNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrpName
            End Get
        End Property

        Public ReadOnly Property receiverShKharidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreceiverShKharid
            End Get
        End Property

        Public ReadOnly Property receiverShTakhsisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreceiverShTakhsis
            End Get
        End Property

        Public ReadOnly Property billOfLadingCoutageCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillOfLadingCoutageCode
            End Get
        End Property

        Public ReadOnly Property billLadingPlaceCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillLadingPlaceCode
            End Get
        End Property

        Public ReadOnly Property billLadingPlaceNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillLadingPlaceName
            End Get
        End Property

        Public ReadOnly Property n52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn52
            End Get
        End Property

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BandarPardisRowDeletingEvent) Is Nothing) Then
                RaiseEvent BandarPardisRowDeleting(Me, New BandarPardisRowChangeEvent(CType(e.Row,BandarPardisRow), e.Action))
            End If
        End Sub

        Public Sub RemoveBandarPardisRow(ByVal row As BandarPardisRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BandarPardisRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBandarPardis = CType(Me.Table,BandarPardisDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableBandarPardis.IDColumn),Long)
            End Get
            Set
                Me(Me.tableBandarPardis.IDColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableBandarPardis.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableBandarPardis.SelectedColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableBandarPardis.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableBandarPardis.NumberColumn) = value
            End Set
        End Property

        Public Property Seller() As String
            Get
                Return CType(Me(Me.tableBandarPardis.SellerColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.SellerColumn) = value
            End Set
        End Property

        Public Property Buyer() As String
            Get
                Return CType(Me(Me.tableBandarPardis.BuyerColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.BuyerColumn) = value
            End Set
        End Property

        Public Property companyCode() As String
            Get
                Return CType(Me(Me.tableBandarPardis.companyCodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.companyCodeColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableBandarPardis.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableBandarPardis.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property barDel() As Boolean
            Get
                Return CType(Me(Me.tableBandarPardis.barDelColumn),Boolean)
            End Get
            Set
                Me(Me.tableBandarPardis.barDelColumn) = value
            End Set
        End Property

        Public Property barDate() As String
            Get
                Return CType(Me(Me.tableBandarPardis.barDateColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.barDateColumn) = value
            End Set
        End Property

        Public Property barTime() As String
            Get
                Return CType(Me(Me.tableBandarPardis.barTimeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.barTimeColumn) = value
            End Set
        End Property

        Public Property bar_n() As String
            Get
                Return CType(Me(Me.tableBandarPardis.bar_nColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.bar_nColumn) = value
            End Set
        End Property

        Public Property bar_n_s() As String
            Get
                Return CType(Me(Me.tableBandarPardis.bar_n_sColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.bar_n_sColumn) = value
            End Set
        End Property

        Public Property havNum() As String
            Get
                Return CType(Me(Me.tableBandarPardis.havNumColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.havNumColumn) = value
            End Set
        End Property

        Public Property dMeli() As String
            Get
                Return CType(Me(Me.tableBandarPardis.dMeliColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.dMeliColumn) = value
            End Set
        End Property

        Public Property dTel() As String
            Get
                Return CType(Me(Me.tableBandarPardis.dTelColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.dTelColumn) = value
            End Set
        End Property

        Public Property bbtgHararCode() As String
            Get
                Return CType(Me(Me.tableBandarPardis.bbtgHararCodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.bbtgHararCodeColumn) = value
            End Set
        End Property

        Public Property paking() As String
            Get
                Return CType(Me(Me.tableBandarPardis.pakingColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.pakingColumn) = value
            End Set
        End Property

        Public Property kalaDesc() As String
            Get
                Return CType(Me(Me.tableBandarPardis.kalaDescColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.kalaDescColumn) = value
            End Set
        End Property

        Public Property gH_Code() As String
            Get
                Return CType(Me(Me.tableBandarPardis.gH_CodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.gH_CodeColumn) = value
            End Set
        End Property

        Public Property fere() As String
            Get
                Return CType(Me(Me.tableBandarPardis.fereColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.fereColumn) = value
            End Set
        End Property

        Public Property ghFereAdd() As String
            Get
                Return CType(Me(Me.tableBandarPardis.ghFereAddColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.ghFereAddColumn) = value
            End Set
        End Property

        Public Property ka_E_Code() As String
            Get
                Return CType(Me(Me.tableBandarPardis.ka_E_CodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.ka_E_CodeColumn) = value
            End Set
        End Property

        Public Property tarGetName() As String
            Get
                Return CType(Me(Me.tableBandarPardis.tarGetNameColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.tarGetNameColumn) = value
            End Set
        End Property

        Public Property barExp() As String
            Get
                Return CType(Me(Me.tableBandarPardis.barExpColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.barExpColumn) = value
            End Set
        End Property

        Public Property mbkhaal() As String
            Get
                Return CType(Me(Me.tableBandarPardis.mbkhaalColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.mbkhaalColumn) = value
            End Set
        End Property

        Public Property ghErtebat() As String
            Get
                Return CType(Me(Me.tableBandarPardis.ghErtebatColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.ghErtebatColumn) = value
            End Set
        End Property

        Public Property kaGrp() As String
            Get
                Return CType(Me(Me.tableBandarPardis.kaGrpColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.kaGrpColumn) = value
            End Set
        End Property

        Public Property barAdd() As String
            Get
                Return CType(Me(Me.tableBandarPardis.barAddColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.barAddColumn) = value
            End Set
        End Property

        Public Property grpName() As String
            Get
                Return CType(Me(Me.tableBandarPardis.grpNameColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.grpNameColumn) = value
            End Set
        End Property

        Public Property receiverShKharid() As String
            Get
                Return CType(Me(Me.tableBandarPardis.receiverShKharidColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.receiverShKharidColumn) = value
            End Set
        End Property

        Public Property receiverShTakhsis() As String
            Get
                Return CType(Me(Me.tableBandarPardis.receiverShTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.receiverShTakhsisColumn) = value
            End Set
        End Property

        Public Property billOfLadingCoutageCode() As String
            Get
                Return CType(Me(Me.tableBandarPardis.billOfLadingCoutageCodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.billOfLadingCoutageCodeColumn) = value
            End Set
        End Property

        Public Property billLadingPlaceCode() As String
            Get
                Return CType(Me(Me.tableBandarPardis.billLadingPlaceCodeColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.billLadingPlaceCodeColumn) = value
            End Set
        End Property

        Public Property billLadingPlaceName() As String
            Get
                Return CType(Me(Me.tableBandarPardis.billLadingPlaceNameColumn),String)
            End Get
            Set
                Me(Me.tableBandarPardis.billLadingPlaceNameColumn) = value
            End Set
        End Property

        Public Property n52() As String
            Get
                Return CType(Me(Me.tableBandarPardis.n52Column),String)
            End Get
            Set
                Me(Me.tableBandarPardis.n52Column) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableBandarPardis.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class BandarPardisRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BandarPardisRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As BandarPardisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As BandarPardisRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class BandarDicDataTable
        Inherits Global.System.Data.TypedTableBase(Of BandarDicRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BandarDic"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As BandarDicRow
            Get
                Return CType(Me.Rows(index),BandarDicRow)
            End Get
        End Property

        Public Event BandarDicRowChanging As BandarDicRowChangeEventHandler

        Public Event BandarDicRowChanged As BandarDicRowChangeEventHandler

        Public Event BandarDicRowDeleting As BandarDicRowChangeEventHandler

        Public Event BandarDicRowDeleted As BandarDicRowChangeEventHandler

        Public Overloads Sub AddBandarDicRow(ByVal row As BandarDicRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddBandarDicRow() As BandarDicRow
            Dim rowBandarDicRow As BandarDicRow = CType(Me.NewRow,BandarDicRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowBandarDicRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBandarDicRow)
            Return rowBandarDicRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BandarDicDataTable = CType(MyBase.Clone,BandarDicDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BandarDicDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewBandarDicRow() As BandarDicRow
            Return CType(Me.NewRow,BandarDicRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BandarDicRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BandarDicRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BandarDicRowChangedEvent) Is Nothing) Then
                RaiseEvent BandarDicRowChanged(Me, New BandarDicRowChangeEvent(CType(e.Row,BandarDicRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BandarDicRowChangingEvent) Is Nothing) Then
                RaiseEvent BandarDicRowChanging(Me, New BandarDicRowChangeEvent(CType(e.Row,BandarDicRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BandarDicRowDeletedEvent) Is Nothing) Then
                RaiseEvent BandarDicRowDeleted(Me, New BandarDicRowChangeEvent(CType(e.Row,BandarDicRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BandarDicRowDeletingEvent) Is Nothing) Then
                RaiseEvent BandarDicRowDeleting(Me, New BandarDicRowChangeEvent(CType(e.Row,BandarDicRow), e.Action))
            End If
        End Sub

        Public Sub RemoveBandarDicRow(ByVal row As BandarDicRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BandarDicRow
        Inherits Global.System.Data.DataRow
        
        Private tableBandarDic As BandarDicDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBandarDic = CType(Me.Table,BandarDicDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class BandarDicRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BandarDicRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As BandarDicRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As BandarDicRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
