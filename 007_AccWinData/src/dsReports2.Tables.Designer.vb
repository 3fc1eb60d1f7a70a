Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsReports2"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Private relationFK_WareCount_ViwWareCount As Global.System.Data.DataRelation
    
    Private tableAccWarehouse8ColBalance As AccWarehouse8ColBalanceDataTable
    
    Private tableViwAccWarehouseInfo As ViwAccWarehouseInfoDataTable
    
    Private tableViwAccFactorDaysEnd As ViwAccFactorDaysEndDataTable
    
    Private tableAccSellFactorLastBuyerDate As AccSellFactorLastBuyerDateDataTable
    
    Private tableViwAccPersonInfo As ViwAccPersonInfoDataTable
    
    Private tableAccDocs As AccDocsDataTable
    
    Private tableViwSellAndBuyForm1Document As ViwSellAndBuyForm1DocumentDataTable
    
    Private tableViwAccWarehouse As ViwAccWarehouseDataTable
    
    Private tableViwAccWarehouseSum2 As ViwAccWarehouseSum2DataTable
    
    Private tableAccSellFactorAddress As AccSellFactorAddressDataTable
    
    Private tableAccSellFactorSummary As AccSellFactorSummaryDataTable
    
    Private tableViwSellFactorDetail As ViwSellFactorDetailDataTable
    
    Private tableViwAccWarehouseSumAccount As ViwAccWarehouseSumAccountDataTable
    
    Private tableViwAccWarehouseSum As ViwAccWarehouseSumDataTable
    
    Private tableAccWarehouseBalance As AccWarehouseBalanceDataTable
    
    Private tableViwAccWarehouseDetails As ViwAccWarehouseDetailsDataTable
    
    Private tableViwSellAndBuyForm1ByDate As ViwSellAndBuyForm1ByDateDataTable
    
    Private tableViwSellFactorByDate As ViwSellFactorByDateDataTable
    
    Private tableAccSellFactorTrucksSummary As AccSellFactorTrucksSummaryDataTable
    
    Private tableAccChequeWeightedMean As AccChequeWeightedMeanDataTable
    
    Private tableWareCount As WareCountDataTable
    
    Private tableViwWareCount As ViwWareCountDataTable
    
    Private tableSellFactorStatistic As SellFactorStatisticDataTable
    
    Private tableSellFactorStatisticList As SellFactorStatisticListDataTable
    
    Private tableViwAccSellFactor As ViwAccSellFactorDataTable
    
    Private tableViwAccFactor As ViwAccFactorDataTable
    
    Private tableViwAccWarehouseDaysEnd As ViwAccWarehouseDaysEndDataTable
    
    Private tableViwAccWarehouseRem As ViwAccWarehouseRemDataTable
    
    Private tableViwAccSellFactor2 As ViwAccSellFactor2DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
    End Sub

    Private Sub InitExpressions()
        Me.AccWarehouse8ColBalance.RequestRemColumn.Expression = "(RequestFirst+RequestIn)-RequestOut"
        Me.AccWarehouse8ColBalance.RequestRemRialColumn.Expression = "(RequestFirstRial+RequestInRial)-RequestOutRial"
        Me.AccWarehouse8ColBalance.RequestRem2Column.Expression = "(RequestFirst2+RequestIn2)-RequestOut2"
        Me.AccWarehouse8ColBalance.RequestRemRial2Column.Expression = "(RequestFirstRial2+RequestInRial2)-RequestOutRial2"
        Me.AccWarehouse8ColBalance.RemOrderPointColumn.Expression = "RequestRem-OrderPoint"
        Me.ViwAccWarehouse.IsInOrOutColumn.Expression = "iif(RequestIn>0,0,1)"
        Me.ViwAccWarehouse.FactorTotalColumn.Expression = "FactorFee*Request"
        Me.ViwAccWarehouse.FactorProfitColumn.Expression = "(FactorFee-NetPrice)*Request"
        Me.ViwWareCount.DiffrenceColumn.Expression = "EndCount-ExistCount"
        Me.ViwWareCount.EndCountColumn.Expression = "iif(Count3<>0,Count3,Count2)"
        Me.ViwWareCount.TotalRialColumn.Expression = "EndCount*Mean"
        Me.ViwWareCount.DiffrenceRialColumn.Expression = "Diffrence*Mean"
    End Sub
    
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Public ReadOnly Property AccWarehouse8ColBalance() As AccWarehouse8ColBalanceDataTable
        Get
            Return Me.tableAccWarehouse8ColBalance
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseInfo() As ViwAccWarehouseInfoDataTable
        Get
            Return Me.tableViwAccWarehouseInfo
        End Get
    End Property
    
    Public ReadOnly Property ViwAccFactorDaysEnd() As ViwAccFactorDaysEndDataTable
        Get
            Return Me.tableViwAccFactorDaysEnd
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorLastBuyerDate() As AccSellFactorLastBuyerDateDataTable
        Get
            Return Me.tableAccSellFactorLastBuyerDate
        End Get
    End Property
    
    Public ReadOnly Property ViwAccPersonInfo() As ViwAccPersonInfoDataTable
        Get
            Return Me.tableViwAccPersonInfo
        End Get
    End Property
    
    Public ReadOnly Property AccDocs() As AccDocsDataTable
        Get
            Return Me.tableAccDocs
        End Get
    End Property
    
    Public ReadOnly Property ViwSellAndBuyForm1Document() As ViwSellAndBuyForm1DocumentDataTable
        Get
            Return Me.tableViwSellAndBuyForm1Document
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouse() As ViwAccWarehouseDataTable
        Get
            Return Me.tableViwAccWarehouse
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseSum2() As ViwAccWarehouseSum2DataTable
        Get
            Return Me.tableViwAccWarehouseSum2
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorAddress() As AccSellFactorAddressDataTable
        Get
            Return Me.tableAccSellFactorAddress
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorSummary() As AccSellFactorSummaryDataTable
        Get
            Return Me.tableAccSellFactorSummary
        End Get
    End Property
    
    Public ReadOnly Property ViwSellFactorDetail() As ViwSellFactorDetailDataTable
        Get
            Return Me.tableViwSellFactorDetail
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseSumAccount() As ViwAccWarehouseSumAccountDataTable
        Get
            Return Me.tableViwAccWarehouseSumAccount
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseSum() As ViwAccWarehouseSumDataTable
        Get
            Return Me.tableViwAccWarehouseSum
        End Get
    End Property
    
    Public ReadOnly Property AccWarehouseBalance() As AccWarehouseBalanceDataTable
        Get
            Return Me.tableAccWarehouseBalance
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseDetails() As ViwAccWarehouseDetailsDataTable
        Get
            Return Me.tableViwAccWarehouseDetails
        End Get
    End Property
    
    Public ReadOnly Property ViwSellAndBuyForm1ByDate() As ViwSellAndBuyForm1ByDateDataTable
        Get
            Return Me.tableViwSellAndBuyForm1ByDate
        End Get
    End Property
    
    Public ReadOnly Property ViwSellFactorByDate() As ViwSellFactorByDateDataTable
        Get
            Return Me.tableViwSellFactorByDate
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorTrucksSummary() As AccSellFactorTrucksSummaryDataTable
        Get
            Return Me.tableAccSellFactorTrucksSummary
        End Get
    End Property
    
    Public ReadOnly Property AccChequeWeightedMean() As AccChequeWeightedMeanDataTable
        Get
            Return Me.tableAccChequeWeightedMean
        End Get
    End Property
    
    Public ReadOnly Property WareCount() As WareCountDataTable
        Get
            Return Me.tableWareCount
        End Get
    End Property
    
    Public ReadOnly Property ViwWareCount() As ViwWareCountDataTable
        Get
            Return Me.tableViwWareCount
        End Get
    End Property
    
    Public ReadOnly Property SellFactorStatistic() As SellFactorStatisticDataTable
        Get
            Return Me.tableSellFactorStatistic
        End Get
    End Property
    
    Public ReadOnly Property SellFactorStatisticList() As SellFactorStatisticListDataTable
        Get
            Return Me.tableSellFactorStatisticList
        End Get
    End Property
    
    Public ReadOnly Property ViwAccSellFactor() As ViwAccSellFactorDataTable
        Get
            Return Me.tableViwAccSellFactor
        End Get
    End Property
    
    Public ReadOnly Property ViwAccFactor() As ViwAccFactorDataTable
        Get
            Return Me.tableViwAccFactor
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseDaysEnd() As ViwAccWarehouseDaysEndDataTable
        Get
            Return Me.tableViwAccWarehouseDaysEnd
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseRem() As ViwAccWarehouseRemDataTable
        Get
            Return Me.tableViwAccWarehouseRem
        End Get
    End Property
    
    Public ReadOnly Property ViwAccSellFactor2() As ViwAccSellFactor2DataTable
        Get
            Return Me.tableViwAccSellFactor2
        End Get
    End Property
    
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsReports2 = CType(MyBase.Clone,dsReports2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsReports2 = New dsReports2()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub AccWarehouse8ColBalanceRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouse8ColBalanceRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseInfoRowChangeEvent)
    
    Public Delegate Sub ViwAccFactorDaysEndRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccFactorDaysEndRowChangeEvent)
    
    Public Delegate Sub AccSellFactorLastBuyerDateRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorLastBuyerDateRowChangeEvent)
    
    Public Delegate Sub ViwAccPersonInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccPersonInfoRowChangeEvent)
    
    Public Delegate Sub AccDocsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocsRowChangeEvent)
    
    Public Delegate Sub ViwSellAndBuyForm1DocumentRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwSellAndBuyForm1DocumentRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseSum2RowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseSum2RowChangeEvent)
    
    Public Delegate Sub AccSellFactorAddressRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorAddressRowChangeEvent)
    
    Public Delegate Sub AccSellFactorSummaryRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorSummaryRowChangeEvent)
    
    Public Delegate Sub ViwSellFactorDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwSellFactorDetailRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseSumAccountRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseSumAccountRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseSumRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseSumRowChangeEvent)
    
    Public Delegate Sub AccWarehouseBalanceRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouseBalanceRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseDetailsRowChangeEvent)
    
    Public Delegate Sub ViwSellAndBuyForm1ByDateRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwSellAndBuyForm1ByDateRowChangeEvent)
    
    Public Delegate Sub ViwSellFactorByDateRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwSellFactorByDateRowChangeEvent)
    
    Public Delegate Sub AccSellFactorTrucksSummaryRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorTrucksSummaryRowChangeEvent)
    
    Public Delegate Sub AccChequeWeightedMeanRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeWeightedMeanRowChangeEvent)
    
    Public Delegate Sub WareCountRowChangeEventHandler(ByVal sender As Object, ByVal e As WareCountRowChangeEvent)
    
    Public Delegate Sub ViwWareCountRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwWareCountRowChangeEvent)
    
    Public Delegate Sub SellFactorStatisticRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorStatisticRowChangeEvent)
    
    Public Delegate Sub SellFactorStatisticListRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorStatisticListRowChangeEvent)
    
    Public Delegate Sub ViwAccSellFactorRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccSellFactorRowChangeEvent)
    
    Public Delegate Sub ViwAccFactorRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccFactorRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseDaysEndRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseDaysEndRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseRemRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseRemRowChangeEvent)
    
    Public Delegate Sub ViwAccSellFactor2RowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccSellFactor2RowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccWarehouse8ColBalanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouse8ColBalanceRow)
        
        Private columnSelected As Global.System.Data.DataColumn

        Private columnRequestFirst As Global.System.Data.DataColumn

        Private columnRequestIn As Global.System.Data.DataColumn

        Private columnRequestOut As Global.System.Data.DataColumn

        Private columnRequestFirstRial As Global.System.Data.DataColumn

        Private columnRequestInRial As Global.System.Data.DataColumn

        Private columnRequestOutRial As Global.System.Data.DataColumn

        Private columnRequestFirst2 As Global.System.Data.DataColumn

        Private columnRequestIn2 As Global.System.Data.DataColumn

        Private columnRequestOut2 As Global.System.Data.DataColumn

        Private columnRequestFirstRial2 As Global.System.Data.DataColumn

        Private columnRequestInRial2 As Global.System.Data.DataColumn

        Private columnRequestOutRial2 As Global.System.Data.DataColumn

        Private columnAccID As Global.System.Data.DataColumn

        Private columnAccCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnRequestRem As Global.System.Data.DataColumn

        Private columnRequestRemRial As Global.System.Data.DataColumn

        Private columnRequestRem2 As Global.System.Data.DataColumn

        Private columnRequestRemRial2 As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnMean As Global.System.Data.DataColumn

        Private columnShowCode As Global.System.Data.DataColumn

        Private columnRialRemRequest As Global.System.Data.DataColumn

        Private columnOrderPoint As Global.System.Data.DataColumn

        Private columnRemOrderPoint As Global.System.Data.DataColumn

        Private columnWarehouseAddress As Global.System.Data.DataColumn

        Private columnWarehouseName As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AccWarehouse8ColBalance"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property RequestFirstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestFirst
            End Get
        End Property

        Public ReadOnly Property RequestInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn
            End Get
        End Property

        Public ReadOnly Property RequestOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut
            End Get
        End Property

        Public ReadOnly Property RequestFirstRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestFirstRial
            End Get
        End Property

        Public ReadOnly Property RequestInRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestInRial
            End Get
        End Property

        Public ReadOnly Property RequestOutRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOutRial
            End Get
        End Property

        Public ReadOnly Property RequestFirst2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestFirst2
            End Get
        End Property

        Public ReadOnly Property RequestIn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn2
            End Get
        End Property

        Public ReadOnly Property RequestOut2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut2
            End Get
        End Property

        Public ReadOnly Property RequestFirstRial2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestFirstRial2
            End Get
        End Property

        Public ReadOnly Property RequestInRial2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestInRial2
            End Get
        End Property

        Public ReadOnly Property RequestOutRial2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOutRial2
            End Get
        End Property

        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
            End Get
        End Property

        Public ReadOnly Property AccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCode
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property RequestRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRem
            End Get
        End Property

        Public ReadOnly Property RequestRemRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRemRial
            End Get
        End Property

        Public ReadOnly Property RequestRem2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRem2
            End Get
        End Property

        Public ReadOnly Property RequestRemRial2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRemRial2
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property MeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMean
            End Get
        End Property

        Public ReadOnly Property ShowCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowCode
            End Get
        End Property

        Public ReadOnly Property RialRemRequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRialRemRequest
            End Get
        End Property

        Public ReadOnly Property OrderPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderPoint
            End Get
        End Property

        Public ReadOnly Property RemOrderPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemOrderPoint
            End Get
        End Property

        Public ReadOnly Property WarehouseAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseAddress
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouse8ColBalanceRow
            Get
                Return CType(Me.Rows(index),AccWarehouse8ColBalanceRow)
            End Get
        End Property

        Public Event AccWarehouse8ColBalanceRowChanging As AccWarehouse8ColBalanceRowChangeEventHandler

        Public Event AccWarehouse8ColBalanceRowChanged As AccWarehouse8ColBalanceRowChangeEventHandler

        Public Event AccWarehouse8ColBalanceRowDeleting As AccWarehouse8ColBalanceRowChangeEventHandler

        Public Event AccWarehouse8ColBalanceRowDeleted As AccWarehouse8ColBalanceRowChangeEventHandler

        Public Overloads Sub AddAccWarehouse8ColBalanceRow(ByVal row As AccWarehouse8ColBalanceRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWarehouse8ColBalanceRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouse8ColBalance As AccWarehouse8ColBalanceDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouse8ColBalance = CType(Me.Table,AccWarehouse8ColBalanceDataTable)
        End Sub

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.SelectedColumn) = value
            End Set
        End Property

        Public Property RequestFirst() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestFirstColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestFirstColumn) = value
            End Set
        End Property

        Public Property RequestIn() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestInColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestInColumn) = value
            End Set
        End Property

        Public Property RequestOut() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestOutColumn) = value
            End Set
        End Property

        Public Property RequestFirstRial() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestFirstRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestFirstRialColumn) = value
            End Set
        End Property

        Public Property RequestInRial() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestInRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestInRialColumn) = value
            End Set
        End Property

        Public Property RequestOutRial() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestOutRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestOutRialColumn) = value
            End Set
        End Property

        Public Property RequestFirst2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestFirst2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestFirst2Column) = value
            End Set
        End Property

        Public Property RequestIn2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestIn2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestIn2Column) = value
            End Set
        End Property

        Public Property RequestOut2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestOut2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestOut2Column) = value
            End Set
        End Property

        Public Property RequestFirstRial2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestFirstRial2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestFirstRial2Column) = value
            End Set
        End Property

        Public Property RequestInRial2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestInRial2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestInRial2Column) = value
            End Set
        End Property

        Public Property RequestOutRial2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestOutRial2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestOutRial2Column) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.AccIDColumn) = value
            End Set
        End Property

        Public Property AccCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.AccCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.AccCodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.TitleColumn) = value
            End Set
        End Property

        Public Property RequestRem() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestRemColumn) = value
            End Set
        End Property

        Public Property RequestRemRial() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestRemRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestRemRialColumn) = value
            End Set
        End Property

        Public Property RequestRem2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestRem2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestRem2Column) = value
            End Set
        End Property

        Public Property RequestRemRial2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RequestRemRial2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RequestRemRial2Column) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.ForeColorColumn) = value
            End Set
        End Property

        Public Property Mean() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.MeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.MeanColumn) = value
            End Set
        End Property

        Public Property ShowCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.ShowCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.ShowCodeColumn) = value
            End Set
        End Property

        Public Property RialRemRequest() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RialRemRequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RialRemRequestColumn) = value
            End Set
        End Property

        Public Property OrderPoint() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.OrderPointColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.OrderPointColumn) = value
            End Set
        End Property

        Public Property RemOrderPoint() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.RemOrderPointColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.RemOrderPointColumn) = value
            End Set
        End Property

        Public Property WarehouseAddress() As String
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.WarehouseAddressColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.WarehouseAddressColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableAccWarehouse8ColBalance.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse8ColBalance.WarehouseNameColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse8ColBalance.SelectedColumn)
        End Function

        Public Function IsAccCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse8ColBalance.AccCodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse8ColBalance.TitleColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse8ColBalance.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccWarehouse8ColBalance.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccWarehouse8ColBalance.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOrderPointNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse8ColBalance.OrderPointColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouse8ColBalanceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouse8ColBalanceRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouse8ColBalanceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouse8ColBalanceRow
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseInfo As ViwAccWarehouseInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseInfo = CType(Me.Table,ViwAccWarehouseInfoDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.IDColumn) = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.PriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.PriceColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.UnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.UnitNameColumn) = value
            End Set
        End Property

        Public Property MinimumIn() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.MinimumInColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.MinimumInColumn) = value
            End Set
        End Property

        Public Property OrderPoint() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.OrderPointColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.OrderPointColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.DescriptionColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.TitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.TitleColumn) = value
            End Set
        End Property

        Public Property PriceSell() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.PriceSellColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.PriceSellColumn) = value
            End Set
        End Property

        Public Property IranCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.IranCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.IranCodeColumn) = value
            End Set
        End Property

        Public Property BarCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.BarCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.BarCodeColumn) = value
            End Set
        End Property

        Public Property StandardCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.StandardCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.StandardCodeColumn) = value
            End Set
        End Property

        Public Property Avarez() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.AvarezColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.AvarezColumn) = value
            End Set
        End Property

        Public Property WareAddress() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.WareAddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.WareAddressColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.TypeColumn) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.AccIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.DetailID2Column) = value
            End Set
        End Property

        Public Property AccCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.AccCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.AccCodeColumn) = value
            End Set
        End Property

        Public Property TotalCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.TotalCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.TotalCodeColumn) = value
            End Set
        End Property

        Public Property ControlCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.ControlCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.ControlCodeColumn) = value
            End Set
        End Property

        Public Property DetailCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseInfo.DetailCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseInfo.DetailCodeColumn) = value
            End Set
        End Property

        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.PriceColumn)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.UnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.UnitNameColumn)
        End Function

        Public Function IsMinimumInNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.MinimumInColumn)
        End Function

        Public Function IsOrderPointNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.OrderPointColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccWarehouseInfo.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.TitleColumn)
        End Function

        Public Function IsPriceSellNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.PriceSellColumn)
        End Function

        Public Function IsIranCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.IranCodeColumn)
        End Function

        Public Function IsBarCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.BarCodeColumn)
        End Function

        Public Function IsStandardCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.StandardCodeColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.AvarezColumn)
        End Function

        Public Function IsWareAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.WareAddressColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableViwAccWarehouseInfo.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableViwAccWarehouseInfo.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableViwAccWarehouseInfo.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableViwAccWarehouseInfo.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAccCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.AccCodeColumn)
        End Function

        Public Function IsTotalCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.TotalCodeColumn)
        End Function

        Public Function IsControlCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseInfo.ControlCodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseInfoRow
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
    
    Partial Public Class ViwAccFactorDaysEndDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorDaysEndRow)
        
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property SeriallIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriallID
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property PersonAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonAddress
            End Get
        End Property

        Public ReadOnly Property PersonFinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonFinancialCode
            End Get
        End Property

        Public ReadOnly Property PersonTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTel
            End Get
        End Property

        Public ReadOnly Property PersonFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonFax
            End Get
        End Property

        Public ReadOnly Property PersonEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonEmail
            End Get
        End Property

        Public ReadOnly Property PersonWebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonWeb
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
            End Get
        End Property

        Public ReadOnly Property DiscontIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontIsPercent
            End Get
        End Property

        Public ReadOnly Property PayTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayType
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property DiscontTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontTotalID
            End Get
        End Property

        Public ReadOnly Property DiscontControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontControlID
            End Get
        End Property

        Public ReadOnly Property DiscontDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontDetailID1
            End Get
        End Property

        Public ReadOnly Property DiscontDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontDetailID2
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property FromWarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromWarehouse
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property AvarezIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezIsPercent
            End Get
        End Property

        Public ReadOnly Property AvarezTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezTotalID
            End Get
        End Property

        Public ReadOnly Property AvarezControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezControlID
            End Get
        End Property

        Public ReadOnly Property AvarezDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDetailID1
            End Get
        End Property

        Public ReadOnly Property AvarezDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property HamlIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlIsPercent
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

        Public ReadOnly Property PayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayTime
            End Get
        End Property

        Public ReadOnly Property PaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaid
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property DaysEndColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDaysEnd
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccFactorDaysEndRow
            Get
                Return CType(Me.Rows(index),ViwAccFactorDaysEndRow)
            End Get
        End Property

        Public Event ViwAccFactorDaysEndRowChanging As ViwAccFactorDaysEndRowChangeEventHandler

        Public Event ViwAccFactorDaysEndRowChanged As ViwAccFactorDaysEndRowChangeEventHandler

        Public Event ViwAccFactorDaysEndRowDeleting As ViwAccFactorDaysEndRowChangeEventHandler

        Public Event ViwAccFactorDaysEndRowDeleted As ViwAccFactorDaysEndRowChangeEventHandler

        Public Overloads Sub AddViwAccFactorDaysEndRow(ByVal row As ViwAccFactorDaysEndRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccFactorDaysEndRow(ByVal Type As Short, ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal SeriallID As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal PersonAddress As String, ByVal PersonFinancialCode As String, ByVal PersonTel As String, ByVal PersonFax As String, ByVal PersonEmail As String, ByVal PersonWeb As String, ByVal Description As String, ByVal Discont As Decimal, ByVal DiscontIsPercent As Boolean, ByVal PayType As Boolean, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal DiscontTotalID As Long, ByVal DiscontControlID As Long, ByVal DiscontDetailID1 As Long, ByVal DiscontDetailID2 As Long, ByVal WarehouseID As Long, ByVal WareOutID As Long, ByVal FromWarehouse As Boolean, ByVal Avarez As Decimal, ByVal AvarezIsPercent As Boolean, ByVal AvarezTotalID As Long, ByVal AvarezControlID As Long, ByVal AvarezDetailID1 As Long, ByVal AvarezDetailID2 As Long, ByVal Haml As Decimal, ByVal HamlIsPercent As Boolean, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal PayTime As Integer, ByVal Paid As Boolean, ByVal IsPermanent As Boolean, ByVal DaysEnd As Integer) As ViwAccFactorDaysEndRow
            Dim rowViwAccFactorDaysEndRow As ViwAccFactorDaysEndRow = CType(Me.NewRow,ViwAccFactorDaysEndRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Type, Number, UserNumber, _Date, SeriallID, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEmail, PersonWeb, Description, Discont, DiscontIsPercent, PayType, UpdateDate, Updater, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, WarehouseID, WareOutID, FromWarehouse, Avarez, AvarezIsPercent, AvarezTotalID, AvarezControlID, AvarezDetailID1, AvarezDetailID2, Haml, HamlIsPercent, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, PayTime, Paid, IsPermanent, DaysEnd}
            rowViwAccFactorDaysEndRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccFactorDaysEndRow)
            Return rowViwAccFactorDaysEndRow
        End Function

        Public Function FindByID(ByVal ID As Long) As ViwAccFactorDaysEndRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViwAccFactorDaysEndRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccFactorDaysEndDataTable = CType(MyBase.Clone,ViwAccFactorDaysEndDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccFactorDaysEndDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnSeriallID = MyBase.Columns("SeriallID")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnPersonAddress = MyBase.Columns("PersonAddress")
            Me.columnPersonFinancialCode = MyBase.Columns("PersonFinancialCode")
            Me.columnPersonTel = MyBase.Columns("PersonTel")
            Me.columnPersonFax = MyBase.Columns("PersonFax")
            Me.columnPersonEmail = MyBase.Columns("PersonEmail")
            Me.columnPersonWeb = MyBase.Columns("PersonWeb")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnDiscontIsPercent = MyBase.Columns("DiscontIsPercent")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDiscontTotalID = MyBase.Columns("DiscontTotalID")
            Me.columnDiscontControlID = MyBase.Columns("DiscontControlID")
            Me.columnDiscontDetailID1 = MyBase.Columns("DiscontDetailID1")
            Me.columnDiscontDetailID2 = MyBase.Columns("DiscontDetailID2")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnFromWarehouse = MyBase.Columns("FromWarehouse")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnAvarezIsPercent = MyBase.Columns("AvarezIsPercent")
            Me.columnAvarezTotalID = MyBase.Columns("AvarezTotalID")
            Me.columnAvarezControlID = MyBase.Columns("AvarezControlID")
            Me.columnAvarezDetailID1 = MyBase.Columns("AvarezDetailID1")
            Me.columnAvarezDetailID2 = MyBase.Columns("AvarezDetailID2")
            Me.columnHaml = MyBase.Columns("Haml")
            Me.columnHamlIsPercent = MyBase.Columns("HamlIsPercent")
            Me.columnHamlTotalID = MyBase.Columns("HamlTotalID")
            Me.columnHamlControlID = MyBase.Columns("HamlControlID")
            Me.columnHamlDetailID1 = MyBase.Columns("HamlDetailID1")
            Me.columnHamlDetailID2 = MyBase.Columns("HamlDetailID2")
            Me.columnPayTime = MyBase.Columns("PayTime")
            Me.columnPaid = MyBase.Columns("Paid")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnDaysEnd = MyBase.Columns("DaysEnd")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccFactorDaysEndRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccFactorDaysEnd As ViwAccFactorDaysEndDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccFactorDaysEnd = CType(Me.Table,ViwAccFactorDaysEndDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.IDColumn) = value
            End Set
        End Property

        Public Property Type() As Short
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.TypeColumn),Short)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.TypeColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.UserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DateColumn) = value
            End Set
        End Property

        Public Property SeriallID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.SeriallIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.SeriallIDColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property PersonAddress() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonAddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonAddressColumn) = value
            End Set
        End Property

        Public Property PersonFinancialCode() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonFinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonFinancialCodeColumn) = value
            End Set
        End Property

        Public Property PersonTel() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonTelColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonTelColumn) = value
            End Set
        End Property

        Public Property PersonFax() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonFaxColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonFaxColumn) = value
            End Set
        End Property

        Public Property PersonEmail() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonEmailColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonEmailColumn) = value
            End Set
        End Property

        Public Property PersonWeb() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PersonWebColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PersonWebColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DescriptionColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontColumn) = value
            End Set
        End Property

        Public Property DiscontIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontIsPercentColumn) = value
            End Set
        End Property

        Public Property PayType() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PayTypeColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PayTypeColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.UpdaterColumn) = value
            End Set
        End Property

        Public Property DiscontTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontTotalIDColumn) = value
            End Set
        End Property

        Public Property DiscontControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontControlIDColumn) = value
            End Set
        End Property

        Public Property DiscontDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontDetailID1Column) = value
            End Set
        End Property

        Public Property DiscontDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DiscontDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DiscontDetailID2Column) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.WareOutIDColumn) = value
            End Set
        End Property

        Public Property FromWarehouse() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.FromWarehouseColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.FromWarehouseColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezColumn) = value
            End Set
        End Property

        Public Property AvarezIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezIsPercentColumn) = value
            End Set
        End Property

        Public Property AvarezTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezTotalIDColumn) = value
            End Set
        End Property

        Public Property AvarezControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezControlIDColumn) = value
            End Set
        End Property

        Public Property AvarezDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezDetailID1Column) = value
            End Set
        End Property

        Public Property AvarezDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.AvarezDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.AvarezDetailID2Column) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlColumn) = value
            End Set
        End Property

        Public Property HamlIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlIsPercentColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property PayTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PayTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PayTimeColumn) = value
            End Set
        End Property

        Public Property Paid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.PaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.PaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.IsPermanentColumn) = value
            End Set
        End Property

        Public Property DaysEnd() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactorDaysEnd.DaysEndColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactorDaysEnd.DaysEndColumn) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccFactorDaysEnd.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFromWarehouseNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.FromWarehouseColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.AvarezColumn)
        End Function

        Public Function IsAvarezIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.AvarezIsPercentColumn)
        End Function

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.HamlColumn)
        End Function

        Public Function IsHamlIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.HamlIsPercentColumn)
        End Function

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.HamlTotalIDColumn)
        End Function

        Public Function IsPayTimeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDaysEnd.PayTimeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccFactorDaysEndRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccFactorDaysEndRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccFactorDaysEndRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccFactorDaysEndRow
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
    
    Partial Public Class AccSellFactorLastBuyerDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorLastBuyerDateRow)
        
        Public Event AccSellFactorLastBuyerDateRowDeleted As AccSellFactorLastBuyerDateRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorLastBuyerDateRow(ByVal row As AccSellFactorLastBuyerDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorLastBuyerDateRow(ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal LastOrderDate As Date, ByVal Tedad As Integer, ByVal Name As String, ByVal Selected As Boolean, ByVal PerDate As String) As AccSellFactorLastBuyerDateRow
            Dim rowAccSellFactorLastBuyerDateRow As AccSellFactorLastBuyerDateRow = CType(Me.NewRow,AccSellFactorLastBuyerDateRow)
            Dim columnValuesArray() As Object = New Object() {BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, Request, LastOrderDate, Tedad, Name, Selected, PerDate}
            rowAccSellFactorLastBuyerDateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorLastBuyerDateRow)
            Return rowAccSellFactorLastBuyerDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorLastBuyerDateDataTable = CType(MyBase.Clone,AccSellFactorLastBuyerDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorLastBuyerDateDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBuyerTotalID = MyBase.Columns("BuyerTotalID")
            Me.columnBuyerControlID = MyBase.Columns("BuyerControlID")
            Me.columnBuyerDetailID1 = MyBase.Columns("BuyerDetailID1")
            Me.columnBuyerDetailID2 = MyBase.Columns("BuyerDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnLastOrderDate = MyBase.Columns("LastOrderDate")
            Me.columnTedad = MyBase.Columns("Tedad")
            Me.columnName = MyBase.Columns("Name")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnPerDate = MyBase.Columns("PerDate")
        End Sub

        Private Sub InitClass()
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
            Me.columnLastOrderDate = New Global.System.Data.DataColumn("LastOrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastOrderDate)
            Me.columnTedad = New Global.System.Data.DataColumn("Tedad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTedad)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnPerDate = New Global.System.Data.DataColumn("PerDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerDate)
        End Sub

        Public Function NewAccSellFactorLastBuyerDateRow() As AccSellFactorLastBuyerDateRow
            Return CType(Me.NewRow,AccSellFactorLastBuyerDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorLastBuyerDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorLastBuyerDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorLastBuyerDateRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorLastBuyerDateRowChanged(Me, New AccSellFactorLastBuyerDateRowChangeEvent(CType(e.Row,AccSellFactorLastBuyerDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorLastBuyerDateRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorLastBuyerDateRowChanging(Me, New AccSellFactorLastBuyerDateRowChangeEvent(CType(e.Row,AccSellFactorLastBuyerDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorLastBuyerDateRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorLastBuyerDateRowDeleted(Me, New AccSellFactorLastBuyerDateRowChangeEvent(CType(e.Row,AccSellFactorLastBuyerDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorLastBuyerDateRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorLastBuyerDateRowDeleting(Me, New AccSellFactorLastBuyerDateRowChangeEvent(CType(e.Row,AccSellFactorLastBuyerDateRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorLastBuyerDateRow(ByVal row As AccSellFactorLastBuyerDateRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "AccSellFactorLastBuyerDateDataTable"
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
    Partial Public Class AccSellFactorLastBuyerDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorLastBuyerDate As AccSellFactorLastBuyerDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorLastBuyerDate = CType(Me.Table,AccSellFactorLastBuyerDateDataTable)
        End Sub

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.RequestColumn) = value
            End Set
        End Property

        Public Property LastOrderDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.LastOrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.LastOrderDateColumn) = value
            End Set
        End Property

        Public Property Tedad() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.TedadColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.TedadColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.NameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.NameColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.SelectedColumn) = value
            End Set
        End Property

        Public Property PerDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorLastBuyerDate.PerDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorLastBuyerDate.PerDateColumn) = value
            End Set
        End Property

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorLastBuyerDate.RequestColumn)
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorLastBuyerDate.NameColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorLastBuyerDate.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorLastBuyerDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorLastBuyerDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorLastBuyerDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorLastBuyerDateRow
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
    Partial Public Class ViwAccPersonInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccPersonInfoRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccPersonInfo"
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

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property Tel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel1
            End Get
        End Property

        Public ReadOnly Property Tel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel2
            End Get
        End Property

        Public ReadOnly Property MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobile
            End Get
        End Property

        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property AccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCode
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
            End Get
        End Property

        Public ReadOnly Property MaxCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxCredit
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property WebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeb
            End Get
        End Property

        Public ReadOnly Property MelliIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliID
            End Get
        End Property

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property InIranColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInIran
            End Get
        End Property

        Public ReadOnly Property RealOrCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealOrCompany
            End Get
        End Property

        Public ReadOnly Property CompanyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyType
            End Get
        End Property

        Public ReadOnly Property GroupTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupType
            End Get
        End Property

        Public ReadOnly Property OtherGroupTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherGroupType
            End Get
        End Property

        Public ReadOnly Property VizitorTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorTotalID
            End Get
        End Property

        Public ReadOnly Property VizitorControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorControlID
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID1
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID2
            End Get
        End Property

        Public ReadOnly Property CodePostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodePosti
            End Get
        End Property

        Public ReadOnly Property CodeSabtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeSabt
            End Get
        End Property

        Public ReadOnly Property VizitorPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorPercent
            End Get
        End Property

        Public ReadOnly Property DiscontPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontPercent
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccPersonInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccPersonInfo As ViwAccPersonInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccPersonInfo = CType(Me.Table,ViwAccPersonInfoDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.IDColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.AddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.AddressColumn) = value
            End Set
        End Property

        Public Property Tel1() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.Tel1Column),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.Tel1Column) = value
            End Set
        End Property

        Public Property Tel2() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.Tel2Column),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.Tel2Column) = value
            End Set
        End Property

        Public Property Mobile() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.MobileColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.MobileColumn) = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.FaxColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.FaxColumn) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.EmailColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.EmailColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.DescriptionColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.TitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.TitleColumn) = value
            End Set
        End Property

        Public Property AccCode() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.AccCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.AccCodeColumn) = value
            End Set
        End Property

        Public Property Type() As Byte
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.TypeColumn),Byte)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.TypeColumn) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.AccIDColumn) = value
            End Set
        End Property

        Public Property MaxCredit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.MaxCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.MaxCreditColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.UpdaterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Web() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.WebColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.WebColumn) = value
            End Set
        End Property

        Public Property MelliID() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.MelliIDColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.MelliIDColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.NameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.NameColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CodeColumn) = value
            End Set
        End Property

        Public Property Country() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CountryColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CountryColumn) = value
            End Set
        End Property

        Public Property City() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CityColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CityColumn) = value
            End Set
        End Property

        Public Property InIran() As Boolean
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.InIranColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.InIranColumn) = value
            End Set
        End Property

        Public Property RealOrCompany() As Boolean
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.RealOrCompanyColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.RealOrCompanyColumn) = value
            End Set
        End Property

        Public Property CompanyType() As Integer
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CompanyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CompanyTypeColumn) = value
            End Set
        End Property

        Public Property GroupType() As Integer
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.GroupTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.GroupTypeColumn) = value
            End Set
        End Property

        Public Property OtherGroupType() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.OtherGroupTypeColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.OtherGroupTypeColumn) = value
            End Set
        End Property

        Public Property VizitorTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.VizitorTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.VizitorTotalIDColumn) = value
            End Set
        End Property

        Public Property VizitorControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.VizitorControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.VizitorControlIDColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.VizitorDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.VizitorDetailID1Column) = value
            End Set
        End Property

        Public Property VizitorDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.VizitorDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.VizitorDetailID2Column) = value
            End Set
        End Property

        Public Property CodePosti() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CodePostiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CodePostiColumn) = value
            End Set
        End Property

        Public Property CodeSabt() As String
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.CodeSabtColumn),String)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.CodeSabtColumn) = value
            End Set
        End Property

        Public Property VizitorPercent() As Double
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.VizitorPercentColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.VizitorPercentColumn) = value
            End Set
        End Property

        Public Property DiscontPercent() As Double
            Get
                Return CType(Me(Me.tableViwAccPersonInfo.DiscontPercentColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccPersonInfo.DiscontPercentColumn) = value
            End Set
        End Property

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.AddressColumn)
        End Function

        Public Function IsTel1Null() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.Tel1Column)
        End Function

        Public Function IsTel2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.Tel2Column)
        End Function

        Public Function IsMobileNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.MobileColumn)
        End Function

        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.FaxColumn)
        End Function

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.EmailColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccPersonInfo.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.FinancialCodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.TitleColumn)
        End Function

        Public Function IsAccCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.AccCodeColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.TypeColumn)
        End Function

        Public Function IsMaxCreditNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.MaxCreditColumn)
        End Function

        Public Sub SetMaxCreditNull()
            Me(Me.tableViwAccPersonInfo.MaxCreditColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.UpdaterColumn)
        End Function

        Public Function IsWebNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.WebColumn)
        End Function

        Public Function IsMelliIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.MelliIDColumn)
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.NameColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.CodeColumn)
        End Function

        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.CountryColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.CityColumn)
        End Function

        Public Function IsOtherGroupTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.OtherGroupTypeColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableViwAccPersonInfo.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableViwAccPersonInfo.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableViwAccPersonInfo.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableViwAccPersonInfo.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCodePostiNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.CodePostiColumn)
        End Function

        Public Function IsCodeSabtNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.CodeSabtColumn)
        End Function

        Public Function IsVizitorPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.VizitorPercentColumn)
        End Function

        Public Function IsDiscontPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccPersonInfo.DiscontPercentColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccPersonInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccPersonInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccPersonInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccPersonInfoRow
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
    
    Partial Public Class AccDocsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocsRow)
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property DocDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDate
            End Get
        End Property

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property DocTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocType
            End Get
        End Property

        Public ReadOnly Property Code1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode1
            End Get
        End Property

        Public ReadOnly Property Code2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode2
            End Get
        End Property

        Public ReadOnly Property gCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngCode
            End Get
        End Property

        Public ReadOnly Property gTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngTitle
            End Get
        End Property

        Public ReadOnly Property tCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCode
            End Get
        End Property

        Public ReadOnly Property tTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTitle
            End Get
        End Property

        Public ReadOnly Property cCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncCode
            End Get
        End Property

        Public ReadOnly Property cTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncTitle
            End Get
        End Property

        Public ReadOnly Property d1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnd1Code
            End Get
        End Property

        Public ReadOnly Property d1TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnd1Title
            End Get
        End Property

        Public ReadOnly Property d2CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnd2Code
            End Get
        End Property

        Public ReadOnly Property d2TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnd2Title
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property RemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRem
            End Get
        End Property

        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        Public ReadOnly Property RelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationID
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnccCode
            End Get
        End Property

        Public ReadOnly Property ccTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnccTitle
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property prCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprCode
            End Get
        End Property

        Public ReadOnly Property prTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprTitle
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

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocsRow
            Get
                Return CType(Me.Rows(index),AccDocsRow)
            End Get
        End Property

        Public Event AccDocsRowChanging As AccDocsRowChangeEventHandler

        Public Event AccDocsRowChanged As AccDocsRowChangeEventHandler

        Public Event AccDocsRowDeleting As AccDocsRowChangeEventHandler

        Public Event AccDocsRowDeleted As AccDocsRowChangeEventHandler

        Public Overloads Sub AddAccDocsRow(ByVal row As AccDocsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocsRow(ByVal DocDate As Date, ByVal DocDatePer As String, ByVal Number As Long, ByVal UserNumber As Long, ByVal DocType As String, ByVal Code1 As String, ByVal Code2 As String, ByVal gCode As String, ByVal gTitle As String, ByVal tCode As String, ByVal tTitle As String, ByVal cCode As String, ByVal cTitle As String, ByVal d1Code As String, ByVal d1Title As String, ByVal d2Code As String, ByVal d2Title As String, ByVal Description As String, ByVal Debit As Decimal, ByVal Credit As Decimal, ByVal _Rem As Decimal, ByVal ItemID As Long, ByVal RelationID As Integer, ByVal CostCenter As Long, ByVal ccCode As String, ByVal ccTitle As String, ByVal Project As Long, ByVal prCode As String, ByVal prTitle As String, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal Selected As Boolean, ByVal ShowOrder As Integer) As AccDocsRow
            Dim rowAccDocsRow As AccDocsRow = CType(Me.NewRow,AccDocsRow)
            Dim columnValuesArray() As Object = New Object() {DocDate, DocDatePer, Number, UserNumber, Nothing, DocType, Code1, Code2, gCode, gTitle, tCode, tTitle, cCode, cTitle, d1Code, d1Title, d2Code, d2Title, Description, Debit, Credit, _Rem, ItemID, RelationID, CostCenter, ccCode, ccTitle, Project, prCode, prTitle, ForeColor, BackColor, Selected, ShowOrder}
            rowAccDocsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocsRow)
            Return rowAccDocsRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocsDataTable = CType(MyBase.Clone,AccDocsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnID = MyBase.Columns("ID")
            Me.columnDocType = MyBase.Columns("DocType")
            Me.columnCode1 = MyBase.Columns("Code1")
            Me.columnCode2 = MyBase.Columns("Code2")
            Me.columngCode = MyBase.Columns("gCode")
            Me.columngTitle = MyBase.Columns("gTitle")
            Me.columntCode = MyBase.Columns("tCode")
            Me.columntTitle = MyBase.Columns("tTitle")
            Me.columncCode = MyBase.Columns("cCode")
            Me.columncTitle = MyBase.Columns("cTitle")
            Me.columnd1Code = MyBase.Columns("d1Code")
            Me.columnd1Title = MyBase.Columns("d1Title")
            Me.columnd2Code = MyBase.Columns("d2Code")
            Me.columnd2Title = MyBase.Columns("d2Title")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnRem = MyBase.Columns("Rem")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnRelationID = MyBase.Columns("RelationID")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnccCode = MyBase.Columns("ccCode")
            Me.columnccTitle = MyBase.Columns("ccTitle")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnprCode = MyBase.Columns("prCode")
            Me.columnprTitle = MyBase.Columns("prTitle")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
        End Sub

        Private Sub InitClass()
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDocType = New Global.System.Data.DataColumn("DocType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocType)
            Me.columnCode1 = New Global.System.Data.DataColumn("Code1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode1)
            Me.columnCode2 = New Global.System.Data.DataColumn("Code2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode2)
            Me.columngCode = New Global.System.Data.DataColumn("gCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngCode)
            Me.columngTitle = New Global.System.Data.DataColumn("gTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngTitle)
            Me.columntCode = New Global.System.Data.DataColumn("tCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCode)
            Me.columntTitle = New Global.System.Data.DataColumn("tTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTitle)
            Me.columncCode = New Global.System.Data.DataColumn("cCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncCode)
            Me.columncTitle = New Global.System.Data.DataColumn("cTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncTitle)
            Me.columnd1Code = New Global.System.Data.DataColumn("d1Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd1Code)
            Me.columnd1Title = New Global.System.Data.DataColumn("d1Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd1Title)
            Me.columnd2Code = New Global.System.Data.DataColumn("d2Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd2Code)
            Me.columnd2Title = New Global.System.Data.DataColumn("d2Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd2Title)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnRem = New Global.System.Data.DataColumn("Rem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRem)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnRelationID = New Global.System.Data.DataColumn("RelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationID)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnccCode = New Global.System.Data.DataColumn("ccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnccCode)
            Me.columnccTitle = New Global.System.Data.DataColumn("ccTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnccTitle)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnprCode = New Global.System.Data.DataColumn("prCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprCode)
            Me.columnprTitle = New Global.System.Data.DataColumn("prTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprTitle)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnShowOrder = New Global.System.Data.DataColumn("ShowOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowOrder)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccDocsRow() As AccDocsRow
            Return CType(Me.NewRow,AccDocsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocsRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocsRowChanged(Me, New AccDocsRowChangeEvent(CType(e.Row,AccDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocsRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocsRowChanging(Me, New AccDocsRowChangeEvent(CType(e.Row,AccDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocsRowDeleted(Me, New AccDocsRowChangeEvent(CType(e.Row,AccDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocsRowDeleting(Me, New AccDocsRowChangeEvent(CType(e.Row,AccDocsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocsRow(ByVal row As AccDocsRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "AccDocsDataTable"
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
    Partial Public Class AccDocsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocs As AccDocsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocs = CType(Me.Table,AccDocsDataTable)
        End Sub

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocs.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocs.DocDateColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocs.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.DocDatePerColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocs.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocs.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.UserNumberColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocs.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.IDColumn) = value
            End Set
        End Property

        Public Property DocType() As String
            Get
                Return CType(Me(Me.tableAccDocs.DocTypeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.DocTypeColumn) = value
            End Set
        End Property

        Public Property Code1() As String
            Get
                Return CType(Me(Me.tableAccDocs.Code1Column),String)
            End Get
            Set
                Me(Me.tableAccDocs.Code1Column) = value
            End Set
        End Property

        Public Property Code2() As String
            Get
                Return CType(Me(Me.tableAccDocs.Code2Column),String)
            End Get
            Set
                Me(Me.tableAccDocs.Code2Column) = value
            End Set
        End Property

        Public Property gCode() As String
            Get
                Return CType(Me(Me.tableAccDocs.gCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.gCodeColumn) = value
            End Set
        End Property

        Public Property gTitle() As String
            Get
                Return CType(Me(Me.tableAccDocs.gTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.gTitleColumn) = value
            End Set
        End Property

        Public Property tCode() As String
            Get
                Return CType(Me(Me.tableAccDocs.tCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.tCodeColumn) = value
            End Set
        End Property

        Public Property tTitle() As String
            Get
                Return CType(Me(Me.tableAccDocs.tTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.tTitleColumn) = value
            End Set
        End Property

        Public Property cCode() As String
            Get
                Return CType(Me(Me.tableAccDocs.cCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.cCodeColumn) = value
            End Set
        End Property

        Public Property cTitle() As String
            Get
                Return CType(Me(Me.tableAccDocs.cTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.cTitleColumn) = value
            End Set
        End Property

        Public Property d1Code() As String
            Get
                Return CType(Me(Me.tableAccDocs.d1CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.d1CodeColumn) = value
            End Set
        End Property

        Public Property d1Title() As String
            Get
                Return CType(Me(Me.tableAccDocs.d1TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.d1TitleColumn) = value
            End Set
        End Property

        Public Property d2Code() As String
            Get
                Return CType(Me(Me.tableAccDocs.d2CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.d2CodeColumn) = value
            End Set
        End Property

        Public Property d2Title() As String
            Get
                Return CType(Me(Me.tableAccDocs.d2TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.d2TitleColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocs.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.DescriptionColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocs.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocs.DebitColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocs.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocs.CreditColumn) = value
            End Set
        End Property

        Public Property [Rem]() As Decimal
            Get
                Return CType(Me(Me.tableAccDocs.RemColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocs.RemColumn) = value
            End Set
        End Property

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableAccDocs.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.ItemIDColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableAccDocs.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocs.RelationIDColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccDocs.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.CostCenterColumn) = value
            End Set
        End Property

        Public Property ccCode() As String
            Get
                Return CType(Me(Me.tableAccDocs.ccCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.ccCodeColumn) = value
            End Set
        End Property

        Public Property ccTitle() As String
            Get
                Return CType(Me(Me.tableAccDocs.ccTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.ccTitleColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccDocs.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocs.ProjectColumn) = value
            End Set
        End Property

        Public Property prCode() As String
            Get
                Return CType(Me(Me.tableAccDocs.prCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.prCodeColumn) = value
            End Set
        End Property

        Public Property prTitle() As String
            Get
                Return CType(Me(Me.tableAccDocs.prTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocs.prTitleColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccDocs.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocs.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccDocs.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocs.BackColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccDocs.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocs.SelectedColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocs.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocs.ShowOrderColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocs.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocs.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocs.DebitColumn)
        End Function

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocs.RelationIDColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableAccDocs.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccDocs.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccDocs.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocs.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocsRow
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
    Partial Public Class ViwSellAndBuyForm1DocumentDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellAndBuyForm1DocumentRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Private columnPrice As Global.System.Data.DataColumn

        Private columnTimeType As Global.System.Data.DataColumn

        Private columnTime As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnIsAdvanced As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnFactorNo As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnDocTotalID As Global.System.Data.DataColumn

        Private columnDocControlID As Global.System.Data.DataColumn

        Private columnDocDetailID1 As Global.System.Data.DataColumn

        Private columnDocDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDocDescription As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnUnit2 As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnUnitName2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwSellAndBuyForm1Document"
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

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property

        Public ReadOnly Property TimeTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeType
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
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

        Public ReadOnly Property IsAdvancedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsAdvanced
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property FactorNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNo
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property DocTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocTotalID
            End Get
        End Property

        Public ReadOnly Property DocControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocControlID
            End Get
        End Property

        Public ReadOnly Property DocDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDetailID1
            End Get
        End Property

        Public ReadOnly Property DocDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDetailID2
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property DocDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDescription
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property DocDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDate
            End Get
        End Property

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property UnitName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName2
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwSellAndBuyForm1DocumentRow
            Get
                Return CType(Me.Rows(index),ViwSellAndBuyForm1DocumentRow)
            End Get
        End Property

        Public Event ViwSellAndBuyForm1DocumentRowChanging As ViwSellAndBuyForm1DocumentRowChangeEventHandler

        Public Event ViwSellAndBuyForm1DocumentRowChanged As ViwSellAndBuyForm1DocumentRowChangeEventHandler

        Public Event ViwSellAndBuyForm1DocumentRowDeleting As ViwSellAndBuyForm1DocumentRowChangeEventHandler

        Public Event ViwSellAndBuyForm1DocumentRowDeleted As ViwSellAndBuyForm1DocumentRowChangeEventHandler

        Public Overloads Sub AddViwSellAndBuyForm1DocumentRow(ByVal row As ViwSellAndBuyForm1DocumentRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwSellAndBuyForm1DocumentRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Value As Decimal, ByVal Unit As Long, ByVal Price As Decimal, ByVal TimeType As Integer, ByVal Time As Integer, ByVal TruckNo As String, ByVal Address As String, ByVal Description As String, ByVal IsAdvanced As Boolean, ByVal DocItemID As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal FactorNo As Integer, ByVal DocHeaderID As Long, ByVal DocTotalID As Long, ByVal DocControlID As Long, ByVal DocDetailID1 As Long, ByVal DocDetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal DocDescription As String, ByVal Number As Long, ByVal DocDate As Date, ByVal ShowOrder As Integer, ByVal UnitName As String, ByVal Unit2 As Long, ByVal Value2 As Decimal, ByVal UnitName2 As String) As ViwSellAndBuyForm1DocumentRow
            Dim rowViwSellAndBuyForm1DocumentRow As ViwSellAndBuyForm1DocumentRow = CType(Me.NewRow,ViwSellAndBuyForm1DocumentRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Value, Unit, Price, TimeType, Time, TruckNo, Address, Description, IsAdvanced, DocItemID, UpdateDate, Updater, FactorNo, DocHeaderID, DocTotalID, DocControlID, DocDetailID1, DocDetailID2, Credit, Debit, DocDescription, Number, DocDate, ShowOrder, UnitName, Unit2, Value2, UnitName2}
            rowViwSellAndBuyForm1DocumentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwSellAndBuyForm1DocumentRow)
            Return rowViwSellAndBuyForm1DocumentRow
        End Function

        Public Function FindByID(ByVal ID As Long) As ViwSellAndBuyForm1DocumentRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViwSellAndBuyForm1DocumentRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwSellAndBuyForm1DocumentDataTable = CType(MyBase.Clone,ViwSellAndBuyForm1DocumentDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwSellAndBuyForm1DocumentDataTable()
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwSellAndBuyForm1DocumentRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwSellAndBuyForm1Document As ViwSellAndBuyForm1DocumentDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwSellAndBuyForm1Document = CType(Me.Table,ViwSellAndBuyForm1DocumentDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.IDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DetailID2Column) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.ValueColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.UnitColumn) = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.PriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.PriceColumn) = value
            End Set
        End Property

        Public Property TimeType() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.TimeTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.TimeTypeColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.TimeColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.TruckNoColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.AddressColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.AddressColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DescriptionColumn) = value
            End Set
        End Property

        Public Property IsAdvanced() As Boolean
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.IsAdvancedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.IsAdvancedColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocItemIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.UpdaterColumn) = value
            End Set
        End Property

        Public Property FactorNo() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.FactorNoColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.FactorNoColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property DocTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocTotalIDColumn) = value
            End Set
        End Property

        Public Property DocControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocControlIDColumn) = value
            End Set
        End Property

        Public Property DocDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocDetailID1Column) = value
            End Set
        End Property

        Public Property DocDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocDetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DebitColumn) = value
            End Set
        End Property

        Public Property DocDescription() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocDescriptionColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.NumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.DocDateColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.ShowOrderColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.UnitNameColumn) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.Unit2Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.Value2Column) = value
            End Set
        End Property

        Public Property UnitName2() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1Document.UnitName2Column),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1Document.UnitName2Column) = value
            End Set
        End Property

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1Document.TruckNoColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1Document.AddressColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1Document.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwSellAndBuyForm1Document.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1Document.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwSellAndBuyForm1Document.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1Document.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwSellAndBuyForm1DocumentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwSellAndBuyForm1DocumentRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwSellAndBuyForm1DocumentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwSellAndBuyForm1DocumentRow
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
    
    Partial Public Class ViwAccWarehouseDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseRow)
        
        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property RequestInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn
            End Get
        End Property

        Public ReadOnly Property RequestOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property UnitName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName2
            End Get
        End Property

        Public ReadOnly Property RequestIn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn2
            End Get
        End Property

        Public ReadOnly Property RequestOut2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut2
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property FromFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromForm
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property WarehouseIDToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseIDTo
            End Get
        End Property

        Public ReadOnly Property OtherTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTitle
            End Get
        End Property

        Public ReadOnly Property OtherDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID2
            End Get
        End Property

        Public ReadOnly Property OtherDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID1
            End Get
        End Property

        Public ReadOnly Property OtherControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherControlID
            End Get
        End Property

        Public ReadOnly Property OtherTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTotalID
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property UsedDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedDocNumber
            End Get
        End Property

        Public ReadOnly Property ErrorTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorText
            End Get
        End Property

        Public ReadOnly Property RequestRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRem
            End Get
        End Property

        Public ReadOnly Property RequestRem2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestRem2
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property SerialFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialFrom
            End Get
        End Property

        Public ReadOnly Property SerialToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialTo
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RoutobatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobat
            End Get
        End Property

        Public ReadOnly Property OftPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOftPayeh
            End Get
        End Property

        Public ReadOnly Property RoutobatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobatPayeh
            End Get
        End Property

        Public ReadOnly Property RequestPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestPayeh
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property DetailDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailDescription
            End Get
        End Property

        Public ReadOnly Property DetailUserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailUserNumber
            End Get
        End Property

        Public ReadOnly Property OutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutID
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property HamlAndOtherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlAndOther
            End Get
        End Property

        Public ReadOnly Property TakhfifDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocItemID
            End Get
        End Property

        Public ReadOnly Property TakhfifDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocHeaderID
            End Get
        End Property

        Public ReadOnly Property HamlDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocItemID
            End Get
        End Property

        Public ReadOnly Property HamlDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocHeaderID
            End Get
        End Property

        Public ReadOnly Property DetailHamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailHaml
            End Get
        End Property

        Public ReadOnly Property DetailTakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailTakhfif
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property IsInOrOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsInOrOut
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property VRequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRequest
            End Get
        End Property

        Public ReadOnly Property VDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDate
            End Get
        End Property

        Public ReadOnly Property VDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDatePer
            End Get
        End Property

        Public ReadOnly Property VUpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdater
            End Get
        End Property

        Public ReadOnly Property VUpdaternameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdatername
            End Get
        End Property

        Public ReadOnly Property FactorNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNum
            End Get
        End Property

        Public ReadOnly Property SerialNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNum
            End Get
        End Property

        Public ReadOnly Property GDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGDatePer
            End Get
        End Property

        Public ReadOnly Property FormTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormType
            End Get
        End Property

        Public ReadOnly Property FormIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormID
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property PrintDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDesc
            End Get
        End Property

        Public ReadOnly Property NoteDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteDesc
            End Get
        End Property

        Public ReadOnly Property FactorFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorFee
            End Get
        End Property

        Public ReadOnly Property FactorTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorTotal
            End Get
        End Property

        Public ReadOnly Property FactorProfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorProfit
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseRow)
            End Get
        End Property

        Public Overloads Sub AddViwAccWarehouseRow(ByVal row As ViwAccWarehouseRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouse As ViwAccWarehouseDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouse = CType(Me.Table,ViwAccWarehouseDataTable)
        End Sub

        Public Property InOrOut() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.InOrOutColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.InOrOutColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DateColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DatePerColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UpdaterColumn) = value
            End Set
        End Property

        Public Property PersonTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PersonTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PersonTitleColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.IDColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.TotalPriceColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccWarehouse.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.SelectedColumn) = value
            End Set
        End Property

        Public Property RequestIn() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestInColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestInColumn) = value
            End Set
        End Property

        Public Property RequestOut() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestOutColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.ForeColorColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.Value2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.Unit2Column) = value
            End Set
        End Property

        Public Property UnitName2() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UnitName2Column),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UnitName2Column) = value
            End Set
        End Property

        Public Property RequestIn2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestIn2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestIn2Column) = value
            End Set
        End Property

        Public Property RequestOut2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestOut2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestOut2Column) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.StatusColumn) = value
            End Set
        End Property

        Public Property FromForm() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FromFormColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FromFormColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FactorIDColumn) = value
            End Set
        End Property

        Public Property WarehouseIDTo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.WarehouseIDToColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.WarehouseIDToColumn) = value
            End Set
        End Property

        Public Property OtherTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OtherTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OtherTitleColumn) = value
            End Set
        End Property

        Public Property OtherDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OtherDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OtherDetailID2Column) = value
            End Set
        End Property

        Public Property OtherDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OtherDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OtherDetailID1Column) = value
            End Set
        End Property

        Public Property OtherControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OtherControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OtherControlIDColumn) = value
            End Set
        End Property

        Public Property OtherTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OtherTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OtherTotalIDColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DocNumberColumn) = value
            End Set
        End Property

        Public Property UsedDocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.UsedDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.UsedDocNumberColumn) = value
            End Set
        End Property

        Public Property ErrorText() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.ErrorTextColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.ErrorTextColumn) = value
            End Set
        End Property

        Public Property RequestRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestRemColumn) = value
            End Set
        End Property

        Public Property RequestRem2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestRem2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestRem2Column) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.CodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.CodeColumn) = value
            End Set
        End Property

        Public Property SerialFrom() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.SerialFromColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.SerialFromColumn) = value
            End Set
        End Property

        Public Property SerialTo() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.SerialToColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.SerialToColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OftColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OftColumn) = value
            End Set
        End Property

        Public Property Routobat() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RoutobatColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RoutobatColumn) = value
            End Set
        End Property

        Public Property OftPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OftPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OftPayehColumn) = value
            End Set
        End Property

        Public Property RoutobatPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RoutobatPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RoutobatPayehColumn) = value
            End Set
        End Property

        Public Property RequestPayeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.RequestPayehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.RequestPayehColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.TimeColumn) = value
            End Set
        End Property

        Public Property DetailDescription() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DetailDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DetailDescriptionColumn) = value
            End Set
        End Property

        Public Property DetailUserNumber() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DetailUserNumberColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DetailUserNumberColumn) = value
            End Set
        End Property

        Public Property OutID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.OutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.OutIDColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.TakhfifColumn) = value
            End Set
        End Property

        Public Property HamlAndOther() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.HamlAndOtherColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.HamlAndOtherColumn) = value
            End Set
        End Property

        Public Property TakhfifDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.TakhfifDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.TakhfifDocItemIDColumn) = value
            End Set
        End Property

        Public Property TakhfifDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.TakhfifDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.TakhfifDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property HamlDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.HamlDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.HamlDocItemIDColumn) = value
            End Set
        End Property

        Public Property HamlDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.HamlDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.HamlDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property DetailHaml() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DetailHamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DetailHamlColumn) = value
            End Set
        End Property

        Public Property DetailTakhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.DetailTakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.DetailTakhfifColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.WarehouseNameColumn) = value
            End Set
        End Property

        Public Property IsInOrOut() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.IsInOrOutColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.IsInOrOutColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.ProjectColumn) = value
            End Set
        End Property

        Public Property VRequest() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.VRequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.VRequestColumn) = value
            End Set
        End Property

        Public Property VDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouse.VDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.VDateColumn) = value
            End Set
        End Property

        Public Property VDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.VDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.VDatePerColumn) = value
            End Set
        End Property

        Public Property VUpdater() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.VUpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.VUpdaterColumn) = value
            End Set
        End Property

        Public Property VUpdatername() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.VUpdaternameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.VUpdaternameColumn) = value
            End Set
        End Property

        Public Property FactorNum() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FactorNumColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FactorNumColumn) = value
            End Set
        End Property

        Public Property SerialNum() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.SerialNumColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.SerialNumColumn) = value
            End Set
        End Property

        Public Property GDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.GDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.GDatePerColumn) = value
            End Set
        End Property

        Public Property FormType() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FormTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FormTypeColumn) = value
            End Set
        End Property

        Public Property FormID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FormIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FormIDColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FlagsColumn) = value
            End Set
        End Property

        Public Property PrintDesc() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.PrintDescColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.PrintDescColumn) = value
            End Set
        End Property

        Public Property NoteDesc() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouse.NoteDescColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.NoteDescColumn) = value
            End Set
        End Property

        Public Property FactorFee() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FactorFeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FactorFeeColumn) = value
            End Set
        End Property

        Public Property FactorTotal() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FactorTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FactorTotalColumn) = value
            End Set
        End Property

        Public Property FactorProfit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouse.FactorProfitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouse.FactorProfitColumn) = value
            End Set
        End Property

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.WarehouseNoColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccWarehouse.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.UpdaterColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.TotalPriceColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.RequestUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.UnitNameColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.OrderTotalIDColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwAccWarehouse.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableViwAccWarehouse.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccWarehouse.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViwAccWarehouse.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.Value2Column)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.StatusColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.FactorIDColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.DocNumberColumn)
        End Function

        Public Function IsErrorTextNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.ErrorTextColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.CodeColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.OftColumn)
        End Function

        Public Function IsVUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.VUpdaterColumn)
        End Function

        Public Function IsFactorNumNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.FactorNumColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouse.FlagsColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseRow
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
    
    Partial Public Class ViwAccWarehouseSum2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseSum2Row)
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property RequestInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn
            End Get
        End Property

        Public ReadOnly Property RequestOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseSum2Row
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseSum2Row)
            End Get
        End Property

        Public Overloads Sub AddViwAccWarehouseSum2Row(ByVal row As ViwAccWarehouseSum2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccWarehouseSum2Row(ByVal WarehouseNo As Long, ByVal OrderTitle As String, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Selected As Boolean, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer) As ViwAccWarehouseSum2Row
            Dim rowViwAccWarehouseSum2Row As ViwAccWarehouseSum2Row = CType(Me.NewRow,ViwAccWarehouseSum2Row)
            Dim columnValuesArray() As Object = New Object() {WarehouseNo, OrderTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Selected, RequestIn, RequestOut, BackColor, ForeColor}
            rowViwAccWarehouseSum2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseSum2Row)
            Return rowViwAccWarehouseSum2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseSum2DataTable = CType(MyBase.Clone,ViwAccWarehouseSum2DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseSum2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnRequestIn = MyBase.Columns("RequestIn")
            Me.columnRequestOut = MyBase.Columns("RequestOut")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
        End Sub

        Private Sub InitClass()
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnRequestIn = New Global.System.Data.DataColumn("RequestIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestIn)
            Me.columnRequestOut = New Global.System.Data.DataColumn("RequestOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOut)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
        End Sub

        Public Function NewViwAccWarehouseSum2Row() As ViwAccWarehouseSum2Row
            Return CType(Me.NewRow,ViwAccWarehouseSum2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseSum2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseSum2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccWarehouseSum2RowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSum2RowChanged(Me, New ViwAccWarehouseSum2RowChangeEvent(CType(e.Row,ViwAccWarehouseSum2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccWarehouseSum2RowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSum2RowChanging(Me, New ViwAccWarehouseSum2RowChangeEvent(CType(e.Row,ViwAccWarehouseSum2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccWarehouseSum2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSum2RowDeleted(Me, New ViwAccWarehouseSum2RowChangeEvent(CType(e.Row,ViwAccWarehouseSum2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccWarehouseSum2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSum2RowDeleting(Me, New ViwAccWarehouseSum2RowChangeEvent(CType(e.Row,ViwAccWarehouseSum2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccWarehouseSum2Row(ByVal row As ViwAccWarehouseSum2Row)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "ViwAccWarehouseSum2DataTable"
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
    Partial Public Class ViwAccWarehouseSum2Row
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseSum2 As ViwAccWarehouseSum2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseSum2 = CType(Me.Table,ViwAccWarehouseSum2DataTable)
        End Sub

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.SelectedColumn) = value
            End Set
        End Property

        Public Property RequestIn() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.RequestInColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.RequestInColumn) = value
            End Set
        End Property

        Public Property RequestOut() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.RequestOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.RequestOutColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseSum2.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseSum2.ForeColorColumn) = value
            End Set
        End Property

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseSum2.WarehouseNoColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseSum2.OrderTotalIDColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseSum2.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseSum2.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwAccWarehouseSum2.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableViwAccWarehouseSum2.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseSum2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseSum2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseSum2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseSum2Row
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
    Partial Public Class AccSellFactorAddressDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorAddressRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorAddress"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorAddressRow
            Get
                Return CType(Me.Rows(index),AccSellFactorAddressRow)
            End Get
        End Property

        Public Event AccSellFactorAddressRowChanging As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowChanged As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowDeleting As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowDeleted As AccSellFactorAddressRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorAddressRow(ByVal row As AccSellFactorAddressRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorAddressRow() As AccSellFactorAddressRow
            Dim rowAccSellFactorAddressRow As AccSellFactorAddressRow = CType(Me.NewRow,AccSellFactorAddressRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccSellFactorAddressRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorAddressRow)
            Return rowAccSellFactorAddressRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorAddressDataTable = CType(MyBase.Clone,AccSellFactorAddressDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorAddressDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccSellFactorAddressRow() As AccSellFactorAddressRow
            Return CType(Me.NewRow,AccSellFactorAddressRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorAddressRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorAddressRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorAddressRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowChanged(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorAddressRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowChanging(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorAddressRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowDeleted(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorAddressRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowDeleting(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorAddressRow(ByVal row As AccSellFactorAddressRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorAddressRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorAddress As AccSellFactorAddressDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorAddress = CType(Me.Table,AccSellFactorAddressDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorAddressRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorAddressRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorAddressRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorAddressRow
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
    Partial Public Class AccSellFactorSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorSummaryRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorSummary"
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

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property TrucksWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeight
            End Get
        End Property

        Public ReadOnly Property DiffrenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffrence
            End Get
        End Property

        Public ReadOnly Property TotalBuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBuyPrice
            End Get
        End Property

        Public ReadOnly Property TotalSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSellPrice
            End Get
        End Property

        Public ReadOnly Property DiffBuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffBuyPrice
            End Get
        End Property

        Public ReadOnly Property DiffSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffSellPrice
            End Get
        End Property

        Public ReadOnly Property TrucksBuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksBuyPrice
            End Get
        End Property

        Public ReadOnly Property TrucksSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksSellPrice
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property BuyTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTypeName
            End Get
        End Property

        Public ReadOnly Property SellTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTypeName
            End Get
        End Property

        Public ReadOnly Property RequestTrucksUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestTrucksUnit
            End Get
        End Property

        Public ReadOnly Property BenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBenefit
            End Get
        End Property

        Public ReadOnly Property BenefitPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBenefitPercent
            End Get
        End Property

        Public ReadOnly Property SellTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTime
            End Get
        End Property

        Public ReadOnly Property BuyTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTime
            End Get
        End Property

        Public ReadOnly Property WareOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderID
            End Get
        End Property

        Public ReadOnly Property WareOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderNum
            End Get
        End Property

        Public ReadOnly Property WareOrderDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderDesc
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorSummaryRow
            Get
                Return CType(Me.Rows(index),AccSellFactorSummaryRow)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorSummary As AccSellFactorSummaryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorSummary = CType(Me.Table,AccSellFactorSummaryDataTable)
        End Sub

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.NumberColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.DetailID2Column) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TitleColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.RequestColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BuyPriceColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.SelectedColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.ForeColorColumn) = value
            End Set
        End Property

        Public Property TrucksWeight() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TrucksWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TrucksWeightColumn) = value
            End Set
        End Property

        Public Property Diffrence() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.DiffrenceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.DiffrenceColumn) = value
            End Set
        End Property

        Public Property TotalBuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TotalBuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TotalBuyPriceColumn) = value
            End Set
        End Property

        Public Property TotalSellPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TotalSellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TotalSellPriceColumn) = value
            End Set
        End Property

        Public Property DiffBuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.DiffBuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.DiffBuyPriceColumn) = value
            End Set
        End Property

        Public Property DiffSellPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.DiffSellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.DiffSellPriceColumn) = value
            End Set
        End Property

        Public Property TrucksBuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TrucksBuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TrucksBuyPriceColumn) = value
            End Set
        End Property

        Public Property TrucksSellPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.TrucksSellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.TrucksSellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Short
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BuyTypeColumn),Short)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BuyTypeColumn) = value
            End Set
        End Property

        Public Property SellType() As Short
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.SellTypeColumn),Short)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.SellTypeColumn) = value
            End Set
        End Property

        Public Property BuyTypeName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BuyTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BuyTypeNameColumn) = value
            End Set
        End Property

        Public Property SellTypeName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.SellTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.SellTypeNameColumn) = value
            End Set
        End Property

        Public Property RequestTrucksUnit() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.RequestTrucksUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.RequestTrucksUnitColumn) = value
            End Set
        End Property

        Public Property Benefit() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BenefitColumn) = value
            End Set
        End Property

        Public Property BenefitPercent() As Double
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BenefitPercentColumn),Double)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BenefitPercentColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.SellTimeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.BuyTimeColumn) = value
            End Set
        End Property

        Public Property WareOrderID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.WareOrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.WareOrderIDColumn) = value
            End Set
        End Property

        Public Property WareOrderNum() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.WareOrderNumColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.WareOrderNumColumn) = value
            End Set
        End Property

        Public Property WareOrderDesc() As String
            Get
                Return CType(Me(Me.tableAccSellFactorSummary.WareOrderDescColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorSummary.WareOrderDescColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccSellFactorSummary.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccSellFactorSummary.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccSellFactorSummary.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccSellFactorSummary.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.TitleColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.RequestColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccSellFactorSummary.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccSellFactorSummary.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTrucksWeightNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.TrucksWeightColumn)
        End Function

        Public Function IsRequestTrucksUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorSummary.RequestTrucksUnitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorSummaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorSummaryRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorSummaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorSummaryRow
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
    Partial Public Class ViwSellFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellFactorDetailRow)
        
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

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnTrucksWeigh As Global.System.Data.DataColumn

        Private columnTrucksDocItemRelationID As Global.System.Data.DataColumn

        Private columnTrucksID As Global.System.Data.DataColumn

        Private columnPrintCount As Global.System.Data.DataColumn

        Private columnTrucksDate As Global.System.Data.DataColumn

        Private columnTrucksStatus As Global.System.Data.DataColumn

        Private columnTrucksDocHeaderID As Global.System.Data.DataColumn

        Private columnTrucksPerDate As Global.System.Data.DataColumn

        Private columnRequestTrucksUnit As Global.System.Data.DataColumn

        Private columnSellerName As Global.System.Data.DataColumn

        Private columnBuyerName As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnOrderName As Global.System.Data.DataColumn

        Private columnDiffrence As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnBarName As Global.System.Data.DataColumn

        Private columnTrucksDescription As Global.System.Data.DataColumn

        Private columnReportDate As Global.System.Data.DataColumn

        Private columnTotalBuyPrice As Global.System.Data.DataColumn

        Private columnTotalSellPrice As Global.System.Data.DataColumn

        Private columnBuyerRef As Global.System.Data.DataColumn

        Private columnTruckTel As Global.System.Data.DataColumn

        Private columnPack As Global.System.Data.DataColumn

        Private columnTotalBenefit As Global.System.Data.DataColumn

        Private columnSellTypeStr As Global.System.Data.DataColumn

        Private columnBuyTypeStr As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnBarbari As Global.System.Data.DataColumn

        Private columnCanceler As Global.System.Data.DataColumn

        Private columnPermanentDate As Global.System.Data.DataColumn

        Private columnPermanenter As Global.System.Data.DataColumn

        Private columnSender As Global.System.Data.DataColumn

        Private columnMainWareOutID As Global.System.Data.DataColumn

        Private columnMainWareInID As Global.System.Data.DataColumn

        Private columnPostalCode As Global.System.Data.DataColumn

        Private columnFinancialCode As Global.System.Data.DataColumn

        Private columnMelliCode As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnSellerPaid As Global.System.Data.DataColumn

        Private columnBuyerPaid As Global.System.Data.DataColumn

        Private columnCancelDate As Global.System.Data.DataColumn

        Private columnProfitType As Global.System.Data.DataColumn

        Private columnBuyPrice2 As Global.System.Data.DataColumn

        Private columnSellPrice2 As Global.System.Data.DataColumn

        Private columnWareOrderNum As Global.System.Data.DataColumn

        Private columnWareOrderID As Global.System.Data.DataColumn

        Private columnMojavez As Global.System.Data.DataColumn

        Private columnAppData As Global.System.Data.DataColumn

        Private columnMainFactorID As Global.System.Data.DataColumn

        Private columnTrucksFactorID As Global.System.Data.DataColumn

        Private columnTrucksCanceler As Global.System.Data.DataColumn

        Private columnTrucksCancelDate As Global.System.Data.DataColumn

        Private columnTrucksInserter As Global.System.Data.DataColumn

        Private columnBSK As Global.System.Data.DataColumn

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

        Private columnShipID As Global.System.Data.DataColumn

        Private columnSign1User As Global.System.Data.DataColumn

        Private columnSign1Date As Global.System.Data.DataColumn

        Private columnSign2User As Global.System.Data.DataColumn

        Private columnSign2Date As Global.System.Data.DataColumn

        Private columnIsFalsi As Global.System.Data.DataColumn

        Private columnZir5Darsad As Global.System.Data.DataColumn

        Private columnHaghAmalKari As Global.System.Data.DataColumn

        Private columnType1Code As Global.System.Data.DataColumn

        Private columnCityCode As Global.System.Data.DataColumn

        Private columnKalaTypeID As Global.System.Data.DataColumn

        Private columnDestCode As Global.System.Data.DataColumn

        Private columnAddressOrig As Global.System.Data.DataColumn

        Private columnTrucksWareOutID As Global.System.Data.DataColumn

        Private columnTrucksWareInID As Global.System.Data.DataColumn

        Private columnTruckName As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Private columnFDate As Global.System.Data.DataColumn

        Private columnHamlTotalID As Global.System.Data.DataColumn

        Private columnHamlControlID As Global.System.Data.DataColumn

        Private columnHamlDetailID1 As Global.System.Data.DataColumn

        Private columnHamlDetailID2 As Global.System.Data.DataColumn

        Private columnHamlPrice As Global.System.Data.DataColumn

        Private columnChaperTotalID As Global.System.Data.DataColumn

        Private columnChaperControlID As Global.System.Data.DataColumn

        Private columnChaperDetailID1 As Global.System.Data.DataColumn

        Private columnChaperDetailID2 As Global.System.Data.DataColumn

        Private columnChaperPrice As Global.System.Data.DataColumn

        Private columnTrucksUpdater As Global.System.Data.DataColumn

        Private columnTrucksUpdateDate As Global.System.Data.DataColumn

        Private columnTrucksFlags As Global.System.Data.DataColumn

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

        Private columnBJoft As Global.System.Data.DataColumn

        Private columnBTak As Global.System.Data.DataColumn

        Private columnBBarnamehNashodeh As Global.System.Data.DataColumn

        Private columnBTakhsis As Global.System.Data.DataColumn

        Private columnBarnameSerial As Global.System.Data.DataColumn

        Private columnTaghirMaghsad As Global.System.Data.DataColumn

        Private columnBarnameAvval As Global.System.Data.DataColumn

        Private columnBarnameSerialAvval As Global.System.Data.DataColumn

        Private columnDestinationAvval As Global.System.Data.DataColumn

        Private columnCottageAvval As Global.System.Data.DataColumn

        Private columnNumberAvval As Global.System.Data.DataColumn

        Private columnBKharidId As Global.System.Data.DataColumn

        Private columnBTakhsisId As Global.System.Data.DataColumn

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

        Private columnOrderCode As Global.System.Data.DataColumn

        Private columnOrderTitle As Global.System.Data.DataColumn

        Private columnOrderFullCode As Global.System.Data.DataColumn

        Private columnOrderFullTitle As Global.System.Data.DataColumn

        Private columnBuyerCode As Global.System.Data.DataColumn

        Private columnBuyerTitle As Global.System.Data.DataColumn

        Private columnBuyerFullCode As Global.System.Data.DataColumn

        Private columnBuyerFullTitle As Global.System.Data.DataColumn

        Private columnSellerCode As Global.System.Data.DataColumn

        Private columnSellerTitle As Global.System.Data.DataColumn

        Private columnSellerFullCode As Global.System.Data.DataColumn

        Private columnSellerFullTitle As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnWareOutID As Global.System.Data.DataColumn

        Private columnWareInID As Global.System.Data.DataColumn

        Private columnFactorNumber As Global.System.Data.DataColumn

        Private columnWareInNumber As Global.System.Data.DataColumn

        Private columnWareOutNumber As Global.System.Data.DataColumn

        Private columnAvarezSeller As Global.System.Data.DataColumn

        Private columnAvarezBuyer As Global.System.Data.DataColumn

        Private columnHamlCode As Global.System.Data.DataColumn

        Private columnCompanyCode As Global.System.Data.DataColumn

        Private columnFactorLazem As Global.System.Data.DataColumn

        Private columnMainStatus As Global.System.Data.DataColumn

        Private columnTaghirStatus As Global.System.Data.DataColumn

        Private columnVizTotalID As Global.System.Data.DataColumn

        Private columnVizControlID As Global.System.Data.DataColumn

        Private columnVizDetailID1 As Global.System.Data.DataColumn

        Private columnVizDetailID2 As Global.System.Data.DataColumn

        Private columnVizValue As Global.System.Data.DataColumn

        Private columnShomNameh As Global.System.Data.DataColumn

        Private columnTarikhNameh As Global.System.Data.DataColumn

        Private columnTarikhNamehPer As Global.System.Data.DataColumn

        Private columnFactorLazemNone As Global.System.Data.DataColumn

        Private columnFactorLazemNo As Global.System.Data.DataColumn

        Private columnFactorLazemYes As Global.System.Data.DataColumn

        Private columnTaghirFee As Global.System.Data.DataColumn

        Private columnTaghirVazn As Global.System.Data.DataColumn

        Private columnTrucksDatePer As Global.System.Data.DataColumn

        Private columnSendDatePer As Global.System.Data.DataColumn

        Private columnUpdateDatePer As Global.System.Data.DataColumn

        Private columnReportDatePer As Global.System.Data.DataColumn

        Private columnInsertDatePer As Global.System.Data.DataColumn

        Private columnPermanentDatePer As Global.System.Data.DataColumn

        Private columnCancelDatePer As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "ViwSellFactorDetail"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property BuyerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerTotalID
            End Get
        End Property

        Public ReadOnly Property BuyerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerControlID
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID1
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID2
            End Get
        End Property

        Public ReadOnly Property SellerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerTotalID
            End Get
        End Property

        Public ReadOnly Property SellerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerControlID
            End Get
        End Property

        Public ReadOnly Property SellerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID1
            End Get
        End Property

        Public ReadOnly Property SellerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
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

        Public ReadOnly Property ControlAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlA
            End Get
        End Property

        Public ReadOnly Property ControlBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlB
            End Get
        End Property

        Public ReadOnly Property ControlCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlC
            End Get
        End Property

        Public ReadOnly Property ControlDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlD
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTime
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property DocItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property TrucksWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeight
            End Get
        End Property

        Public ReadOnly Property OrderDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TrucksDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDocItemID
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property TrucksWeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeigh
            End Get
        End Property

        Public ReadOnly Property TrucksDocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property TrucksIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksID
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property TrucksDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDate
            End Get
        End Property

        Public ReadOnly Property TrucksStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksStatus
            End Get
        End Property

        Public ReadOnly Property TrucksDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDocHeaderID
            End Get
        End Property

        Public ReadOnly Property TrucksPerDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksPerDate
            End Get
        End Property

        Public ReadOnly Property RequestTrucksUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestTrucksUnit
            End Get
        End Property

        Public ReadOnly Property SellerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerName
            End Get
        End Property

        Public ReadOnly Property BuyerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerName
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property DiffrenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffrence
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

        Public ReadOnly Property TrucksDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDescription
            End Get
        End Property

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property TotalBuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBuyPrice
            End Get
        End Property

        Public ReadOnly Property TotalSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSellPrice
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property

        Public ReadOnly Property TotalBenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBenefit
            End Get
        End Property

        Public ReadOnly Property SellTypeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTypeStr
            End Get
        End Property

        Public ReadOnly Property BuyTypeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTypeStr
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property PermanentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDate
            End Get
        End Property

        Public ReadOnly Property PermanenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanenter
            End Get
        End Property

        Public ReadOnly Property SenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSender
            End Get
        End Property

        Public ReadOnly Property MainWareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainWareOutID
            End Get
        End Property

        Public ReadOnly Property MainWareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainWareInID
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

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property SellerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerPaid
            End Get
        End Property

        Public ReadOnly Property BuyerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerPaid
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property ProfitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitType
            End Get
        End Property

        Public ReadOnly Property BuyPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice2
            End Get
        End Property

        Public ReadOnly Property SellPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice2
            End Get
        End Property

        Public ReadOnly Property WareOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderNum
            End Get
        End Property

        Public ReadOnly Property WareOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderID
            End Get
        End Property

        Public ReadOnly Property MojavezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMojavez
            End Get
        End Property

        Public ReadOnly Property AppDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppData
            End Get
        End Property

        Public ReadOnly Property MainFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainFactorID
            End Get
        End Property

        Public ReadOnly Property TrucksFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksFactorID
            End Get
        End Property

        Public ReadOnly Property TrucksCancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksCanceler
            End Get
        End Property

        Public ReadOnly Property TrucksCancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksCancelDate
            End Get
        End Property

        Public ReadOnly Property TrucksInserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksInserter
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property Value1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue1
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Value3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue3
            End Get
        End Property

        Public ReadOnly Property Value4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue4
            End Get
        End Property

        Public ReadOnly Property Value5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue5
            End Get
        End Property

        Public ReadOnly Property SellPriceSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceSum
            End Get
        End Property

        Public ReadOnly Property BuyPriceSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceSum
            End Get
        End Property

        Public ReadOnly Property SellPriceSumRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceSumRial
            End Get
        End Property

        Public ReadOnly Property BuyPriceSumRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceSumRial
            End Get
        End Property

        Public ReadOnly Property TotalBenefitSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBenefitSum
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
            End Get
        End Property

        Public ReadOnly Property Sign1UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1User
            End Get
        End Property

        Public ReadOnly Property Sign1DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1Date
            End Get
        End Property

        Public ReadOnly Property Sign2UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2User
            End Get
        End Property

        Public ReadOnly Property Sign2DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2Date
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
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

        Public ReadOnly Property TrucksWareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWareOutID
            End Get
        End Property

        Public ReadOnly Property TrucksWareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWareInID
            End Get
        End Property

        Public ReadOnly Property TruckNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckName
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

        Public ReadOnly Property TrucksUpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksUpdater
            End Get
        End Property

        Public ReadOnly Property TrucksUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksUpdateDate
            End Get
        End Property

        Public ReadOnly Property TrucksFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksFlags
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenter
            End Get
        End Property

        Public ReadOnly Property BuyerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProject
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenter
            End Get
        End Property

        Public ReadOnly Property SellerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProject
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

        Public ReadOnly Property BJoftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBJoft
            End Get
        End Property

        Public ReadOnly Property BTakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTak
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

        Public ReadOnly Property BarnameSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerial
            End Get
        End Property

        Public ReadOnly Property TaghirMaghsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirMaghsad
            End Get
        End Property

        Public ReadOnly Property BarnameAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameAvval
            End Get
        End Property

        Public ReadOnly Property BarnameSerialAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerialAvval
            End Get
        End Property

        Public ReadOnly Property DestinationAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinationAvval
            End Get
        End Property

        Public ReadOnly Property CottageAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageAvval
            End Get
        End Property

        Public ReadOnly Property NumberAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberAvval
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

        Public ReadOnly Property MoreStr0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr0
            End Get
        End Property

        Public ReadOnly Property MoreStr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr1
            End Get
        End Property

        Public ReadOnly Property MoreStr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr2
            End Get
        End Property

        Public ReadOnly Property MoreStr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr3
            End Get
        End Property

        Public ReadOnly Property MoreStr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr4
            End Get
        End Property

        Public ReadOnly Property MoreStr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr5
            End Get
        End Property

        Public ReadOnly Property MoreStr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr6
            End Get
        End Property

        Public ReadOnly Property MoreStr7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr7
            End Get
        End Property

        Public ReadOnly Property MoreStr8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr8
            End Get
        End Property

        Public ReadOnly Property MoreStr9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr9
            End Get
        End Property

        Public ReadOnly Property MoreNum0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum0
            End Get
        End Property

        Public ReadOnly Property MoreNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum1
            End Get
        End Property

        Public ReadOnly Property MoreNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum2
            End Get
        End Property

        Public ReadOnly Property MoreNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum3
            End Get
        End Property

        Public ReadOnly Property MoreNum4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum4
            End Get
        End Property

        Public ReadOnly Property MoreNum5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum5
            End Get
        End Property

        Public ReadOnly Property MoreNum6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum6
            End Get
        End Property

        Public ReadOnly Property MoreNum7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum7
            End Get
        End Property

        Public ReadOnly Property MoreNum8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum8
            End Get
        End Property

        Public ReadOnly Property MoreNum9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum9
            End Get
        End Property

        Public ReadOnly Property MoreDate0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate0
            End Get
        End Property

        Public ReadOnly Property MoreDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate1
            End Get
        End Property

        Public ReadOnly Property MoreDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate2
            End Get
        End Property

        Public ReadOnly Property MoreDate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate3
            End Get
        End Property

        Public ReadOnly Property MoreDate4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate4
            End Get
        End Property

        Public ReadOnly Property MoreDate5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate5
            End Get
        End Property

        Public ReadOnly Property MoreDate6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate6
            End Get
        End Property

        Public ReadOnly Property MoreDate7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate7
            End Get
        End Property

        Public ReadOnly Property MoreDate8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate8
            End Get
        End Property

        Public ReadOnly Property MoreDate9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate9
            End Get
        End Property

        Public ReadOnly Property MoreFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreFlags
            End Get
        End Property

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
            End Get
        End Property

        Public ReadOnly Property OrderFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderFullCode
            End Get
        End Property

        Public ReadOnly Property OrderFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderFullTitle
            End Get
        End Property

        Public ReadOnly Property BuyerCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCode
            End Get
        End Property

        Public ReadOnly Property BuyerTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerTitle
            End Get
        End Property

        Public ReadOnly Property BuyerFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerFullCode
            End Get
        End Property

        Public ReadOnly Property BuyerFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerFullTitle
            End Get
        End Property

        Public ReadOnly Property SellerCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCode
            End Get
        End Property

        Public ReadOnly Property SellerTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerTitle
            End Get
        End Property

        Public ReadOnly Property SellerFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerFullCode
            End Get
        End Property

        Public ReadOnly Property SellerFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerFullTitle
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
            End Get
        End Property

        Public ReadOnly Property FactorNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNumber
            End Get
        End Property

        Public ReadOnly Property WareInNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInNumber
            End Get
        End Property

        Public ReadOnly Property WareOutNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutNumber
            End Get
        End Property

        Public ReadOnly Property AvarezSellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezSeller
            End Get
        End Property

        Public ReadOnly Property AvarezBuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezBuyer
            End Get
        End Property

        Public ReadOnly Property HamlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlCode
            End Get
        End Property

        Public ReadOnly Property CompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCode
            End Get
        End Property

        Public ReadOnly Property FactorLazemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazem
            End Get
        End Property

        Public ReadOnly Property MainStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainStatus
            End Get
        End Property

        Public ReadOnly Property TaghirStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirStatus
            End Get
        End Property

        Public ReadOnly Property VizTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizTotalID
            End Get
        End Property

        Public ReadOnly Property VizControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizControlID
            End Get
        End Property

        Public ReadOnly Property VizDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID1
            End Get
        End Property

        Public ReadOnly Property VizDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID2
            End Get
        End Property

        Public ReadOnly Property VizValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizValue
            End Get
        End Property

        Public ReadOnly Property ShomNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomNameh
            End Get
        End Property

        Public ReadOnly Property TarikhNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhNameh
            End Get
        End Property

        Public ReadOnly Property TarikhNamehPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhNamehPer
            End Get
        End Property

        Public ReadOnly Property FactorLazemNoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemNone
            End Get
        End Property

        Public ReadOnly Property FactorLazemNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemNo
            End Get
        End Property

        Public ReadOnly Property FactorLazemYesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemYes
            End Get
        End Property

        Public ReadOnly Property TaghirFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirFee
            End Get
        End Property

        Public ReadOnly Property TaghirVaznColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirVazn
            End Get
        End Property

        Public ReadOnly Property TrucksDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDatePer
            End Get
        End Property

        Public ReadOnly Property SendDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDatePer
            End Get
        End Property

        Public ReadOnly Property UpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDatePer
            End Get
        End Property

        Public ReadOnly Property ReportDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDatePer
            End Get
        End Property

        Public ReadOnly Property InsertDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDatePer
            End Get
        End Property

        Public ReadOnly Property PermanentDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDatePer
            End Get
        End Property

        Public ReadOnly Property CancelDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDatePer
            End Get
        End Property

        Public Function NewViwSellFactorDetailRow() As ViwSellFactorDetailRow
            Return CType(Me.NewRow,ViwSellFactorDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwSellFactorDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwSellFactorDetailRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwSellFactorDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorDetailRowChanged(Me, New ViwSellFactorDetailRowChangeEvent(CType(e.Row,ViwSellFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwSellFactorDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorDetailRowChanging(Me, New ViwSellFactorDetailRowChangeEvent(CType(e.Row,ViwSellFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwSellFactorDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorDetailRowDeleted(Me, New ViwSellFactorDetailRowChangeEvent(CType(e.Row,ViwSellFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwSellFactorDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorDetailRowDeleting(Me, New ViwSellFactorDetailRowChangeEvent(CType(e.Row,ViwSellFactorDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwSellFactorDetailRow(ByVal row As ViwSellFactorDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwSellFactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwSellFactorDetail = CType(Me.Table,ViwSellFactorDetailDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SourceColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.RequestUnitColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SendDateColumn) = value
            End Set
        End Property

        Public Property ControlA() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ControlAColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ControlAColumn) = value
            End Set
        End Property

        Public Property ControlB() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ControlBColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ControlBColumn) = value
            End Set
        End Property

        Public Property ControlC() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ControlCColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ControlCColumn) = value
            End Set
        End Property

        Public Property ControlD() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ControlDColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ControlDColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CityColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.AddressColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.AddressColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocItemType() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DocItemTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DocItemTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UpdaterColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrailerColumn) = value
            End Set
        End Property

        Public Property TrucksWeight() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksWeightColumn) = value
            End Set
        End Property

        Public Property OrderDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SelectedColumn) = value
            End Set
        End Property

        Public Property TrucksDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDocItemIDColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TruckNoColumn) = value
            End Set
        End Property

        Public Property TrucksWeigh() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksWeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksWeighColumn) = value
            End Set
        End Property

        Public Property TrucksDocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property TrucksID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksIDColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PrintCountColumn) = value
            End Set
        End Property

        Public Property TrucksDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDateColumn) = value
            End Set
        End Property

        Public Property TrucksStatus() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksStatusColumn) = value
            End Set
        End Property

        Public Property TrucksDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property TrucksPerDate() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksPerDateColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksPerDateColumn) = value
            End Set
        End Property

        Public Property RequestTrucksUnit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.RequestTrucksUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.RequestTrucksUnitColumn) = value
            End Set
        End Property

        Public Property SellerName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerNameColumn) = value
            End Set
        End Property

        Public Property BuyerName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerNameColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.OrderNameColumn) = value
            End Set
        End Property

        Public Property Diffrence() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DiffrenceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DiffrenceColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BackColorColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.StatusColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FlagsColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BarNameColumn) = value
            End Set
        End Property

        Public Property TrucksDescription() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ReportDateColumn) = value
            End Set
        End Property

        Public Property TotalBuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TotalBuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TotalBuyPriceColumn) = value
            End Set
        End Property

        Public Property TotalSellPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TotalSellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TotalSellPriceColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerRefColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TruckTelColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PackColumn) = value
            End Set
        End Property

        Public Property TotalBenefit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TotalBenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TotalBenefitColumn) = value
            End Set
        End Property

        Public Property SellTypeStr() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellTypeStrColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellTypeStrColumn) = value
            End Set
        End Property

        Public Property BuyTypeStr() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyTypeStrColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyTypeStrColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.InserterColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.InsertDateColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BarbariColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CancelerColumn) = value
            End Set
        End Property

        Public Property PermanentDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PermanentDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PermanentDateColumn) = value
            End Set
        End Property

        Public Property Permanenter() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PermanenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PermanenterColumn) = value
            End Set
        End Property

        Public Property Sender() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SenderColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SenderColumn) = value
            End Set
        End Property

        Public Property MainWareOutID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainWareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainWareOutIDColumn) = value
            End Set
        End Property

        Public Property MainWareInID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainWareInIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainWareInIDColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MelliCodeColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TelColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TelColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.IsPermanentColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerPaidColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CancelDateColumn) = value
            End Set
        End Property

        Public Property ProfitType() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ProfitTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ProfitTypeColumn) = value
            End Set
        End Property

        Public Property BuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyPrice2Column) = value
            End Set
        End Property

        Public Property SellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellPrice2Column) = value
            End Set
        End Property

        Public Property WareOrderNum() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareOrderNumColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareOrderNumColumn) = value
            End Set
        End Property

        Public Property WareOrderID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareOrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareOrderIDColumn) = value
            End Set
        End Property

        Public Property Mojavez() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MojavezColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MojavezColumn) = value
            End Set
        End Property

        Public Property AppData() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.AppDataColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.AppDataColumn) = value
            End Set
        End Property

        Public Property MainFactorID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainFactorIDColumn) = value
            End Set
        End Property

        Public Property TrucksFactorID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksFactorIDColumn) = value
            End Set
        End Property

        Public Property TrucksCanceler() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksCancelerColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksCancelerColumn) = value
            End Set
        End Property

        Public Property TrucksCancelDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksCancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksCancelDateColumn) = value
            End Set
        End Property

        Public Property TrucksInserter() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksInserterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksInserterColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BSKColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BSKColumn) = value
            End Set
        End Property

        Public Property Value1() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Value1Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Value1Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Value2Column) = value
            End Set
        End Property

        Public Property Value3() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Value3Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Value3Column) = value
            End Set
        End Property

        Public Property Value4() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Value4Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Value4Column) = value
            End Set
        End Property

        Public Property Value5() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Value5Column),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Value5Column) = value
            End Set
        End Property

        Public Property SellPriceSum() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellPriceSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellPriceSumColumn) = value
            End Set
        End Property

        Public Property BuyPriceSum() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyPriceSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyPriceSumColumn) = value
            End Set
        End Property

        Public Property SellPriceSumRial() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellPriceSumRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellPriceSumRialColumn) = value
            End Set
        End Property

        Public Property BuyPriceSumRial() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyPriceSumRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyPriceSumRialColumn) = value
            End Set
        End Property

        Public Property TotalBenefitSum() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TotalBenefitSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TotalBenefitSumColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ShipIDColumn) = value
            End Set
        End Property

        Public Property Sign1User() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign1UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign1UserColumn) = value
            End Set
        End Property

        Public Property Sign1Date() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign1DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign1DateColumn) = value
            End Set
        End Property

        Public Property Sign2User() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign2UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign2UserColumn) = value
            End Set
        End Property

        Public Property Sign2Date() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign2DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign2DateColumn) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DestCodeColumn) = value
            End Set
        End Property

        Public Property AddressOrig() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.AddressOrigColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.AddressOrigColumn) = value
            End Set
        End Property

        Public Property TrucksWareOutID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksWareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksWareOutIDColumn) = value
            End Set
        End Property

        Public Property TrucksWareInID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksWareInIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksWareInIDColumn) = value
            End Set
        End Property

        Public Property TruckName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TruckNameColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FDateColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FDateColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property TrucksUpdater() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksUpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksUpdaterColumn) = value
            End Set
        End Property

        Public Property TrucksUpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksUpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksUpdateDateColumn) = value
            End Set
        End Property

        Public Property TrucksFlags() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksFlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksFlagsColumn) = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CottageColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CottageColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenter() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerCostCenterColumn) = value
            End Set
        End Property

        Public Property BuyerProject() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerProjectColumn) = value
            End Set
        End Property

        Public Property SellerCostCenter() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerCostCenterColumn) = value
            End Set
        End Property

        Public Property SellerProject() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerProjectColumn) = value
            End Set
        End Property

        Public Property BPeygiri() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BPeygiriColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BPeygiriColumn) = value
            End Set
        End Property

        Public Property BOstan() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BOstanColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BOstanColumn) = value
            End Set
        End Property

        Public Property BShahr() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BShahrColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BShahrColumn) = value
            End Set
        End Property

        Public Property BPardakhti() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BPardakhtiColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BPardakhtiColumn) = value
            End Set
        End Property

        Public Property BKhShomHesab() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhShomHesabColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhShomHesabColumn) = value
            End Set
        End Property

        Public Property BShivPardakht() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BShivPardakhtColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BShivPardakhtColumn) = value
            End Set
        End Property

        Public Property BShenArzeh() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BShenArzehColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BShenArzehColumn) = value
            End Set
        End Property

        Public Property BKhShenasMelli() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhShenasMelliColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhShenasMelliColumn) = value
            End Set
        End Property

        Public Property BKhCodePosti() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhCodePostiColumn) = value
            End Set
        End Property

        Public Property BKhAddress() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhAddressColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhAddressColumn) = value
            End Set
        End Property

        Public Property BShenVariz() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BShenVarizColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BShenVarizColumn) = value
            End Set
        End Property

        Public Property BKhMobile() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhMobileColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhMobileColumn) = value
            End Set
        End Property

        Public Property BKhYekta() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BKhYektaColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BKhYektaColumn) = value
            End Set
        End Property

        Public Property BJoft() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BJoftColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BJoftColumn) = value
            End Set
        End Property

        Public Property BTak() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BTakColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BTakColumn) = value
            End Set
        End Property

        Public Property BBarnamehNashodeh() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BBarnamehNashodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BBarnamehNashodehColumn) = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BTakhsisColumn) = value
            End Set
        End Property

        Public Property BarnameSerial() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BarnameSerialColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BarnameSerialColumn) = value
            End Set
        End Property

        Public Property TaghirMaghsad() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TaghirMaghsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TaghirMaghsadColumn) = value
            End Set
        End Property

        Public Property BarnameAvval() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BarnameAvvalColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BarnameAvvalColumn) = value
            End Set
        End Property

        Public Property BarnameSerialAvval() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BarnameSerialAvvalColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BarnameSerialAvvalColumn) = value
            End Set
        End Property

        Public Property DestinationAvval() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.DestinationAvvalColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.DestinationAvvalColumn) = value
            End Set
        End Property

        Public Property CottageAvval() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CottageAvvalColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CottageAvvalColumn) = value
            End Set
        End Property

        Public Property BuyerCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerCodeColumn) = value
            End Set
        End Property

        Public Property BuyerTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerTitleColumn) = value
            End Set
        End Property

        Public Property BuyerFullCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerFullCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerFullCodeColumn) = value
            End Set
        End Property

        Public Property BuyerFullTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerFullTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerFullTitleColumn) = value
            End Set
        End Property

        Public Property SellerCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerCodeColumn) = value
            End Set
        End Property

        Public Property SellerTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerTitleColumn) = value
            End Set
        End Property

        Public Property SellerFullCode() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerFullCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerFullCodeColumn) = value
            End Set
        End Property

        Public Property SellerFullTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerFullTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerFullTitleColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorIDColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareInIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareInIDColumn) = value
            End Set
        End Property

        Public Property FactorNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorNumberColumn) = value
            End Set
        End Property

        Public Property WareInNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareInNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareInNumberColumn) = value
            End Set
        End Property

        Public Property WareOutNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.WareOutNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.WareOutNumberColumn) = value
            End Set
        End Property

        Public Property AvarezSeller() As Double
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.AvarezSellerColumn),Double)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.AvarezSellerColumn) = value
            End Set
        End Property

        Public Property AvarezBuyer() As Double
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.AvarezBuyerColumn),Double)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.AvarezBuyerColumn) = value
            End Set
        End Property

        Public Property HamlCode() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.HamlCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.HamlCodeColumn) = value
            End Set
        End Property

        Public Property CompanyCode() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CompanyCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CompanyCodeColumn) = value
            End Set
        End Property

        Public Property FactorLazem() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorLazemColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorLazemColumn) = value
            End Set
        End Property

        Public Property MainStatus() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainStatusColumn) = value
            End Set
        End Property

        Public Property TaghirStatus() As Integer
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TaghirStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TaghirStatusColumn) = value
            End Set
        End Property

        Public Property VizTotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.VizTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.VizTotalIDColumn) = value
            End Set
        End Property

        Public Property VizControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.VizControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.VizControlIDColumn) = value
            End Set
        End Property

        Public Property VizDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.VizDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.VizDetailID1Column) = value
            End Set
        End Property

        Public Property VizDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.VizDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.VizDetailID2Column) = value
            End Set
        End Property

        Public Property VizValue() As Decimal
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.VizValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.VizValueColumn) = value
            End Set
        End Property

        Public Property ShomNameh() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ShomNamehColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ShomNamehColumn) = value
            End Set
        End Property

        Public Property TarikhNameh() As Date
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TarikhNamehColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TarikhNamehColumn) = value
            End Set
        End Property

        Public Property TarikhNamehPer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TarikhNamehPerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TarikhNamehPerColumn) = value
            End Set
        End Property

        Public Property FactorLazemNone() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorLazemNoneColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorLazemNoneColumn) = value
            End Set
        End Property

        Public Property FactorLazemNo() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorLazemNoColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorLazemNoColumn) = value
            End Set
        End Property

        Public Property FactorLazemYes() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.FactorLazemYesColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.FactorLazemYesColumn) = value
            End Set
        End Property

        Public Property TaghirFee() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TaghirFeeColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TaghirFeeColumn) = value
            End Set
        End Property

        Public Property TaghirVazn() As Boolean
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TaghirVaznColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TaghirVaznColumn) = value
            End Set
        End Property

        Public Property TrucksDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksDatePerColumn) = value
            End Set
        End Property

        Public Property SendDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SendDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SendDatePerColumn) = value
            End Set
        End Property

        Public Property UpdateDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UpdateDatePerColumn) = value
            End Set
        End Property

        Public Property ReportDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.ReportDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.ReportDatePerColumn) = value
            End Set
        End Property

        Public Property InsertDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.InsertDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.InsertDatePerColumn) = value
            End Set
        End Property

        Public Property PermanentDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.PermanentDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.PermanentDatePerColumn) = value
            End Set
        End Property

        Public Property CancelDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CancelDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CancelDatePerColumn) = value
            End Set
        End Property

        Public Property TrucksCancelDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksCancelDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksCancelDatePerColumn) = value
            End Set
        End Property

        Public Property Sign1DatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign1DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign1DatePerColumn) = value
            End Set
        End Property

        Public Property Sign2DatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.Sign2DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.Sign2DatePerColumn) = value
            End Set
        End Property

        Public Property TrucksUpdateDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TrucksUpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TrucksUpdateDatePerColumn) = value
            End Set
        End Property

        Public Property MainUnitName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainUnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainUnitNameColumn) = value
            End Set
        End Property

        Public Property InserterName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.InserterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.InserterNameColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property CancelerName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.CancelerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.CancelerNameColumn) = value
            End Set
        End Property

        Public Property MainInserterName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainInserterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainInserterNameColumn) = value
            End Set
        End Property

        Public Property MainUpdaterName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainUpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainUpdaterNameColumn) = value
            End Set
        End Property

        Public Property MainCancelerName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainCancelerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainCancelerNameColumn) = value
            End Set
        End Property

        Public Property MainPermanenterName() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainPermanenterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainPermanenterNameColumn) = value
            End Set
        End Property

        Public Property BuyerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerProjectTitleColumn) = value
            End Set
        End Property

        Public Property SellerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerProjectTitleColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.BuyerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.BuyerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Property SellerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.SellerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.SellerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Property TruckDocNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.TruckDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.TruckDocNumberColumn) = value
            End Set
        End Property

        Public Property MainDocNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellFactorDetail.MainDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellFactorDetail.MainDocNumberColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.TypeColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.RequestUnitColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.AddressColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwSellFactorDetail.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwSellFactorDetail.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTrucksWeightNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.TrucksWeightColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.SelectedColumn)
        End Function

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.TruckNoColumn)
        End Function

        Public Function IsRequestTrucksUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.RequestTrucksUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.UnitNameColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableViwSellFactorDetail.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwSellFactorDetail.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.FlagsColumn)
        End Function

        Public Function IsTotalBenefitNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.TotalBenefitColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.FinancialCodeColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.TelColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.Value2Column)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.UnitColumn)
        End Function

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.ChaperPriceColumn)
        End Function

        Public Function IsNumberAvvalNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.NumberAvvalColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.BKharidIdColumn)
        End Function

        Public Function IsBTakhsisIdNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.BTakhsisIdColumn)
        End Function

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.OrderCodeColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.FactorIDColumn)
        End Function

        Public Function IsAvarezSellerNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.AvarezSellerColumn)
        End Function

        Public Function IsAvarezBuyerNull() As Boolean
            Return Me.IsNull(Me.tableViwSellFactorDetail.AvarezBuyerColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwSellFactorDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwSellFactorDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwSellFactorDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwSellFactorDetailRow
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
    Partial Public Class ViwAccWarehouseSumAccountDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseSumAccountRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccWarehouseSumAccount"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseSumAccountRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseSumAccountRow)
            End Get
        End Property

        Public Event ViwAccWarehouseSumAccountRowChanging As ViwAccWarehouseSumAccountRowChangeEventHandler

        Public Event ViwAccWarehouseSumAccountRowChanged As ViwAccWarehouseSumAccountRowChangeEventHandler

        Public Event ViwAccWarehouseSumAccountRowDeleting As ViwAccWarehouseSumAccountRowChangeEventHandler

        Public Event ViwAccWarehouseSumAccountRowDeleted As ViwAccWarehouseSumAccountRowChangeEventHandler

        Public Overloads Sub AddViwAccWarehouseSumAccountRow(ByVal row As ViwAccWarehouseSumAccountRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccWarehouseSumAccountRow() As ViwAccWarehouseSumAccountRow
            Dim rowViwAccWarehouseSumAccountRow As ViwAccWarehouseSumAccountRow = CType(Me.NewRow,ViwAccWarehouseSumAccountRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowViwAccWarehouseSumAccountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseSumAccountRow)
            Return rowViwAccWarehouseSumAccountRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseSumAccountDataTable = CType(MyBase.Clone,ViwAccWarehouseSumAccountDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseSumAccountDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            ' The columns of the view ViwAccWarehouseSumAccount that daAccWarehouseSumAccount maps.
            MyBase.Columns.Add("TotalID", GetType(Long))
            MyBase.Columns.Add("ControlID", GetType(Long))
            MyBase.Columns.Add("DetailID1", GetType(Long))
            MyBase.Columns.Add("DetailID2", GetType(Long))
            MyBase.Columns.Add("Price", GetType(Decimal))
            MyBase.Columns.Add("Request", GetType(Decimal))
            MyBase.Columns.Add("MeanPrice", GetType(Decimal))
            MyBase.Columns.Add("AccTitle", GetType(String))
            MyBase.Columns.Add("AccCode", GetType(String))
            MyBase.Columns.Add("Request2", GetType(Decimal))
            MyBase.Columns.Add("MeanPrice2", GetType(Decimal))
        End Sub

        Public Function NewViwAccWarehouseSumAccountRow() As ViwAccWarehouseSumAccountRow
            Return CType(Me.NewRow,ViwAccWarehouseSumAccountRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseSumAccountRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseSumAccountRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccWarehouseSumAccountRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumAccountRowChanged(Me, New ViwAccWarehouseSumAccountRowChangeEvent(CType(e.Row,ViwAccWarehouseSumAccountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccWarehouseSumAccountRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumAccountRowChanging(Me, New ViwAccWarehouseSumAccountRowChangeEvent(CType(e.Row,ViwAccWarehouseSumAccountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccWarehouseSumAccountRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumAccountRowDeleted(Me, New ViwAccWarehouseSumAccountRowChangeEvent(CType(e.Row,ViwAccWarehouseSumAccountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccWarehouseSumAccountRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumAccountRowDeleting(Me, New ViwAccWarehouseSumAccountRowChangeEvent(CType(e.Row,ViwAccWarehouseSumAccountRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccWarehouseSumAccountRow(ByVal row As ViwAccWarehouseSumAccountRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseSumAccountRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseSumAccount As ViwAccWarehouseSumAccountDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseSumAccount = CType(Me.Table,ViwAccWarehouseSumAccountDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseSumAccountRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseSumAccountRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseSumAccountRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseSumAccountRow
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
    Partial Public Class ViwAccWarehouseSumDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseSumRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccWarehouseSum"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseSumRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseSumRow)
            End Get
        End Property

        Public Event ViwAccWarehouseSumRowChanging As ViwAccWarehouseSumRowChangeEventHandler

        Public Event ViwAccWarehouseSumRowChanged As ViwAccWarehouseSumRowChangeEventHandler

        Public Event ViwAccWarehouseSumRowDeleting As ViwAccWarehouseSumRowChangeEventHandler

        Public Event ViwAccWarehouseSumRowDeleted As ViwAccWarehouseSumRowChangeEventHandler

        Public Overloads Sub AddViwAccWarehouseSumRow(ByVal row As ViwAccWarehouseSumRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccWarehouseSumRow() As ViwAccWarehouseSumRow
            Dim rowViwAccWarehouseSumRow As ViwAccWarehouseSumRow = CType(Me.NewRow,ViwAccWarehouseSumRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowViwAccWarehouseSumRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseSumRow)
            Return rowViwAccWarehouseSumRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseSumDataTable = CType(MyBase.Clone,ViwAccWarehouseSumDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseSumDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewViwAccWarehouseSumRow() As ViwAccWarehouseSumRow
            Return CType(Me.NewRow,ViwAccWarehouseSumRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseSumRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseSumRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccWarehouseSumRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumRowChanged(Me, New ViwAccWarehouseSumRowChangeEvent(CType(e.Row,ViwAccWarehouseSumRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccWarehouseSumRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumRowChanging(Me, New ViwAccWarehouseSumRowChangeEvent(CType(e.Row,ViwAccWarehouseSumRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccWarehouseSumRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumRowDeleted(Me, New ViwAccWarehouseSumRowChangeEvent(CType(e.Row,ViwAccWarehouseSumRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccWarehouseSumRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseSumRowDeleting(Me, New ViwAccWarehouseSumRowChangeEvent(CType(e.Row,ViwAccWarehouseSumRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccWarehouseSumRow(ByVal row As ViwAccWarehouseSumRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseSumRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseSum As ViwAccWarehouseSumDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseSum = CType(Me.Table,ViwAccWarehouseSumDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseSumRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseSumRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseSumRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseSumRow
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
    Partial Public Class AccWarehouseBalanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseBalanceRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AccWarehouseBalance"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouseBalanceRow
            Get
                Return CType(Me.Rows(index),AccWarehouseBalanceRow)
            End Get
        End Property

        Public Event AccWarehouseBalanceRowChanging As AccWarehouseBalanceRowChangeEventHandler

        Public Event AccWarehouseBalanceRowChanged As AccWarehouseBalanceRowChangeEventHandler

        Public Event AccWarehouseBalanceRowDeleting As AccWarehouseBalanceRowChangeEventHandler

        Public Event AccWarehouseBalanceRowDeleted As AccWarehouseBalanceRowChangeEventHandler

        Public Overloads Sub AddAccWarehouseBalanceRow(ByVal row As AccWarehouseBalanceRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccWarehouseBalanceRow() As AccWarehouseBalanceRow
            Dim rowAccWarehouseBalanceRow As AccWarehouseBalanceRow = CType(Me.NewRow,AccWarehouseBalanceRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccWarehouseBalanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouseBalanceRow)
            Return rowAccWarehouseBalanceRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouseBalanceDataTable = CType(MyBase.Clone,AccWarehouseBalanceDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouseBalanceDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccWarehouseBalanceRow() As AccWarehouseBalanceRow
            Return CType(Me.NewRow,AccWarehouseBalanceRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouseBalanceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouseBalanceRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouseBalanceRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseBalanceRowChanged(Me, New AccWarehouseBalanceRowChangeEvent(CType(e.Row,AccWarehouseBalanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouseBalanceRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseBalanceRowChanging(Me, New AccWarehouseBalanceRowChangeEvent(CType(e.Row,AccWarehouseBalanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouseBalanceRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseBalanceRowDeleted(Me, New AccWarehouseBalanceRowChangeEvent(CType(e.Row,AccWarehouseBalanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouseBalanceRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseBalanceRowDeleting(Me, New AccWarehouseBalanceRowChangeEvent(CType(e.Row,AccWarehouseBalanceRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccWarehouseBalanceRow(ByVal row As AccWarehouseBalanceRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWarehouseBalanceRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouseBalance As AccWarehouseBalanceDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouseBalance = CType(Me.Table,AccWarehouseBalanceDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouseBalanceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouseBalanceRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouseBalanceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouseBalanceRow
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
    Partial Public Class ViwAccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnOrderTitle As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnUnitName2 As Global.System.Data.DataColumn

        Private columnUnit2 As Global.System.Data.DataColumn

        Private columnSerialFrom As Global.System.Data.DataColumn

        Private columnSerialTo As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnRoutobat As Global.System.Data.DataColumn

        Private columnOftPayeh As Global.System.Data.DataColumn

        Private columnRoutobatPayeh As Global.System.Data.DataColumn

        Private columnRequestPayeh As Global.System.Data.DataColumn

        Private columnTime As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnHaml As Global.System.Data.DataColumn

        Private columnTakhfif As Global.System.Data.DataColumn

        Private columnWarehouseName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccWarehouseDetails"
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

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property UnitName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName2
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property SerialFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialFrom
            End Get
        End Property

        Public ReadOnly Property SerialToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialTo
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RoutobatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobat
            End Get
        End Property

        Public ReadOnly Property OftPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOftPayeh
            End Get
        End Property

        Public ReadOnly Property RoutobatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobatPayeh
            End Get
        End Property

        Public ReadOnly Property RequestPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestPayeh
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseDetailsRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseDetailsRow)
            End Get
        End Property

        Public Event ViwAccWarehouseDetailsRowChanging As ViwAccWarehouseDetailsRowChangeEventHandler

        Public Event ViwAccWarehouseDetailsRowChanged As ViwAccWarehouseDetailsRowChangeEventHandler

        Public Event ViwAccWarehouseDetailsRowDeleting As ViwAccWarehouseDetailsRowChangeEventHandler

        Public Event ViwAccWarehouseDetailsRowDeleted As ViwAccWarehouseDetailsRowChangeEventHandler

        Public Sub AddViwAccWarehouseDetailsRow(ByVal row As ViwAccWarehouseDetailsRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseDetails As ViwAccWarehouseDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseDetails = CType(Me.Table,ViwAccWarehouseDetailsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.IDColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TotalPriceColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.StatusColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.Value2Column) = value
            End Set
        End Property

        Public Property UnitName2() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UnitName2Column),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UnitName2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.Unit2Column) = value
            End Set
        End Property

        Public Property SerialFrom() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SerialFromColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SerialFromColumn) = value
            End Set
        End Property

        Public Property SerialTo() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SerialToColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SerialToColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OftColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OftColumn) = value
            End Set
        End Property

        Public Property Routobat() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RoutobatColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RoutobatColumn) = value
            End Set
        End Property

        Public Property OftPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OftPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OftPayehColumn) = value
            End Set
        End Property

        Public Property RoutobatPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RoutobatPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RoutobatPayehColumn) = value
            End Set
        End Property

        Public Property RequestPayeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestPayehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestPayehColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TimeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DescriptionColumn) = value
            End Set
        End Property

        Public Property UserNumber() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UserNumberColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UserNumberColumn) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.HamlColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TakhfifColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.WarehouseNameColumn) = value
            End Set
        End Property

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.TotalPriceColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.RequestUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.UnitNameColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.OrderTotalIDColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.StatusColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.Value2Column)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.OftColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccWarehouseDetails.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.HamlColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseDetailsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseDetailsRow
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
    
    Partial Public Class ViwSellAndBuyForm1ByDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellAndBuyForm1ByDateRow)
        
        Public Event ViwSellAndBuyForm1ByDateRowDeleting As ViwSellAndBuyForm1ByDateRowChangeEventHandler

        Public Event ViwSellAndBuyForm1ByDateRowDeleted As ViwSellAndBuyForm1ByDateRowChangeEventHandler

        Public Overloads Sub AddViwSellAndBuyForm1ByDateRow(ByVal row As ViwSellAndBuyForm1ByDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwSellAndBuyForm1ByDateRow(ByVal ItemID As Long, ByVal TimeType As Integer, ByVal Time As Integer, ByVal DaysEnd As Integer, ByVal DocNumber As Long, ByVal DocDate As Date, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Selected As Boolean, ByVal DocDatePer As String, ByVal Credit As Decimal, ByVal Debit As Decimal) As ViwSellAndBuyForm1ByDateRow
            Dim rowViwSellAndBuyForm1ByDateRow As ViwSellAndBuyForm1ByDateRow = CType(Me.NewRow,ViwSellAndBuyForm1ByDateRow)
            Dim columnValuesArray() As Object = New Object() {ItemID, TimeType, Time, DaysEnd, DocNumber, DocDate, TotalID, ControlID, DetailID1, DetailID2, Selected, DocDatePer, Credit, Debit}
            rowViwSellAndBuyForm1ByDateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwSellAndBuyForm1ByDateRow)
            Return rowViwSellAndBuyForm1ByDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwSellAndBuyForm1ByDateDataTable = CType(MyBase.Clone,ViwSellAndBuyForm1ByDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwSellAndBuyForm1ByDateDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnTimeType = MyBase.Columns("TimeType")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnDaysEnd = MyBase.Columns("DaysEnd")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
        End Sub

        Private Sub InitClass()
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnTimeType = New Global.System.Data.DataColumn("TimeType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeType)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnDaysEnd = New Global.System.Data.DataColumn("DaysEnd", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDaysEnd)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
        End Sub

        Public Function NewViwSellAndBuyForm1ByDateRow() As ViwSellAndBuyForm1ByDateRow
            Return CType(Me.NewRow,ViwSellAndBuyForm1ByDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwSellAndBuyForm1ByDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwSellAndBuyForm1ByDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwSellAndBuyForm1ByDateRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwSellAndBuyForm1ByDateRowChanged(Me, New ViwSellAndBuyForm1ByDateRowChangeEvent(CType(e.Row,ViwSellAndBuyForm1ByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwSellAndBuyForm1ByDateRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwSellAndBuyForm1ByDateRowChanging(Me, New ViwSellAndBuyForm1ByDateRowChangeEvent(CType(e.Row,ViwSellAndBuyForm1ByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwSellAndBuyForm1ByDateRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwSellAndBuyForm1ByDateRowDeleted(Me, New ViwSellAndBuyForm1ByDateRowChangeEvent(CType(e.Row,ViwSellAndBuyForm1ByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwSellAndBuyForm1ByDateRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwSellAndBuyForm1ByDateRowDeleting(Me, New ViwSellAndBuyForm1ByDateRowChangeEvent(CType(e.Row,ViwSellAndBuyForm1ByDateRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwSellAndBuyForm1ByDateRow(ByVal row As ViwSellAndBuyForm1ByDateRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "ViwSellAndBuyForm1ByDateDataTable"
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
    Partial Public Class ViwSellAndBuyForm1ByDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwSellAndBuyForm1ByDate As ViwSellAndBuyForm1ByDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwSellAndBuyForm1ByDate = CType(Me.Table,ViwSellAndBuyForm1ByDateDataTable)
        End Sub

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.ItemIDColumn) = value
            End Set
        End Property

        Public Property TimeType() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.TimeTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.TimeTypeColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.TimeColumn) = value
            End Set
        End Property

        Public Property DaysEnd() As Integer
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DaysEndColumn),Integer)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DaysEndColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DocNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DocDateColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DetailID2Column) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.SelectedColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DocDatePerColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableViwSellAndBuyForm1ByDate.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwSellAndBuyForm1ByDate.DebitColumn) = value
            End Set
        End Property

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.DocNumberColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableViwSellAndBuyForm1ByDate.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableViwSellAndBuyForm1ByDate.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableViwSellAndBuyForm1ByDate.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableViwSellAndBuyForm1ByDate.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.SelectedColumn)
        End Function

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableViwSellAndBuyForm1ByDate.DebitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwSellAndBuyForm1ByDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwSellAndBuyForm1ByDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwSellAndBuyForm1ByDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwSellAndBuyForm1ByDateRow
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
    Partial Public Class ViwSellFactorByDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwSellFactorByDateRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwSellFactorByDate"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwSellFactorByDateRow
            Get
                Return CType(Me.Rows(index),ViwSellFactorByDateRow)
            End Get
        End Property

        Public Event ViwSellFactorByDateRowChanging As ViwSellFactorByDateRowChangeEventHandler

        Public Event ViwSellFactorByDateRowChanged As ViwSellFactorByDateRowChangeEventHandler

        Public Event ViwSellFactorByDateRowDeleting As ViwSellFactorByDateRowChangeEventHandler

        Public Event ViwSellFactorByDateRowDeleted As ViwSellFactorByDateRowChangeEventHandler

        Public Overloads Sub AddViwSellFactorByDateRow(ByVal row As ViwSellFactorByDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwSellFactorByDateRow() As ViwSellFactorByDateRow
            Dim rowViwSellFactorByDateRow As ViwSellFactorByDateRow = CType(Me.NewRow,ViwSellFactorByDateRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowViwSellFactorByDateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwSellFactorByDateRow)
            Return rowViwSellFactorByDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwSellFactorByDateDataTable = CType(MyBase.Clone,ViwSellFactorByDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwSellFactorByDateDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewViwSellFactorByDateRow() As ViwSellFactorByDateRow
            Return CType(Me.NewRow,ViwSellFactorByDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwSellFactorByDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwSellFactorByDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwSellFactorByDateRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorByDateRowChanged(Me, New ViwSellFactorByDateRowChangeEvent(CType(e.Row,ViwSellFactorByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwSellFactorByDateRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorByDateRowChanging(Me, New ViwSellFactorByDateRowChangeEvent(CType(e.Row,ViwSellFactorByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwSellFactorByDateRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorByDateRowDeleted(Me, New ViwSellFactorByDateRowChangeEvent(CType(e.Row,ViwSellFactorByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwSellFactorByDateRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwSellFactorByDateRowDeleting(Me, New ViwSellFactorByDateRowChangeEvent(CType(e.Row,ViwSellFactorByDateRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwSellFactorByDateRow(ByVal row As ViwSellFactorByDateRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwSellFactorByDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwSellFactorByDate As ViwSellFactorByDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwSellFactorByDate = CType(Me.Table,ViwSellFactorByDateDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwSellFactorByDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwSellFactorByDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwSellFactorByDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwSellFactorByDateRow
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
    Partial Public Class AccSellFactorTrucksSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksSummaryRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorTrucksSummary"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorTrucksSummaryRow
            Get
                Return CType(Me.Rows(index),AccSellFactorTrucksSummaryRow)
            End Get
        End Property

        Public Event AccSellFactorTrucksSummaryRowChanging As AccSellFactorTrucksSummaryRowChangeEventHandler

        Public Event AccSellFactorTrucksSummaryRowChanged As AccSellFactorTrucksSummaryRowChangeEventHandler

        Public Event AccSellFactorTrucksSummaryRowDeleting As AccSellFactorTrucksSummaryRowChangeEventHandler

        Public Event AccSellFactorTrucksSummaryRowDeleted As AccSellFactorTrucksSummaryRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorTrucksSummaryRow(ByVal row As AccSellFactorTrucksSummaryRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorTrucksSummaryRow() As AccSellFactorTrucksSummaryRow
            Dim rowAccSellFactorTrucksSummaryRow As AccSellFactorTrucksSummaryRow = CType(Me.NewRow,AccSellFactorTrucksSummaryRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccSellFactorTrucksSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksSummaryRow)
            Return rowAccSellFactorTrucksSummaryRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorTrucksSummaryDataTable = CType(MyBase.Clone,AccSellFactorTrucksSummaryDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorTrucksSummaryDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccSellFactorTrucksSummaryRow() As AccSellFactorTrucksSummaryRow
            Return CType(Me.NewRow,AccSellFactorTrucksSummaryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorTrucksSummaryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorTrucksSummaryRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorTrucksSummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksSummaryRowChanged(Me, New AccSellFactorTrucksSummaryRowChangeEvent(CType(e.Row,AccSellFactorTrucksSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorTrucksSummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksSummaryRowChanging(Me, New AccSellFactorTrucksSummaryRowChangeEvent(CType(e.Row,AccSellFactorTrucksSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorTrucksSummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksSummaryRowDeleted(Me, New AccSellFactorTrucksSummaryRowChangeEvent(CType(e.Row,AccSellFactorTrucksSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorTrucksSummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksSummaryRowDeleting(Me, New AccSellFactorTrucksSummaryRowChangeEvent(CType(e.Row,AccSellFactorTrucksSummaryRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorTrucksSummaryRow(ByVal row As AccSellFactorTrucksSummaryRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorTrucksSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorTrucksSummary As AccSellFactorTrucksSummaryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorTrucksSummary = CType(Me.Table,AccSellFactorTrucksSummaryDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorTrucksSummaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorTrucksSummaryRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorTrucksSummaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorTrucksSummaryRow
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
    Partial Public Class AccChequeWeightedMeanDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeWeightedMeanRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AccChequeWeightedMean"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeWeightedMeanRow
            Get
                Return CType(Me.Rows(index),AccChequeWeightedMeanRow)
            End Get
        End Property

        Public Event AccChequeWeightedMeanRowChanging As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowChanged As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowDeleting As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowDeleted As AccChequeWeightedMeanRowChangeEventHandler

        Public Overloads Sub AddAccChequeWeightedMeanRow(ByVal row As AccChequeWeightedMeanRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeWeightedMeanRow() As AccChequeWeightedMeanRow
            Dim rowAccChequeWeightedMeanRow As AccChequeWeightedMeanRow = CType(Me.NewRow,AccChequeWeightedMeanRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccChequeWeightedMeanRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeWeightedMeanRow)
            Return rowAccChequeWeightedMeanRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeWeightedMeanDataTable = CType(MyBase.Clone,AccChequeWeightedMeanDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeWeightedMeanDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccChequeWeightedMeanRow() As AccChequeWeightedMeanRow
            Return CType(Me.NewRow,AccChequeWeightedMeanRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeWeightedMeanRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeWeightedMeanRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeWeightedMeanRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowChanged(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeWeightedMeanRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowChanging(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeWeightedMeanRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowDeleted(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeWeightedMeanRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowDeleting(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeWeightedMeanRow(ByVal row As AccChequeWeightedMeanRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeWeightedMeanRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeWeightedMean As AccChequeWeightedMeanDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeWeightedMean = CType(Me.Table,AccChequeWeightedMeanDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeWeightedMeanRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeWeightedMeanRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeWeightedMeanRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeWeightedMeanRow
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
    Partial Public Class WareCountDataTable
        Inherits Global.System.Data.TypedTableBase(Of WareCountRow)
        
        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "WareCount"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WareCountRow
            Get
                Return CType(Me.Rows(index),WareCountRow)
            End Get
        End Property

        Public Event WareCountRowChanging As WareCountRowChangeEventHandler

        Public Event WareCountRowChanged As WareCountRowChangeEventHandler

        Public Event WareCountRowDeleting As WareCountRowChangeEventHandler

        Public Event WareCountRowDeleted As WareCountRowChangeEventHandler

        Public Overloads Sub AddWareCountRow(ByVal row As WareCountRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddWareCountRow(ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal TotalID As Long) As WareCountRow
            Dim rowWareCountRow As WareCountRow = CType(Me.NewRow,WareCountRow)
            Dim columnValuesArray() As Object = New Object() {ControlID, DetailID1, DetailID2, TotalID, Nothing}
            rowWareCountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWareCountRow)
            Return rowWareCountRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WareCountDataTable = CType(MyBase.Clone,WareCountDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WareCountDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnID = MyBase.Columns("ID")
        End Sub

        Private Sub InitClass()
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewWareCountRow() As WareCountRow
            Return CType(Me.NewRow,WareCountRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WareCountRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WareCountRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WareCountRowChangedEvent) Is Nothing) Then
                RaiseEvent WareCountRowChanged(Me, New WareCountRowChangeEvent(CType(e.Row,WareCountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WareCountRowChangingEvent) Is Nothing) Then
                RaiseEvent WareCountRowChanging(Me, New WareCountRowChangeEvent(CType(e.Row,WareCountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WareCountRowDeletedEvent) Is Nothing) Then
                RaiseEvent WareCountRowDeleted(Me, New WareCountRowChangeEvent(CType(e.Row,WareCountRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WareCountRowDeletingEvent) Is Nothing) Then
                RaiseEvent WareCountRowDeleting(Me, New WareCountRowChangeEvent(CType(e.Row,WareCountRow), e.Action))
            End If
        End Sub

        Public Sub RemoveWareCountRow(ByVal row As WareCountRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WareCountRow
        Inherits Global.System.Data.DataRow
        
        Private tableWareCount As WareCountDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWareCount = CType(Me.Table,WareCountDataTable)
        End Sub

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableWareCount.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareCount.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableWareCount.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableWareCount.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableWareCount.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableWareCount.DetailID2Column) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableWareCount.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareCount.TotalIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableWareCount.IDColumn),Long)
            End Get
            Set
                Me(Me.tableWareCount.IDColumn) = value
            End Set
        End Property

        Public Function GetViwWareCountRows() As ViwWareCountRow()
            If (Me.Table.ChildRelations("FK_WareCount_ViwWareCount") Is Nothing) Then
                Return New ViwWareCountRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_WareCount_ViwWareCount")),ViwWareCountRow())
            End If
        End Function

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableWareCount.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableWareCount.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableWareCount.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableWareCount.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableWareCount.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableWareCount.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableWareCount.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableWareCount.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class WareCountRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WareCountRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As WareCountRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As WareCountRow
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
    Partial Public Class ViwWareCountDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwWareCountRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "ViwWareCount"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property Count1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount1
            End Get
        End Property

        Public ReadOnly Property Count2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount2
            End Get
        End Property

        Public ReadOnly Property Count3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount3
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property ExistCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExistCount
            End Get
        End Property

        Public ReadOnly Property DiffrenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffrence
            End Get
        End Property

        Public ReadOnly Property EndCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndCount
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property MeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMean
            End Get
        End Property

        Public ReadOnly Property TotalRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalRial
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property DiffrenceRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffrenceRial
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwWareCountRow
            Get
                Return CType(Me.Rows(index),ViwWareCountRow)
            End Get
        End Property

        Public Event ViwWareCountRowChanging As ViwWareCountRowChangeEventHandler

        Public Event ViwWareCountRowChanged As ViwWareCountRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwWareCountRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwWareCount As ViwWareCountDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwWareCount = CType(Me.Table,ViwWareCountDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.IDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.DetailID2Column) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.UnitColumn) = value
            End Set
        End Property

        Public Property Count1() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.Count1Column),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.Count1Column) = value
            End Set
        End Property

        Public Property Count2() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.Count2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.Count2Column) = value
            End Set
        End Property

        Public Property Count3() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.Count3Column),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.Count3Column) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property ExistCount() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.ExistCountColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.ExistCountColumn) = value
            End Set
        End Property

        Public Property Diffrence() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.DiffrenceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.DiffrenceColumn) = value
            End Set
        End Property

        Public Property EndCount() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.EndCountColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.EndCountColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableViwWareCount.TitleColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.TitleColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwWareCount.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwWareCount.DateColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwWareCount.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwWareCount.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwWareCount.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwWareCount.UpdaterColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableViwWareCount.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.DatePerColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwWareCount.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.DescriptionColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableViwWareCount.CodeColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.CodeColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwWareCount.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.UnitNameColumn) = value
            End Set
        End Property

        Public Property Mean() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.MeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.MeanColumn) = value
            End Set
        End Property

        Public Property TotalRial() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.TotalRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.TotalRialColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableViwWareCount.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableViwWareCount.WarehouseNameColumn) = value
            End Set
        End Property

        Public Property DiffrenceRial() As Decimal
            Get
                Return CType(Me(Me.tableViwWareCount.DiffrenceRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwWareCount.DiffrenceRialColumn) = value
            End Set
        End Property

        Public Property WareCountRow() As WareCountRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_WareCount_ViwWareCount")),WareCountRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_WareCount_ViwWareCount"))
            End Set
        End Property

        Public Sub SetCount1Null()
            Me(Me.tableViwWareCount.Count1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCount2Null()
            Me(Me.tableViwWareCount.Count2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCount3Null()
            Me(Me.tableViwWareCount.Count3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableViwWareCount.TitleColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwWareCount.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwWareCount.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwWareCount.CodeColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwWareCount.UnitNameColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwWareCountRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwWareCountRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwWareCountRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwWareCountRow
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
    
    Partial Public Class SellFactorStatisticDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorStatisticRow)
        
        Public ReadOnly Property Value03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue03
            End Get
        End Property

        Public ReadOnly Property Value04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue04
            End Get
        End Property

        Public ReadOnly Property Value05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue05
            End Get
        End Property

        Public ReadOnly Property Value06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue06
            End Get
        End Property

        Public ReadOnly Property Value07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue07
            End Get
        End Property

        Public ReadOnly Property Value08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue08
            End Get
        End Property

        Public ReadOnly Property Value09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue09
            End Get
        End Property

        Public ReadOnly Property Value10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue10
            End Get
        End Property

        Public ReadOnly Property Value11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue11
            End Get
        End Property

        Public ReadOnly Property Value12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue12
            End Get
        End Property

        Public ReadOnly Property Value13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue13
            End Get
        End Property

        Public ReadOnly Property Value14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue14
            End Get
        End Property

        Public ReadOnly Property Value15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue15
            End Get
        End Property

        Public ReadOnly Property Value16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue16
            End Get
        End Property

        Public ReadOnly Property Value17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue17
            End Get
        End Property

        Public ReadOnly Property Value18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue18
            End Get
        End Property

        Public ReadOnly Property Value19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue19
            End Get
        End Property

        Public ReadOnly Property Value20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue20
            End Get
        End Property

        Public ReadOnly Property Value21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue21
            End Get
        End Property

        Public ReadOnly Property Value22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue22
            End Get
        End Property

        Public ReadOnly Property Value23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue23
            End Get
        End Property

        Public ReadOnly Property Value24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue24
            End Get
        End Property

        Public ReadOnly Property Value25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue25
            End Get
        End Property

        Public ReadOnly Property Value26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue26
            End Get
        End Property

        Public ReadOnly Property Value27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue27
            End Get
        End Property

        Public ReadOnly Property Value28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue28
            End Get
        End Property

        Public ReadOnly Property Value29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue29
            End Get
        End Property

        Public ReadOnly Property Value30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue30
            End Get
        End Property

        Public ReadOnly Property Value31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue31
            End Get
        End Property

        Public ReadOnly Property Value32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue32
            End Get
        End Property

        Public ReadOnly Property Value33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue33
            End Get
        End Property

        Public ReadOnly Property Value34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue34
            End Get
        End Property

        Public ReadOnly Property Value35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue35
            End Get
        End Property

        Public ReadOnly Property Value36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue36
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SellFactorStatisticRow
            Get
                Return CType(Me.Rows(index),SellFactorStatisticRow)
            End Get
        End Property

        Public Event SellFactorStatisticRowChanging As SellFactorStatisticRowChangeEventHandler

        Public Event SellFactorStatisticRowChanged As SellFactorStatisticRowChangeEventHandler

        Public Event SellFactorStatisticRowDeleting As SellFactorStatisticRowChangeEventHandler

        Public Event SellFactorStatisticRowDeleted As SellFactorStatisticRowChangeEventHandler

        Public Overloads Sub AddSellFactorStatisticRow(ByVal row As SellFactorStatisticRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSellFactorStatisticRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Count As Integer, ByVal Title As String, ByVal Group1 As String, ByVal Group2 As String, ByVal Group3 As String, ByVal Group4 As String, ByVal Group5 As String, ByVal Value01 As Decimal, ByVal Value02 As Decimal, ByVal Value03 As Decimal, ByVal Value04 As Decimal, ByVal Value05 As Decimal, ByVal Value06 As Decimal, ByVal Value07 As Decimal, ByVal Value08 As Decimal, ByVal Value09 As Decimal, ByVal Value10 As Decimal, ByVal Value11 As Decimal, ByVal Value12 As Decimal, ByVal Value13 As Decimal, ByVal Value14 As Decimal, ByVal Value15 As Decimal, ByVal Value16 As Decimal, ByVal Value17 As Decimal, ByVal Value18 As Decimal, ByVal Value19 As Decimal, ByVal Value20 As Decimal, ByVal Value21 As Decimal, ByVal Value22 As Decimal, ByVal Value23 As Decimal, ByVal Value24 As Decimal, ByVal Value25 As Decimal, ByVal Value26 As Decimal, ByVal Value27 As Decimal, ByVal Value28 As Decimal, ByVal Value29 As Decimal, ByVal Value30 As Decimal, ByVal Value31 As Decimal, ByVal Value32 As Decimal, ByVal Value33 As Decimal, ByVal Value34 As Decimal, ByVal Value35 As Decimal, ByVal Value36 As Decimal, ByVal Selected As Boolean) As SellFactorStatisticRow
            Dim rowSellFactorStatisticRow As SellFactorStatisticRow = CType(Me.NewRow,SellFactorStatisticRow)
            Dim columnValuesArray() As Object = New Object() {TotalID, ControlID, DetailID1, DetailID2, Count, Title, Group1, Group2, Group3, Group4, Group5, Value01, Value02, Value03, Value04, Value05, Value06, Value07, Value08, Value09, Value10, Value11, Value12, Value13, Value14, Value15, Value16, Value17, Value18, Value19, Value20, Value21, Value22, Value23, Value24, Value25, Value26, Value27, Value28, Value29, Value30, Value31, Value32, Value33, Value34, Value35, Value36, Selected}
            rowSellFactorStatisticRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSellFactorStatisticRow)
            Return rowSellFactorStatisticRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2TitleGroup1Group2Group3Group4Group5(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Title As String, ByVal Group1 As String, ByVal Group2 As String, ByVal Group3 As String, ByVal Group4 As String, ByVal Group5 As String) As SellFactorStatisticRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2, Title, Group1, Group2, Group3, Group4, Group5}),SellFactorStatisticRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SellFactorStatisticDataTable = CType(MyBase.Clone,SellFactorStatisticDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SellFactorStatisticDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCount = MyBase.Columns("Count")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnGroup1 = MyBase.Columns("Group1")
            Me.columnGroup2 = MyBase.Columns("Group2")
            Me.columnGroup3 = MyBase.Columns("Group3")
            Me.columnGroup4 = MyBase.Columns("Group4")
            Me.columnGroup5 = MyBase.Columns("Group5")
            Me.columnValue01 = MyBase.Columns("Value01")
            Me.columnValue02 = MyBase.Columns("Value02")
            Me.columnValue03 = MyBase.Columns("Value03")
            Me.columnValue04 = MyBase.Columns("Value04")
            Me.columnValue05 = MyBase.Columns("Value05")
            Me.columnValue06 = MyBase.Columns("Value06")
            Me.columnValue07 = MyBase.Columns("Value07")
            Me.columnValue08 = MyBase.Columns("Value08")
            Me.columnValue09 = MyBase.Columns("Value09")
            Me.columnValue10 = MyBase.Columns("Value10")
            Me.columnValue11 = MyBase.Columns("Value11")
            Me.columnValue12 = MyBase.Columns("Value12")
            Me.columnValue13 = MyBase.Columns("Value13")
            Me.columnValue14 = MyBase.Columns("Value14")
            Me.columnValue15 = MyBase.Columns("Value15")
            Me.columnValue16 = MyBase.Columns("Value16")
            Me.columnValue17 = MyBase.Columns("Value17")
            Me.columnValue18 = MyBase.Columns("Value18")
            Me.columnValue19 = MyBase.Columns("Value19")
            Me.columnValue20 = MyBase.Columns("Value20")
            Me.columnValue21 = MyBase.Columns("Value21")
            Me.columnValue22 = MyBase.Columns("Value22")
            Me.columnValue23 = MyBase.Columns("Value23")
            Me.columnValue24 = MyBase.Columns("Value24")
            Me.columnValue25 = MyBase.Columns("Value25")
            Me.columnValue26 = MyBase.Columns("Value26")
            Me.columnValue27 = MyBase.Columns("Value27")
            Me.columnValue28 = MyBase.Columns("Value28")
            Me.columnValue29 = MyBase.Columns("Value29")
            Me.columnValue30 = MyBase.Columns("Value30")
            Me.columnValue31 = MyBase.Columns("Value31")
            Me.columnValue32 = MyBase.Columns("Value32")
            Me.columnValue33 = MyBase.Columns("Value33")
            Me.columnValue34 = MyBase.Columns("Value34")
            Me.columnValue35 = MyBase.Columns("Value35")
            Me.columnValue36 = MyBase.Columns("Value36")
            Me.columnSelected = MyBase.Columns("Selected")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorStatisticRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactorStatistic As SellFactorStatisticDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactorStatistic = CType(Me.Table,SellFactorStatisticDataTable)
        End Sub

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatistic.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatistic.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatistic.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatistic.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.DetailID2Column) = value
            End Set
        End Property

        Public Property Count() As Integer
            Get
                Return CType(Me(Me.tableSellFactorStatistic.CountColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.CountColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.TitleColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.TitleColumn) = value
            End Set
        End Property

        Public Property Group1() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Group1Column),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Group1Column) = value
            End Set
        End Property

        Public Property Group2() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Group2Column),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Group2Column) = value
            End Set
        End Property

        Public Property Group3() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Group3Column),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Group3Column) = value
            End Set
        End Property

        Public Property Group4() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Group4Column),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Group4Column) = value
            End Set
        End Property

        Public Property Group5() As String
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Group5Column),String)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Group5Column) = value
            End Set
        End Property

        Public Property Value01() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value01Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value01Column) = value
            End Set
        End Property

        Public Property Value02() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value02Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value02Column) = value
            End Set
        End Property

        Public Property Value03() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value03Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value03Column) = value
            End Set
        End Property

        Public Property Value04() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value04Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value04Column) = value
            End Set
        End Property

        Public Property Value05() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value05Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value05Column) = value
            End Set
        End Property

        Public Property Value06() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value06Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value06Column) = value
            End Set
        End Property

        Public Property Value07() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value07Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value07Column) = value
            End Set
        End Property

        Public Property Value08() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value08Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value08Column) = value
            End Set
        End Property

        Public Property Value09() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value09Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value09Column) = value
            End Set
        End Property

        Public Property Value10() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value10Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value10Column) = value
            End Set
        End Property

        Public Property Value11() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value11Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value11Column) = value
            End Set
        End Property

        Public Property Value12() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value12Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value12Column) = value
            End Set
        End Property

        Public Property Value13() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value13Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value13Column) = value
            End Set
        End Property

        Public Property Value14() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value14Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value14Column) = value
            End Set
        End Property

        Public Property Value15() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value15Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value15Column) = value
            End Set
        End Property

        Public Property Value16() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value16Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value16Column) = value
            End Set
        End Property

        Public Property Value17() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value17Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value17Column) = value
            End Set
        End Property

        Public Property Value18() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value18Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value18Column) = value
            End Set
        End Property

        Public Property Value19() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value19Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value19Column) = value
            End Set
        End Property

        Public Property Value20() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value20Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value20Column) = value
            End Set
        End Property

        Public Property Value21() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value21Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value21Column) = value
            End Set
        End Property

        Public Property Value22() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value22Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value22Column) = value
            End Set
        End Property

        Public Property Value23() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value23Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value23Column) = value
            End Set
        End Property

        Public Property Value24() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value24Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value24Column) = value
            End Set
        End Property

        Public Property Value25() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value25Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value25Column) = value
            End Set
        End Property

        Public Property Value26() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value26Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value26Column) = value
            End Set
        End Property

        Public Property Value27() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value27Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value27Column) = value
            End Set
        End Property

        Public Property Value28() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value28Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value28Column) = value
            End Set
        End Property

        Public Property Value29() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value29Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value29Column) = value
            End Set
        End Property

        Public Property Value30() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value30Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value30Column) = value
            End Set
        End Property

        Public Property Value31() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value31Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value31Column) = value
            End Set
        End Property

        Public Property Value32() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value32Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value32Column) = value
            End Set
        End Property

        Public Property Value33() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value33Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value33Column) = value
            End Set
        End Property

        Public Property Value34() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value34Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value34Column) = value
            End Set
        End Property

        Public Property Value35() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value35Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value35Column) = value
            End Set
        End Property

        Public Property Value36() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatistic.Value36Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.Value36Column) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableSellFactorStatistic.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactorStatistic.SelectedColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatistic.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorStatisticRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorStatisticRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorStatisticRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorStatisticRow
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorStatisticListRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactorStatisticList As SellFactorStatisticListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactorStatisticList = CType(Me.Table,SellFactorStatisticListDataTable)
        End Sub

        Public Property DateOf() As Date
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.DateOfColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.DateOfColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.RequestColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.BuyPriceColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.SellTimeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.BuyTimeColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.SellTypeColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.BuyTypeColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.DetailID2Column) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableSellFactorStatisticList.TitleColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorStatisticList.TitleColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatisticList.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableSellFactorStatisticList.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatisticList.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableSellFactorStatisticList.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatisticList.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableSellFactorStatisticList.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatisticList.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableSellFactorStatisticList.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorStatisticList.TitleColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorStatisticListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorStatisticListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorStatisticListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorStatisticListRow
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
    
    Partial Public Class ViwAccSellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactorRow)
        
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

        Public ReadOnly Property BuyerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerTotalID
            End Get
        End Property

        Public ReadOnly Property BuyerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerControlID
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID1
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID2
            End Get
        End Property

        Public ReadOnly Property SellerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerTotalID
            End Get
        End Property

        Public ReadOnly Property SellerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerControlID
            End Get
        End Property

        Public ReadOnly Property SellerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID1
            End Get
        End Property

        Public ReadOnly Property SellerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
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

        Public ReadOnly Property ControlAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlA
            End Get
        End Property

        Public ReadOnly Property ControlBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlB
            End Get
        End Property

        Public ReadOnly Property ControlCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlC
            End Get
        End Property

        Public ReadOnly Property ControlDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlD
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTime
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property DocItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property TrucksWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeight
            End Get
        End Property

        Public ReadOnly Property OrderDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TrucksDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDocItemID
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property SellerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerName
            End Get
        End Property

        Public ReadOnly Property BuyerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerName
            End Get
        End Property

        Public ReadOnly Property DiffrenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffrence
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property WeightStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightStr
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property RequestTrucksUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestTrucksUnit
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property RequestBenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestBenefit
            End Get
        End Property

        Public ReadOnly Property TrucksBenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksBenefit
            End Get
        End Property

        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property

        Public ReadOnly Property HamlDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDate
            End Get
        End Property

        Public ReadOnly Property DirkardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDirkard
            End Get
        End Property

        Public ReadOnly Property TafavotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTafavot
            End Get
        End Property

        Public ReadOnly Property TotalSellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSell
            End Get
        End Property

        Public ReadOnly Property AvanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvance
            End Get
        End Property

        Public ReadOnly Property TimeInDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeInDays
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property MainBuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainBuyerRef
            End Get
        End Property

        Public ReadOnly Property BuyTimeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTimeStr
            End Get
        End Property

        Public ReadOnly Property SellTimeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTimeStr
            End Get
        End Property

        Public ReadOnly Property EditedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEdited
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property ProfitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitType
            End Get
        End Property

        Public ReadOnly Property AddDescriptionToDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddDescriptionToDoc
            End Get
        End Property

        Public ReadOnly Property BuyerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerPaid
            End Get
        End Property

        Public ReadOnly Property SellerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerPaid
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property UpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDatePer
            End Get
        End Property

        Public ReadOnly Property InsertDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDatePer
            End Get
        End Property

        Public ReadOnly Property CancelDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDatePer
            End Get
        End Property

        Public ReadOnly Property SendDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDatePer
            End Get
        End Property

        Public ReadOnly Property SentPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSentPercent
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property CodeModallalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeModallal
            End Get
        End Property

        Public ReadOnly Property ShomHavalehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomHavaleh
            End Get
        End Property

        Public ReadOnly Property InserterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserterName
            End Get
        End Property

        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property

        Public ReadOnly Property ShahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahr
            End Get
        End Property

        Public ReadOnly Property OstanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOstan
            End Get
        End Property

        Public ReadOnly Property CodeSharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeShar
            End Get
        End Property

        Public ReadOnly Property CodeOstanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeOstan
            End Get
        End Property

        Public ReadOnly Property PermanentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDate
            End Get
        End Property

        Public ReadOnly Property PermanenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanenter
            End Get
        End Property

        Public ReadOnly Property PermanentDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDatePer
            End Get
        End Property

        Public ReadOnly Property PermanenterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanenterName
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        Public ReadOnly Property CancelerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelerName
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property VizitorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitor
            End Get
        End Property

        Public ReadOnly Property VizitorPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorPercent
            End Get
        End Property

        Public ReadOnly Property VizitorValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorValue
            End Get
        End Property

        Public ReadOnly Property TotalBuyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBuy
            End Get
        End Property

        Public ReadOnly Property VizitorTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorTotalID
            End Get
        End Property

        Public ReadOnly Property VizitorControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorControlID
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID1
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID2
            End Get
        End Property

        Public ReadOnly Property BuyerCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCode
            End Get
        End Property

        Public ReadOnly Property SellerCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCode
            End Get
        End Property

        Public ReadOnly Property VizitorCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorCode
            End Get
        End Property

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        Public ReadOnly Property BuyPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice2
            End Get
        End Property

        Public ReadOnly Property SellPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice2
            End Get
        End Property

        Public ReadOnly Property SenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSender
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
            End Get
        End Property

        Public ReadOnly Property WareOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderID
            End Get
        End Property

        Public ReadOnly Property AppDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppData
            End Get
        End Property

        Public ReadOnly Property FirstTruckDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstTruckDatePer
            End Get
        End Property

        Public ReadOnly Property LastTruckDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastTruckDatePer
            End Get
        End Property

        Public ReadOnly Property PeygiriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeygiri
            End Get
        End Property

        Public ReadOnly Property WareOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderNum
            End Get
        End Property

        Public ReadOnly Property TotalBuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBuyPrice
            End Get
        End Property

        Public ReadOnly Property TotalBuyPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBuyPrice2
            End Get
        End Property

        Public ReadOnly Property TotalSellPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSellPrice2
            End Get
        End Property

        Public ReadOnly Property TotalSellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSellPrice
            End Get
        End Property

        Public ReadOnly Property DiffRialBuyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffRialBuy
            End Get
        End Property

        Public ReadOnly Property DiffRialSellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiffRialSell
            End Get
        End Property

        Public ReadOnly Property Value1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue1
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Value3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue3
            End Get
        End Property

        Public ReadOnly Property Value4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue4
            End Get
        End Property

        Public ReadOnly Property Value5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue5
            End Get
        End Property

        Public ReadOnly Property SellPriceSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceSum
            End Get
        End Property

        Public ReadOnly Property BuyPriceSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceSum
            End Get
        End Property

        Public ReadOnly Property SellPriceSumRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceSumRial
            End Get
        End Property

        Public ReadOnly Property BuyPriceSumRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceSumRial
            End Get
        End Property

        Public ReadOnly Property TotalBenefitSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBenefitSum
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property Sign1UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1User
            End Get
        End Property

        Public ReadOnly Property Sign1DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1Date
            End Get
        End Property

        Public ReadOnly Property Sign2UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2User
            End Get
        End Property

        Public ReadOnly Property Sign2DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2Date
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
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

        Public ReadOnly Property HasMelliImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasMelliImage
            End Get
        End Property

        Public ReadOnly Property BuyEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyEndDate
            End Get
        End Property

        Public ReadOnly Property BuyEndDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyEndDatePer
            End Get
        End Property

        Public ReadOnly Property SellEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellEndDate
            End Get
        End Property

        Public ReadOnly Property SellEndDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellEndDatePer
            End Get
        End Property

        Public ReadOnly Property MoreStr0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr0
            End Get
        End Property

        Public ReadOnly Property MoreStr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr1
            End Get
        End Property

        Public ReadOnly Property MoreStr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr2
            End Get
        End Property

        Public ReadOnly Property MoreStr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr3
            End Get
        End Property

        Public ReadOnly Property MoreStr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr4
            End Get
        End Property

        Public ReadOnly Property MoreStr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr5
            End Get
        End Property

        Public ReadOnly Property MoreStr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr6
            End Get
        End Property

        Public ReadOnly Property MoreStr7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr7
            End Get
        End Property

        Public ReadOnly Property MoreStr8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr8
            End Get
        End Property

        Public ReadOnly Property MoreStr9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr9
            End Get
        End Property

        Public ReadOnly Property MoreNum0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum0
            End Get
        End Property

        Public ReadOnly Property MoreNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum1
            End Get
        End Property

        Public ReadOnly Property MoreNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum2
            End Get
        End Property

        Public ReadOnly Property MoreNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum3
            End Get
        End Property

        Public ReadOnly Property MoreNum4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum4
            End Get
        End Property

        Public ReadOnly Property MoreNum5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum5
            End Get
        End Property

        Public ReadOnly Property MoreNum6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum6
            End Get
        End Property

        Public ReadOnly Property MoreNum7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum7
            End Get
        End Property

        Public ReadOnly Property MoreNum8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum8
            End Get
        End Property

        Public ReadOnly Property MoreNum9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum9
            End Get
        End Property

        Public ReadOnly Property MoreDate0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate0
            End Get
        End Property

        Public ReadOnly Property MoreDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate1
            End Get
        End Property

        Public ReadOnly Property MoreDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate2
            End Get
        End Property

        Public ReadOnly Property MoreDate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate3
            End Get
        End Property

        Public ReadOnly Property MoreDate4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate4
            End Get
        End Property

        Public ReadOnly Property MoreDate5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate5
            End Get
        End Property

        Public ReadOnly Property MoreDate6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate6
            End Get
        End Property

        Public ReadOnly Property MoreDate7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate7
            End Get
        End Property

        Public ReadOnly Property MoreDate8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate8
            End Get
        End Property

        Public ReadOnly Property MoreDate9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate9
            End Get
        End Property

        Public ReadOnly Property MoreFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreFlags
            End Get
        End Property

        Public ReadOnly Property MoreDatePer0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer0
            End Get
        End Property

        Public ReadOnly Property MoreDatePer1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer1
            End Get
        End Property

        Public ReadOnly Property MoreDatePer2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer2
            End Get
        End Property

        Public ReadOnly Property MoreDatePer3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer3
            End Get
        End Property

        Public ReadOnly Property MoreDatePer4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer4
            End Get
        End Property

        Public ReadOnly Property MoreDatePer5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer5
            End Get
        End Property

        Public ReadOnly Property MoreDatePer6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer6
            End Get
        End Property

        Public ReadOnly Property MoreDatePer7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer7
            End Get
        End Property

        Public ReadOnly Property MoreDatePer8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer8
            End Get
        End Property

        Public ReadOnly Property MoreDatePer9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDatePer9
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenter
            End Get
        End Property

        Public ReadOnly Property BuyerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProject
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenter
            End Get
        End Property

        Public ReadOnly Property SellerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProject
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

        Public ReadOnly Property FactorNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNum
            End Get
        End Property

        Public ReadOnly Property HamlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlCode
            End Get
        End Property

        Public ReadOnly Property CompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCode
            End Get
        End Property

        Public ReadOnly Property TrucksPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksPack
            End Get
        End Property

        Public ReadOnly Property AvarezSellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezSeller
            End Get
        End Property

        Public ReadOnly Property AvarezBuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezBuyer
            End Get
        End Property

        Public ReadOnly Property FactorLazemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazem
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property TaghirStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirStatus
            End Get
        End Property

        Public ReadOnly Property VizTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizTotalID
            End Get
        End Property

        Public ReadOnly Property VizControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizControlID
            End Get
        End Property

        Public ReadOnly Property VizDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID1
            End Get
        End Property

        Public ReadOnly Property VizDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID2
            End Get
        End Property

        Public ReadOnly Property VizValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizValue
            End Get
        End Property

        Public ReadOnly Property FactorLazemNoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemNone
            End Get
        End Property

        Public ReadOnly Property FactorLazemNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemNo
            End Get
        End Property

        Public ReadOnly Property FactorLazemYesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazemYes
            End Get
        End Property

        Public ReadOnly Property TaghirFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirFee
            End Get
        End Property

        Public ReadOnly Property TaghirVaznColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirVazn
            End Get
        End Property

        Public ReadOnly Property Sign1DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1DatePer
            End Get
        End Property

        Public ReadOnly Property Sign2DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2DatePer
            End Get
        End Property

        Public ReadOnly Property OrderFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderFullCode
            End Get
        End Property

        Public ReadOnly Property OrderFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderFullTitle
            End Get
        End Property

        Public ReadOnly Property BuyerFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerFullCode
            End Get
        End Property

        Public ReadOnly Property BuyerFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerFullTitle
            End Get
        End Property

        Public ReadOnly Property SellerFullCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerFullCode
            End Get
        End Property

        Public ReadOnly Property SellerFullTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerFullTitle
            End Get
        End Property

        Public ReadOnly Property BuyerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProjectTitle
            End Get
        End Property

        Public ReadOnly Property SellerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProjectTitle
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccSellFactorRow
            Get
                Return CType(Me.Rows(index),ViwAccSellFactorRow)
            End Get
        End Property

        Public Event ViwAccSellFactorRowChanging As ViwAccSellFactorRowChangeEventHandler

        Public Event ViwAccSellFactorRowChanged As ViwAccSellFactorRowChangeEventHandler

        Public Event ViwAccSellFactorRowDeleting As ViwAccSellFactorRowChangeEventHandler

        Public Event ViwAccSellFactorRowDeleted As ViwAccSellFactorRowChangeEventHandler

        Public Overloads Sub AddViwAccSellFactorRow(ByVal row As ViwAccSellFactorRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewViwAccSellFactorRow() As ViwAccSellFactorRow
            Return CType(Me.NewRow,ViwAccSellFactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccSellFactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccSellFactorRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccSellFactorRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactorRowChanged(Me, New ViwAccSellFactorRowChangeEvent(CType(e.Row,ViwAccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccSellFactorRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactorRowChanging(Me, New ViwAccSellFactorRowChangeEvent(CType(e.Row,ViwAccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccSellFactorRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactorRowDeleted(Me, New ViwAccSellFactorRowChangeEvent(CType(e.Row,ViwAccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccSellFactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactorRowDeleting(Me, New ViwAccSellFactorRowChangeEvent(CType(e.Row,ViwAccSellFactorRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccSellFactorRow(ByVal row As ViwAccSellFactorRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "ViwAccSellFactorDataTable"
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
    Partial Public Class ViwAccSellFactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccSellFactor As ViwAccSellFactorDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccSellFactor = CType(Me.Table,ViwAccSellFactorDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SourceColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.RequestUnitColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SendDateColumn) = value
            End Set
        End Property

        Public Property ControlA() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ControlAColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ControlAColumn) = value
            End Set
        End Property

        Public Property ControlB() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ControlBColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ControlBColumn) = value
            End Set
        End Property

        Public Property ControlC() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ControlCColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ControlCColumn) = value
            End Set
        End Property

        Public Property ControlD() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ControlDColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ControlDColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CityColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AddressColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocItemType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DocItemTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DocItemTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UpdaterColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TrailerColumn) = value
            End Set
        End Property

        Public Property TrucksWeight() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TrucksWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TrucksWeightColumn) = value
            End Set
        End Property

        Public Property OrderDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SelectedColumn) = value
            End Set
        End Property

        Public Property TrucksDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TrucksDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TrucksDocItemIDColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ForeColorColumn) = value
            End Set
        End Property

        Public Property SellerName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerNameColumn) = value
            End Set
        End Property

        Public Property BuyerName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerNameColumn) = value
            End Set
        End Property

        Public Property Diffrence() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DiffrenceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DiffrenceColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderNameColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UnitNameColumn) = value
            End Set
        End Property

        Public Property WeightStr() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.WeightStrColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.WeightStrColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PrintCountColumn) = value
            End Set
        End Property

        Public Property RequestTrucksUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.RequestTrucksUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.RequestTrucksUnitColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerRefColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MelliCodeColumn) = value
            End Set
        End Property

        Public Property RequestBenefit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.RequestBenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.RequestBenefitColumn) = value
            End Set
        End Property

        Public Property TrucksBenefit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TrucksBenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TrucksBenefitColumn) = value
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UserNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UserNameColumn) = value
            End Set
        End Property

        Public Property HamlDate() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.HamlDateColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.HamlDateColumn) = value
            End Set
        End Property

        Public Property Dirkard() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DirkardColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DirkardColumn) = value
            End Set
        End Property

        Public Property Tafavot() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TafavotColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TafavotColumn) = value
            End Set
        End Property

        Public Property TotalSell() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalSellColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalSellColumn) = value
            End Set
        End Property

        Public Property Avance() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AvanceColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AvanceColumn) = value
            End Set
        End Property

        Public Property TimeInDays() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TimeInDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TimeInDaysColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TruckNoColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.NetPriceColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TelColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TelColumn) = value
            End Set
        End Property

        Public Property MainBuyerRef() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MainBuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MainBuyerRefColumn) = value
            End Set
        End Property

        Public Property BuyTimeStr() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyTimeStrColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyTimeStrColumn) = value
            End Set
        End Property

        Public Property SellTimeStr() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellTimeStrColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellTimeStrColumn) = value
            End Set
        End Property

        Public Property Edited() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.EditedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.EditedColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CancelDateColumn) = value
            End Set
        End Property

        Public Property ProfitType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ProfitTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ProfitTypeColumn) = value
            End Set
        End Property

        Public Property AddDescriptionToDoc() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AddDescriptionToDocColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AddDescriptionToDocColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.IsPermanentColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.InserterColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BarbariColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CancelerColumn) = value
            End Set
        End Property

        Public Property UpdateDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UpdateDatePerColumn) = value
            End Set
        End Property

        Public Property InsertDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.InsertDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.InsertDatePerColumn) = value
            End Set
        End Property

        Public Property CancelDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CancelDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CancelDatePerColumn) = value
            End Set
        End Property

        Public Property SendDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SendDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SendDatePerColumn) = value
            End Set
        End Property

        Public Property SentPercent() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SentPercentColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SentPercentColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DocNumberColumn) = value
            End Set
        End Property

        Public Property CodeModallal() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CodeModallalColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CodeModallalColumn) = value
            End Set
        End Property

        Public Property ShomHavaleh() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ShomHavalehColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ShomHavalehColumn) = value
            End Set
        End Property

        Public Property InserterName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.InserterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.InserterNameColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PostalCodeColumn) = value
            End Set
        End Property

        Public Property Shahr() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.ShahrColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.ShahrColumn) = value
            End Set
        End Property

        Public Property Ostan() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OstanColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OstanColumn) = value
            End Set
        End Property

        Public Property CodeShar() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CodeSharColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CodeSharColumn) = value
            End Set
        End Property

        Public Property CodeOstan() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CodeOstanColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CodeOstanColumn) = value
            End Set
        End Property

        Public Property PermanentDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PermanentDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PermanentDateColumn) = value
            End Set
        End Property

        Public Property Permanenter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PermanenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PermanenterColumn) = value
            End Set
        End Property

        Public Property PermanentDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PermanentDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PermanentDatePerColumn) = value
            End Set
        End Property

        Public Property PermanenterName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PermanenterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PermanenterNameColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property CancelerName() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CancelerNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CancelerNameColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property Vizitor() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorColumn) = value
            End Set
        End Property

        Public Property VizitorPercent() As Double
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorPercentColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorPercentColumn) = value
            End Set
        End Property

        Public Property VizitorValue() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorValueColumn) = value
            End Set
        End Property

        Public Property TotalBuy() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalBuyColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalBuyColumn) = value
            End Set
        End Property

        Public Property VizitorTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorTotalIDColumn) = value
            End Set
        End Property

        Public Property VizitorControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorControlIDColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorDetailID1Column) = value
            End Set
        End Property

        Public Property VizitorDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorDetailID2Column) = value
            End Set
        End Property

        Public Property BuyerCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerCodeColumn) = value
            End Set
        End Property

        Public Property SellerCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerCodeColumn) = value
            End Set
        End Property

        Public Property VizitorCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizitorCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizitorCodeColumn) = value
            End Set
        End Property

        Public Property OrderCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderCodeColumn) = value
            End Set
        End Property

        Public Property BuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyPrice2Column) = value
            End Set
        End Property

        Public Property SellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellPrice2Column) = value
            End Set
        End Property

        Public Property Sender() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SenderColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SenderColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.WareInIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.WareInIDColumn) = value
            End Set
        End Property

        Public Property WareOrderID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.WareOrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.WareOrderIDColumn) = value
            End Set
        End Property

        Public Property AppData() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AppDataColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AppDataColumn) = value
            End Set
        End Property

        Public Property FirstTruckDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FirstTruckDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FirstTruckDatePerColumn) = value
            End Set
        End Property

        Public Property LastTruckDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.LastTruckDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.LastTruckDatePerColumn) = value
            End Set
        End Property

        Public Property Peygiri() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.PeygiriColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.PeygiriColumn) = value
            End Set
        End Property

        Public Property WareOrderNum() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.WareOrderNumColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.WareOrderNumColumn) = value
            End Set
        End Property

        Public Property TotalBuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalBuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalBuyPriceColumn) = value
            End Set
        End Property

        Public Property TotalBuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalBuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalBuyPrice2Column) = value
            End Set
        End Property

        Public Property TotalSellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalSellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalSellPrice2Column) = value
            End Set
        End Property

        Public Property TotalSellPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalSellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalSellPriceColumn) = value
            End Set
        End Property

        Public Property DiffRialBuy() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DiffRialBuyColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DiffRialBuyColumn) = value
            End Set
        End Property

        Public Property DiffRialSell() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DiffRialSellColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DiffRialSellColumn) = value
            End Set
        End Property

        Public Property Value1() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Value1Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Value1Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Value2Column) = value
            End Set
        End Property

        Public Property Value3() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Value3Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Value3Column) = value
            End Set
        End Property

        Public Property Value4() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Value4Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Value4Column) = value
            End Set
        End Property

        Public Property Value5() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Value5Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Value5Column) = value
            End Set
        End Property

        Public Property SellPriceSum() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellPriceSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellPriceSumColumn) = value
            End Set
        End Property

        Public Property BuyPriceSum() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyPriceSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyPriceSumColumn) = value
            End Set
        End Property

        Public Property SellPriceSumRial() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellPriceSumRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellPriceSumRialColumn) = value
            End Set
        End Property

        Public Property BuyPriceSumRial() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyPriceSumRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyPriceSumRialColumn) = value
            End Set
        End Property

        Public Property TotalBenefitSum() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TotalBenefitSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TotalBenefitSumColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorIDColumn) = value
            End Set
        End Property

        Public Property Sign1User() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign1UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign1UserColumn) = value
            End Set
        End Property

        Public Property Sign1Date() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign1DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign1DateColumn) = value
            End Set
        End Property

        Public Property Sign2User() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign2UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign2UserColumn) = value
            End Set
        End Property

        Public Property Sign2Date() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign2DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign2DateColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FlagsColumn) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.DestCodeColumn) = value
            End Set
        End Property

        Public Property AddressOrig() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AddressOrigColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AddressOrigColumn) = value
            End Set
        End Property

        Public Property HasMelliImage() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.HasMelliImageColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.HasMelliImageColumn) = value
            End Set
        End Property

        Public Property BuyEndDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyEndDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyEndDateColumn) = value
            End Set
        End Property

        Public Property BuyEndDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyEndDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyEndDatePerColumn) = value
            End Set
        End Property

        Public Property SellEndDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellEndDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellEndDateColumn) = value
            End Set
        End Property

        Public Property SellEndDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellEndDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellEndDatePerColumn) = value
            End Set
        End Property

        Public Property MoreStr0() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr0Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr0Column) = value
            End Set
        End Property

        Public Property MoreStr1() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr1Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr1Column) = value
            End Set
        End Property

        Public Property MoreStr2() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr2Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr2Column) = value
            End Set
        End Property

        Public Property MoreStr3() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr3Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr3Column) = value
            End Set
        End Property

        Public Property MoreStr4() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr4Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr4Column) = value
            End Set
        End Property

        Public Property MoreStr5() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr5Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr5Column) = value
            End Set
        End Property

        Public Property MoreStr6() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr6Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr6Column) = value
            End Set
        End Property

        Public Property MoreStr7() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr7Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr7Column) = value
            End Set
        End Property

        Public Property MoreStr8() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr8Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr8Column) = value
            End Set
        End Property

        Public Property MoreStr9() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreStr9Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreStr9Column) = value
            End Set
        End Property

        Public Property MoreNum0() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum0Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum0Column) = value
            End Set
        End Property

        Public Property MoreNum1() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum1Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum1Column) = value
            End Set
        End Property

        Public Property MoreNum2() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum2Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum2Column) = value
            End Set
        End Property

        Public Property MoreNum3() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum3Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum3Column) = value
            End Set
        End Property

        Public Property MoreNum4() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum4Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum4Column) = value
            End Set
        End Property

        Public Property MoreNum5() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum5Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum5Column) = value
            End Set
        End Property

        Public Property MoreNum6() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum6Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum6Column) = value
            End Set
        End Property

        Public Property MoreNum7() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum7Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum7Column) = value
            End Set
        End Property

        Public Property MoreNum8() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum8Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum8Column) = value
            End Set
        End Property

        Public Property MoreNum9() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreNum9Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreNum9Column) = value
            End Set
        End Property

        Public Property MoreDate0() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate0Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate0Column) = value
            End Set
        End Property

        Public Property MoreDate1() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate1Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate1Column) = value
            End Set
        End Property

        Public Property MoreDate2() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate2Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate2Column) = value
            End Set
        End Property

        Public Property MoreDate3() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate3Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate3Column) = value
            End Set
        End Property

        Public Property MoreDate4() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate4Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate4Column) = value
            End Set
        End Property

        Public Property MoreDate5() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate5Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate5Column) = value
            End Set
        End Property

        Public Property MoreDate6() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate6Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate6Column) = value
            End Set
        End Property

        Public Property MoreDate7() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate7Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate7Column) = value
            End Set
        End Property

        Public Property MoreDate8() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate8Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate8Column) = value
            End Set
        End Property

        Public Property MoreDate9() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDate9Column),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDate9Column) = value
            End Set
        End Property

        Public Property MoreFlags() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreFlagsColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreFlagsColumn) = value
            End Set
        End Property

        Public Property MoreDatePer0() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer0Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer0Column) = value
            End Set
        End Property

        Public Property MoreDatePer1() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer1Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer1Column) = value
            End Set
        End Property

        Public Property MoreDatePer2() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer2Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer2Column) = value
            End Set
        End Property

        Public Property MoreDatePer3() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer3Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer3Column) = value
            End Set
        End Property

        Public Property MoreDatePer4() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer4Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer4Column) = value
            End Set
        End Property

        Public Property MoreDatePer5() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer5Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer5Column) = value
            End Set
        End Property

        Public Property MoreDatePer6() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer6Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer6Column) = value
            End Set
        End Property

        Public Property MoreDatePer7() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer7Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer7Column) = value
            End Set
        End Property

        Public Property MoreDatePer8() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer8Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer8Column) = value
            End Set
        End Property

        Public Property MoreDatePer9() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.MoreDatePer9Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.MoreDatePer9Column) = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CottageColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CottageColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerCostCenterColumn) = value
            End Set
        End Property

        Public Property BuyerProject() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerProjectColumn) = value
            End Set
        End Property

        Public Property SellerCostCenter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerCostCenterColumn) = value
            End Set
        End Property

        Public Property SellerProject() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerProjectColumn) = value
            End Set
        End Property

        Public Property BPeygiri() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BPeygiriColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BPeygiriColumn) = value
            End Set
        End Property

        Public Property BOstan() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BOstanColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BOstanColumn) = value
            End Set
        End Property

        Public Property BShahr() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BShahrColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BShahrColumn) = value
            End Set
        End Property

        Public Property BPardakhti() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BPardakhtiColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BPardakhtiColumn) = value
            End Set
        End Property

        Public Property BKhShomHesab() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhShomHesabColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhShomHesabColumn) = value
            End Set
        End Property

        Public Property BShivPardakht() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BShivPardakhtColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BShivPardakhtColumn) = value
            End Set
        End Property

        Public Property BShenArzeh() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BShenArzehColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BShenArzehColumn) = value
            End Set
        End Property

        Public Property BKhShenasMelli() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhShenasMelliColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhShenasMelliColumn) = value
            End Set
        End Property

        Public Property BKhCodePosti() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhCodePostiColumn) = value
            End Set
        End Property

        Public Property BKhAddress() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhAddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhAddressColumn) = value
            End Set
        End Property

        Public Property BShenVariz() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BShenVarizColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BShenVarizColumn) = value
            End Set
        End Property

        Public Property BKhMobile() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhMobileColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhMobileColumn) = value
            End Set
        End Property

        Public Property BKhYekta() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKhYektaColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKhYektaColumn) = value
            End Set
        End Property

        Public Property BTak() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BTakColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BTakColumn) = value
            End Set
        End Property

        Public Property BJoft() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BJoftColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BJoftColumn) = value
            End Set
        End Property

        Public Property BBarnamehNashodeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BBarnamehNashodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BBarnamehNashodehColumn) = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BTakhsisColumn) = value
            End Set
        End Property

        Public Property BKharidId() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BKharidIdColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BKharidIdColumn) = value
            End Set
        End Property

        Public Property FactorNum() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorNumColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorNumColumn) = value
            End Set
        End Property

        Public Property HamlCode() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.HamlCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.HamlCodeColumn) = value
            End Set
        End Property

        Public Property CompanyCode() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.CompanyCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.CompanyCodeColumn) = value
            End Set
        End Property

        Public Property TrucksPack() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TrucksPackColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TrucksPackColumn) = value
            End Set
        End Property

        Public Property AvarezSeller() As Double
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AvarezSellerColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AvarezSellerColumn) = value
            End Set
        End Property

        Public Property AvarezBuyer() As Double
            Get
                Return CType(Me(Me.tableViwAccSellFactor.AvarezBuyerColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.AvarezBuyerColumn) = value
            End Set
        End Property

        Public Property FactorLazem() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorLazemColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorLazemColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.StatusColumn) = value
            End Set
        End Property

        Public Property TaghirStatus() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TaghirStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TaghirStatusColumn) = value
            End Set
        End Property

        Public Property VizTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizTotalIDColumn) = value
            End Set
        End Property

        Public Property VizControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizControlIDColumn) = value
            End Set
        End Property

        Public Property VizDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizDetailID1Column) = value
            End Set
        End Property

        Public Property VizDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizDetailID2Column) = value
            End Set
        End Property

        Public Property VizValue() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor.VizValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.VizValueColumn) = value
            End Set
        End Property

        Public Property FactorLazemNone() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorLazemNoneColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorLazemNoneColumn) = value
            End Set
        End Property

        Public Property FactorLazemNo() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorLazemNoColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorLazemNoColumn) = value
            End Set
        End Property

        Public Property FactorLazemYes() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.FactorLazemYesColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.FactorLazemYesColumn) = value
            End Set
        End Property

        Public Property TaghirFee() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TaghirFeeColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TaghirFeeColumn) = value
            End Set
        End Property

        Public Property TaghirVazn() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor.TaghirVaznColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.TaghirVaznColumn) = value
            End Set
        End Property

        Public Property Sign1DatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign1DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign1DatePerColumn) = value
            End Set
        End Property

        Public Property Sign2DatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.Sign2DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.Sign2DatePerColumn) = value
            End Set
        End Property

        Public Property OrderFullCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderFullCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderFullCodeColumn) = value
            End Set
        End Property

        Public Property OrderFullTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.OrderFullTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.OrderFullTitleColumn) = value
            End Set
        End Property

        Public Property BuyerFullCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerFullCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerFullCodeColumn) = value
            End Set
        End Property

        Public Property BuyerFullTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerFullTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerFullTitleColumn) = value
            End Set
        End Property

        Public Property SellerFullCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerFullCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerFullCodeColumn) = value
            End Set
        End Property

        Public Property SellerFullTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerFullTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerFullTitleColumn) = value
            End Set
        End Property

        Public Property BuyerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerProjectTitleColumn) = value
            End Set
        End Property

        Public Property SellerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerProjectTitleColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.BuyerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.BuyerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Property SellerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor.SellerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor.SellerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.TypeColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.RequestUnitColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.AddressColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccSellFactor.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccSellFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.UpdaterColumn)
        End Function

        Public Function IsTrucksWeightNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.TrucksWeightColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwAccSellFactor.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableViwAccSellFactor.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.UnitNameColumn)
        End Function

        Public Function IsRequestTrucksUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.RequestTrucksUnitColumn)
        End Function

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.TruckNoColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.NetPriceColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.TelColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.DocNumberColumn)
        End Function

        Public Function IsShomHavalehNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.ShomHavalehColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.PostalCodeColumn)
        End Function

        Public Function IsCodeSharNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.CodeSharColumn)
        End Function

        Public Function IsCodeOstanNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.CodeOstanColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.FinancialCodeColumn)
        End Function

        Public Function IsVizitorPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.VizitorPercentColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableViwAccSellFactor.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableViwAccSellFactor.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableViwAccSellFactor.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableViwAccSellFactor.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.OrderCodeColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.Value2Column)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.FactorIDColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.FlagsColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.BKharidIdColumn)
        End Function

        Public Function IsFactorNumNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.FactorNumColumn)
        End Function

        Public Function IsAvarezSellerNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.AvarezSellerColumn)
        End Function

        Public Function IsAvarezBuyerNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.AvarezBuyerColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor.StatusColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccSellFactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccSellFactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccSellFactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccSellFactorRow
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
    Partial Public Class ViwAccFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorRow)
        
        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnFactorNo As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnPersonTitle As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnOrderTitle As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnUnit2 As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnUnit2Name As Global.System.Data.DataColumn

        Private columnMaliat As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnPaid As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnPayTime As Global.System.Data.DataColumn

        Private columnPayType As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnSeriallID As Global.System.Data.DataColumn

        Private columnPersonAddress As Global.System.Data.DataColumn

        Private columnPersonFinancialCode As Global.System.Data.DataColumn

        Private columnPersonTel As Global.System.Data.DataColumn

        Private columnPersonFax As Global.System.Data.DataColumn

        Private columnPersonEmail As Global.System.Data.DataColumn

        Private columnPersonWeb As Global.System.Data.DataColumn

        Private columnFactorDiscont As Global.System.Data.DataColumn

        Private columnDiscontIsPercent As Global.System.Data.DataColumn

        Private columnDiscontTotalID As Global.System.Data.DataColumn

        Private columnDiscontControlID As Global.System.Data.DataColumn

        Private columnDiscontDetailID1 As Global.System.Data.DataColumn

        Private columnDiscontDetailID2 As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnWareOutID As Global.System.Data.DataColumn

        Private columnFromWarehouse As Global.System.Data.DataColumn

        Private columnFactorAvarez As Global.System.Data.DataColumn

        Private columnAvarezIsPercent As Global.System.Data.DataColumn

        Private columnAvarezTotalID As Global.System.Data.DataColumn

        Private columnAvarezControlID As Global.System.Data.DataColumn

        Private columnAvarezDetailID1 As Global.System.Data.DataColumn

        Private columnAvarezDetailID2 As Global.System.Data.DataColumn

        Private columnHaml As Global.System.Data.DataColumn

        Private columnHamlIsPercent As Global.System.Data.DataColumn

        Private columnHamlTotalID As Global.System.Data.DataColumn

        Private columnHamlControlID As Global.System.Data.DataColumn

        Private columnHamlDetailID1 As Global.System.Data.DataColumn

        Private columnHamlDetailID2 As Global.System.Data.DataColumn

        Private columnVizitorTotalID As Global.System.Data.DataColumn

        Private columnVizitorControlID As Global.System.Data.DataColumn

        Private columnVizitorDetailID1 As Global.System.Data.DataColumn

        Private columnVizitorDetailID2 As Global.System.Data.DataColumn

        Private columnSellType As Global.System.Data.DataColumn

        Private columnOtherTitle As Global.System.Data.DataColumn

        Private columnHeigh As Global.System.Data.DataColumn

        Private columnLenght As Global.System.Data.DataColumn

        Private columnWidth As Global.System.Data.DataColumn

        Private columnZowjInUnit As Global.System.Data.DataColumn

        Private columnPakaging As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnWarehouseNo As Global.System.Data.DataColumn

        Private columnSumInFactor As Global.System.Data.DataColumn

        Private columnPersonCodePosti As Global.System.Data.DataColumn

        Private columnPersonSabt As Global.System.Data.DataColumn

        Private columnPersonShenase As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnOrderID As Global.System.Data.DataColumn

        Private columnIsFalsi As Global.System.Data.DataColumn

        Private columnZir5Darsad As Global.System.Data.DataColumn

        Private columnHaghAmalKari As Global.System.Data.DataColumn

        Private columnType1Code As Global.System.Data.DataColumn

        Private columnCityCode As Global.System.Data.DataColumn

        Private columnKalaTypeID As Global.System.Data.DataColumn

        Private columnPrePayment As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccFactor"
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

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property FactorNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNo
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property PersonTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTitle
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Unit2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2Name
            End Get
        End Property

        Public ReadOnly Property MaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliat
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
            End Get
        End Property

        Public ReadOnly Property PaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaid
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property PayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayTime
            End Get
        End Property

        Public ReadOnly Property PayTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayType
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property SeriallIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriallID
            End Get
        End Property

        Public ReadOnly Property PersonAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonAddress
            End Get
        End Property

        Public ReadOnly Property PersonFinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonFinancialCode
            End Get
        End Property

        Public ReadOnly Property PersonTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTel
            End Get
        End Property

        Public ReadOnly Property PersonFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonFax
            End Get
        End Property

        Public ReadOnly Property PersonEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonEmail
            End Get
        End Property

        Public ReadOnly Property PersonWebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonWeb
            End Get
        End Property

        Public ReadOnly Property FactorDiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorDiscont
            End Get
        End Property

        Public ReadOnly Property DiscontIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontIsPercent
            End Get
        End Property

        Public ReadOnly Property DiscontTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontTotalID
            End Get
        End Property

        Public ReadOnly Property DiscontControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontControlID
            End Get
        End Property

        Public ReadOnly Property DiscontDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontDetailID1
            End Get
        End Property

        Public ReadOnly Property DiscontDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontDetailID2
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property FromWarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromWarehouse
            End Get
        End Property

        Public ReadOnly Property FactorAvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorAvarez
            End Get
        End Property

        Public ReadOnly Property AvarezIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezIsPercent
            End Get
        End Property

        Public ReadOnly Property AvarezTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezTotalID
            End Get
        End Property

        Public ReadOnly Property AvarezControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezControlID
            End Get
        End Property

        Public ReadOnly Property AvarezDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDetailID1
            End Get
        End Property

        Public ReadOnly Property AvarezDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property HamlIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlIsPercent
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

        Public ReadOnly Property VizitorTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorTotalID
            End Get
        End Property

        Public ReadOnly Property VizitorControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorControlID
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID1
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID2
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property OtherTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTitle
            End Get
        End Property

        Public ReadOnly Property HeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeigh
            End Get
        End Property

        Public ReadOnly Property LenghtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLenght
            End Get
        End Property

        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        Public ReadOnly Property ZowjInUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZowjInUnit
            End Get
        End Property

        Public ReadOnly Property PakagingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPakaging
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property SumInFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumInFactor
            End Get
        End Property

        Public ReadOnly Property PersonCodePostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonCodePosti
            End Get
        End Property

        Public ReadOnly Property PersonSabtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonSabt
            End Get
        End Property

        Public ReadOnly Property PersonShenaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonShenase
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property OrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderID
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
            End Get
        End Property

        Public ReadOnly Property PrePaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrePayment
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccFactorRow
            Get
                Return CType(Me.Rows(index),ViwAccFactorRow)
            End Get
        End Property

        Public Event ViwAccFactorRowChanging As ViwAccFactorRowChangeEventHandler

        Public Event ViwAccFactorRowChanged As ViwAccFactorRowChangeEventHandler

        Public Event ViwAccFactorRowDeleting As ViwAccFactorRowChangeEventHandler

        Public Event ViwAccFactorRowDeleted As ViwAccFactorRowChangeEventHandler

        Public Overloads Sub AddViwAccFactorRow(ByVal row As ViwAccFactorRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccFactorRow(ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal DatePer As String, ByVal FactorNo As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal PersonTitle As String, ByVal ID As Long, ByVal FactorID As Long, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal OrderTitle As String, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal Status As Integer, ByVal Selected As Boolean, ByVal Unit2 As Long, ByVal Value2 As Decimal, ByVal Unit2Name As String, ByVal Maliat As Decimal, ByVal Avarez As Decimal, ByVal Discont As Decimal, ByVal Paid As Boolean, ByVal IsPermanent As Boolean, ByVal PayTime As Integer, ByVal PayType As Boolean, ByVal Type As Short, ByVal SeriallID As Long, ByVal PersonAddress As String, ByVal PersonFinancialCode As String, ByVal PersonTel As String, ByVal PersonFax As String, ByVal PersonEmail As String, ByVal PersonWeb As String, ByVal FactorDiscont As Decimal, ByVal DiscontIsPercent As Boolean, ByVal DiscontTotalID As Long, ByVal DiscontControlID As Long, ByVal DiscontDetailID1 As Long, ByVal DiscontDetailID2 As Long, ByVal WarehouseID As Long, ByVal WareOutID As Long, ByVal FromWarehouse As Boolean, ByVal FactorAvarez As Decimal, ByVal AvarezIsPercent As Boolean, ByVal AvarezTotalID As Long, ByVal AvarezControlID As Long, ByVal AvarezDetailID1 As Long, ByVal AvarezDetailID2 As Long, ByVal Haml As Decimal, ByVal HamlIsPercent As Boolean, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal VizitorTotalID As Long, ByVal VizitorControlID As Long, ByVal VizitorDetailID1 As Long, ByVal VizitorDetailID2 As Long, ByVal SellType As Integer, ByVal OtherTitle As String, ByVal Heigh As Decimal, ByVal Lenght As Decimal, ByVal Width As Decimal, ByVal ZowjInUnit As Decimal, ByVal Pakaging As Integer, ByVal Oft As Double, ByVal WarehouseNo As Long, ByVal SumInFactor As Boolean, ByVal PersonCodePosti As String, ByVal PersonSabt As String, ByVal PersonShenase As String, ByVal CostCenter As Long, ByVal Project As Long, ByVal OrderID As Long, ByVal IsFalsi As Boolean, ByVal Zir5Darsad As Boolean, ByVal HaghAmalKari As Boolean, ByVal Type1Code As Integer, ByVal CityCode As String, ByVal KalaTypeID As Integer, ByVal PrePayment As Decimal) As ViwAccFactorRow
            Dim rowViwAccFactorRow As ViwAccFactorRow = CType(Me.NewRow,ViwAccFactorRow)
            Dim columnValuesArray() As Object = New Object() {Number, UserNumber, _Date, DatePer, FactorNo, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Description, UpdateDate, Updater, PersonTitle, ID, FactorID, Request, NetPrice, TotalPrice, RequestUnit, UnitName, OrderTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, DocItemID, DocHeaderID, Status, Selected, Unit2, Value2, Unit2Name, Maliat, Avarez, Discont, Paid, IsPermanent, PayTime, PayType, Type, SeriallID, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEmail, PersonWeb, FactorDiscont, DiscontIsPercent, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, WarehouseID, WareOutID, FromWarehouse, FactorAvarez, AvarezIsPercent, AvarezTotalID, AvarezControlID, AvarezDetailID1, AvarezDetailID2, Haml, HamlIsPercent, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, VizitorTotalID, VizitorControlID, VizitorDetailID1, VizitorDetailID2, SellType, OtherTitle, Heigh, Lenght, Width, ZowjInUnit, Pakaging, Oft, WarehouseNo, SumInFactor, PersonCodePosti, PersonSabt, PersonShenase, CostCenter, Project, OrderID, IsFalsi, Zir5Darsad, HaghAmalKari, Type1Code, CityCode, KalaTypeID, PrePayment}
            rowViwAccFactorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccFactorRow)
            Return rowViwAccFactorRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccFactorDataTable = CType(MyBase.Clone,ViwAccFactorDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccFactorDataTable()
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccFactorRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccFactor = CType(Me.Table,ViwAccFactorDataTable)
        End Sub

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.UserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwAccFactor.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccFactor.DateColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.DatePerColumn) = value
            End Set
        End Property

        Public Property FactorNo() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.FactorNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.FactorNoColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccFactor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccFactor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.UpdaterColumn) = value
            End Set
        End Property

        Public Property PersonTitle() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonTitleColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.IDColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.FactorIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.TotalPriceColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactor.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactor.StatusColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.SelectedColumn) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.Unit2Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.Value2Column) = value
            End Set
        End Property

        Public Property Unit2Name() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.Unit2NameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.Unit2NameColumn) = value
            End Set
        End Property

        Public Property Maliat() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.MaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.MaliatColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.AvarezColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.DiscontColumn) = value
            End Set
        End Property

        Public Property Paid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.PaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.PaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.IsPermanentColumn) = value
            End Set
        End Property

        Public Property PayTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactor.PayTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactor.PayTimeColumn) = value
            End Set
        End Property

        Public Property PayType() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.PayTypeColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.PayTypeColumn) = value
            End Set
        End Property

        Public Property Type() As Short
            Get
                Return CType(Me(Me.tableViwAccFactor.TypeColumn),Short)
            End Get
            Set
                Me(Me.tableViwAccFactor.TypeColumn) = value
            End Set
        End Property

        Public Property Pakaging() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactor.PakagingColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactor.PakagingColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableViwAccFactor.OftColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccFactor.OftColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property SumInFactor() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.SumInFactorColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.SumInFactorColumn) = value
            End Set
        End Property

        Public Property PersonCodePosti() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonCodePostiColumn) = value
            End Set
        End Property

        Public Property PersonSabt() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonSabtColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonSabtColumn) = value
            End Set
        End Property

        Public Property PersonShenase() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.PersonShenaseColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.PersonShenaseColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.ProjectColumn) = value
            End Set
        End Property

        Public Property OrderID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactor.OrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactor.OrderIDColumn) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactor.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactor.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactor.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactor.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableViwAccFactor.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactor.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactor.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactor.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property PrePayment() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactor.PrePaymentColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactor.PrePaymentColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.FactorIDColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.TotalPriceColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.RequestUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.UnitNameColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.OrderTotalIDColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccFactor.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViwAccFactor.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.StatusColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.SelectedColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.Value2Column)
        End Function

        Public Function IsUnit2NameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.Unit2NameColumn)
        End Function

        Public Function IsMaliatNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.MaliatColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.AvarezColumn)
        End Function

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.DiscontColumn)
        End Function

        Public Function IsPayTimeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.PayTimeColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.TypeColumn)
        End Function

        Public Function IsFromWarehouseNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.FromWarehouseColumn)
        End Function

        Public Function IsAvarezIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.AvarezIsPercentColumn)
        End Function

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.HamlColumn)
        End Function

        Public Function IsHamlIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.HamlIsPercentColumn)
        End Function

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.HamlTotalIDColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableViwAccFactor.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableViwAccFactor.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableViwAccFactor.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableViwAccFactor.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHeighNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.HeighColumn)
        End Function

        Public Function IsLenghtNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.LenghtColumn)
        End Function

        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.WidthColumn)
        End Function

        Public Function IsZowjInUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.ZowjInUnitColumn)
        End Function

        Public Function IsPakagingNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.PakagingColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.OftColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.WarehouseNoColumn)
        End Function

        Public Function IsPrePaymentNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactor.PrePaymentColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccFactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccFactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccFactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccFactorRow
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
    Partial Public Class ViwAccWarehouseDaysEndDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDaysEndRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccWarehouseDaysEnd"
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

        Public ReadOnly Property InOROutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInOROut
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property MainUserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainUserNumber
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property WarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property MainDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainDescription
            End Get
        End Property

        Public ReadOnly Property MainUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property WarehouseIDToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseIDTo
            End Get
        End Property

        Public ReadOnly Property FormIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormID
            End Get
        End Property

        Public ReadOnly Property FromFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromForm
            End Get
        End Property

        Public ReadOnly Property OutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutID
            End Get
        End Property

        Public ReadOnly Property MainTakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainTakhfif
            End Get
        End Property

        Public ReadOnly Property HamlAndOtherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlAndOther
            End Get
        End Property

        Public ReadOnly Property TakhfifDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocItemID
            End Get
        End Property

        Public ReadOnly Property TakhfifDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocHeaderID
            End Get
        End Property

        Public ReadOnly Property HamlDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocItemID
            End Get
        End Property

        Public ReadOnly Property HamlDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocHeaderID
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
            End Get
        End Property

        Public ReadOnly Property OtherTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTitle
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property UsedDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedDocNumber
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property OtherTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTotalID
            End Get
        End Property

        Public ReadOnly Property OtherControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherControlID
            End Get
        End Property

        Public ReadOnly Property OtherDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID1
            End Get
        End Property

        Public ReadOnly Property OtherDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID2
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property Unit2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2Name
            End Get
        End Property

        Public ReadOnly Property SerialFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialFrom
            End Get
        End Property

        Public ReadOnly Property SerialToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialTo
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RoutobatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobat
            End Get
        End Property

        Public ReadOnly Property OftPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOftPayeh
            End Get
        End Property

        Public ReadOnly Property RoutobatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobatPayeh
            End Get
        End Property

        Public ReadOnly Property RequestPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestPayeh
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property PrdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrdDate
            End Get
        End Property

        Public ReadOnly Property ExpDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpDate
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property SFKeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFKeshti
            End Get
        End Property

        Public ReadOnly Property SFMojavezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMojavez
            End Get
        End Property

        Public ReadOnly Property SFTonajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFTonaj
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseDaysEndRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseDaysEnd As ViwAccWarehouseDaysEndDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseDaysEnd = CType(Me.Table,ViwAccWarehouseDaysEndDataTable)
        End Sub

        Public Property InOROut() As Byte
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.InOROutColumn),Byte)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.InOROutColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.NumberColumn) = value
            End Set
        End Property

        Public Property MainUserNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.MainUserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.MainUserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DateColumn) = value
            End Set
        End Property

        Public Property Warehouse() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.WarehouseColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.WarehouseColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property MainDescription() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.MainDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.MainDescriptionColumn) = value
            End Set
        End Property

        Public Property MainUpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.MainUpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.MainUpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.UpdaterColumn) = value
            End Set
        End Property

        Public Property WarehouseIDTo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.WarehouseIDToColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.WarehouseIDToColumn) = value
            End Set
        End Property

        Public Property FormID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.FormIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.FormIDColumn) = value
            End Set
        End Property

        Public Property FromForm() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.FromFormColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.FromFormColumn) = value
            End Set
        End Property

        Public Property OutID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OutIDColumn) = value
            End Set
        End Property

        Public Property MainTakhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.MainTakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.MainTakhfifColumn) = value
            End Set
        End Property

        Public Property HamlAndOther() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.HamlAndOtherColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.HamlAndOtherColumn) = value
            End Set
        End Property

        Public Property TakhfifDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.TakhfifDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.TakhfifDocItemIDColumn) = value
            End Set
        End Property

        Public Property TakhfifDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.TakhfifDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.TakhfifDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property HamlDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.HamlDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.HamlDocItemIDColumn) = value
            End Set
        End Property

        Public Property HamlDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.HamlDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.HamlDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.ProjectColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.FlagsColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.IDColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.TotalPriceColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OtherTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OtherTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OtherTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.StatusColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SelectedColumn) = value
            End Set
        End Property

        Public Property UsedDocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.UsedDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.UsedDocNumberColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DocNumberColumn) = value
            End Set
        End Property

        Public Property OtherTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OtherTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OtherTotalIDColumn) = value
            End Set
        End Property

        Public Property OtherControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OtherControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OtherControlIDColumn) = value
            End Set
        End Property

        Public Property OtherDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OtherDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OtherDetailID1Column) = value
            End Set
        End Property

        Public Property OtherDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OtherDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OtherDetailID2Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.Value2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.Unit2Column) = value
            End Set
        End Property

        Public Property Unit2Name() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.Unit2NameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.Unit2NameColumn) = value
            End Set
        End Property

        Public Property SerialFrom() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SerialFromColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SerialFromColumn) = value
            End Set
        End Property

        Public Property SerialTo() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SerialToColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SerialToColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OftColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OftColumn) = value
            End Set
        End Property

        Public Property Routobat() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.RoutobatColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.RoutobatColumn) = value
            End Set
        End Property

        Public Property OftPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.OftPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.OftPayehColumn) = value
            End Set
        End Property

        Public Property RoutobatPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.RoutobatPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.RoutobatPayehColumn) = value
            End Set
        End Property

        Public Property RequestPayeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.RequestPayehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.RequestPayehColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.TimeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DescriptionColumn) = value
            End Set
        End Property

        Public Property UserNumber() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.UserNumberColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.UserNumberColumn) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.HamlColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.TakhfifColumn) = value
            End Set
        End Property

        Public Property PrdDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.PrdDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.PrdDateColumn) = value
            End Set
        End Property

        Public Property ExpDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.ExpDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.ExpDateColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property SFKeshti() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFKeshtiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFKeshtiColumn) = value
            End Set
        End Property

        Public Property SFMojavez() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFMojavezColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFMojavezColumn) = value
            End Set
        End Property

        Public Property SFTonaj() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFTonajColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFTonajColumn) = value
            End Set
        End Property

        Public Property SFBarbari() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFBarbariColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFBarbariColumn) = value
            End Set
        End Property

        Public Property SFMabda() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFMabdaColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFMabdaColumn) = value
            End Set
        End Property

        Public Property SFCommision() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFCommisionColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFCommisionColumn) = value
            End Set
        End Property

        Public Property SFAnbarStart() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarStartColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarStartColumn) = value
            End Set
        End Property

        Public Property SFAnbarEnd1() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarEnd1Column),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarEnd1Column) = value
            End Set
        End Property

        Public Property SFAnbarEnd2() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarEnd2Column),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAnbarEnd2Column) = value
            End Set
        End Property

        Public Property SFAfzayeshType() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayeshTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayeshTypeColumn) = value
            End Set
        End Property

        Public Property SFAfzayesh1() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayesh1Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayesh1Column) = value
            End Set
        End Property

        Public Property SFAfzayesh2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayesh2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFAfzayesh2Column) = value
            End Set
        End Property

        Public Property SFSarak() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.SFSarakColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.SFSarakColumn) = value
            End Set
        End Property

        Public Property DaysEnd() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDaysEnd.DaysEndColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDaysEnd.DaysEndColumn) = value
            End Set
        End Property

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.UpdaterColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.FlagsColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.UnitNameColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViwAccWarehouseDaysEnd.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.StatusColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.SelectedColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.DocNumberColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.Value2Column)
        End Function

        Public Function IsUnit2NameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.Unit2NameColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.OftColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccWarehouseDaysEnd.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.HamlColumn)
        End Function

        Public Function IsPrdDateNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.PrdDateColumn)
        End Function

        Public Function IsExpDateNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.ExpDateColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.WarehouseNoColumn)
        End Function

        Public Function IsSFMojavezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.SFMojavezColumn)
        End Function

        Public Function IsSFMabdaNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDaysEnd.SFMabdaColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseDaysEndRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseDaysEndRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseDaysEndRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseDaysEndRow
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
    
    Partial Public Class ViwAccWarehouseRemDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseRemRow)
        
        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property RequestInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestIn
            End Get
        End Property

        Public ReadOnly Property RequestOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestOut
            End Get
        End Property

        Public ReadOnly Property WareRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareRem
            End Get
        End Property

        Public ReadOnly Property TotalDiffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDiff
            End Get
        End Property

        Public ReadOnly Property DeliveryRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeliveryRem
            End Get
        End Property

        Public ReadOnly Property DiffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiff
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseRemRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseRemRow)
            End Get
        End Property

        Public Overloads Sub AddViwAccWarehouseRemRow(ByVal row As ViwAccWarehouseRemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccWarehouseRemRow(ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal DeliveryValue As Decimal, ByVal Request As Decimal, ByVal RequestRem As Decimal, ByVal OrderTitle As String, ByVal Selected As Boolean, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal WareRem As Decimal, ByVal TotalDiff As Decimal, ByVal DeliveryRem As Decimal, ByVal Diff As Decimal, ByVal WarehouseName As String, ByVal WarehouseNo As Long) As ViwAccWarehouseRemRow
            Dim rowViwAccWarehouseRemRow As ViwAccWarehouseRemRow = CType(Me.NewRow,ViwAccWarehouseRemRow)
            Dim columnValuesArray() As Object = New Object() {OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, DeliveryValue, Request, RequestRem, OrderTitle, Selected, ForeColor, BackColor, RequestIn, RequestOut, WareRem, TotalDiff, DeliveryRem, Diff, WarehouseName, WarehouseNo}
            rowViwAccWarehouseRemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseRemRow)
            Return rowViwAccWarehouseRemRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseRemDataTable = CType(MyBase.Clone,ViwAccWarehouseRemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseRemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnDeliveryValue = MyBase.Columns("DeliveryValue")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestRem = MyBase.Columns("RequestRem")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnRequestIn = MyBase.Columns("RequestIn")
            Me.columnRequestOut = MyBase.Columns("RequestOut")
            Me.columnWareRem = MyBase.Columns("WareRem")
            Me.columnTotalDiff = MyBase.Columns("TotalDiff")
            Me.columnDeliveryRem = MyBase.Columns("DeliveryRem")
            Me.columnDiff = MyBase.Columns("Diff")
            Me.columnWarehouseName = MyBase.Columns("WarehouseName")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
        End Sub

        Private Sub InitClass()
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnDeliveryValue = New Global.System.Data.DataColumn("DeliveryValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryValue)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestRem = New Global.System.Data.DataColumn("RequestRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestRem)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnRequestIn = New Global.System.Data.DataColumn("RequestIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestIn)
            Me.columnRequestOut = New Global.System.Data.DataColumn("RequestOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOut)
            Me.columnWareRem = New Global.System.Data.DataColumn("WareRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareRem)
            Me.columnTotalDiff = New Global.System.Data.DataColumn("TotalDiff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDiff)
            Me.columnDeliveryRem = New Global.System.Data.DataColumn("DeliveryRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryRem)
            Me.columnDiff = New Global.System.Data.DataColumn("Diff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiff)
            Me.columnWarehouseName = New Global.System.Data.DataColumn("WarehouseName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseName)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
        End Sub

        Public Function NewViwAccWarehouseRemRow() As ViwAccWarehouseRemRow
            Return CType(Me.NewRow,ViwAccWarehouseRemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseRemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseRemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccWarehouseRemRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseRemRowChanged(Me, New ViwAccWarehouseRemRowChangeEvent(CType(e.Row,ViwAccWarehouseRemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccWarehouseRemRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseRemRowChanging(Me, New ViwAccWarehouseRemRowChangeEvent(CType(e.Row,ViwAccWarehouseRemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccWarehouseRemRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseRemRowDeleted(Me, New ViwAccWarehouseRemRowChangeEvent(CType(e.Row,ViwAccWarehouseRemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccWarehouseRemRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccWarehouseRemRowDeleting(Me, New ViwAccWarehouseRemRowChangeEvent(CType(e.Row,ViwAccWarehouseRemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccWarehouseRemRow(ByVal row As ViwAccWarehouseRemRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "ViwAccWarehouseRemDataTable"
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
    Partial Public Class ViwAccWarehouseRemRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseRem As ViwAccWarehouseRemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseRem = CType(Me.Table,ViwAccWarehouseRemDataTable)
        End Sub

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property DeliveryValue() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.DeliveryValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.DeliveryValueColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.RequestColumn) = value
            End Set
        End Property

        Public Property RequestRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.RequestRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.RequestRemColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.OrderTitleColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.SelectedColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.BackColorColumn) = value
            End Set
        End Property

        Public Property RequestIn() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.RequestInColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.RequestInColumn) = value
            End Set
        End Property

        Public Property RequestOut() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.RequestOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.RequestOutColumn) = value
            End Set
        End Property

        Public Property WareRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.WareRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.WareRemColumn) = value
            End Set
        End Property

        Public Property TotalDiff() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.TotalDiffColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.TotalDiffColumn) = value
            End Set
        End Property

        Public Property DeliveryRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.DeliveryRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.DeliveryRemColumn) = value
            End Set
        End Property

        Public Property Diff() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.DiffColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.DiffColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.WarehouseNameColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseRem.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseRem.WarehouseNoColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseRem.OrderTotalIDColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseRem.RequestColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseRem.SelectedColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableViwAccWarehouseRem.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseRem.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwAccWarehouseRem.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseRem.WarehouseNoColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseRemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseRemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseRemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseRemRow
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
    Partial Public Class ViwAccSellFactor2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactor2Row)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccSellFactor2"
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

        Public ReadOnly Property BuyerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerTotalID
            End Get
        End Property

        Public ReadOnly Property BuyerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerControlID
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID1
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID2
            End Get
        End Property

        Public ReadOnly Property SellerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerTotalID
            End Get
        End Property

        Public ReadOnly Property SellerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerControlID
            End Get
        End Property

        Public ReadOnly Property SellerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID1
            End Get
        End Property

        Public ReadOnly Property SellerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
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

        Public ReadOnly Property ControlAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlA
            End Get
        End Property

        Public ReadOnly Property ControlBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlB
            End Get
        End Property

        Public ReadOnly Property ControlCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlC
            End Get
        End Property

        Public ReadOnly Property ControlDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlD
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTime
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property DocItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property ProfitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitType
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property AddDescriptionToDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddDescriptionToDoc
            End Get
        End Property

        Public ReadOnly Property BuyerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerPaid
            End Get
        End Property

        Public ReadOnly Property SellerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerPaid
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property BuyPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice2
            End Get
        End Property

        Public ReadOnly Property SellPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice2
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property PermanentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDate
            End Get
        End Property

        Public ReadOnly Property PermanenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanenter
            End Get
        End Property

        Public ReadOnly Property SenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSender
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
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

        Public ReadOnly Property WareOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderID
            End Get
        End Property

        Public ReadOnly Property AppDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppData
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property Sign1UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1User
            End Get
        End Property

        Public ReadOnly Property Sign1DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1Date
            End Get
        End Property

        Public ReadOnly Property Sign2UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2User
            End Get
        End Property

        Public ReadOnly Property Sign2DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2Date
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
            End Get
        End Property

        Public ReadOnly Property DestCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestCode
            End Get
        End Property

        Public ReadOnly Property MoreStr0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr0
            End Get
        End Property

        Public ReadOnly Property MoreStr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr1
            End Get
        End Property

        Public ReadOnly Property MoreStr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr2
            End Get
        End Property

        Public ReadOnly Property MoreStr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr3
            End Get
        End Property

        Public ReadOnly Property MoreStr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr4
            End Get
        End Property

        Public ReadOnly Property MoreStr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr5
            End Get
        End Property

        Public ReadOnly Property MoreStr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr6
            End Get
        End Property

        Public ReadOnly Property MoreStr7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr7
            End Get
        End Property

        Public ReadOnly Property MoreStr8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr8
            End Get
        End Property

        Public ReadOnly Property MoreStr9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr9
            End Get
        End Property

        Public ReadOnly Property MoreNum0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum0
            End Get
        End Property

        Public ReadOnly Property MoreNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum1
            End Get
        End Property

        Public ReadOnly Property MoreNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum2
            End Get
        End Property

        Public ReadOnly Property MoreNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum3
            End Get
        End Property

        Public ReadOnly Property MoreNum4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum4
            End Get
        End Property

        Public ReadOnly Property MoreNum5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum5
            End Get
        End Property

        Public ReadOnly Property MoreNum6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum6
            End Get
        End Property

        Public ReadOnly Property MoreNum7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum7
            End Get
        End Property

        Public ReadOnly Property MoreNum8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum8
            End Get
        End Property

        Public ReadOnly Property MoreNum9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum9
            End Get
        End Property

        Public ReadOnly Property MoreDate0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate0
            End Get
        End Property

        Public ReadOnly Property MoreDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate1
            End Get
        End Property

        Public ReadOnly Property MoreDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate2
            End Get
        End Property

        Public ReadOnly Property MoreDate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate3
            End Get
        End Property

        Public ReadOnly Property MoreDate4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate4
            End Get
        End Property

        Public ReadOnly Property MoreDate5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate5
            End Get
        End Property

        Public ReadOnly Property MoreDate6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate6
            End Get
        End Property

        Public ReadOnly Property MoreDate7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate7
            End Get
        End Property

        Public ReadOnly Property MoreDate8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate8
            End Get
        End Property

        Public ReadOnly Property MoreDate9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate9
            End Get
        End Property

        Public ReadOnly Property MoreFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreFlags
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenter
            End Get
        End Property

        Public ReadOnly Property BuyerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProject
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenter
            End Get
        End Property

        Public ReadOnly Property SellerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProject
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

        Public ReadOnly Property AvarezSellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezSeller
            End Get
        End Property

        Public ReadOnly Property AvarezBuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezBuyer
            End Get
        End Property

        Public ReadOnly Property HamlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlCode
            End Get
        End Property

        Public ReadOnly Property CompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCode
            End Get
        End Property

        Public ReadOnly Property TrucksWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeight
            End Get
        End Property

        Public ReadOnly Property TrucksPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksPack
            End Get
        End Property

        Public ReadOnly Property OrderDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TrucksDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksDocItemID
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property UpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDatePer
            End Get
        End Property

        Public ReadOnly Property InsertDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDatePer
            End Get
        End Property

        Public ReadOnly Property SendDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDatePer
            End Get
        End Property

        Public ReadOnly Property CancelDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDatePer
            End Get
        End Property

        Public ReadOnly Property FirstTruckDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstTruckDatePer
            End Get
        End Property

        Public ReadOnly Property LastTruckDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastTruckDatePer
            End Get
        End Property

        Public ReadOnly Property HasMelliImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasMelliImage
            End Get
        End Property

        Public ReadOnly Property BuyerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProjectTitle
            End Get
        End Property

        Public ReadOnly Property SellerProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProjectTitle
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccSellFactor2Row
            Get
                Return CType(Me.Rows(index),ViwAccSellFactor2Row)
            End Get
        End Property

        Public Event ViwAccSellFactor2RowChanging As ViwAccSellFactor2RowChangeEventHandler

        Public Event ViwAccSellFactor2RowChanged As ViwAccSellFactor2RowChangeEventHandler

        Public Event ViwAccSellFactor2RowDeleting As ViwAccSellFactor2RowChangeEventHandler

        Public Function NewViwAccSellFactor2Row() As ViwAccSellFactor2Row
            Return CType(Me.NewRow,ViwAccSellFactor2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccSellFactor2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccSellFactor2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccSellFactor2RowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactor2RowChanged(Me, New ViwAccSellFactor2RowChangeEvent(CType(e.Row,ViwAccSellFactor2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccSellFactor2RowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactor2RowChanging(Me, New ViwAccSellFactor2RowChangeEvent(CType(e.Row,ViwAccSellFactor2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccSellFactor2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactor2RowDeleted(Me, New ViwAccSellFactor2RowChangeEvent(CType(e.Row,ViwAccSellFactor2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccSellFactor2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccSellFactor2RowDeleting(Me, New ViwAccSellFactor2RowChangeEvent(CType(e.Row,ViwAccSellFactor2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccSellFactor2Row(ByVal row As ViwAccSellFactor2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccSellFactor2Row
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccSellFactor2 = CType(Me.Table,ViwAccSellFactor2DataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SourceColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.RequestUnitColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SendDateColumn) = value
            End Set
        End Property

        Public Property ControlA() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.ControlAColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.ControlAColumn) = value
            End Set
        End Property

        Public Property ControlB() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.ControlBColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.ControlBColumn) = value
            End Set
        End Property

        Public Property ControlC() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.ControlCColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.ControlCColumn) = value
            End Set
        End Property

        Public Property ControlD() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.ControlDColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.ControlDColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CityColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.AddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.AddressColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocItemType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DocItemTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DocItemTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.UpdaterColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TrailerColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.PrintCountColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CancelDateColumn) = value
            End Set
        End Property

        Public Property ProfitType() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.ProfitTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.ProfitTypeColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerRefColumn) = value
            End Set
        End Property

        Public Property AddDescriptionToDoc() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.AddDescriptionToDocColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.AddDescriptionToDocColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.IsPermanentColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MelliCodeColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TelColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TelColumn) = value
            End Set
        End Property

        Public Property BuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyPrice2Column) = value
            End Set
        End Property

        Public Property SellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellPrice2Column) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.InserterColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BarbariColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CancelerColumn) = value
            End Set
        End Property

        Public Property PermanentDate() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.PermanentDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.PermanentDateColumn) = value
            End Set
        End Property

        Public Property Permanenter() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.PermanenterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.PermanenterColumn) = value
            End Set
        End Property

        Public Property Sender() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SenderColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SenderColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.WareInIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.WareInIDColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property WareOrderID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.WareOrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.WareOrderIDColumn) = value
            End Set
        End Property

        Public Property AppData() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.AppDataColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.AppDataColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.FactorIDColumn) = value
            End Set
        End Property

        Public Property Sign1User() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Sign1UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Sign1UserColumn) = value
            End Set
        End Property

        Public Property Sign1Date() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Sign1DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Sign1DateColumn) = value
            End Set
        End Property

        Public Property Sign2User() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Sign2UserColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Sign2UserColumn) = value
            End Set
        End Property

        Public Property Sign2Date() As Date
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Sign2DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Sign2DateColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.FlagsColumn) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.DestCodeColumn) = value
            End Set
        End Property

        Public Property MoreStr0() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr0Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr0Column) = value
            End Set
        End Property

        Public Property MoreStr1() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr1Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr1Column) = value
            End Set
        End Property

        Public Property MoreStr2() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr2Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr2Column) = value
            End Set
        End Property

        Public Property MoreStr3() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr3Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr3Column) = value
            End Set
        End Property

        Public Property MoreStr4() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr4Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr4Column) = value
            End Set
        End Property

        Public Property MoreStr5() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.MoreStr5Column),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.MoreStr5Column) = value
            End Set
        End Property

        Public Property BKhShenasMelli() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BKhShenasMelliColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhShenasMelliColumn) = value
            End Set
        End Property

        Public Property BKhCodePosti() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BKhCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhCodePostiColumn) = value
            End Set
        End Property

        Public Property BKhAddress() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BKhAddressColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhAddressColumn) = value
            End Set
        End Property

        Public Property BShenVariz() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BShenVarizColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BShenVarizColumn) = value
            End Set
        End Property

        Public Property BKhMobile() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BKhMobileColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhMobileColumn) = value
            End Set
        End Property

        Public Property BKhYekta() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BKhYektaColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BKhYektaColumn) = value
            End Set
        End Property

        Public Property BTak() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BTakColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BTakColumn) = value
            End Set
        End Property

        Public Property BJoft() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BJoftColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BJoftColumn) = value
            End Set
        End Property

        Public Property BBarnamehNashodeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BBarnamehNashodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BBarnamehNashodehColumn) = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BTakhsisColumn) = value
            End Set
        End Property

        Public Property AvarezSeller() As Double
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.AvarezSellerColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.AvarezSellerColumn) = value
            End Set
        End Property

        Public Property AvarezBuyer() As Double
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.AvarezBuyerColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.AvarezBuyerColumn) = value
            End Set
        End Property

        Public Property HamlCode() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.HamlCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.HamlCodeColumn) = value
            End Set
        End Property

        Public Property CompanyCode() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CompanyCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CompanyCodeColumn) = value
            End Set
        End Property

        Public Property TrucksWeight() As Decimal
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TrucksWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TrucksWeightColumn) = value
            End Set
        End Property

        Public Property TrucksPack() As Integer
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TrucksPackColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TrucksPackColumn) = value
            End Set
        End Property

        Public Property OrderDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.OrderDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.OrderDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SelectedColumn) = value
            End Set
        End Property

        Public Property TrucksDocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TrucksDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TrucksDocItemIDColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.TruckNoColumn) = value
            End Set
        End Property

        Public Property UpdateDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.UpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.UpdateDatePerColumn) = value
            End Set
        End Property

        Public Property InsertDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.InsertDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.InsertDatePerColumn) = value
            End Set
        End Property

        Public Property SendDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SendDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SendDatePerColumn) = value
            End Set
        End Property

        Public Property CancelDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.CancelDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.CancelDatePerColumn) = value
            End Set
        End Property

        Public Property FirstTruckDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.FirstTruckDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.FirstTruckDatePerColumn) = value
            End Set
        End Property

        Public Property LastTruckDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.LastTruckDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.LastTruckDatePerColumn) = value
            End Set
        End Property

        Public Property HasMelliImage() As Boolean
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.HasMelliImageColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.HasMelliImageColumn) = value
            End Set
        End Property

        Public Property BuyerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerProjectTitleColumn) = value
            End Set
        End Property

        Public Property SellerProjectTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerProjectTitleColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.BuyerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.BuyerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Property SellerCostCenterTitle() As String
            Get
                Return CType(Me(Me.tableViwAccSellFactor2.SellerCostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccSellFactor2.SellerCostCenterTitleColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.TypeColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.RequestUnitColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.AddressColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccSellFactor2.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccSellFactor2.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.UpdaterColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.TelColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.FinancialCodeColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.FactorIDColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.FlagsColumn)
        End Function

        Public Function IsAvarezSellerNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.AvarezSellerColumn)
        End Function

        Public Function IsAvarezBuyerNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.AvarezBuyerColumn)
        End Function

        Public Function IsTrucksWeightNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.TrucksWeightColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.SelectedColumn)
        End Function

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccSellFactor2.TruckNoColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccSellFactor2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccSellFactor2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccSellFactor2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccSellFactor2Row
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
