Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsChicken"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsChicken
    Inherits Global.System.Data.DataSet
    
    Private tableviwChicken As viwChickenDataTable
    
    Private tableChicken As ChickenDataTable
    
    Private tableAccDocHeader As AccDocHeaderDataTable
    
    Private tableAccDocItem As AccDocItemDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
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
            If (Not (ds.Tables("viwChicken")) Is Nothing) Then
                MyBase.Tables.Add(New viwChickenDataTable(ds.Tables("viwChicken")))
            End If
            If (Not (ds.Tables("Chicken")) Is Nothing) Then
                MyBase.Tables.Add(New ChickenDataTable(ds.Tables("Chicken")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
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
    
    Public ReadOnly Property viwChicken() As viwChickenDataTable
        Get
            Return Me.tableviwChicken
        End Get
    End Property
    
    Public ReadOnly Property Chicken() As ChickenDataTable
        Get
            Return Me.tableChicken
        End Get
    End Property
    
    Public ReadOnly Property AccDocHeader() As AccDocHeaderDataTable
        Get
            Return Me.tableAccDocHeader
        End Get
    End Property
    
    Public ReadOnly Property AccDocItem() As AccDocItemDataTable
        Get
            Return Me.tableAccDocItem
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
        Dim cln As dsChicken = CType(MyBase.Clone,dsChicken)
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
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("viwChicken")) Is Nothing) Then
                MyBase.Tables.Add(New viwChickenDataTable(ds.Tables("viwChicken")))
            End If
            If (Not (ds.Tables("Chicken")) Is Nothing) Then
                MyBase.Tables.Add(New ChickenDataTable(ds.Tables("Chicken")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    Private relationAccDocHeaderAccDocItem As Global.System.Data.DataRelation
    
    Private relationAccDocItemChicken As Global.System.Data.DataRelation
    
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableviwChicken = CType(MyBase.Tables("viwChicken"),viwChickenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableviwChicken) Is Nothing) Then
                Me.tableviwChicken.InitVars
            End If
        End If
        Me.tableChicken = CType(MyBase.Tables("Chicken"),ChickenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChicken) Is Nothing) Then
                Me.tableChicken.InitVars
            End If
        End If
        Me.tableAccDocHeader = CType(MyBase.Tables("AccDocHeader"),AccDocHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocHeader) Is Nothing) Then
                Me.tableAccDocHeader.InitVars
            End If
        End If
        Me.tableAccDocItem = CType(MyBase.Tables("AccDocItem"),AccDocItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocItem) Is Nothing) Then
                Me.tableAccDocItem.InitVars
            End If
        End If
        Me.relationAccDocHeaderAccDocItem = Me.Relations("AccDocHeaderAccDocItem")
        Me.relationAccDocItemChicken = Me.Relations("AccDocItemChicken")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsChicken"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsChicken.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableviwChicken = New viwChickenDataTable()
        MyBase.Tables.Add(Me.tableviwChicken)
        Me.tableChicken = New ChickenDataTable()
        MyBase.Tables.Add(Me.tableChicken)
        Me.tableAccDocHeader = New AccDocHeaderDataTable()
        MyBase.Tables.Add(Me.tableAccDocHeader)
        Me.tableAccDocItem = New AccDocItemDataTable()
        MyBase.Tables.Add(Me.tableAccDocItem)
        Me.relationAccDocHeaderAccDocItem = New Global.System.Data.DataRelation("AccDocHeaderAccDocItem", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDocItem.HeaderIDColumn}, false)
        Me.Relations.Add(Me.relationAccDocHeaderAccDocItem)
        Me.relationAccDocItemChicken = New Global.System.Data.DataRelation("AccDocItemChicken", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tableChicken.DocItemIDColumn}, false)
        Me.Relations.Add(Me.relationAccDocItemChicken)
    End Sub
    
    Private Function ShouldSerializeviwChicken() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeChicken() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocHeader() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocItem() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsChicken = New dsChicken()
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
    
    Public Delegate Sub viwChickenRowChangeEventHandler(ByVal sender As Object, ByVal e As viwChickenRowChangeEvent)
    
    Public Delegate Sub ChickenRowChangeEventHandler(ByVal sender As Object, ByVal e As ChickenRowChangeEvent)
    
    Public Delegate Sub AccDocHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocHeaderRowChangeEvent)
    
    Public Delegate Sub AccDocItemRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocItemRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class viwChickenDataTable
        Inherits Global.System.Data.TypedTableBase(Of viwChickenRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnOrderDate As Global.System.Data.DataColumn

        Private columnFormPrice As Global.System.Data.DataColumn

        Private columnBasePrice As Global.System.Data.DataColumn

        Private columnPrintCount As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnSellerTotalID As Global.System.Data.DataColumn

        Private columnSellerControlID As Global.System.Data.DataColumn

        Private columnSellerDetailID1 As Global.System.Data.DataColumn

        Private columnSellerDetailID2 As Global.System.Data.DataColumn

        Private columnBuyerTotalID As Global.System.Data.DataColumn

        Private columnBuyerControlID As Global.System.Data.DataColumn

        Private columnBuyerDetailID1 As Global.System.Data.DataColumn

        Private columnBuyerDetailID2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnBox As Global.System.Data.DataColumn

        Private columnEachBox As Global.System.Data.DataColumn

        Private columnTotalCount As Global.System.Data.DataColumn

        Private columnMean As Global.System.Data.DataColumn

        Private columnUsedMean As Global.System.Data.DataColumn

        Private columnBuyType As Global.System.Data.DataColumn

        Private columnBuyPrice As Global.System.Data.DataColumn

        Private columnBuyPriceTypeAdd As Global.System.Data.DataColumn

        Private columnBuyPriceActual As Global.System.Data.DataColumn

        Private columnSellType As Global.System.Data.DataColumn

        Private columnSellPrice As Global.System.Data.DataColumn

        Private columnSellPriceTypeAdd As Global.System.Data.DataColumn

        Private columnSellPriceActual As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnTruckRunner As Global.System.Data.DataColumn

        Private columnTruckBarName As Global.System.Data.DataColumn

        Private columnTruckTel As Global.System.Data.DataColumn

        Private columnTruckPrice As Global.System.Data.DataColumn

        Private columnTruckPrice2 As Global.System.Data.DataColumn

        Private columnTruckTotalID As Global.System.Data.DataColumn

        Private columnTruckControlID As Global.System.Data.DataColumn

        Private columnTruckDetailID1 As Global.System.Data.DataColumn

        Private columnTruckDetailID2 As Global.System.Data.DataColumn

        Private columnSource As Global.System.Data.DataColumn

        Private columnSendDate As Global.System.Data.DataColumn

        Private columnBuyPayTime As Global.System.Data.DataColumn

        Private columnSellPayTime As Global.System.Data.DataColumn

        Private columnCanceled As Global.System.Data.DataColumn

        Private columnCancelDate As Global.System.Data.DataColumn

        Private columnMelliCode As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnDestination As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnBuyerPaid As Global.System.Data.DataColumn

        Private columnSellerPaid As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnReportDate As Global.System.Data.DataColumn

        Private columnBuyerRef As Global.System.Data.DataColumn

        Private columnDocIsValid As Global.System.Data.DataColumn

        Private columnMeanMin As Global.System.Data.DataColumn

        Private columnMeanMax As Global.System.Data.DataColumn

        Private columnBaseWeight As Global.System.Data.DataColumn

        Private columnPriceUp As Global.System.Data.DataColumn

        Private columnWeightUp As Global.System.Data.DataColumn

        Private columnBaseBuyMonth As Global.System.Data.DataColumn

        Private columnBuyIsFix As Global.System.Data.DataColumn

        Private columnBuyFix As Global.System.Data.DataColumn

        Private columnBuyPercent As Global.System.Data.DataColumn

        Private columnBaseSellMonth As Global.System.Data.DataColumn

        Private columnSellIsFix As Global.System.Data.DataColumn

        Private columnSellFix As Global.System.Data.DataColumn

        Private columnSellPercent As Global.System.Data.DataColumn

        Private columnMorghdari As Global.System.Data.DataColumn

        Private columnBuyDays As Global.System.Data.DataColumn

        Private columnSellDays As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnSellerName As Global.System.Data.DataColumn

        Private columnOrderName As Global.System.Data.DataColumn

        Private columnBuyerName As Global.System.Data.DataColumn

        Private columnTedadStr As Global.System.Data.DataColumn

        Private columnBuyTypeStr As Global.System.Data.DataColumn

        Private columnSellTypeStr As Global.System.Data.DataColumn

        Private columnDocNumber As Global.System.Data.DataColumn

        Private columnSendDatePer As Global.System.Data.DataColumn

        Private columnBuyPayTimePer As Global.System.Data.DataColumn

        Private columnSellPayTimePer As Global.System.Data.DataColumn

        Private columnCancelDatePer As Global.System.Data.DataColumn

        Private columnInsertDatePer As Global.System.Data.DataColumn

        Private columnInserterName As Global.System.Data.DataColumn

        Private columnUpdateDatePer As Global.System.Data.DataColumn

        Private columnUpdaterName As Global.System.Data.DataColumn

        Private columnReportDateStr As Global.System.Data.DataColumn

        Private columnOrderDateStr As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "viwChicken"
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

        Public ReadOnly Property FormPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormPrice
            End Get
        End Property

        Public ReadOnly Property BasePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePrice
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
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

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property BoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBox
            End Get
        End Property

        Public ReadOnly Property EachBoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEachBox
            End Get
        End Property

        Public ReadOnly Property TotalCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCount
            End Get
        End Property

        Public ReadOnly Property MeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMean
            End Get
        End Property

        Public ReadOnly Property UsedMeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedMean
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property

        Public ReadOnly Property BuyPriceTypeAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceTypeAdd
            End Get
        End Property

        Public ReadOnly Property BuyPriceActualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceActual
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
            End Get
        End Property

        Public ReadOnly Property SellPriceTypeAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceTypeAdd
            End Get
        End Property

        Public ReadOnly Property SellPriceActualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceActual
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property TruckRunnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckRunner
            End Get
        End Property

        Public ReadOnly Property TruckBarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckBarName
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property TruckPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckPrice
            End Get
        End Property

        Public ReadOnly Property TruckPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckPrice2
            End Get
        End Property

        Public ReadOnly Property TruckTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTotalID
            End Get
        End Property

        Public ReadOnly Property TruckControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckControlID
            End Get
        End Property

        Public ReadOnly Property TruckDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckDetailID1
            End Get
        End Property

        Public ReadOnly Property TruckDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckDetailID2
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property SendDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDate
            End Get
        End Property

        Public ReadOnly Property BuyPayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPayTime
            End Get
        End Property

        Public ReadOnly Property SellPayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPayTime
            End Get
        End Property

        Public ReadOnly Property CanceledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceled
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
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

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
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

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property DocIsValidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocIsValid
            End Get
        End Property

        Public ReadOnly Property MeanMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeanMin
            End Get
        End Property

        Public ReadOnly Property MeanMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeanMax
            End Get
        End Property

        Public ReadOnly Property BaseWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseWeight
            End Get
        End Property

        Public ReadOnly Property PriceUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceUp
            End Get
        End Property

        Public ReadOnly Property WeightUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightUp
            End Get
        End Property

        Public ReadOnly Property BaseBuyMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseBuyMonth
            End Get
        End Property

        Public ReadOnly Property BuyIsFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyIsFix
            End Get
        End Property

        Public ReadOnly Property BuyFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyFix
            End Get
        End Property

        Public ReadOnly Property BuyPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPercent
            End Get
        End Property

        Public ReadOnly Property BaseSellMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseSellMonth
            End Get
        End Property

        Public ReadOnly Property SellIsFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellIsFix
            End Get
        End Property

        Public ReadOnly Property SellFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFix
            End Get
        End Property

        Public ReadOnly Property SellPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPercent
            End Get
        End Property

        Public ReadOnly Property MorghdariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorghdari
            End Get
        End Property

        Public ReadOnly Property BuyDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyDays
            End Get
        End Property

        Public ReadOnly Property SellDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellDays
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

        Public ReadOnly Property SellerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerName
            End Get
        End Property

        Public ReadOnly Property OrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderName
            End Get
        End Property

        Public ReadOnly Property BuyerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerName
            End Get
        End Property

        Public ReadOnly Property TedadStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTedadStr
            End Get
        End Property

        Public ReadOnly Property BuyTypeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTypeStr
            End Get
        End Property

        Public ReadOnly Property SellTypeStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTypeStr
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property SendDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDatePer
            End Get
        End Property

        Public ReadOnly Property BuyPayTimePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPayTimePer
            End Get
        End Property

        Public ReadOnly Property SellPayTimePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPayTimePer
            End Get
        End Property

        Public ReadOnly Property CancelDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDatePer
            End Get
        End Property

        Public ReadOnly Property InsertDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDatePer
            End Get
        End Property

        Public ReadOnly Property InserterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserterName
            End Get
        End Property

        Public ReadOnly Property UpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDatePer
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        Public ReadOnly Property ReportDateStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDateStr
            End Get
        End Property

        Public ReadOnly Property OrderDateStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDateStr
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As viwChickenRow
            Get
                Return CType(Me.Rows(index),viwChickenRow)
            End Get
        End Property

        Public Event viwChickenRowChanging As viwChickenRowChangeEventHandler

        Public Event viwChickenRowChanged As viwChickenRowChangeEventHandler

        Public Event viwChickenRowDeleting As viwChickenRowChangeEventHandler

        Public Event viwChickenRowDeleted As viwChickenRowChangeEventHandler

        Public Overloads Sub AddviwChickenRow(ByVal row As viwChickenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddviwChickenRow(ByVal Number As Long, ByVal OrderDate As Date, ByVal FormPrice As Decimal, ByVal BasePrice As Decimal, ByVal PrintCount As Integer, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal Box As Integer, ByVal EachBox As Integer, ByVal TotalCount As Integer, ByVal Mean As Decimal, ByVal UsedMean As Decimal, ByVal BuyType As Integer, ByVal BuyPrice As Decimal, ByVal BuyPriceTypeAdd As Decimal, ByVal BuyPriceActual As Decimal, ByVal SellType As Integer, ByVal SellPrice As Decimal, ByVal SellPriceTypeAdd As Decimal, ByVal SellPriceActual As Decimal, ByVal TruckNo As String, ByVal TruckRunner As String, ByVal TruckBarName As String, ByVal TruckTel As String, ByVal TruckPrice As Decimal, ByVal TruckPrice2 As Decimal, ByVal TruckTotalID As Long, ByVal TruckControlID As Long, ByVal TruckDetailID1 As Long, ByVal TruckDetailID2 As Long, ByVal Source As String, ByVal SendDate As Date, ByVal BuyPayTime As Date, ByVal SellPayTime As Date, ByVal Canceled As Boolean, ByVal CancelDate As Date, ByVal MelliCode As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ReportDate As Date, ByVal BuyerRef As Long, ByVal DocIsValid As Boolean, ByVal MeanMin As Decimal, ByVal MeanMax As Decimal, ByVal BaseWeight As Decimal, ByVal PriceUp As Decimal, ByVal WeightUp As Decimal, ByVal BaseBuyMonth As Decimal, ByVal BuyIsFix As Boolean, ByVal BuyFix As Decimal, ByVal BuyPercent As Decimal, ByVal BaseSellMonth As Decimal, ByVal SellIsFix As Boolean, ByVal SellFix As Decimal, ByVal SellPercent As Decimal, ByVal Morghdari As String, ByVal BuyDays As Integer, ByVal SellDays As Integer, ByVal Status As Integer, ByVal Selected As Boolean, ByVal SellerName As String, ByVal OrderName As String, ByVal BuyerName As String, ByVal TedadStr As String, ByVal BuyTypeStr As String, ByVal SellTypeStr As String, ByVal DocNumber As Long, ByVal SendDatePer As String, ByVal BuyPayTimePer As String, ByVal SellPayTimePer As String, ByVal CancelDatePer As String, ByVal InsertDatePer As String, ByVal InserterName As String, ByVal UpdateDatePer As String, ByVal UpdaterName As String, ByVal ReportDateStr As String, ByVal OrderDateStr As String) As viwChickenRow
            Dim rowviwChickenRow As viwChickenRow = CType(Me.NewRow,viwChickenRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, OrderDate, FormPrice, BasePrice, PrintCount, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, Request, Box, EachBox, TotalCount, Mean, UsedMean, BuyType, BuyPrice, BuyPriceTypeAdd, BuyPriceActual, SellType, SellPrice, SellPriceTypeAdd, SellPriceActual, TruckNo, TruckRunner, TruckBarName, TruckTel, TruckPrice, TruckPrice2, TruckTotalID, TruckControlID, TruckDetailID1, TruckDetailID2, Source, SendDate, BuyPayTime, SellPayTime, Canceled, CancelDate, MelliCode, City, Destination, Address, Description, BuyerPaid, SellerPaid, IsPermanent, DocItemID, DocItemRelationID, DocHeaderID, InsertDate, Inserter, UpdateDate, Updater, ReportDate, BuyerRef, DocIsValid, MeanMin, MeanMax, BaseWeight, PriceUp, WeightUp, BaseBuyMonth, BuyIsFix, BuyFix, BuyPercent, BaseSellMonth, SellIsFix, SellFix, SellPercent, Morghdari, BuyDays, SellDays, Status, Selected, SellerName, OrderName, BuyerName, TedadStr, BuyTypeStr, SellTypeStr, DocNumber, SendDatePer, BuyPayTimePer, SellPayTimePer, CancelDatePer, InsertDatePer, InserterName, UpdateDatePer, UpdaterName, ReportDateStr, OrderDateStr}
            rowviwChickenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowviwChickenRow)
            Return rowviwChickenRow
        End Function

        Public Function FindByID(ByVal ID As Long) As viwChickenRow
            Return CType(Me.Rows.Find(New Object() {ID}),viwChickenRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As viwChickenDataTable = CType(MyBase.Clone,viwChickenDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New viwChickenDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnOrderDate = MyBase.Columns("OrderDate")
            Me.columnFormPrice = MyBase.Columns("FormPrice")
            Me.columnBasePrice = MyBase.Columns("BasePrice")
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnSellerTotalID = MyBase.Columns("SellerTotalID")
            Me.columnSellerControlID = MyBase.Columns("SellerControlID")
            Me.columnSellerDetailID1 = MyBase.Columns("SellerDetailID1")
            Me.columnSellerDetailID2 = MyBase.Columns("SellerDetailID2")
            Me.columnBuyerTotalID = MyBase.Columns("BuyerTotalID")
            Me.columnBuyerControlID = MyBase.Columns("BuyerControlID")
            Me.columnBuyerDetailID1 = MyBase.Columns("BuyerDetailID1")
            Me.columnBuyerDetailID2 = MyBase.Columns("BuyerDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnBox = MyBase.Columns("Box")
            Me.columnEachBox = MyBase.Columns("EachBox")
            Me.columnTotalCount = MyBase.Columns("TotalCount")
            Me.columnMean = MyBase.Columns("Mean")
            Me.columnUsedMean = MyBase.Columns("UsedMean")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnBuyPriceTypeAdd = MyBase.Columns("BuyPriceTypeAdd")
            Me.columnBuyPriceActual = MyBase.Columns("BuyPriceActual")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnSellPriceTypeAdd = MyBase.Columns("SellPriceTypeAdd")
            Me.columnSellPriceActual = MyBase.Columns("SellPriceActual")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnTruckRunner = MyBase.Columns("TruckRunner")
            Me.columnTruckBarName = MyBase.Columns("TruckBarName")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
            Me.columnTruckPrice = MyBase.Columns("TruckPrice")
            Me.columnTruckPrice2 = MyBase.Columns("TruckPrice2")
            Me.columnTruckTotalID = MyBase.Columns("TruckTotalID")
            Me.columnTruckControlID = MyBase.Columns("TruckControlID")
            Me.columnTruckDetailID1 = MyBase.Columns("TruckDetailID1")
            Me.columnTruckDetailID2 = MyBase.Columns("TruckDetailID2")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnSendDate = MyBase.Columns("SendDate")
            Me.columnBuyPayTime = MyBase.Columns("BuyPayTime")
            Me.columnSellPayTime = MyBase.Columns("SellPayTime")
            Me.columnCanceled = MyBase.Columns("Canceled")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnMelliCode = MyBase.Columns("MelliCode")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDestination = MyBase.Columns("Destination")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnBuyerPaid = MyBase.Columns("BuyerPaid")
            Me.columnSellerPaid = MyBase.Columns("SellerPaid")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnBuyerRef = MyBase.Columns("BuyerRef")
            Me.columnDocIsValid = MyBase.Columns("DocIsValid")
            Me.columnMeanMin = MyBase.Columns("MeanMin")
            Me.columnMeanMax = MyBase.Columns("MeanMax")
            Me.columnBaseWeight = MyBase.Columns("BaseWeight")
            Me.columnPriceUp = MyBase.Columns("PriceUp")
            Me.columnWeightUp = MyBase.Columns("WeightUp")
            Me.columnBaseBuyMonth = MyBase.Columns("BaseBuyMonth")
            Me.columnBuyIsFix = MyBase.Columns("BuyIsFix")
            Me.columnBuyFix = MyBase.Columns("BuyFix")
            Me.columnBuyPercent = MyBase.Columns("BuyPercent")
            Me.columnBaseSellMonth = MyBase.Columns("BaseSellMonth")
            Me.columnSellIsFix = MyBase.Columns("SellIsFix")
            Me.columnSellFix = MyBase.Columns("SellFix")
            Me.columnSellPercent = MyBase.Columns("SellPercent")
            Me.columnMorghdari = MyBase.Columns("Morghdari")
            Me.columnBuyDays = MyBase.Columns("BuyDays")
            Me.columnSellDays = MyBase.Columns("SellDays")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnSellerName = MyBase.Columns("SellerName")
            Me.columnOrderName = MyBase.Columns("OrderName")
            Me.columnBuyerName = MyBase.Columns("BuyerName")
            Me.columnTedadStr = MyBase.Columns("TedadStr")
            Me.columnBuyTypeStr = MyBase.Columns("BuyTypeStr")
            Me.columnSellTypeStr = MyBase.Columns("SellTypeStr")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnSendDatePer = MyBase.Columns("SendDatePer")
            Me.columnBuyPayTimePer = MyBase.Columns("BuyPayTimePer")
            Me.columnSellPayTimePer = MyBase.Columns("SellPayTimePer")
            Me.columnCancelDatePer = MyBase.Columns("CancelDatePer")
            Me.columnInsertDatePer = MyBase.Columns("InsertDatePer")
            Me.columnInserterName = MyBase.Columns("InserterName")
            Me.columnUpdateDatePer = MyBase.Columns("UpdateDatePer")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnReportDateStr = MyBase.Columns("ReportDateStr")
            Me.columnOrderDateStr = MyBase.Columns("OrderDateStr")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class viwChickenRow
        Inherits Global.System.Data.DataRow
        
        Private tableviwChicken As viwChickenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableviwChicken = CType(Me.Table,viwChickenDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.IDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableviwChicken.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.OrderDateColumn) = value
            End Set
        End Property

        Public Property FormPrice() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.FormPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.FormPriceColumn) = value
            End Set
        End Property

        Public Property BasePrice() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BasePriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BasePriceColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.PrintCountColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableviwChicken.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableviwChicken.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableviwChicken.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableviwChicken.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableviwChicken.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableviwChicken.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.RequestColumn) = value
            End Set
        End Property

        Public Property Box() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.BoxColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.BoxColumn) = value
            End Set
        End Property

        Public Property EachBox() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.EachBoxColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.EachBoxColumn) = value
            End Set
        End Property

        Public Property TotalCount() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.TotalCountColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.TotalCountColumn) = value
            End Set
        End Property

        Public Property Mean() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.MeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.MeanColumn) = value
            End Set
        End Property

        Public Property UsedMean() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.UsedMeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.UsedMeanColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPriceColumn) = value
            End Set
        End Property

        Public Property BuyPriceTypeAdd() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BuyPriceTypeAddColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPriceTypeAddColumn) = value
            End Set
        End Property

        Public Property BuyPriceActual() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BuyPriceActualColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPriceActualColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.SellPriceColumn) = value
            End Set
        End Property

        Public Property SellPriceTypeAdd() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.SellPriceTypeAddColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.SellPriceTypeAddColumn) = value
            End Set
        End Property

        Public Property SellPriceActual() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.SellPriceActualColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.SellPriceActualColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableviwChicken.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.TruckNoColumn) = value
            End Set
        End Property

        Public Property TruckRunner() As String
            Get
                Return CType(Me(Me.tableviwChicken.TruckRunnerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.TruckRunnerColumn) = value
            End Set
        End Property

        Public Property TruckBarName() As String
            Get
                Return CType(Me(Me.tableviwChicken.TruckBarNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.TruckBarNameColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableviwChicken.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.TruckTelColumn) = value
            End Set
        End Property

        Public Property TruckPrice() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.TruckPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.TruckPriceColumn) = value
            End Set
        End Property

        Public Property TruckPrice2() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.TruckPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.TruckPrice2Column) = value
            End Set
        End Property

        Public Property TruckTotalID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.TruckTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.TruckTotalIDColumn) = value
            End Set
        End Property

        Public Property TruckControlID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.TruckControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.TruckControlIDColumn) = value
            End Set
        End Property

        Public Property TruckDetailID1() As Long
            Get
                Return CType(Me(Me.tableviwChicken.TruckDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.TruckDetailID1Column) = value
            End Set
        End Property

        Public Property TruckDetailID2() As Long
            Get
                Return CType(Me(Me.tableviwChicken.TruckDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableviwChicken.TruckDetailID2Column) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableviwChicken.SourceColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.SourceColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.SendDateColumn) = value
            End Set
        End Property

        Public Property BuyPayTime() As Date
            Get
                Return CType(Me(Me.tableviwChicken.BuyPayTimeColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPayTimeColumn) = value
            End Set
        End Property

        Public Property SellPayTime() As Date
            Get
                Return CType(Me(Me.tableviwChicken.SellPayTimeColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.SellPayTimeColumn) = value
            End Set
        End Property

        Public Property Canceled() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.CanceledColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.CanceledColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.CancelDateColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableviwChicken.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.MelliCodeColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableviwChicken.CityColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableviwChicken.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableviwChicken.AddressColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.AddressColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableviwChicken.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.DescriptionColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.IsPermanentColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableviwChicken.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableviwChicken.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.InserterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableviwChicken.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.UpdaterColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableviwChicken.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwChicken.ReportDateColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableviwChicken.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerRefColumn) = value
            End Set
        End Property

        Public Property DocIsValid() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.DocIsValidColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.DocIsValidColumn) = value
            End Set
        End Property

        Public Property MeanMin() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.MeanMinColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.MeanMinColumn) = value
            End Set
        End Property

        Public Property MeanMax() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.MeanMaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.MeanMaxColumn) = value
            End Set
        End Property

        Public Property BaseWeight() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BaseWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BaseWeightColumn) = value
            End Set
        End Property

        Public Property PriceUp() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.PriceUpColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.PriceUpColumn) = value
            End Set
        End Property

        Public Property WeightUp() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.WeightUpColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.WeightUpColumn) = value
            End Set
        End Property

        Public Property BaseBuyMonth() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BaseBuyMonthColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BaseBuyMonthColumn) = value
            End Set
        End Property

        Public Property BuyIsFix() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.BuyIsFixColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.BuyIsFixColumn) = value
            End Set
        End Property

        Public Property BuyFix() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BuyFixColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BuyFixColumn) = value
            End Set
        End Property

        Public Property BuyPercent() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BuyPercentColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPercentColumn) = value
            End Set
        End Property

        Public Property BaseSellMonth() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.BaseSellMonthColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.BaseSellMonthColumn) = value
            End Set
        End Property

        Public Property SellIsFix() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.SellIsFixColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.SellIsFixColumn) = value
            End Set
        End Property

        Public Property SellFix() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.SellFixColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.SellFixColumn) = value
            End Set
        End Property

        Public Property SellPercent() As Decimal
            Get
                Return CType(Me(Me.tableviwChicken.SellPercentColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwChicken.SellPercentColumn) = value
            End Set
        End Property

        Public Property Morghdari() As String
            Get
                Return CType(Me(Me.tableviwChicken.MorghdariColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.MorghdariColumn) = value
            End Set
        End Property

        Public Property BuyDays() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.BuyDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.BuyDaysColumn) = value
            End Set
        End Property

        Public Property SellDays() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.SellDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.SellDaysColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableviwChicken.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableviwChicken.StatusColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableviwChicken.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwChicken.SelectedColumn) = value
            End Set
        End Property

        Public Property SellerName() As String
            Get
                Return CType(Me(Me.tableviwChicken.SellerNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.SellerNameColumn) = value
            End Set
        End Property

        Public Property OrderName() As String
            Get
                Return CType(Me(Me.tableviwChicken.OrderNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.OrderNameColumn) = value
            End Set
        End Property

        Public Property BuyerName() As String
            Get
                Return CType(Me(Me.tableviwChicken.BuyerNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.BuyerNameColumn) = value
            End Set
        End Property

        Public Property TedadStr() As String
            Get
                Return CType(Me(Me.tableviwChicken.TedadStrColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.TedadStrColumn) = value
            End Set
        End Property

        Public Property BuyTypeStr() As String
            Get
                Return CType(Me(Me.tableviwChicken.BuyTypeStrColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.BuyTypeStrColumn) = value
            End Set
        End Property

        Public Property SellTypeStr() As String
            Get
                Return CType(Me(Me.tableviwChicken.SellTypeStrColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.SellTypeStrColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableviwChicken.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableviwChicken.DocNumberColumn) = value
            End Set
        End Property

        Public Property SendDatePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.SendDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.SendDatePerColumn) = value
            End Set
        End Property

        Public Property BuyPayTimePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.BuyPayTimePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.BuyPayTimePerColumn) = value
            End Set
        End Property

        Public Property SellPayTimePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.SellPayTimePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.SellPayTimePerColumn) = value
            End Set
        End Property

        Public Property CancelDatePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.CancelDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.CancelDatePerColumn) = value
            End Set
        End Property

        Public Property InsertDatePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.InsertDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.InsertDatePerColumn) = value
            End Set
        End Property

        Public Property InserterName() As String
            Get
                Return CType(Me(Me.tableviwChicken.InserterNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.InserterNameColumn) = value
            End Set
        End Property

        Public Property UpdateDatePer() As String
            Get
                Return CType(Me(Me.tableviwChicken.UpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.UpdateDatePerColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tableviwChicken.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property ReportDateStr() As String
            Get
                Return CType(Me(Me.tableviwChicken.ReportDateStrColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.ReportDateStrColumn) = value
            End Set
        End Property

        Public Property OrderDateStr() As String
            Get
                Return CType(Me(Me.tableviwChicken.OrderDateStrColumn),String)
            End Get
            Set
                Me(Me.tableviwChicken.OrderDateStrColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableviwChicken.SelectedColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableviwChicken.DocNumberColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class viwChickenRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As viwChickenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As viwChickenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As viwChickenRow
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
    Partial Public Class ChickenDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChickenRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnOrderDate As Global.System.Data.DataColumn

        Private columnFormPrice As Global.System.Data.DataColumn

        Private columnBasePrice As Global.System.Data.DataColumn

        Private columnPrintCount As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnSellerTotalID As Global.System.Data.DataColumn

        Private columnSellerControlID As Global.System.Data.DataColumn

        Private columnSellerDetailID1 As Global.System.Data.DataColumn

        Private columnSellerDetailID2 As Global.System.Data.DataColumn

        Private columnBuyerTotalID As Global.System.Data.DataColumn

        Private columnBuyerControlID As Global.System.Data.DataColumn

        Private columnBuyerDetailID1 As Global.System.Data.DataColumn

        Private columnBuyerDetailID2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnBox As Global.System.Data.DataColumn

        Private columnEachBox As Global.System.Data.DataColumn

        Private columnTotalCount As Global.System.Data.DataColumn

        Private columnMean As Global.System.Data.DataColumn

        Private columnUsedMean As Global.System.Data.DataColumn

        Private columnBuyType As Global.System.Data.DataColumn

        Private columnBuyPrice As Global.System.Data.DataColumn

        Private columnBuyPriceTypeAdd As Global.System.Data.DataColumn

        Private columnBuyPriceActual As Global.System.Data.DataColumn

        Private columnSellType As Global.System.Data.DataColumn

        Private columnSellPrice As Global.System.Data.DataColumn

        Private columnSellPriceTypeAdd As Global.System.Data.DataColumn

        Private columnSellPriceActual As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnTruckRunner As Global.System.Data.DataColumn

        Private columnTruckBarName As Global.System.Data.DataColumn

        Private columnTruckTel As Global.System.Data.DataColumn

        Private columnTruckPrice As Global.System.Data.DataColumn

        Private columnTruckPrice2 As Global.System.Data.DataColumn

        Private columnTruckTotalID As Global.System.Data.DataColumn

        Private columnTruckControlID As Global.System.Data.DataColumn

        Private columnTruckDetailID1 As Global.System.Data.DataColumn

        Private columnTruckDetailID2 As Global.System.Data.DataColumn

        Private columnSource As Global.System.Data.DataColumn

        Private columnSendDate As Global.System.Data.DataColumn

        Private columnBuyPayTime As Global.System.Data.DataColumn

        Private columnSellPayTime As Global.System.Data.DataColumn

        Private columnCanceled As Global.System.Data.DataColumn

        Private columnCancelDate As Global.System.Data.DataColumn

        Private columnMelliCode As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnDestination As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnBuyerPaid As Global.System.Data.DataColumn

        Private columnSellerPaid As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnReportDate As Global.System.Data.DataColumn

        Private columnBuyerRef As Global.System.Data.DataColumn

        Private columnDocIsValid As Global.System.Data.DataColumn

        Private columnMeanMin As Global.System.Data.DataColumn

        Private columnMeanMax As Global.System.Data.DataColumn

        Private columnBaseWeight As Global.System.Data.DataColumn

        Private columnPriceUp As Global.System.Data.DataColumn

        Private columnWeightUp As Global.System.Data.DataColumn

        Private columnBaseBuyMonth As Global.System.Data.DataColumn

        Private columnBuyIsFix As Global.System.Data.DataColumn

        Private columnBuyFix As Global.System.Data.DataColumn

        Private columnBuyPercent As Global.System.Data.DataColumn

        Private columnBaseSellMonth As Global.System.Data.DataColumn

        Private columnSellIsFix As Global.System.Data.DataColumn

        Private columnSellFix As Global.System.Data.DataColumn

        Private columnSellPercent As Global.System.Data.DataColumn

        Private columnMorghdari As Global.System.Data.DataColumn

        Private columnBuyDays As Global.System.Data.DataColumn

        Private columnSellDays As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnZayeat As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Chicken"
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

        Public ReadOnly Property FormPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormPrice
            End Get
        End Property

        Public ReadOnly Property BasePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasePrice
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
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

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property BoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBox
            End Get
        End Property

        Public ReadOnly Property EachBoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEachBox
            End Get
        End Property

        Public ReadOnly Property TotalCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCount
            End Get
        End Property

        Public ReadOnly Property MeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMean
            End Get
        End Property

        Public ReadOnly Property UsedMeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedMean
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property

        Public ReadOnly Property BuyPriceTypeAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceTypeAdd
            End Get
        End Property

        Public ReadOnly Property BuyPriceActualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPriceActual
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
            End Get
        End Property

        Public ReadOnly Property SellPriceTypeAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceTypeAdd
            End Get
        End Property

        Public ReadOnly Property SellPriceActualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPriceActual
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property TruckRunnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckRunner
            End Get
        End Property

        Public ReadOnly Property TruckBarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckBarName
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property TruckPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckPrice
            End Get
        End Property

        Public ReadOnly Property TruckPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckPrice2
            End Get
        End Property

        Public ReadOnly Property TruckTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTotalID
            End Get
        End Property

        Public ReadOnly Property TruckControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckControlID
            End Get
        End Property

        Public ReadOnly Property TruckDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckDetailID1
            End Get
        End Property

        Public ReadOnly Property TruckDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckDetailID2
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property SendDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDate
            End Get
        End Property

        Public ReadOnly Property BuyPayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPayTime
            End Get
        End Property

        Public ReadOnly Property SellPayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPayTime
            End Get
        End Property

        Public ReadOnly Property CanceledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceled
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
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

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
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

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property DocIsValidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocIsValid
            End Get
        End Property

        Public ReadOnly Property MeanMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeanMin
            End Get
        End Property

        Public ReadOnly Property MeanMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeanMax
            End Get
        End Property

        Public ReadOnly Property BaseWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseWeight
            End Get
        End Property

        Public ReadOnly Property PriceUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceUp
            End Get
        End Property

        Public ReadOnly Property WeightUpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightUp
            End Get
        End Property

        Public ReadOnly Property BaseBuyMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseBuyMonth
            End Get
        End Property

        Public ReadOnly Property BuyIsFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyIsFix
            End Get
        End Property

        Public ReadOnly Property BuyFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyFix
            End Get
        End Property

        Public ReadOnly Property BuyPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPercent
            End Get
        End Property

        Public ReadOnly Property BaseSellMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseSellMonth
            End Get
        End Property

        Public ReadOnly Property SellIsFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellIsFix
            End Get
        End Property

        Public ReadOnly Property SellFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFix
            End Get
        End Property

        Public ReadOnly Property SellPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPercent
            End Get
        End Property

        Public ReadOnly Property MorghdariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorghdari
            End Get
        End Property

        Public ReadOnly Property BuyDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyDays
            End Get
        End Property

        Public ReadOnly Property SellDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellDays
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property ZayeatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZayeat
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ChickenRow
            Get
                Return CType(Me.Rows(index),ChickenRow)
            End Get
        End Property

        Public Event ChickenRowChanging As ChickenRowChangeEventHandler

        Public Event ChickenRowChanged As ChickenRowChangeEventHandler

        Public Event ChickenRowDeleting As ChickenRowChangeEventHandler

        Public Event ChickenRowDeleted As ChickenRowChangeEventHandler

        Public Overloads Sub AddChickenRow(ByVal row As ChickenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddChickenRow(ByVal Number As Long, ByVal OrderDate As Date, ByVal FormPrice As Decimal, ByVal BasePrice As Decimal, ByVal PrintCount As Integer, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal Request As Decimal, ByVal Box As Integer, ByVal EachBox As Integer, ByVal TotalCount As Integer, ByVal Mean As Decimal, ByVal UsedMean As Decimal, ByVal BuyType As Integer, ByVal BuyPrice As Decimal, ByVal BuyPriceTypeAdd As Decimal, ByVal BuyPriceActual As Decimal, ByVal SellType As Integer, ByVal SellPrice As Decimal, ByVal SellPriceTypeAdd As Decimal, ByVal SellPriceActual As Decimal, ByVal TruckNo As String, ByVal TruckRunner As String, ByVal TruckBarName As String, ByVal TruckTel As String, ByVal TruckPrice As Decimal, ByVal TruckPrice2 As Decimal, ByVal TruckTotalID As Long, ByVal TruckControlID As Long, ByVal TruckDetailID1 As Long, ByVal TruckDetailID2 As Long, ByVal Source As String, ByVal SendDate As Date, ByVal BuyPayTime As Date, ByVal SellPayTime As Date, ByVal Canceled As Boolean, ByVal CancelDate As Date, ByVal MelliCode As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Description As String, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal parentAccDocItemRowByAccDocItemChicken As AccDocItemRow, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ReportDate As Date, ByVal BuyerRef As Long, ByVal DocIsValid As Boolean, ByVal MeanMin As Decimal, ByVal MeanMax As Decimal, ByVal BaseWeight As Decimal, ByVal PriceUp As Decimal, ByVal WeightUp As Decimal, ByVal BaseBuyMonth As Decimal, ByVal BuyIsFix As Boolean, ByVal BuyFix As Decimal, ByVal BuyPercent As Decimal, ByVal BaseSellMonth As Decimal, ByVal SellIsFix As Boolean, ByVal SellFix As Decimal, ByVal SellPercent As Decimal, ByVal Morghdari As String, ByVal BuyDays As Integer, ByVal SellDays As Integer, ByVal Status As Integer, ByVal Zayeat As Decimal) As ChickenRow
            Dim rowChickenRow As ChickenRow = CType(Me.NewRow,ChickenRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, OrderDate, FormPrice, BasePrice, PrintCount, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, Request, Box, EachBox, TotalCount, Mean, UsedMean, BuyType, BuyPrice, BuyPriceTypeAdd, BuyPriceActual, SellType, SellPrice, SellPriceTypeAdd, SellPriceActual, TruckNo, TruckRunner, TruckBarName, TruckTel, TruckPrice, TruckPrice2, TruckTotalID, TruckControlID, TruckDetailID1, TruckDetailID2, Source, SendDate, BuyPayTime, SellPayTime, Canceled, CancelDate, MelliCode, City, Destination, Address, Description, BuyerPaid, SellerPaid, IsPermanent, Nothing, DocItemRelationID, DocHeaderID, InsertDate, Inserter, UpdateDate, Updater, ReportDate, BuyerRef, DocIsValid, MeanMin, MeanMax, BaseWeight, PriceUp, WeightUp, BaseBuyMonth, BuyIsFix, BuyFix, BuyPercent, BaseSellMonth, SellIsFix, SellFix, SellPercent, Morghdari, BuyDays, SellDays, Status, Zayeat}
            If (Not (parentAccDocItemRowByAccDocItemChicken) Is Nothing) Then
                columnValuesArray(56) = parentAccDocItemRowByAccDocItemChicken("ID")
            End If
            rowChickenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChickenRow)
            Return rowChickenRow
        End Function

        Public Function FindByID(ByVal ID As Long) As ChickenRow
            Return CType(Me.Rows.Find(New Object() {ID}),ChickenRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ChickenRow
        Inherits Global.System.Data.DataRow
        
        Private tableChicken As ChickenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChicken = CType(Me.Table,ChickenDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableChicken.IDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableChicken.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableChicken.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.OrderDateColumn) = value
            End Set
        End Property

        Public Property FormPrice() As Decimal
            Get
                Return CType(Me(Me.tableChicken.FormPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.FormPriceColumn) = value
            End Set
        End Property

        Public Property BasePrice() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BasePriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BasePriceColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableChicken.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.PrintCountColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableChicken.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableChicken.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableChicken.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChicken.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableChicken.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChicken.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableChicken.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableChicken.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableChicken.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChicken.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableChicken.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChicken.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableChicken.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableChicken.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableChicken.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChicken.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableChicken.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChicken.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableChicken.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.RequestColumn) = value
            End Set
        End Property

        Public Property Box() As Integer
            Get
                Return CType(Me(Me.tableChicken.BoxColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.BoxColumn) = value
            End Set
        End Property

        Public Property EachBox() As Integer
            Get
                Return CType(Me(Me.tableChicken.EachBoxColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.EachBoxColumn) = value
            End Set
        End Property

        Public Property TotalCount() As Integer
            Get
                Return CType(Me(Me.tableChicken.TotalCountColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.TotalCountColumn) = value
            End Set
        End Property

        Public Property Mean() As Decimal
            Get
                Return CType(Me(Me.tableChicken.MeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.MeanColumn) = value
            End Set
        End Property

        Public Property UsedMean() As Decimal
            Get
                Return CType(Me(Me.tableChicken.UsedMeanColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.UsedMeanColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableChicken.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BuyPriceColumn) = value
            End Set
        End Property

        Public Property BuyPriceTypeAdd() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BuyPriceTypeAddColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BuyPriceTypeAddColumn) = value
            End Set
        End Property

        Public Property BuyPriceActual() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BuyPriceActualColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BuyPriceActualColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableChicken.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableChicken.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.SellPriceColumn) = value
            End Set
        End Property

        Public Property SellPriceTypeAdd() As Decimal
            Get
                Return CType(Me(Me.tableChicken.SellPriceTypeAddColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.SellPriceTypeAddColumn) = value
            End Set
        End Property

        Public Property SellPriceActual() As Decimal
            Get
                Return CType(Me(Me.tableChicken.SellPriceActualColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.SellPriceActualColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableChicken.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableChicken.TruckNoColumn) = value
            End Set
        End Property

        Public Property TruckRunner() As String
            Get
                Return CType(Me(Me.tableChicken.TruckRunnerColumn),String)
            End Get
            Set
                Me(Me.tableChicken.TruckRunnerColumn) = value
            End Set
        End Property

        Public Property TruckBarName() As String
            Get
                Return CType(Me(Me.tableChicken.TruckBarNameColumn),String)
            End Get
            Set
                Me(Me.tableChicken.TruckBarNameColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableChicken.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableChicken.TruckTelColumn) = value
            End Set
        End Property

        Public Property TruckPrice() As Decimal
            Get
                Return CType(Me(Me.tableChicken.TruckPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.TruckPriceColumn) = value
            End Set
        End Property

        Public Property TruckPrice2() As Decimal
            Get
                Return CType(Me(Me.tableChicken.TruckPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableChicken.TruckPrice2Column) = value
            End Set
        End Property

        Public Property TruckTotalID() As Long
            Get
                Return CType(Me(Me.tableChicken.TruckTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.TruckTotalIDColumn) = value
            End Set
        End Property

        Public Property TruckControlID() As Long
            Get
                Return CType(Me(Me.tableChicken.TruckControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.TruckControlIDColumn) = value
            End Set
        End Property

        Public Property TruckDetailID1() As Long
            Get
                Return CType(Me(Me.tableChicken.TruckDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChicken.TruckDetailID1Column) = value
            End Set
        End Property

        Public Property TruckDetailID2() As Long
            Get
                Return CType(Me(Me.tableChicken.TruckDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChicken.TruckDetailID2Column) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableChicken.SourceColumn),String)
            End Get
            Set
                Me(Me.tableChicken.SourceColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableChicken.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.SendDateColumn) = value
            End Set
        End Property

        Public Property BuyPayTime() As Date
            Get
                Return CType(Me(Me.tableChicken.BuyPayTimeColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.BuyPayTimeColumn) = value
            End Set
        End Property

        Public Property SellPayTime() As Date
            Get
                Return CType(Me(Me.tableChicken.SellPayTimeColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.SellPayTimeColumn) = value
            End Set
        End Property

        Public Property Canceled() As Boolean
            Get
                Return CType(Me(Me.tableChicken.CanceledColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.CanceledColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableChicken.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.CancelDateColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableChicken.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableChicken.MelliCodeColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableChicken.CityColumn),String)
            End Get
            Set
                Me(Me.tableChicken.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableChicken.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableChicken.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableChicken.AddressColumn),String)
            End Get
            Set
                Me(Me.tableChicken.AddressColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableChicken.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableChicken.DescriptionColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableChicken.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableChicken.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableChicken.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.IsPermanentColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableChicken.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableChicken.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableChicken.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableChicken.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableChicken.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.InserterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableChicken.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableChicken.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.UpdaterColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableChicken.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableChicken.ReportDateColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableChicken.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableChicken.BuyerRefColumn) = value
            End Set
        End Property

        Public Property DocIsValid() As Boolean
            Get
                Return CType(Me(Me.tableChicken.DocIsValidColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.DocIsValidColumn) = value
            End Set
        End Property

        Public Property MeanMin() As Decimal
            Get
                Return CType(Me(Me.tableChicken.MeanMinColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.MeanMinColumn) = value
            End Set
        End Property

        Public Property MeanMax() As Decimal
            Get
                Return CType(Me(Me.tableChicken.MeanMaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.MeanMaxColumn) = value
            End Set
        End Property

        Public Property BaseWeight() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BaseWeightColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BaseWeightColumn) = value
            End Set
        End Property

        Public Property PriceUp() As Decimal
            Get
                Return CType(Me(Me.tableChicken.PriceUpColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.PriceUpColumn) = value
            End Set
        End Property

        Public Property WeightUp() As Decimal
            Get
                Return CType(Me(Me.tableChicken.WeightUpColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.WeightUpColumn) = value
            End Set
        End Property

        Public Property BaseBuyMonth() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BaseBuyMonthColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BaseBuyMonthColumn) = value
            End Set
        End Property

        Public Property BuyIsFix() As Boolean
            Get
                Return CType(Me(Me.tableChicken.BuyIsFixColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.BuyIsFixColumn) = value
            End Set
        End Property

        Public Property BuyFix() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BuyFixColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BuyFixColumn) = value
            End Set
        End Property

        Public Property BuyPercent() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BuyPercentColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BuyPercentColumn) = value
            End Set
        End Property

        Public Property BaseSellMonth() As Decimal
            Get
                Return CType(Me(Me.tableChicken.BaseSellMonthColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.BaseSellMonthColumn) = value
            End Set
        End Property

        Public Property SellIsFix() As Boolean
            Get
                Return CType(Me(Me.tableChicken.SellIsFixColumn),Boolean)
            End Get
            Set
                Me(Me.tableChicken.SellIsFixColumn) = value
            End Set
        End Property

        Public Property SellFix() As Decimal
            Get
                Return CType(Me(Me.tableChicken.SellFixColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.SellFixColumn) = value
            End Set
        End Property

        Public Property SellPercent() As Decimal
            Get
                Return CType(Me(Me.tableChicken.SellPercentColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.SellPercentColumn) = value
            End Set
        End Property

        Public Property Morghdari() As String
            Get
                Return CType(Me(Me.tableChicken.MorghdariColumn),String)
            End Get
            Set
                Me(Me.tableChicken.MorghdariColumn) = value
            End Set
        End Property

        Public Property BuyDays() As Integer
            Get
                Return CType(Me(Me.tableChicken.BuyDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.BuyDaysColumn) = value
            End Set
        End Property

        Public Property SellDays() As Integer
            Get
                Return CType(Me(Me.tableChicken.SellDaysColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.SellDaysColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableChicken.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableChicken.StatusColumn) = value
            End Set
        End Property

        Public Property Zayeat() As Decimal
            Get
                Return CType(Me(Me.tableChicken.ZayeatColumn),Decimal)
            End Get
            Set
                Me(Me.tableChicken.ZayeatColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItemChicken")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItemChicken"))
            End Set
        End Property

        Public Function IsZayeatNull() As Boolean
            Return Me.IsNull(Me.tableChicken.ZayeatColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ChickenRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChickenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ChickenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ChickenRow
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
    Partial Public Class AccDocHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocHeaderRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnDocValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Private columnTempNumber As Global.System.Data.DataColumn

        Private columnTempDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocHeader"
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

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DocDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDate
            End Get
        End Property

        Public ReadOnly Property DocValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocValue
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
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

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property TempNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempNumber
            End Get
        End Property

        Public ReadOnly Property TempDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempDate
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocHeaderRow
            Get
                Return CType(Me.Rows(index),AccDocHeaderRow)
            End Get
        End Property

        Public Event AccDocHeaderRowChanging As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowChanged As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleting As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleted As AccDocHeaderRowChangeEventHandler

        Public Overloads Sub AddAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocHeaderRow(ByVal Number As Long, ByVal UserNumber As Long, ByVal DocDate As Date, ByVal DocValue As Decimal, ByVal Description As String, ByVal Flags As Integer, ByVal IsPermanent As Boolean, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal DocDatePer As String, ByVal TempNumber As Long, ByVal TempDate As Date) As AccDocHeaderRow
            Dim rowAccDocHeaderRow As AccDocHeaderRow = CType(Me.NewRow,AccDocHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, UserNumber, DocDate, DocValue, Description, Flags, IsPermanent, UpdateDate, Updater, DocDatePer, TempNumber, TempDate}
            rowAccDocHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocHeaderRow)
            Return rowAccDocHeaderRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDocHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDocHeaderRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocHeaderDataTable = CType(MyBase.Clone,AccDocHeaderDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocHeaderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocValue = MyBase.Columns("DocValue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnTempNumber = MyBase.Columns("TempNumber")
            Me.columnTempDate = MyBase.Columns("TempDate")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocValue = New Global.System.Data.DataColumn("DocValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocValue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnTempNumber = New Global.System.Data.DataColumn("TempNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempNumber)
            Me.columnTempDate = New Global.System.Data.DataColumn("TempDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDocHeaderRow() As AccDocHeaderRow
            Return CType(Me.NewRow,AccDocHeaderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocHeaderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocHeaderRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanged(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanging(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleted(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleting(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocHeader As AccDocHeaderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocHeader = CType(Me.Table,AccDocHeaderDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDateColumn) = value
            End Set
        End Property

        Public Property DocValue() As Decimal
            Get
                Return CType(Me(Me.tableAccDocHeader.DocValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DescriptionColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocHeader.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocHeader.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccDocHeader.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocHeader.IsPermanentColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdaterColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDatePerColumn) = value
            End Set
        End Property

        Public Property TempNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.TempNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.TempNumberColumn) = value
            End Set
        End Property

        Public Property TempDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.TempDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.TempDateColumn) = value
            End Set
        End Property

        Public Function GetAccDocItemRows() As AccDocItemRow()
            If (Me.Table.ChildRelations("AccDocHeaderAccDocItem") Is Nothing) Then
                Return New AccDocItemRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeaderAccDocItem")),AccDocItemRow())
            End If
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocHeader.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.FlagsColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocHeaderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocHeaderRow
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
    Partial Public Class AccDocItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocItemRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnHeaderID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnRelationID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnRelationTable As Global.System.Data.DataColumn

        Private columnRelationTableID As Global.System.Data.DataColumn

        Private columnConfirmed As Global.System.Data.DataColumn

        Private columnFormData As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocItem"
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

        Public ReadOnly Property HeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderID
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

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property RelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationID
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

        Public ReadOnly Property RelationTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTableID
            End Get
        End Property

        Public ReadOnly Property ConfirmedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmed
            End Get
        End Property

        Public ReadOnly Property FormDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormData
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocItemRow
            Get
                Return CType(Me.Rows(index),AccDocItemRow)
            End Get
        End Property

        Public Event AccDocItemRowChanging As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowChanged As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleting As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleted As AccDocItemRowChangeEventHandler

        Public Overloads Sub AddAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocItemRow(ByVal parentAccDocHeaderRowByAccDocHeaderAccDocItem As AccDocHeaderRow, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal RelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal RelationTable As Integer, ByVal RelationTableID As Long, ByVal Confirmed As Boolean, ByVal FormData As String, ByVal CostCenter As Long, ByVal Project As Long) As AccDocItemRow
            Dim rowAccDocItemRow As AccDocItemRow = CType(Me.NewRow,AccDocItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID, UpdateDate, Updater, RelationTable, RelationTableID, Confirmed, FormData, CostCenter, Project}
            If (Not (parentAccDocHeaderRowByAccDocHeaderAccDocItem) Is Nothing) Then
                columnValuesArray(1) = parentAccDocHeaderRowByAccDocHeaderAccDocItem("ID")
            End If
            rowAccDocItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocItemRow)
            Return rowAccDocItemRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDocItemRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDocItemRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocItemDataTable = CType(MyBase.Clone,AccDocItemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnHeaderID = MyBase.Columns("HeaderID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
            Me.columnRelationID = MyBase.Columns("RelationID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnRelationTable = MyBase.Columns("RelationTable")
            Me.columnRelationTableID = MyBase.Columns("RelationTableID")
            Me.columnConfirmed = MyBase.Columns("Confirmed")
            Me.columnFormData = MyBase.Columns("FormData")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnHeaderID = New Global.System.Data.DataColumn("HeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnShowOrder = New Global.System.Data.DataColumn("ShowOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowOrder)
            Me.columnRelationID = New Global.System.Data.DataColumn("RelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnRelationTable = New Global.System.Data.DataColumn("RelationTable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTable)
            Me.columnRelationTableID = New Global.System.Data.DataColumn("RelationTableID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTableID)
            Me.columnConfirmed = New Global.System.Data.DataColumn("Confirmed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmed)
            Me.columnFormData = New Global.System.Data.DataColumn("FormData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormData)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDocItemRow() As AccDocItemRow
            Return CType(Me.NewRow,AccDocItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocItemRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanged(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocItemRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanging(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleted(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleting(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocItem As AccDocItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocItem = CType(Me.Table,AccDocItemDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.IDColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.HeaderIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocItem.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocItem.DescriptionColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.ShowOrderColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocItem.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdaterColumn) = value
            End Set
        End Property

        Public Property RelationTable() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableColumn) = value
            End Set
        End Property

        Public Property RelationTableID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableIDColumn) = value
            End Set
        End Property

        Public Property Confirmed() As Boolean
            Get
                Return CType(Me(Me.tableAccDocItem.ConfirmedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocItem.ConfirmedColumn) = value
            End Set
        End Property

        Public Property FormData() As String
            Get
                Return CType(Me(Me.tableAccDocItem.FormDataColumn),String)
            End Get
            Set
                Me(Me.tableAccDocItem.FormDataColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.ProjectColumn) = value
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeaderAccDocItem")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeaderAccDocItem"))
            End Set
        End Property

        Public Function GetChickenRows() As ChickenRow()
            If (Me.Table.ChildRelations("AccDocItemChicken") Is Nothing) Then
                Return New ChickenRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItemChicken")),ChickenRow())
            End If
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccDocItem.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccDocItem.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDocItem.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDocItem.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.RelationIDColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.UpdaterColumn)
        End Function

        Public Function IsConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ConfirmedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocItemRow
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
