Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsLogs"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsLogs
    Inherits Global.System.Data.DataSet
    
    Private tableFactorDetail As FactorDetailDataTable
    
    Private tableDoc As DocDataTable
    
    Private tableDocItem As DocItemDataTable
    
    Private tableSellFactor As SellFactorDataTable
    
    Private tableSellFactorTrucks As SellFactorTrucksDataTable
    
    Private tableFactor As FactorDataTable
    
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
            If (Not (ds.Tables("FactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New FactorDetailDataTable(ds.Tables("FactorDetail")))
            End If
            If (Not (ds.Tables("Doc")) Is Nothing) Then
                MyBase.Tables.Add(New DocDataTable(ds.Tables("Doc")))
            End If
            If (Not (ds.Tables("DocItem")) Is Nothing) Then
                MyBase.Tables.Add(New DocItemDataTable(ds.Tables("DocItem")))
            End If
            If (Not (ds.Tables("SellFactor")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorDataTable(ds.Tables("SellFactor")))
            End If
            If (Not (ds.Tables("SellFactorTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorTrucksDataTable(ds.Tables("SellFactorTrucks")))
            End If
            If (Not (ds.Tables("Factor")) Is Nothing) Then
                MyBase.Tables.Add(New FactorDataTable(ds.Tables("Factor")))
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
    
    Public ReadOnly Property FactorDetail() As FactorDetailDataTable
        Get
            Return Me.tableFactorDetail
        End Get
    End Property
    
    Public ReadOnly Property Doc() As DocDataTable
        Get
            Return Me.tableDoc
        End Get
    End Property
    
    Public ReadOnly Property DocItem() As DocItemDataTable
        Get
            Return Me.tableDocItem
        End Get
    End Property
    
    Public ReadOnly Property SellFactor() As SellFactorDataTable
        Get
            Return Me.tableSellFactor
        End Get
    End Property
    
    Public ReadOnly Property SellFactorTrucks() As SellFactorTrucksDataTable
        Get
            Return Me.tableSellFactorTrucks
        End Get
    End Property
    
    Public ReadOnly Property Factor() As FactorDataTable
        Get
            Return Me.tableFactor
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
        Dim cln As dsLogs = CType(MyBase.Clone,dsLogs)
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
            If (Not (ds.Tables("FactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New FactorDetailDataTable(ds.Tables("FactorDetail")))
            End If
            If (Not (ds.Tables("Doc")) Is Nothing) Then
                MyBase.Tables.Add(New DocDataTable(ds.Tables("Doc")))
            End If
            If (Not (ds.Tables("DocItem")) Is Nothing) Then
                MyBase.Tables.Add(New DocItemDataTable(ds.Tables("DocItem")))
            End If
            If (Not (ds.Tables("SellFactor")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorDataTable(ds.Tables("SellFactor")))
            End If
            If (Not (ds.Tables("SellFactorTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorTrucksDataTable(ds.Tables("SellFactorTrucks")))
            End If
            If (Not (ds.Tables("Factor")) Is Nothing) Then
                MyBase.Tables.Add(New FactorDataTable(ds.Tables("Factor")))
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
    
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFactorDetail = CType(MyBase.Tables("FactorDetail"),FactorDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactorDetail) Is Nothing) Then
                Me.tableFactorDetail.InitVars
            End If
        End If
        Me.tableDoc = CType(MyBase.Tables("Doc"),DocDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDoc) Is Nothing) Then
                Me.tableDoc.InitVars
            End If
        End If
        Me.tableDocItem = CType(MyBase.Tables("DocItem"),DocItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocItem) Is Nothing) Then
                Me.tableDocItem.InitVars
            End If
        End If
        Me.tableSellFactor = CType(MyBase.Tables("SellFactor"),SellFactorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSellFactor) Is Nothing) Then
                Me.tableSellFactor.InitVars
            End If
        End If
        Me.tableSellFactorTrucks = CType(MyBase.Tables("SellFactorTrucks"),SellFactorTrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSellFactorTrucks) Is Nothing) Then
                Me.tableSellFactorTrucks.InitVars
            End If
        End If
        Me.tableFactor = CType(MyBase.Tables("Factor"),FactorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactor) Is Nothing) Then
                Me.tableFactor.InitVars
            End If
        End If
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsLogs"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsLogs.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFactorDetail = New FactorDetailDataTable()
        MyBase.Tables.Add(Me.tableFactorDetail)
        Me.tableDoc = New DocDataTable()
        MyBase.Tables.Add(Me.tableDoc)
        Me.tableDocItem = New DocItemDataTable()
        MyBase.Tables.Add(Me.tableDocItem)
        Me.tableSellFactor = New SellFactorDataTable()
        MyBase.Tables.Add(Me.tableSellFactor)
        Me.tableSellFactorTrucks = New SellFactorTrucksDataTable()
        MyBase.Tables.Add(Me.tableSellFactorTrucks)
        Me.tableFactor = New FactorDataTable()
        MyBase.Tables.Add(Me.tableFactor)
    End Sub
    
    Private Function ShouldSerializeFactorDetail() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDoc() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDocItem() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeSellFactor() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeSellFactorTrucks() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFactor() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsLogs = New dsLogs()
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
    
    Public Delegate Sub FactorDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorDetailRowChangeEvent)
    
    Public Delegate Sub DocRowChangeEventHandler(ByVal sender As Object, ByVal e As DocRowChangeEvent)
    
    Public Delegate Sub DocItemRowChangeEventHandler(ByVal sender As Object, ByVal e As DocItemRowChangeEvent)
    
    Public Delegate Sub SellFactorRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorRowChangeEvent)
    
    Public Delegate Sub SellFactorTrucksRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorTrucksRowChangeEvent)
    
    Public Delegate Sub FactorRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class FactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorDetailRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___seqval As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnOtherTotalID As Global.System.Data.DataColumn

        Private columnOtherControlID As Global.System.Data.DataColumn

        Private columnOtherDetailID1 As Global.System.Data.DataColumn

        Private columnOtherDetailID2 As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnUnit2 As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnMaliat As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

        Private columnHeigh As Global.System.Data.DataColumn

        Private columnLenght As Global.System.Data.DataColumn

        Private columnWidth As Global.System.Data.DataColumn

        Private columnZowjInUnit As Global.System.Data.DataColumn

        Private columnPakaging As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnWarehouseNo As Global.System.Data.DataColumn

        Private columnSumInFactor As Global.System.Data.DataColumn

        Private columnOrderID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FactorDetail"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___seqvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___seqval
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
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

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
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

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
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

        Public ReadOnly Property OrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorDetailRow
            Get
                Return CType(Me.Rows(index),FactorDetailRow)
            End Get
        End Property

        Public Event FactorDetailRowChanging As FactorDetailRowChangeEventHandler

        Public Event FactorDetailRowChanged As FactorDetailRowChangeEventHandler

        Public Event FactorDetailRowDeleting As FactorDetailRowChangeEventHandler

        Public Event FactorDetailRowDeleted As FactorDetailRowChangeEventHandler

        Public Overloads Sub AddFactorDetailRow(ByVal row As FactorDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFactorDetailRow(ByVal ___start_lsn As Byte(), ByVal ___seqval As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal FactorID As Long, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Request As Decimal, ByVal RequestUnit As Long, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal Status As Integer, ByVal OtherTotalID As Long, ByVal OtherControlID As Long, ByVal OtherDetailID1 As Long, ByVal OtherDetailID2 As Long, ByVal Value2 As Decimal, ByVal Unit2 As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Discont As Decimal, ByVal Maliat As Decimal, ByVal Avarez As Decimal, ByVal Heigh As Decimal, ByVal Lenght As Decimal, ByVal Width As Decimal, ByVal ZowjInUnit As Decimal, ByVal Pakaging As Integer, ByVal Oft As Double, ByVal WarehouseNo As Long, ByVal SumInFactor As Boolean, ByVal OrderID As Long) As FactorDetailRow
            Dim rowFactorDetailRow As FactorDetailRow = CType(Me.NewRow,FactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___seqval, ___operation, ___update_mask, ID, FactorID, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Request, RequestUnit, NetPrice, TotalPrice, DocItemID, DocItemRelationID, DocHeaderID, Status, OtherTotalID, OtherControlID, OtherDetailID1, OtherDetailID2, Value2, Unit2, UpdateDate, Updater, Discont, Maliat, Avarez, Heigh, Lenght, Width, ZowjInUnit, Pakaging, Oft, WarehouseNo, SumInFactor, OrderID}
            rowFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorDetailRow)
            Return rowFactorDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorDetailDataTable = CType(MyBase.Clone,FactorDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___seqval = MyBase.Columns("__$seqval")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
            Me.columnID = MyBase.Columns("ID")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnOtherTotalID = MyBase.Columns("OtherTotalID")
            Me.columnOtherControlID = MyBase.Columns("OtherControlID")
            Me.columnOtherDetailID1 = MyBase.Columns("OtherDetailID1")
            Me.columnOtherDetailID2 = MyBase.Columns("OtherDetailID2")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnUnit2 = MyBase.Columns("Unit2")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnMaliat = MyBase.Columns("Maliat")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnHeigh = MyBase.Columns("Heigh")
            Me.columnLenght = MyBase.Columns("Lenght")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnZowjInUnit = MyBase.Columns("ZowjInUnit")
            Me.columnPakaging = MyBase.Columns("Pakaging")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnSumInFactor = MyBase.Columns("SumInFactor")
            Me.columnOrderID = MyBase.Columns("OrderID")
        End Sub

        Private Sub InitClass()
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___seqval = New Global.System.Data.DataColumn("__$seqval", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___seqval)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnOtherTotalID = New Global.System.Data.DataColumn("OtherTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherTotalID)
            Me.columnOtherControlID = New Global.System.Data.DataColumn("OtherControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherControlID)
            Me.columnOtherDetailID1 = New Global.System.Data.DataColumn("OtherDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID1)
            Me.columnOtherDetailID2 = New Global.System.Data.DataColumn("OtherDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID2)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnUnit2 = New Global.System.Data.DataColumn("Unit2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnMaliat = New Global.System.Data.DataColumn("Maliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliat)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnHeigh = New Global.System.Data.DataColumn("Heigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeigh)
            Me.columnLenght = New Global.System.Data.DataColumn("Lenght", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLenght)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnZowjInUnit = New Global.System.Data.DataColumn("ZowjInUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZowjInUnit)
            Me.columnPakaging = New Global.System.Data.DataColumn("Pakaging", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPakaging)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnSumInFactor = New Global.System.Data.DataColumn("SumInFactor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumInFactor)
            Me.columnOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderID)
        End Sub

        Public Function NewFactorDetailRow() As FactorDetailRow
            Return CType(Me.NewRow,FactorDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FactorDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent FactorDetailRowChanged(Me, New FactorDetailRowChangeEvent(CType(e.Row,FactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FactorDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent FactorDetailRowChanging(Me, New FactorDetailRowChangeEvent(CType(e.Row,FactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FactorDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent FactorDetailRowDeleted(Me, New FactorDetailRowChangeEvent(CType(e.Row,FactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FactorDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent FactorDetailRowDeleting(Me, New FactorDetailRowChangeEvent(CType(e.Row,FactorDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveFactorDetailRow(ByVal row As FactorDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactorDetail As FactorDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactorDetail = CType(Me.Table,FactorDetailDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableFactorDetail.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableFactorDetail.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___seqval() As Byte()
            Get
                Return CType(Me(Me.tableFactorDetail.___seqvalColumn),Byte())
            End Get
            Set
                Me(Me.tableFactorDetail.___seqvalColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableFactorDetail.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorDetail.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableFactorDetail.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableFactorDetail.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.IDColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.FactorIDColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.RequestUnitColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableFactorDetail.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorDetail.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableFactorDetail.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorDetail.StatusColumn) = value
            End Set
        End Property

        Public Property OtherTotalID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OtherTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OtherTotalIDColumn) = value
            End Set
        End Property

        Public Property OtherControlID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OtherControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OtherControlIDColumn) = value
            End Set
        End Property

        Public Property OtherDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OtherDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OtherDetailID1Column) = value
            End Set
        End Property

        Public Property OtherDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OtherDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OtherDetailID2Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.Value2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.Unit2Column) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableFactorDetail.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableFactorDetail.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.UpdaterColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.DiscontColumn) = value
            End Set
        End Property

        Public Property Maliat() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.MaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.MaliatColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.AvarezColumn) = value
            End Set
        End Property

        Public Property Heigh() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.HeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.HeighColumn) = value
            End Set
        End Property

        Public Property Lenght() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.LenghtColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.LenghtColumn) = value
            End Set
        End Property

        Public Property Width() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.WidthColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.WidthColumn) = value
            End Set
        End Property

        Public Property ZowjInUnit() As Decimal
            Get
                Return CType(Me(Me.tableFactorDetail.ZowjInUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorDetail.ZowjInUnitColumn) = value
            End Set
        End Property

        Public Property Pakaging() As Integer
            Get
                Return CType(Me(Me.tableFactorDetail.PakagingColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorDetail.PakagingColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableFactorDetail.OftColumn),Double)
            End Get
            Set
                Me(Me.tableFactorDetail.OftColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property SumInFactor() As Boolean
            Get
                Return CType(Me(Me.tableFactorDetail.SumInFactorColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactorDetail.SumInFactorColumn) = value
            End Set
        End Property

        Public Property OrderID() As Long
            Get
                Return CType(Me(Me.tableFactorDetail.OrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorDetail.OrderIDColumn) = value
            End Set
        End Property

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.FactorIDColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.OrderTotalIDColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.RequestColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.RequestUnitColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.TotalPriceColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableFactorDetail.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.DocItemRelationIDColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableFactorDetail.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.StatusColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.Value2Column)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.UpdaterColumn)
        End Function

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.DiscontColumn)
        End Function

        Public Function IsMaliatNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.MaliatColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.AvarezColumn)
        End Function

        Public Function IsHeighNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.HeighColumn)
        End Function

        Public Function IsLenghtNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.LenghtColumn)
        End Function

        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.WidthColumn)
        End Function

        Public Function IsZowjInUnitNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.ZowjInUnitColumn)
        End Function

        Public Function IsPakagingNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.PakagingColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.OftColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableFactorDetail.WarehouseNoColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorDetailRow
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
    Partial Public Class DocDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___seqval As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnDocValue As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Doc"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___seqvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___seqval
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
            End Get
        End Property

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

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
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

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DocRow
            Get
                Return CType(Me.Rows(index),DocRow)
            End Get
        End Property

        Public Event DocRowChanging As DocRowChangeEventHandler

        Public Event DocRowChanged As DocRowChangeEventHandler

        Public Event DocRowDeleting As DocRowChangeEventHandler

        Public Event DocRowDeleted As DocRowChangeEventHandler

        Public Overloads Sub AddDocRow(ByVal row As DocRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDocRow(ByVal ___start_lsn As Byte(), ByVal ___seqval As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal Number As Long, ByVal UserNumber As Long, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal IsPermanent As Boolean, ByVal DocDate As Date, ByVal DocValue As Decimal, ByVal Flags As Integer, ByVal DocDatePer As String) As DocRow
            Dim rowDocRow As DocRow = CType(Me.NewRow,DocRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___seqval, ___operation, ___update_mask, ID, Number, UserNumber, Description, UpdateDate, Updater, IsPermanent, DocDate, DocValue, Flags, DocDatePer}
            rowDocRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDocRow)
            Return rowDocRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DocDataTable = CType(MyBase.Clone,DocDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DocDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___seqval = MyBase.Columns("__$seqval")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocValue = MyBase.Columns("DocValue")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
        End Sub

        Private Sub InitClass()
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___seqval = New Global.System.Data.DataColumn("__$seqval", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___seqval)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocValue = New Global.System.Data.DataColumn("DocValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocValue)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
        End Sub

        Public Function NewDocRow() As DocRow
            Return CType(Me.NewRow,DocRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DocRowChangedEvent) Is Nothing) Then
                RaiseEvent DocRowChanged(Me, New DocRowChangeEvent(CType(e.Row,DocRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DocRowChangingEvent) Is Nothing) Then
                RaiseEvent DocRowChanging(Me, New DocRowChangeEvent(CType(e.Row,DocRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DocRowDeletedEvent) Is Nothing) Then
                RaiseEvent DocRowDeleted(Me, New DocRowChangeEvent(CType(e.Row,DocRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DocRowDeletingEvent) Is Nothing) Then
                RaiseEvent DocRowDeleting(Me, New DocRowChangeEvent(CType(e.Row,DocRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDocRow(ByVal row As DocRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DocRow
        Inherits Global.System.Data.DataRow
        
        Private tableDoc As DocDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDoc = CType(Me.Table,DocDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableDoc.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableDoc.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___seqval() As Byte()
            Get
                Return CType(Me(Me.tableDoc.___seqvalColumn),Byte())
            End Get
            Set
                Me(Me.tableDoc.___seqvalColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableDoc.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableDoc.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableDoc.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableDoc.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableDoc.IDColumn),Long)
            End Get
            Set
                Me(Me.tableDoc.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableDoc.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableDoc.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableDoc.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableDoc.UserNumberColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableDoc.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDoc.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableDoc.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableDoc.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableDoc.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableDoc.UpdaterColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableDoc.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableDoc.IsPermanentColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableDoc.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableDoc.DocDateColumn) = value
            End Set
        End Property

        Public Property DocValue() As Decimal
            Get
                Return CType(Me(Me.tableDoc.DocValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableDoc.DocValueColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableDoc.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableDoc.FlagsColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableDoc.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableDoc.DocDatePerColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDoc.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableDoc.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableDoc.UpdaterColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableDoc.FlagsColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DocRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DocRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DocRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DocRow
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
    Partial Public Class DocItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocItemRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___seqval As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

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
            Me.TableName = "DocItem"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___seqvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___seqval
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
            End Get
        End Property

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

        Public Default ReadOnly Property Item(ByVal index As Integer) As DocItemRow
            Get
                Return CType(Me.Rows(index),DocItemRow)
            End Get
        End Property

        Public Event DocItemRowChanging As DocItemRowChangeEventHandler

        Public Event DocItemRowChanged As DocItemRowChangeEventHandler

        Public Event DocItemRowDeleting As DocItemRowChangeEventHandler

        Public Event DocItemRowDeleted As DocItemRowChangeEventHandler

        Public Overloads Sub AddDocItemRow(ByVal row As DocItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDocItemRow(ByVal ___start_lsn As Byte(), ByVal ___seqval As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal HeaderID As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal RelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal RelationTable As Integer, ByVal RelationTableID As Long, ByVal Confirmed As Boolean, ByVal FormData As String, ByVal CostCenter As Long, ByVal Project As Long) As DocItemRow
            Dim rowDocItemRow As DocItemRow = CType(Me.NewRow,DocItemRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___seqval, ___operation, ___update_mask, ID, HeaderID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID, UpdateDate, Updater, RelationTable, RelationTableID, Confirmed, FormData, CostCenter, Project}
            rowDocItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDocItemRow)
            Return rowDocItemRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DocItemDataTable = CType(MyBase.Clone,DocItemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DocItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___seqval = MyBase.Columns("__$seqval")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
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
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___seqval = New Global.System.Data.DataColumn("__$seqval", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___seqval)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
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
        End Sub

        Public Function NewDocItemRow() As DocItemRow
            Return CType(Me.NewRow,DocItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DocItemRowChangedEvent) Is Nothing) Then
                RaiseEvent DocItemRowChanged(Me, New DocItemRowChangeEvent(CType(e.Row,DocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DocItemRowChangingEvent) Is Nothing) Then
                RaiseEvent DocItemRowChanging(Me, New DocItemRowChangeEvent(CType(e.Row,DocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DocItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent DocItemRowDeleted(Me, New DocItemRowChangeEvent(CType(e.Row,DocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DocItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent DocItemRowDeleting(Me, New DocItemRowChangeEvent(CType(e.Row,DocItemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDocItemRow(ByVal row As DocItemRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DocItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableDocItem As DocItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocItem = CType(Me.Table,DocItemDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableDocItem.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableDocItem.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___seqval() As Byte()
            Get
                Return CType(Me(Me.tableDocItem.___seqvalColumn),Byte())
            End Get
            Set
                Me(Me.tableDocItem.___seqvalColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableDocItem.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableDocItem.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableDocItem.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableDocItem.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableDocItem.IDColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.IDColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableDocItem.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.HeaderIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableDocItem.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableDocItem.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableDocItem.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableDocItem.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableDocItem.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableDocItem.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableDocItem.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableDocItem.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableDocItem.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableDocItem.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableDocItem.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDocItem.DescriptionColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableDocItem.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableDocItem.ShowOrderColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableDocItem.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDocItem.RelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableDocItem.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableDocItem.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableDocItem.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.UpdaterColumn) = value
            End Set
        End Property

        Public Property RelationTable() As Integer
            Get
                Return CType(Me(Me.tableDocItem.RelationTableColumn),Integer)
            End Get
            Set
                Me(Me.tableDocItem.RelationTableColumn) = value
            End Set
        End Property

        Public Property RelationTableID() As Long
            Get
                Return CType(Me(Me.tableDocItem.RelationTableIDColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.RelationTableIDColumn) = value
            End Set
        End Property

        Public Property Confirmed() As Boolean
            Get
                Return CType(Me(Me.tableDocItem.ConfirmedColumn),Boolean)
            End Get
            Set
                Me(Me.tableDocItem.ConfirmedColumn) = value
            End Set
        End Property

        Public Property FormData() As String
            Get
                Return CType(Me(Me.tableDocItem.FormDataColumn),String)
            End Get
            Set
                Me(Me.tableDocItem.FormDataColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableDocItem.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableDocItem.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableDocItem.ProjectColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableDocItem.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableDocItem.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableDocItem.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableDocItem.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableDocItem.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableDocItem.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableDocItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.RelationIDColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.UpdaterColumn)
        End Function

        Public Function IsConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableDocItem.ConfirmedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DocItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DocItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DocItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DocItemRow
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
    Partial Public Class SellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___seqval As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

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

        Public Sub New()
            MyBase.New
            Me.TableName = "SellFactor"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___seqvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___seqval
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
            End Get
        End Property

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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SellFactorRow
            Get
                Return CType(Me.Rows(index),SellFactorRow)
            End Get
        End Property

        Public Event SellFactorRowChanging As SellFactorRowChangeEventHandler

        Public Event SellFactorRowChanged As SellFactorRowChangeEventHandler

        Public Event SellFactorRowDeleting As SellFactorRowChangeEventHandler

        Public Event SellFactorRowDeleted As SellFactorRowChangeEventHandler

        Public Overloads Sub AddSellFactorRow(ByVal row As SellFactorRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSellFactorRow(ByVal ___start_lsn As Byte(), ByVal ___seqval As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal Number As Long, ByVal OrderDate As Date, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Type As Integer, ByVal Source As String, ByVal BuyerTotalID As Long, ByVal BuyerControlID As Long, ByVal BuyerDetailID1 As Long, ByVal BuyerDetailID2 As Long, ByVal SellerTotalID As Long, ByVal SellerControlID As Long, ByVal SellerDetailID1 As Long, ByVal SellerDetailID2 As Long, ByVal Request As Decimal, ByVal RequestUnit As Long, ByVal RequestText As String, ByVal SendDate As Date, ByVal ControlA As Boolean, ByVal ControlB As Boolean, ByVal ControlC As Boolean, ByVal ControlD As Boolean, ByVal SellType As Integer, ByVal SellTime As Integer, ByVal SellPrice As Decimal, ByVal BuyType As Integer, ByVal BuyTime As Integer, ByVal BuyPrice As Decimal, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocItemType As Integer, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Trailer As Boolean, ByVal PrintCount As Integer, ByVal CancelDate As Date, ByVal ProfitType As Integer, ByVal BuyerRef As Long, ByVal AddDescriptionToDoc As Boolean, ByVal BuyerPaid As Boolean, ByVal SellerPaid As Boolean, ByVal IsPermanent As Boolean, ByVal MelliCode As String, ByVal Tel As String, ByVal BuyPrice2 As Decimal, ByVal SellPrice2 As Decimal, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal Barbari As String, ByVal Canceler As Long, ByVal PermanentDate As Date, ByVal Permanenter As Long, ByVal Sender As Long, ByVal WareOutID As Long, ByVal WareInID As ULong, ByVal PostalCode As String, ByVal FinancialCode As String) As SellFactorRow
            Dim rowSellFactorRow As SellFactorRow = CType(Me.NewRow,SellFactorRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___seqval, ___operation, ___update_mask, ID, Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, Request, RequestUnit, RequestText, SendDate, ControlA, ControlB, ControlC, ControlD, SellType, SellTime, SellPrice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItemRelationID, DocItemType, Description, UpdateDate, Updater, Trailer, PrintCount, CancelDate, ProfitType, BuyerRef, AddDescriptionToDoc, BuyerPaid, SellerPaid, IsPermanent, MelliCode, Tel, BuyPrice2, SellPrice2, InsertDate, Inserter, Barbari, Canceler, PermanentDate, Permanenter, Sender, WareOutID, WareInID, PostalCode, FinancialCode}
            rowSellFactorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSellFactorRow)
            Return rowSellFactorRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SellFactorDataTable = CType(MyBase.Clone,SellFactorDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SellFactorDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___seqval = MyBase.Columns("__$seqval")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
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
        End Sub

        Private Sub InitClass()
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___seqval = New Global.System.Data.DataColumn("__$seqval", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___seqval)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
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
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnWareInID = New Global.System.Data.DataColumn("WareInID", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInID)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
        End Sub

        Public Function NewSellFactorRow() As SellFactorRow
            Return CType(Me.NewRow,SellFactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SellFactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SellFactorRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SellFactorRowChangedEvent) Is Nothing) Then
                RaiseEvent SellFactorRowChanged(Me, New SellFactorRowChangeEvent(CType(e.Row,SellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SellFactorRowChangingEvent) Is Nothing) Then
                RaiseEvent SellFactorRowChanging(Me, New SellFactorRowChangeEvent(CType(e.Row,SellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SellFactorRowDeletedEvent) Is Nothing) Then
                RaiseEvent SellFactorRowDeleted(Me, New SellFactorRowChangeEvent(CType(e.Row,SellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SellFactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent SellFactorRowDeleting(Me, New SellFactorRowChangeEvent(CType(e.Row,SellFactorRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSellFactorRow(ByVal row As SellFactorRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactor As SellFactorDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactor = CType(Me.Table,SellFactorDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableSellFactor.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableSellFactor.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___seqval() As Byte()
            Get
                Return CType(Me(Me.tableSellFactor.___seqvalColumn),Byte())
            End Get
            Set
                Me(Me.tableSellFactor.___seqvalColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableSellFactor.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableSellFactor.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableSellFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactor.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactor.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableSellFactor.SourceColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactor.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactor.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactor.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactor.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactor.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableSellFactor.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactor.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableSellFactor.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.RequestUnitColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableSellFactor.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.SendDateColumn) = value
            End Set
        End Property

        Public Property ControlA() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.ControlAColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.ControlAColumn) = value
            End Set
        End Property

        Public Property ControlB() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.ControlBColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.ControlBColumn) = value
            End Set
        End Property

        Public Property ControlC() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.ControlCColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.ControlCColumn) = value
            End Set
        End Property

        Public Property ControlD() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.ControlDColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.ControlDColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.SellTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactor.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactor.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactor.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactor.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableSellFactor.CityColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableSellFactor.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableSellFactor.AddressColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.AddressColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocItemType() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.DocItemTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.DocItemTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableSellFactor.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableSellFactor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.UpdaterColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.TrailerColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.PrintCountColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.CancelDateColumn) = value
            End Set
        End Property

        Public Property ProfitType() As Integer
            Get
                Return CType(Me(Me.tableSellFactor.ProfitTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactor.ProfitTypeColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableSellFactor.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerRefColumn) = value
            End Set
        End Property

        Public Property AddDescriptionToDoc() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.AddDescriptionToDocColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.AddDescriptionToDocColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableSellFactor.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableSellFactor.IsPermanentColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableSellFactor.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.MelliCodeColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableSellFactor.TelColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.TelColumn) = value
            End Set
        End Property

        Public Property BuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableSellFactor.BuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactor.BuyPrice2Column) = value
            End Set
        End Property

        Public Property SellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableSellFactor.SellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableSellFactor.SellPrice2Column) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableSellFactor.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.InserterColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableSellFactor.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.BarbariColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableSellFactor.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.CancelerColumn) = value
            End Set
        End Property

        Public Property PermanentDate() As Date
            Get
                Return CType(Me(Me.tableSellFactor.PermanentDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactor.PermanentDateColumn) = value
            End Set
        End Property

        Public Property Permanenter() As Long
            Get
                Return CType(Me(Me.tableSellFactor.PermanenterColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.PermanenterColumn) = value
            End Set
        End Property

        Public Property Sender() As Long
            Get
                Return CType(Me(Me.tableSellFactor.SenderColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.SenderColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableSellFactor.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactor.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As ULong
            Get
                Return CType(Me(Me.tableSellFactor.WareInIDColumn),ULong)
            End Get
            Set
                Me(Me.tableSellFactor.WareInIDColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableSellFactor.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableSellFactor.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableSellFactor.FinancialCodeColumn) = value
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.TypeColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.RequestColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.RequestUnitColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.AddressColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableSellFactor.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableSellFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.UpdaterColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.TelColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableSellFactor.FinancialCodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorRow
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
    Partial Public Class SellFactorTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorTrucksRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnSellFactorID As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnWeigh As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Private columnFDate As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnBarName As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnReportDate As Global.System.Data.DataColumn

        Private columnPack As Global.System.Data.DataColumn

        Private columnTruckTel As Global.System.Data.DataColumn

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

        Private columnShipID As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnCancelDate As Global.System.Data.DataColumn

        Private columnCanceler As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SellFactorTrucks"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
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

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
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

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SellFactorTrucksRow
            Get
                Return CType(Me.Rows(index),SellFactorTrucksRow)
            End Get
        End Property

        Public Event SellFactorTrucksRowChanging As SellFactorTrucksRowChangeEventHandler

        Public Event SellFactorTrucksRowChanged As SellFactorTrucksRowChangeEventHandler

        Public Event SellFactorTrucksRowDeleting As SellFactorTrucksRowChangeEventHandler

        Public Event SellFactorTrucksRowDeleted As SellFactorTrucksRowChangeEventHandler

        Public Overloads Sub AddSellFactorTrucksRow(ByVal row As SellFactorTrucksRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSellFactorTrucksRow(ByVal ___start_lsn As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal DocItemID As Long, ByVal DocItemRelationID As Integer, ByVal DocHeaderID As Long, ByVal Status As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal SellFactorID As Long, ByVal _Date As Date, ByVal TruckNo As String, ByVal Weigh As Decimal, ByVal Unit As Long, ByVal FDate As String, ByVal Flags As Integer, ByVal BarName As String, ByVal Description As String, ByVal ReportDate As Date, ByVal Pack As Integer, ByVal TruckTel As String, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal HamlPrice As Decimal, ByVal ChaperTotalID As Long, ByVal ChaperControlID As Long, ByVal ChaperDetailID1 As Long, ByVal ChaperDetailID2 As Long, ByVal ChaperPrice As Decimal, ByVal ShipID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal CancelDate As Date, ByVal Canceler As Long) As SellFactorTrucksRow
            Dim rowSellFactorTrucksRow As SellFactorTrucksRow = CType(Me.NewRow,SellFactorTrucksRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___operation, ___update_mask, ID, DocItemID, DocItemRelationID, DocHeaderID, Status, UpdateDate, Updater, SellFactorID, _Date, TruckNo, Weigh, Unit, FDate, Flags, BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, ShipID, InsertDate, Inserter, CancelDate, Canceler}
            rowSellFactorTrucksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSellFactorTrucksRow)
            Return rowSellFactorTrucksRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SellFactorTrucksDataTable = CType(MyBase.Clone,SellFactorTrucksDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SellFactorTrucksDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
            Me.columnID = MyBase.Columns("ID")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnSellFactorID = MyBase.Columns("SellFactorID")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnWeigh = MyBase.Columns("Weigh")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnFDate = MyBase.Columns("FDate")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnBarName = MyBase.Columns("BarName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnPack = MyBase.Columns("Pack")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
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
            Me.columnShipID = MyBase.Columns("ShipID")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnCanceler = MyBase.Columns("Canceler")
        End Sub

        Private Sub InitClass()
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnWeigh = New Global.System.Data.DataColumn("Weigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeigh)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnFDate = New Global.System.Data.DataColumn("FDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDate)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnBarName = New Global.System.Data.DataColumn("BarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnPack = New Global.System.Data.DataColumn("Pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPack)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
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
            Me.columnShipID = New Global.System.Data.DataColumn("ShipID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipID)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnCanceler = New Global.System.Data.DataColumn("Canceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceler)
        End Sub

        Public Function NewSellFactorTrucksRow() As SellFactorTrucksRow
            Return CType(Me.NewRow,SellFactorTrucksRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SellFactorTrucksRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SellFactorTrucksRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SellFactorTrucksRowChangedEvent) Is Nothing) Then
                RaiseEvent SellFactorTrucksRowChanged(Me, New SellFactorTrucksRowChangeEvent(CType(e.Row,SellFactorTrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SellFactorTrucksRowChangingEvent) Is Nothing) Then
                RaiseEvent SellFactorTrucksRowChanging(Me, New SellFactorTrucksRowChangeEvent(CType(e.Row,SellFactorTrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SellFactorTrucksRowDeletedEvent) Is Nothing) Then
                RaiseEvent SellFactorTrucksRowDeleted(Me, New SellFactorTrucksRowChangeEvent(CType(e.Row,SellFactorTrucksRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SellFactorTrucksRowDeletingEvent) Is Nothing) Then
                RaiseEvent SellFactorTrucksRowDeleting(Me, New SellFactorTrucksRowChangeEvent(CType(e.Row,SellFactorTrucksRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSellFactorTrucksRow(ByVal row As SellFactorTrucksRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorTrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactorTrucks As SellFactorTrucksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactorTrucks = CType(Me.Table,SellFactorTrucksDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableSellFactorTrucks.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableSellFactorTrucks.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableSellFactorTrucks.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableSellFactorTrucks.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableSellFactorTrucks.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.IDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.IDColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableSellFactorTrucks.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableSellFactorTrucks.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.StatusColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableSellFactorTrucks.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.UpdaterColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableSellFactorTrucks.DateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableSellFactorTrucks.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorTrucks.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableSellFactorTrucks.FDateColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.FDateColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableSellFactorTrucks.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.FlagsColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableSellFactorTrucks.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableSellFactorTrucks.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableSellFactorTrucks.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableSellFactorTrucks.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorTrucks.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.ShipIDColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableSellFactorTrucks.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.InserterColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableSellFactorTrucks.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.CancelDateColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableSellFactorTrucks.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableSellFactorTrucks.CancelerColumn) = value
            End Set
        End Property

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableSellFactorTrucks.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.DocItemRelationIDColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableSellFactorTrucks.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.StatusColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.UpdaterColumn)
        End Function

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.TruckNoColumn)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.UnitColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.FlagsColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableSellFactorTrucks.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableSellFactorTrucks.ChaperPriceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorTrucksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorTrucksRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorTrucksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorTrucksRow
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
    Partial Public Class FactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorRow)
        
        Private column___start_lsn As Global.System.Data.DataColumn

        Private column___seqval As Global.System.Data.DataColumn

        Private column___operation As Global.System.Data.DataColumn

        Private column___update_mask As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnSeriallID As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnPersonAddress As Global.System.Data.DataColumn

        Private columnPersonFinancialCode As Global.System.Data.DataColumn

        Private columnPersonTel As Global.System.Data.DataColumn

        Private columnPersonFax As Global.System.Data.DataColumn

        Private columnPersonEmail As Global.System.Data.DataColumn

        Private columnPersonWeb As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnDiscontIsPercent As Global.System.Data.DataColumn

        Private columnPayType As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDiscontTotalID As Global.System.Data.DataColumn

        Private columnDiscontControlID As Global.System.Data.DataColumn

        Private columnDiscontDetailID1 As Global.System.Data.DataColumn

        Private columnDiscontDetailID2 As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnWareOutID As Global.System.Data.DataColumn

        Private columnFromWarehouse As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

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

        Private columnPayTime As Global.System.Data.DataColumn

        Private columnPaid As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnVizitorTotalID As Global.System.Data.DataColumn

        Private columnVizitorControlID As Global.System.Data.DataColumn

        Private columnVizitorDetailID1 As Global.System.Data.DataColumn

        Private columnVizitorDetailID2 As Global.System.Data.DataColumn

        Private columnSellType As Global.System.Data.DataColumn

        Private columnPersonCodePosti As Global.System.Data.DataColumn

        Private columnPersonSabt As Global.System.Data.DataColumn

        Private columnPersonShenase As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnOrderID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Factor"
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

        Public ReadOnly Property ___start_lsnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___start_lsn
            End Get
        End Property

        Public ReadOnly Property ___seqvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___seqval
            End Get
        End Property

        Public ReadOnly Property ___operationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___operation
            End Get
        End Property

        Public ReadOnly Property ___update_maskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column___update_mask
            End Get
        End Property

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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorRow
            Get
                Return CType(Me.Rows(index),FactorRow)
            End Get
        End Property

        Public Event FactorRowChanging As FactorRowChangeEventHandler

        Public Event FactorRowChanged As FactorRowChangeEventHandler

        Public Event FactorRowDeleting As FactorRowChangeEventHandler

        Public Event FactorRowDeleted As FactorRowChangeEventHandler

        Public Overloads Sub AddFactorRow(ByVal row As FactorRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFactorRow(ByVal ___start_lsn As Byte(), ByVal ___seqval As Byte(), ByVal ___operation As Integer, ByVal ___update_mask As Byte(), ByVal ID As Long, ByVal Type As Integer, ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal SeriallID As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal PersonAddress As String, ByVal PersonFinancialCode As String, ByVal PersonTel As String, ByVal PersonFax As String, ByVal PersonEmail As String, ByVal PersonWeb As String, ByVal Description As String, ByVal Discont As Decimal, ByVal DiscontIsPercent As Boolean, ByVal PayType As Boolean, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal DiscontTotalID As Long, ByVal DiscontControlID As Long, ByVal DiscontDetailID1 As Long, ByVal DiscontDetailID2 As Long, ByVal WarehouseID As Long, ByVal WareOutID As Long, ByVal FromWarehouse As Boolean, ByVal Avarez As Decimal, ByVal AvarezIsPercent As Boolean, ByVal AvarezTotalID As Long, ByVal AvarezControlID As Long, ByVal AvarezDetailID1 As Long, ByVal AvarezDetailID2 As Long, ByVal Haml As Decimal, ByVal HamlIsPercent As Boolean, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal PayTime As Integer, ByVal Paid As Boolean, ByVal IsPermanent As Boolean, ByVal VizitorTotalID As Long, ByVal VizitorControlID As Long, ByVal VizitorDetailID1 As Long, ByVal VizitorDetailID2 As Long, ByVal SellType As Integer, ByVal PersonCodePosti As String, ByVal PersonSabt As String, ByVal PersonShenase As String, ByVal CostCenter As Long, ByVal Project As Long, ByVal OrderID As Long) As FactorRow
            Dim rowFactorRow As FactorRow = CType(Me.NewRow,FactorRow)
            Dim columnValuesArray() As Object = New Object() {___start_lsn, ___seqval, ___operation, ___update_mask, ID, Type, Number, UserNumber, _Date, SeriallID, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEmail, PersonWeb, Description, Discont, DiscontIsPercent, PayType, UpdateDate, Updater, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, WarehouseID, WareOutID, FromWarehouse, Avarez, AvarezIsPercent, AvarezTotalID, AvarezControlID, AvarezDetailID1, AvarezDetailID2, Haml, HamlIsPercent, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, PayTime, Paid, IsPermanent, VizitorTotalID, VizitorControlID, VizitorDetailID1, VizitorDetailID2, SellType, PersonCodePosti, PersonSabt, PersonShenase, CostCenter, Project, OrderID}
            rowFactorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorRow)
            Return rowFactorRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorDataTable = CType(MyBase.Clone,FactorDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorDataTable()
        End Function

        Friend Sub InitVars()
            Me.column___start_lsn = MyBase.Columns("__$start_lsn")
            Me.column___seqval = MyBase.Columns("__$seqval")
            Me.column___operation = MyBase.Columns("__$operation")
            Me.column___update_mask = MyBase.Columns("__$update_mask")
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
            Me.columnVizitorTotalID = MyBase.Columns("VizitorTotalID")
            Me.columnVizitorControlID = MyBase.Columns("VizitorControlID")
            Me.columnVizitorDetailID1 = MyBase.Columns("VizitorDetailID1")
            Me.columnVizitorDetailID2 = MyBase.Columns("VizitorDetailID2")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnPersonCodePosti = MyBase.Columns("PersonCodePosti")
            Me.columnPersonSabt = MyBase.Columns("PersonSabt")
            Me.columnPersonShenase = MyBase.Columns("PersonShenase")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnOrderID = MyBase.Columns("OrderID")
        End Sub

        Private Sub InitClass()
            Me.column___start_lsn = New Global.System.Data.DataColumn("__$start_lsn", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___start_lsn)
            Me.column___seqval = New Global.System.Data.DataColumn("__$seqval", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___seqval)
            Me.column___operation = New Global.System.Data.DataColumn("__$operation", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___operation)
            Me.column___update_mask = New Global.System.Data.DataColumn("__$update_mask", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column___update_mask)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnSeriallID = New Global.System.Data.DataColumn("SeriallID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriallID)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnPersonAddress = New Global.System.Data.DataColumn("PersonAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonAddress)
            Me.columnPersonFinancialCode = New Global.System.Data.DataColumn("PersonFinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFinancialCode)
            Me.columnPersonTel = New Global.System.Data.DataColumn("PersonTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTel)
            Me.columnPersonFax = New Global.System.Data.DataColumn("PersonFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFax)
            Me.columnPersonEmail = New Global.System.Data.DataColumn("PersonEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonEmail)
            Me.columnPersonWeb = New Global.System.Data.DataColumn("PersonWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonWeb)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnDiscontIsPercent = New Global.System.Data.DataColumn("DiscontIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontIsPercent)
            Me.columnPayType = New Global.System.Data.DataColumn("PayType", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayType)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDiscontTotalID = New Global.System.Data.DataColumn("DiscontTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontTotalID)
            Me.columnDiscontControlID = New Global.System.Data.DataColumn("DiscontControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontControlID)
            Me.columnDiscontDetailID1 = New Global.System.Data.DataColumn("DiscontDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontDetailID1)
            Me.columnDiscontDetailID2 = New Global.System.Data.DataColumn("DiscontDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontDetailID2)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnFromWarehouse = New Global.System.Data.DataColumn("FromWarehouse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromWarehouse)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnAvarezIsPercent = New Global.System.Data.DataColumn("AvarezIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezIsPercent)
            Me.columnAvarezTotalID = New Global.System.Data.DataColumn("AvarezTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezTotalID)
            Me.columnAvarezControlID = New Global.System.Data.DataColumn("AvarezControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezControlID)
            Me.columnAvarezDetailID1 = New Global.System.Data.DataColumn("AvarezDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDetailID1)
            Me.columnAvarezDetailID2 = New Global.System.Data.DataColumn("AvarezDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDetailID2)
            Me.columnHaml = New Global.System.Data.DataColumn("Haml", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaml)
            Me.columnHamlIsPercent = New Global.System.Data.DataColumn("HamlIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlIsPercent)
            Me.columnHamlTotalID = New Global.System.Data.DataColumn("HamlTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlTotalID)
            Me.columnHamlControlID = New Global.System.Data.DataColumn("HamlControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlControlID)
            Me.columnHamlDetailID1 = New Global.System.Data.DataColumn("HamlDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID1)
            Me.columnHamlDetailID2 = New Global.System.Data.DataColumn("HamlDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID2)
            Me.columnPayTime = New Global.System.Data.DataColumn("PayTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTime)
            Me.columnPaid = New Global.System.Data.DataColumn("Paid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaid)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnVizitorTotalID = New Global.System.Data.DataColumn("VizitorTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorTotalID)
            Me.columnVizitorControlID = New Global.System.Data.DataColumn("VizitorControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorControlID)
            Me.columnVizitorDetailID1 = New Global.System.Data.DataColumn("VizitorDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID1)
            Me.columnVizitorDetailID2 = New Global.System.Data.DataColumn("VizitorDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID2)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnPersonCodePosti = New Global.System.Data.DataColumn("PersonCodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonCodePosti)
            Me.columnPersonSabt = New Global.System.Data.DataColumn("PersonSabt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonSabt)
            Me.columnPersonShenase = New Global.System.Data.DataColumn("PersonShenase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonShenase)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderID)
        End Sub

        Public Function NewFactorRow() As FactorRow
            Return CType(Me.NewRow,FactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FactorRowChangedEvent) Is Nothing) Then
                RaiseEvent FactorRowChanged(Me, New FactorRowChangeEvent(CType(e.Row,FactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FactorRowChangingEvent) Is Nothing) Then
                RaiseEvent FactorRowChanging(Me, New FactorRowChangeEvent(CType(e.Row,FactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FactorRowDeletedEvent) Is Nothing) Then
                RaiseEvent FactorRowDeleted(Me, New FactorRowChangeEvent(CType(e.Row,FactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent FactorRowDeleting(Me, New FactorRowChangeEvent(CType(e.Row,FactorRow), e.Action))
            End If
        End Sub

        Public Sub RemoveFactorRow(ByVal row As FactorRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactor As FactorDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactor = CType(Me.Table,FactorDataTable)
        End Sub

        Public Property ___start_lsn() As Byte()
            Get
                Return CType(Me(Me.tableFactor.___start_lsnColumn),Byte())
            End Get
            Set
                Me(Me.tableFactor.___start_lsnColumn) = value
            End Set
        End Property

        Public Property ___seqval() As Byte()
            Get
                Return CType(Me(Me.tableFactor.___seqvalColumn),Byte())
            End Get
            Set
                Me(Me.tableFactor.___seqvalColumn) = value
            End Set
        End Property

        Public Property ___operation() As Integer
            Get
                Return CType(Me(Me.tableFactor.___operationColumn),Integer)
            End Get
            Set
                Me(Me.tableFactor.___operationColumn) = value
            End Set
        End Property

        Public Property ___update_mask() As Byte()
            Get
                Return CType(Me(Me.tableFactor.___update_maskColumn),Byte())
            End Get
            Set
                Me(Me.tableFactor.___update_maskColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.IDColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableFactor.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableFactor.TypeColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableFactor.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.UserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableFactor.DateColumn),Date)
            End Get
            Set
                Me(Me.tableFactor.DateColumn) = value
            End Set
        End Property

        Public Property SeriallID() As Long
            Get
                Return CType(Me(Me.tableFactor.SeriallIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.SeriallIDColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableFactor.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableFactor.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactor.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactor.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactor.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactor.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property PersonAddress() As String
            Get
                Return CType(Me(Me.tableFactor.PersonAddressColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonAddressColumn) = value
            End Set
        End Property

        Public Property PersonFinancialCode() As String
            Get
                Return CType(Me(Me.tableFactor.PersonFinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonFinancialCodeColumn) = value
            End Set
        End Property

        Public Property PersonTel() As String
            Get
                Return CType(Me(Me.tableFactor.PersonTelColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonTelColumn) = value
            End Set
        End Property

        Public Property PersonFax() As String
            Get
                Return CType(Me(Me.tableFactor.PersonFaxColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonFaxColumn) = value
            End Set
        End Property

        Public Property PersonEmail() As String
            Get
                Return CType(Me(Me.tableFactor.PersonEmailColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonEmailColumn) = value
            End Set
        End Property

        Public Property PersonWeb() As String
            Get
                Return CType(Me(Me.tableFactor.PersonWebColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonWebColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableFactor.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableFactor.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactor.DiscontColumn) = value
            End Set
        End Property

        Public Property DiscontIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableFactor.DiscontIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.DiscontIsPercentColumn) = value
            End Set
        End Property

        Public Property PayType() As Boolean
            Get
                Return CType(Me(Me.tableFactor.PayTypeColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.PayTypeColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableFactor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableFactor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableFactor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.UpdaterColumn) = value
            End Set
        End Property

        Public Property DiscontTotalID() As Long
            Get
                Return CType(Me(Me.tableFactor.DiscontTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.DiscontTotalIDColumn) = value
            End Set
        End Property

        Public Property DiscontControlID() As Long
            Get
                Return CType(Me(Me.tableFactor.DiscontControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.DiscontControlIDColumn) = value
            End Set
        End Property

        Public Property DiscontDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactor.DiscontDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactor.DiscontDetailID1Column) = value
            End Set
        End Property

        Public Property DiscontDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactor.DiscontDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactor.DiscontDetailID2Column) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableFactor.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableFactor.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.WareOutIDColumn) = value
            End Set
        End Property

        Public Property FromWarehouse() As Boolean
            Get
                Return CType(Me(Me.tableFactor.FromWarehouseColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.FromWarehouseColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableFactor.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactor.AvarezColumn) = value
            End Set
        End Property

        Public Property AvarezIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableFactor.AvarezIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.AvarezIsPercentColumn) = value
            End Set
        End Property

        Public Property AvarezTotalID() As Long
            Get
                Return CType(Me(Me.tableFactor.AvarezTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.AvarezTotalIDColumn) = value
            End Set
        End Property

        Public Property AvarezControlID() As Long
            Get
                Return CType(Me(Me.tableFactor.AvarezControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.AvarezControlIDColumn) = value
            End Set
        End Property

        Public Property AvarezDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactor.AvarezDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactor.AvarezDetailID1Column) = value
            End Set
        End Property

        Public Property AvarezDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactor.AvarezDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactor.AvarezDetailID2Column) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableFactor.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactor.HamlColumn) = value
            End Set
        End Property

        Public Property HamlIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableFactor.HamlIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.HamlIsPercentColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableFactor.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableFactor.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactor.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactor.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactor.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactor.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property PayTime() As Integer
            Get
                Return CType(Me(Me.tableFactor.PayTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableFactor.PayTimeColumn) = value
            End Set
        End Property

        Public Property Paid() As Boolean
            Get
                Return CType(Me(Me.tableFactor.PaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.PaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableFactor.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactor.IsPermanentColumn) = value
            End Set
        End Property

        Public Property VizitorTotalID() As Long
            Get
                Return CType(Me(Me.tableFactor.VizitorTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.VizitorTotalIDColumn) = value
            End Set
        End Property

        Public Property VizitorControlID() As Long
            Get
                Return CType(Me(Me.tableFactor.VizitorControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.VizitorControlIDColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID1() As Long
            Get
                Return CType(Me(Me.tableFactor.VizitorDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactor.VizitorDetailID1Column) = value
            End Set
        End Property

        Public Property VizitorDetailID2() As Long
            Get
                Return CType(Me(Me.tableFactor.VizitorDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactor.VizitorDetailID2Column) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableFactor.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableFactor.SellTypeColumn) = value
            End Set
        End Property

        Public Property PersonCodePosti() As String
            Get
                Return CType(Me(Me.tableFactor.PersonCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonCodePostiColumn) = value
            End Set
        End Property

        Public Property PersonSabt() As String
            Get
                Return CType(Me(Me.tableFactor.PersonSabtColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonSabtColumn) = value
            End Set
        End Property

        Public Property PersonShenase() As String
            Get
                Return CType(Me(Me.tableFactor.PersonShenaseColumn),String)
            End Get
            Set
                Me(Me.tableFactor.PersonShenaseColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableFactor.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableFactor.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.ProjectColumn) = value
            End Set
        End Property

        Public Property OrderID() As Long
            Get
                Return CType(Me(Me.tableFactor.OrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactor.OrderIDColumn) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableFactor.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableFactor.DiscontColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableFactor.UpdaterColumn)
        End Function

        Public Function IsFromWarehouseNull() As Boolean
            Return Me.IsNull(Me.tableFactor.FromWarehouseColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableFactor.AvarezColumn)
        End Function

        Public Function IsAvarezIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableFactor.AvarezIsPercentColumn)
        End Function

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableFactor.HamlColumn)
        End Function

        Public Function IsHamlIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableFactor.HamlIsPercentColumn)
        End Function

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableFactor.HamlTotalIDColumn)
        End Function

        Public Function IsPayTimeNull() As Boolean
            Return Me.IsNull(Me.tableFactor.PayTimeColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableFactor.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableFactor.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableFactor.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableFactor.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableFactor.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorRow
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
