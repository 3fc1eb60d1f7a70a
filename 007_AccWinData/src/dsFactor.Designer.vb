Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsFactor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsFactor
    Inherits Global.System.Data.DataSet
    
    Private tableAccFactorPay As AccFactorPayDataTable
    
    Private tableAccDocItem As AccDocItemDataTable
    
    Private tableAccFactor As AccFactorDataTable
    
    Private tableViwAccFactorDetail As ViwAccFactorDetailDataTable
    
    Private tableViwAccFactorFactorDetail As ViwAccFactorFactorDetailDataTable
    
    Private tableAccDocHeader As AccDocHeaderDataTable
    
    Private tableAccFactorDetail As AccFactorDetailDataTable
    
    Private tableViwAccFactorSummary As ViwAccFactorSummaryDataTable
    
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
            If (Not (ds.Tables("AccFactorPay")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorPayDataTable(ds.Tables("AccFactorPay")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
            End If
            If (Not (ds.Tables("AccFactor")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorDataTable(ds.Tables("AccFactor")))
            End If
            If (Not (ds.Tables("ViwAccFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorDetailDataTable(ds.Tables("ViwAccFactorDetail")))
            End If
            If (Not (ds.Tables("ViwAccFactorFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorFactorDetailDataTable(ds.Tables("ViwAccFactorFactorDetail")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("AccFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorDetailDataTable(ds.Tables("AccFactorDetail")))
            End If
            If (Not (ds.Tables("ViwAccFactorSummary")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorSummaryDataTable(ds.Tables("ViwAccFactorSummary")))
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
    
    Public ReadOnly Property AccFactorPay() As AccFactorPayDataTable
        Get
            Return Me.tableAccFactorPay
        End Get
    End Property
    
    Public ReadOnly Property AccDocItem() As AccDocItemDataTable
        Get
            Return Me.tableAccDocItem
        End Get
    End Property
    
    Public ReadOnly Property AccFactor() As AccFactorDataTable
        Get
            Return Me.tableAccFactor
        End Get
    End Property
    
    Public ReadOnly Property ViwAccFactorDetail() As ViwAccFactorDetailDataTable
        Get
            Return Me.tableViwAccFactorDetail
        End Get
    End Property
    
    Public ReadOnly Property ViwAccFactorFactorDetail() As ViwAccFactorFactorDetailDataTable
        Get
            Return Me.tableViwAccFactorFactorDetail
        End Get
    End Property
    
    Public ReadOnly Property AccDocHeader() As AccDocHeaderDataTable
        Get
            Return Me.tableAccDocHeader
        End Get
    End Property
    
    Public ReadOnly Property AccFactorDetail() As AccFactorDetailDataTable
        Get
            Return Me.tableAccFactorDetail
        End Get
    End Property
    
    Public ReadOnly Property ViwAccFactorSummary() As ViwAccFactorSummaryDataTable
        Get
            Return Me.tableViwAccFactorSummary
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
        Dim cln As dsFactor = CType(MyBase.Clone,dsFactor)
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
            If (Not (ds.Tables("AccFactorPay")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorPayDataTable(ds.Tables("AccFactorPay")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
            End If
            If (Not (ds.Tables("AccFactor")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorDataTable(ds.Tables("AccFactor")))
            End If
            If (Not (ds.Tables("ViwAccFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorDetailDataTable(ds.Tables("ViwAccFactorDetail")))
            End If
            If (Not (ds.Tables("ViwAccFactorFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorFactorDetailDataTable(ds.Tables("ViwAccFactorFactorDetail")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("AccFactorDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccFactorDetailDataTable(ds.Tables("AccFactorDetail")))
            End If
            If (Not (ds.Tables("ViwAccFactorSummary")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccFactorSummaryDataTable(ds.Tables("ViwAccFactorSummary")))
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
    
    Private relationAccFactorAccFactorDetail As Global.System.Data.DataRelation
    
    Private relationAccFactorViwAccFactorDetail As Global.System.Data.DataRelation
    
    Private relationAccFactorDetailViwAccFactorDetail As Global.System.Data.DataRelation
    
    Private relationAccDocItemAccFactorDetail As Global.System.Data.DataRelation
    
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccFactorPay = CType(MyBase.Tables("AccFactorPay"),AccFactorPayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccFactorPay) Is Nothing) Then
                Me.tableAccFactorPay.InitVars
            End If
        End If
        Me.tableAccDocItem = CType(MyBase.Tables("AccDocItem"),AccDocItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocItem) Is Nothing) Then
                Me.tableAccDocItem.InitVars
            End If
        End If
        Me.tableAccFactor = CType(MyBase.Tables("AccFactor"),AccFactorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccFactor) Is Nothing) Then
                Me.tableAccFactor.InitVars
            End If
        End If
        Me.tableViwAccFactorDetail = CType(MyBase.Tables("ViwAccFactorDetail"),ViwAccFactorDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwAccFactorDetail) Is Nothing) Then
                Me.tableViwAccFactorDetail.InitVars
            End If
        End If
        Me.tableViwAccFactorFactorDetail = CType(MyBase.Tables("ViwAccFactorFactorDetail"),ViwAccFactorFactorDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwAccFactorFactorDetail) Is Nothing) Then
                Me.tableViwAccFactorFactorDetail.InitVars
            End If
        End If
        Me.tableAccDocHeader = CType(MyBase.Tables("AccDocHeader"),AccDocHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocHeader) Is Nothing) Then
                Me.tableAccDocHeader.InitVars
            End If
        End If
        Me.tableAccFactorDetail = CType(MyBase.Tables("AccFactorDetail"),AccFactorDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccFactorDetail) Is Nothing) Then
                Me.tableAccFactorDetail.InitVars
            End If
        End If
        Me.tableViwAccFactorSummary = CType(MyBase.Tables("ViwAccFactorSummary"),ViwAccFactorSummaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwAccFactorSummary) Is Nothing) Then
                Me.tableViwAccFactorSummary.InitVars
            End If
        End If
        Me.relationAccFactorAccFactorDetail = Me.Relations("AccFactorAccFactorDetail")
        Me.relationAccFactorViwAccFactorDetail = Me.Relations("AccFactorViwAccFactorDetail")
        Me.relationAccFactorDetailViwAccFactorDetail = Me.Relations("AccFactorDetailViwAccFactorDetail")
        Me.relationAccDocItemAccFactorDetail = Me.Relations("AccDocItemAccFactorDetail")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsFactor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFactor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccFactorPay = New AccFactorPayDataTable()
        MyBase.Tables.Add(Me.tableAccFactorPay)
        Me.tableAccDocItem = New AccDocItemDataTable()
        MyBase.Tables.Add(Me.tableAccDocItem)
        Me.tableAccFactor = New AccFactorDataTable()
        MyBase.Tables.Add(Me.tableAccFactor)
        Me.tableViwAccFactorDetail = New ViwAccFactorDetailDataTable()
        MyBase.Tables.Add(Me.tableViwAccFactorDetail)
        Me.tableViwAccFactorFactorDetail = New ViwAccFactorFactorDetailDataTable()
        MyBase.Tables.Add(Me.tableViwAccFactorFactorDetail)
        Me.tableAccDocHeader = New AccDocHeaderDataTable()
        MyBase.Tables.Add(Me.tableAccDocHeader)
        Me.tableAccFactorDetail = New AccFactorDetailDataTable()
        MyBase.Tables.Add(Me.tableAccFactorDetail)
        Me.tableViwAccFactorSummary = New ViwAccFactorSummaryDataTable()
        MyBase.Tables.Add(Me.tableViwAccFactorSummary)
        Me.relationAccFactorAccFactorDetail = New Global.System.Data.DataRelation("AccFactorAccFactorDetail", New Global.System.Data.DataColumn() {Me.tableAccFactor.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccFactorDetail.FactorIDColumn}, false)
        Me.Relations.Add(Me.relationAccFactorAccFactorDetail)
        Me.relationAccFactorViwAccFactorDetail = New Global.System.Data.DataRelation("AccFactorViwAccFactorDetail", New Global.System.Data.DataColumn() {Me.tableAccFactor.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwAccFactorDetail.FactorIDColumn}, false)
        Me.Relations.Add(Me.relationAccFactorViwAccFactorDetail)
        Me.relationAccFactorDetailViwAccFactorDetail = New Global.System.Data.DataRelation("AccFactorDetailViwAccFactorDetail", New Global.System.Data.DataColumn() {Me.tableAccFactorDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwAccFactorDetail.IDColumn}, false)
        Me.Relations.Add(Me.relationAccFactorDetailViwAccFactorDetail)
        Me.relationAccDocItemAccFactorDetail = New Global.System.Data.DataRelation("AccDocItemAccFactorDetail", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccFactorDetail.DocItemIDColumn}, false)
        Me.Relations.Add(Me.relationAccDocItemAccFactorDetail)
    End Sub
    
    Private Function ShouldSerializeAccFactorPay() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocItem() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccFactor() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwAccFactorDetail() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwAccFactorFactorDetail() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocHeader() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccFactorDetail() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwAccFactorSummary() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsFactor = New dsFactor()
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
    
    Public Delegate Sub AccFactorPayRowChangeEventHandler(ByVal sender As Object, ByVal e As AccFactorPayRowChangeEvent)
    
    Public Delegate Sub AccDocItemRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocItemRowChangeEvent)
    
    Public Delegate Sub AccFactorRowChangeEventHandler(ByVal sender As Object, ByVal e As AccFactorRowChangeEvent)
    
    Public Delegate Sub ViwAccFactorDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccFactorDetailRowChangeEvent)
    
    Public Delegate Sub ViwAccFactorFactorDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccFactorFactorDetailRowChangeEvent)
    
    Public Delegate Sub AccDocHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocHeaderRowChangeEvent)
    
    Public Delegate Sub AccFactorDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As AccFactorDetailRowChangeEvent)
    
    Public Delegate Sub ViwAccFactorSummaryRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccFactorSummaryRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccFactorPayDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccFactorPayRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnPayValue As Global.System.Data.DataColumn

        Private columnPayDate As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccFactorPay"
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

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property PayValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayValue
            End Get
        End Property

        Public ReadOnly Property PayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayDate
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccFactorPayRow
            Get
                Return CType(Me.Rows(index),AccFactorPayRow)
            End Get
        End Property

        Public Event AccFactorPayRowChanging As AccFactorPayRowChangeEventHandler

        Public Event AccFactorPayRowChanged As AccFactorPayRowChangeEventHandler

        Public Event AccFactorPayRowDeleting As AccFactorPayRowChangeEventHandler

        Public Event AccFactorPayRowDeleted As AccFactorPayRowChangeEventHandler

        Public Overloads Sub AddAccFactorPayRow(ByVal row As AccFactorPayRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccFactorPayRow(ByVal FactorID As Long, ByVal PayValue As Decimal, ByVal PayDate As Date, ByVal DocItemID As Long, ByVal DocHeaderID As Long, ByVal UpdateDate As Date, ByVal Updater As Long) As AccFactorPayRow
            Dim rowAccFactorPayRow As AccFactorPayRow = CType(Me.NewRow,AccFactorPayRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, FactorID, PayValue, PayDate, DocItemID, DocHeaderID, UpdateDate, Updater}
            rowAccFactorPayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccFactorPayRow)
            Return rowAccFactorPayRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccFactorPayDataTable = CType(MyBase.Clone,AccFactorPayDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccFactorPayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnPayValue = MyBase.Columns("PayValue")
            Me.columnPayDate = MyBase.Columns("PayDate")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnPayValue = New Global.System.Data.DataColumn("PayValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayValue)
            Me.columnPayDate = New Global.System.Data.DataColumn("PayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayDate)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccFactorPayRow() As AccFactorPayRow
            Return CType(Me.NewRow,AccFactorPayRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccFactorPayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccFactorPayRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccFactorPayRowChangedEvent) Is Nothing) Then
                RaiseEvent AccFactorPayRowChanged(Me, New AccFactorPayRowChangeEvent(CType(e.Row,AccFactorPayRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccFactorPayRowChangingEvent) Is Nothing) Then
                RaiseEvent AccFactorPayRowChanging(Me, New AccFactorPayRowChangeEvent(CType(e.Row,AccFactorPayRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccFactorPayRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccFactorPayRowDeleted(Me, New AccFactorPayRowChangeEvent(CType(e.Row,AccFactorPayRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccFactorPayRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccFactorPayRowDeleting(Me, New AccFactorPayRowChangeEvent(CType(e.Row,AccFactorPayRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccFactorPayRow(ByVal row As AccFactorPayRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccFactorPayRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccFactorPay As AccFactorPayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccFactorPay = CType(Me.Table,AccFactorPayDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccFactorPay.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorPay.IDColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccFactorPay.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorPay.FactorIDColumn) = value
            End Set
        End Property

        Public Property PayValue() As Decimal
            Get
                Return CType(Me(Me.tableAccFactorPay.PayValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactorPay.PayValueColumn) = value
            End Set
        End Property

        Public Property PayDate() As Date
            Get
                Return CType(Me(Me.tableAccFactorPay.PayDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccFactorPay.PayDateColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccFactorPay.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorPay.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccFactorPay.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorPay.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccFactorPay.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccFactorPay.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccFactorPay.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorPay.UpdaterColumn) = value
            End Set
        End Property

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorPay.FactorIDColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorPay.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccFactorPay.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorPay.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccFactorPay.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorPay.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccFactorPayRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccFactorPayRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccFactorPayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccFactorPayRow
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

        Public Overloads Function AddAccDocItemRow(ByVal HeaderID As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal RelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal RelationTable As Integer, ByVal RelationTableID As Long, ByVal Confirmed As Boolean, ByVal FormData As String, ByVal CostCenter As Long, ByVal Project As Long) As AccDocItemRow
            Dim rowAccDocItemRow As AccDocItemRow = CType(Me.NewRow,AccDocItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, HeaderID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID, UpdateDate, Updater, RelationTable, RelationTableID, Confirmed, FormData, CostCenter, Project}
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

        Public Function GetAccFactorDetailRows() As AccFactorDetailRow()
            If (Me.Table.ChildRelations("AccDocItemAccFactorDetail") Is Nothing) Then
                Return New AccFactorDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItemAccFactorDetail")),AccFactorDetailRow())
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccFactorRow)
        
        Private columnType As Global.System.Data.DataColumn

        Private columnAvarezRial As Global.System.Data.DataColumn

        Private columnSellTypeName As Global.System.Data.DataColumn

        Private columnIrtaxid As Global.System.Data.DataColumn

        Private columnIrID As Global.System.Data.DataColumn

        Private columnTaxUID As Global.System.Data.DataColumn

        Private columnVizitorTotalID As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnVizitorDetailID1 As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnFromWarehouse As Global.System.Data.DataColumn

        Private columnPaiedPrice As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnTaxid As Global.System.Data.DataColumn

        Private columnTaxIns As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonAddress As Global.System.Data.DataColumn

        Private columnPersonWeb As Global.System.Data.DataColumn

        Private columnPayTime As Global.System.Data.DataColumn

        Private columnHamlIsPercent As Global.System.Data.DataColumn

        Private columnVizitorDetailID2 As Global.System.Data.DataColumn

        Private columnPersonCodePosti As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnPersonName As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnBuyerCredit As Global.System.Data.DataColumn

        Private columnOrderID As Global.System.Data.DataColumn

        Private columnPersonTel As Global.System.Data.DataColumn

        Private columnPersonFax As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnAvarezIsPercent As Global.System.Data.DataColumn

        Private columnPersonShenase As Global.System.Data.DataColumn

        Private columnHaml As Global.System.Data.DataColumn

        Private columnPrePayment As Global.System.Data.DataColumn

        Private columnSellType As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

        Private columnHamlRial As Global.System.Data.DataColumn

        Private columnDiscontIsPercent As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonEmail As Global.System.Data.DataColumn

        Private columnVizitorControlID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnVizitorName As Global.System.Data.DataColumn

        Private columnDiscontRial As Global.System.Data.DataColumn

        Private columnPayType As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnPersonFinancialCode As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnDocGenerated As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccFactor"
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property AvarezRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezRial
            End Get
        End Property

        Public ReadOnly Property SellTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTypeName
            End Get
        End Property

        Public ReadOnly Property IrtaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIrtaxid
            End Get
        End Property

        Public ReadOnly Property IrIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIrID
            End Get
        End Property

        Public ReadOnly Property TaxUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxUID
            End Get
        End Property

        Public ReadOnly Property VizitorTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorTotalID
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID1
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property FromWarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromWarehouse
            End Get
        End Property

        Public ReadOnly Property PaiedPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaiedPrice
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property TaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxid
            End Get
        End Property

        Public ReadOnly Property TaxInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxIns
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonAddress
            End Get
        End Property

        Public ReadOnly Property PersonWebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonWeb
            End Get
        End Property

        Public ReadOnly Property PayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayTime
            End Get
        End Property

        Public ReadOnly Property HamlIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlIsPercent
            End Get
        End Property

        Public ReadOnly Property VizitorDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorDetailID2
            End Get
        End Property

        Public ReadOnly Property PersonCodePostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonCodePosti
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property PersonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonName
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property BuyerCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCredit
            End Get
        End Property

        Public ReadOnly Property OrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderID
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

        Public ReadOnly Property AvarezIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezIsPercent
            End Get
        End Property

        Public ReadOnly Property PersonShenaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonShenase
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property PrePaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrePayment
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property HamlRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlRial
            End Get
        End Property

        Public ReadOnly Property DiscontIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontIsPercent
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonEmail
            End Get
        End Property

        Public ReadOnly Property VizitorControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorControlID
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property VizitorNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizitorName
            End Get
        End Property

        Public ReadOnly Property DiscontRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontRial
            End Get
        End Property

        Public ReadOnly Property PayTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayType
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property PersonFinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonFinancialCode
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property DocGeneratedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocGenerated
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccFactorRow
            Get
                Return CType(Me.Rows(index),AccFactorRow)
            End Get
        End Property

        Public Event AccFactorRowChanging As AccFactorRowChangeEventHandler

        Public Event AccFactorRowChanged As AccFactorRowChangeEventHandler

        Public Event AccFactorRowDeleting As AccFactorRowChangeEventHandler

        Public Event AccFactorRowDeleted As AccFactorRowChangeEventHandler

        Public Overloads Sub AddAccFactorRow(ByVal row As AccFactorRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccFactorRow(ByVal Type As Integer, ByVal AvarezRial As Decimal, ByVal SellTypeName As String, ByVal Irtaxid As String, ByVal IrID As Long, ByVal TaxUID As String, ByVal VizitorTotalID As Long, ByVal TotalPrice As Decimal, ByVal WarehouseID As Long, ByVal VizitorDetailID1 As Long, ByVal Number As Long, ByVal FromWarehouse As Boolean, ByVal PaiedPrice As Decimal, ByVal DatePer As String, ByVal Taxid As String, ByVal TaxIns As Integer, ByVal PersonTotalID As Long, ByVal PersonAddress As String, ByVal PersonWeb As String, ByVal PayTime As Short, ByVal HamlIsPercent As Boolean, ByVal VizitorDetailID2 As Long, ByVal PersonCodePosti As String, ByVal _Date As Date, ByVal PersonName As String, ByVal PersonControlID As Long, ByVal BackColor As Integer, ByVal BuyerCredit As Decimal, ByVal OrderID As Long, ByVal PersonTel As String, ByVal PersonFax As String, ByVal Description As String, ByVal Discont As Decimal, ByVal AvarezIsPercent As Boolean, ByVal PersonShenase As String, ByVal Haml As Decimal, ByVal PrePayment As Decimal, ByVal SellType As Integer, ByVal ForeColor As Integer, ByVal PersonDetailID2 As Long, ByVal Avarez As Decimal, ByVal HamlRial As Decimal, ByVal DiscontIsPercent As Boolean, ByVal PersonDetailID1 As Long, ByVal PersonEmail As String, ByVal VizitorControlID As Long, ByVal VizitorName As String, ByVal DiscontRial As Decimal, ByVal PayType As Boolean, ByVal UserNumber As Long, ByVal PersonFinancialCode As String, ByVal Value2 As Decimal, ByVal Request As Decimal, ByVal DocGenerated As Boolean) As AccFactorRow
            Dim rowAccFactorRow As AccFactorRow = CType(Me.NewRow,AccFactorRow)
            Dim columnValuesArray() As Object = New Object() {Type, AvarezRial, SellTypeName, Irtaxid, IrID, TaxUID, VizitorTotalID, TotalPrice, WarehouseID, VizitorDetailID1, Number, FromWarehouse, PaiedPrice, DatePer, Taxid, TaxIns, PersonTotalID, PersonAddress, PersonWeb, PayTime, HamlIsPercent, VizitorDetailID2, PersonCodePosti, _Date, PersonName, PersonControlID, BackColor, BuyerCredit, OrderID, PersonTel, PersonFax, Description, Discont, AvarezIsPercent, PersonShenase, Haml, PrePayment, SellType, ForeColor, PersonDetailID2, Avarez, HamlRial, DiscontIsPercent, PersonDetailID1, PersonEmail, VizitorControlID, Nothing, VizitorName, DiscontRial, PayType, UserNumber, PersonFinancialCode, Value2, Request, DocGenerated}
            rowAccFactorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccFactorRow)
            Return rowAccFactorRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccFactorRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccFactorRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccFactorDataTable = CType(MyBase.Clone,AccFactorDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccFactorDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnType = MyBase.Columns("Type")
            Me.columnAvarezRial = MyBase.Columns("AvarezRial")
            Me.columnSellTypeName = MyBase.Columns("SellTypeName")
            Me.columnIrtaxid = MyBase.Columns("Irtaxid")
            Me.columnIrID = MyBase.Columns("IrID")
            Me.columnTaxUID = MyBase.Columns("TaxUID")
            Me.columnVizitorTotalID = MyBase.Columns("VizitorTotalID")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnVizitorDetailID1 = MyBase.Columns("VizitorDetailID1")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnFromWarehouse = MyBase.Columns("FromWarehouse")
            Me.columnPaiedPrice = MyBase.Columns("PaiedPrice")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnTaxid = MyBase.Columns("Taxid")
            Me.columnTaxIns = MyBase.Columns("TaxIns")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonAddress = MyBase.Columns("PersonAddress")
            Me.columnPersonWeb = MyBase.Columns("PersonWeb")
            Me.columnPayTime = MyBase.Columns("PayTime")
            Me.columnHamlIsPercent = MyBase.Columns("HamlIsPercent")
            Me.columnVizitorDetailID2 = MyBase.Columns("VizitorDetailID2")
            Me.columnPersonCodePosti = MyBase.Columns("PersonCodePosti")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnPersonName = MyBase.Columns("PersonName")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnBuyerCredit = MyBase.Columns("BuyerCredit")
            Me.columnOrderID = MyBase.Columns("OrderID")
            Me.columnPersonTel = MyBase.Columns("PersonTel")
            Me.columnPersonFax = MyBase.Columns("PersonFax")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnAvarezIsPercent = MyBase.Columns("AvarezIsPercent")
            Me.columnPersonShenase = MyBase.Columns("PersonShenase")
            Me.columnHaml = MyBase.Columns("Haml")
            Me.columnPrePayment = MyBase.Columns("PrePayment")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnHamlRial = MyBase.Columns("HamlRial")
            Me.columnDiscontIsPercent = MyBase.Columns("DiscontIsPercent")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonEmail = MyBase.Columns("PersonEmail")
            Me.columnVizitorControlID = MyBase.Columns("VizitorControlID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnVizitorName = MyBase.Columns("VizitorName")
            Me.columnDiscontRial = MyBase.Columns("DiscontRial")
            Me.columnPayType = MyBase.Columns("PayType")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnPersonFinancialCode = MyBase.Columns("PersonFinancialCode")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnDocGenerated = MyBase.Columns("DocGenerated")
        End Sub

        Private Sub InitClass()
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAvarezRial = New Global.System.Data.DataColumn("AvarezRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezRial)
            Me.columnSellTypeName = New Global.System.Data.DataColumn("SellTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTypeName)
            Me.columnIrtaxid = New Global.System.Data.DataColumn("Irtaxid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIrtaxid)
            Me.columnIrID = New Global.System.Data.DataColumn("IrID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIrID)
            Me.columnTaxUID = New Global.System.Data.DataColumn("TaxUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxUID)
            Me.columnVizitorTotalID = New Global.System.Data.DataColumn("VizitorTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorTotalID)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnVizitorDetailID1 = New Global.System.Data.DataColumn("VizitorDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID1)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnFromWarehouse = New Global.System.Data.DataColumn("FromWarehouse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromWarehouse)
            Me.columnPaiedPrice = New Global.System.Data.DataColumn("PaiedPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaiedPrice)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnTaxid = New Global.System.Data.DataColumn("Taxid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxid)
            Me.columnTaxIns = New Global.System.Data.DataColumn("TaxIns", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxIns)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonAddress = New Global.System.Data.DataColumn("PersonAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonAddress)
            Me.columnPersonWeb = New Global.System.Data.DataColumn("PersonWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonWeb)
            Me.columnPayTime = New Global.System.Data.DataColumn("PayTime", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTime)
            Me.columnHamlIsPercent = New Global.System.Data.DataColumn("HamlIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlIsPercent)
            Me.columnVizitorDetailID2 = New Global.System.Data.DataColumn("VizitorDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID2)
            Me.columnPersonCodePosti = New Global.System.Data.DataColumn("PersonCodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonCodePosti)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnPersonName = New Global.System.Data.DataColumn("PersonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonName)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnBuyerCredit = New Global.System.Data.DataColumn("BuyerCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerCredit)
            Me.columnOrderID = New Global.System.Data.DataColumn("OrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderID)
            Me.columnPersonTel = New Global.System.Data.DataColumn("PersonTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTel)
            Me.columnPersonFax = New Global.System.Data.DataColumn("PersonFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFax)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnAvarezIsPercent = New Global.System.Data.DataColumn("AvarezIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezIsPercent)
            Me.columnPersonShenase = New Global.System.Data.DataColumn("PersonShenase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonShenase)
            Me.columnHaml = New Global.System.Data.DataColumn("Haml", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaml)
            Me.columnPrePayment = New Global.System.Data.DataColumn("PrePayment", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrePayment)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnHamlRial = New Global.System.Data.DataColumn("HamlRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlRial)
            Me.columnDiscontIsPercent = New Global.System.Data.DataColumn("DiscontIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontIsPercent)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnPersonEmail = New Global.System.Data.DataColumn("PersonEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonEmail)
            Me.columnVizitorControlID = New Global.System.Data.DataColumn("VizitorControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorControlID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnVizitorName = New Global.System.Data.DataColumn("VizitorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorName)
            Me.columnDiscontRial = New Global.System.Data.DataColumn("DiscontRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontRial)
            Me.columnPayType = New Global.System.Data.DataColumn("PayType", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayType)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnPersonFinancialCode = New Global.System.Data.DataColumn("PersonFinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonFinancialCode)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnDocGenerated = New Global.System.Data.DataColumn("DocGenerated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocGenerated)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccFactorRow() As AccFactorRow
            Return CType(Me.NewRow,AccFactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccFactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccFactorRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccFactorRowChangedEvent) Is Nothing) Then
                RaiseEvent AccFactorRowChanged(Me, New AccFactorRowChangeEvent(CType(e.Row,AccFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccFactorRowChangingEvent) Is Nothing) Then
                RaiseEvent AccFactorRowChanging(Me, New AccFactorRowChangeEvent(CType(e.Row,AccFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccFactorRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccFactorRowDeleted(Me, New AccFactorRowChangeEvent(CType(e.Row,AccFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccFactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccFactorRowDeleting(Me, New AccFactorRowChangeEvent(CType(e.Row,AccFactorRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccFactorRow(ByVal row As AccFactorRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccFactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccFactor As AccFactorDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccFactor = CType(Me.Table,AccFactorDataTable)
        End Sub

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccFactor.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactor.TypeColumn) = value
            End Set
        End Property

        Public Property AvarezRial() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.AvarezRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.AvarezRialColumn) = value
            End Set
        End Property

        Public Property SellTypeName() As String
            Get
                Return CType(Me(Me.tableAccFactor.SellTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.SellTypeNameColumn) = value
            End Set
        End Property

        Public Property Irtaxid() As String
            Get
                Return CType(Me(Me.tableAccFactor.IrtaxidColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.IrtaxidColumn) = value
            End Set
        End Property

        Public Property IrID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.IrIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.IrIDColumn) = value
            End Set
        End Property

        Public Property TaxUID() As String
            Get
                Return CType(Me(Me.tableAccFactor.TaxUIDColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.TaxUIDColumn) = value
            End Set
        End Property

        Public Property VizitorTotalID() As Long
            Get
                If Me.IsVizitorTotalIDNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tableAccFactor.VizitorTotalIDColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.VizitorTotalIDColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.TotalPriceColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID1() As Long
            Get
                If Me.IsNull(Me.tableAccFactor.VizitorDetailID1Column) Then
                    Return 0
                Else
                    Return CType(Me(Me.tableAccFactor.VizitorDetailID1Column),Long)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.VizitorDetailID1Column) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.NumberColumn) = value
            End Set
        End Property

        Public Property FromWarehouse() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.FromWarehouseColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.FromWarehouseColumn) = value
            End Set
        End Property

        Public Property PaiedPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.PaiedPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.PaiedPriceColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableAccFactor.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.DatePerColumn) = value
            End Set
        End Property

        Public Property Taxid() As String
            Get
                Return CType(Me(Me.tableAccFactor.TaxidColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.TaxidColumn) = value
            End Set
        End Property

        Public Property TaxIns() As Integer
            Get
                Return CType(Me(Me.tableAccFactor.TaxInsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactor.TaxInsColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonAddress() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonAddressColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonAddressColumn) = value
            End Set
        End Property

        Public Property PersonWeb() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonWebColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonWebColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonWebColumn) = value
            End Set
        End Property

        Public Property PayTime() As Short
            Get
                Return CType(Me(Me.tableAccFactor.PayTimeColumn),Short)
            End Get
            Set
                Me(Me.tableAccFactor.PayTimeColumn) = value
            End Set
        End Property

        Public Property HamlIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.HamlIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.HamlIsPercentColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID2() As Long
            Get
                If Me.IsNull(Me.tableAccFactor.VizitorDetailID2Column) Then
                    Return 0
                Else
                    Return CType(Me(Me.tableAccFactor.VizitorDetailID2Column),Long)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.VizitorDetailID2Column) = value
            End Set
        End Property

        Public Property PersonCodePosti() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonCodePostiColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonCodePostiColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonCodePostiColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableAccFactor.DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccFactor.DateColumn) = value
            End Set
        End Property

        Public Property PersonName() As String
            Get
                Return CType(Me(Me.tableAccFactor.PersonNameColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.PersonNameColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccFactor.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactor.BackColorColumn) = value
            End Set
        End Property

        Public Property BuyerCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.BuyerCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.BuyerCreditColumn) = value
            End Set
        End Property

        Public Property OrderID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.OrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.OrderIDColumn) = value
            End Set
        End Property

        Public Property PersonTel() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonTelColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonTelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonTelColumn) = value
            End Set
        End Property

        Public Property PersonFax() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonFaxColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonFaxColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonFaxColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                If Me.IsDescriptionNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.DescriptionColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.DiscontColumn) = value
            End Set
        End Property

        Public Property AvarezIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.AvarezIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.AvarezIsPercentColumn) = value
            End Set
        End Property

        Public Property PersonShenase() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonShenaseColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonShenaseColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonShenaseColumn) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.HamlColumn) = value
            End Set
        End Property

        Public Property PrePayment() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.PrePaymentColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.PrePaymentColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableAccFactor.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactor.SellTypeColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccFactor.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactor.ForeColorColumn) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccFactor.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccFactor.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.AvarezColumn) = value
            End Set
        End Property

        Public Property HamlRial() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.HamlRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.HamlRialColumn) = value
            End Set
        End Property

        Public Property DiscontIsPercent() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.DiscontIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.DiscontIsPercentColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccFactor.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccFactor.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonEmail() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonEmailColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonEmailColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonEmailColumn) = value
            End Set
        End Property

        Public Property VizitorControlID() As Long
            Get
                If Me.IsNull(Me.tableAccFactor.VizitorControlIDColumn) Then
                    Return 0
                Else
                    Return CType(Me(Me.tableAccFactor.VizitorControlIDColumn),Long)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.VizitorControlIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.IDColumn) = value
            End Set
        End Property

        Public Property VizitorName() As String
            Get
                Return CType(Me(Me.tableAccFactor.VizitorNameColumn),String)
            End Get
            Set
                Me(Me.tableAccFactor.VizitorNameColumn) = value
            End Set
        End Property

        Public Property DiscontRial() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.DiscontRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.DiscontRialColumn) = value
            End Set
        End Property

        Public Property PayType() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.PayTypeColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.PayTypeColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccFactor.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactor.UserNumberColumn) = value
            End Set
        End Property

        Public Property PersonFinancialCode() As String
            Get
                If Me.IsNull(Me.tableAccFactor.PersonFinancialCodeColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableAccFactor.PersonFinancialCodeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableAccFactor.PersonFinancialCodeColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.Value2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccFactor.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactor.RequestColumn) = value
            End Set
        End Property

        Public Property DocGenerated() As Boolean
            Get
                Return CType(Me(Me.tableAccFactor.DocGeneratedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccFactor.DocGeneratedColumn) = value
            End Set
        End Property

        Public Function GetAccFactorDetailRows() As AccFactorDetailRow()
            If (Me.Table.ChildRelations("AccFactorAccFactorDetail") Is Nothing) Then
                Return New AccFactorDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccFactorAccFactorDetail")),AccFactorDetailRow())
            End If
        End Function

        Public Function GetViwAccFactorDetailRows() As ViwAccFactorDetailRow()
            If (Me.Table.ChildRelations("AccFactorViwAccFactorDetail") Is Nothing) Then
                Return New ViwAccFactorDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccFactorViwAccFactorDetail")),ViwAccFactorDetailRow())
            End If
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.TypeColumn)
        End Function

        Public Function IsIrtaxidNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.IrtaxidColumn)
        End Function

        Public Function IsIrIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.IrIDColumn)
        End Function

        Public Function IsTaxUIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.TaxUIDColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableAccFactor.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.TotalPriceColumn)
        End Function

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableAccFactor.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFromWarehouseNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.FromWarehouseColumn)
        End Function

        Public Function IsTaxidNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.TaxidColumn)
        End Function

        Public Function IsPayTimeNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.PayTimeColumn)
        End Function

        Public Function IsHamlIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.HamlIsPercentColumn)
        End Function

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableAccFactor.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPersonNameNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.PersonNameColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccFactor.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.DiscontColumn)
        End Function

        Public Function IsAvarezIsPercentNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.AvarezIsPercentColumn)
        End Function

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.HamlColumn)
        End Function

        Public Function IsPrePaymentNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.PrePaymentColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableAccFactor.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.AvarezColumn)
        End Function

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableAccFactor.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableAccFactor.Value2Column)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableAccFactor.RequestColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccFactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccFactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccFactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccFactorRow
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
    Partial Public Class ViwAccFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorDetailRow)
        
        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnWidth As Global.System.Data.DataColumn

        Private columnHeigh As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

        Private columnUnit2Name As Global.System.Data.DataColumn

        Private columnSumInFactor As Global.System.Data.DataColumn

        Private columnMaliat As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnOrderCode As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnLenght As Global.System.Data.DataColumn

        Private columnZowjInUnit As Global.System.Data.DataColumn

        Private columnDiscontTotal As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnOrderTitle As Global.System.Data.DataColumn

        Private columnMaliatAvarez As Global.System.Data.DataColumn

        Private columnZowjKol As Global.System.Data.DataColumn

        Private columnGrandTotal As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccFactorDetail"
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

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property

        Public ReadOnly Property HeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeigh
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property Unit2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2Name
            End Get
        End Property

        Public ReadOnly Property SumInFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumInFactor
            End Get
        End Property

        Public ReadOnly Property MaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliat
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property LenghtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLenght
            End Get
        End Property

        Public ReadOnly Property ZowjInUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZowjInUnit
            End Get
        End Property

        Public ReadOnly Property DiscontTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontTotal
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
            End Get
        End Property

        Public ReadOnly Property MaliatAvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatAvarez
            End Get
        End Property

        Public ReadOnly Property ZowjKolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZowjKol
            End Get
        End Property

        Public ReadOnly Property GrandTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrandTotal
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccFactorDetailRow
            Get
                Return CType(Me.Rows(index),ViwAccFactorDetailRow)
            End Get
        End Property

        Public Event ViwAccFactorDetailRowChanging As ViwAccFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorDetailRowChanged As ViwAccFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorDetailRowDeleting As ViwAccFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorDetailRowDeleted As ViwAccFactorDetailRowChangeEventHandler

        Public Overloads Sub AddViwAccFactorDetailRow(ByVal row As ViwAccFactorDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccFactorDetailRow(ByVal OrderTotalID As Long, ByVal Value2 As Decimal, ByVal Width As Decimal, ByVal Heigh As Decimal, ByVal OrderControlID As Long, ByVal Avarez As Decimal, ByVal Unit2Name As String, ByVal SumInFactor As Boolean, ByVal Maliat As Decimal, ByVal OrderDetailID1 As Long, ByVal TotalPrice As Decimal, ByVal OrderCode As String, ByVal Discont As Decimal, ByVal OrderDetailID2 As Long, ByVal Lenght As Decimal, ByVal ZowjInUnit As Decimal, ByVal DiscontTotal As Decimal, ByVal UnitName As String, ByVal Request As Decimal, ByVal OrderTitle As String, ByVal MaliatAvarez As Decimal, ByVal ZowjKol As Decimal, ByVal GrandTotal As Decimal, ByVal NetPrice As Decimal, ByVal parentAccFactorRowByAccFactorViwAccFactorDetail As AccFactorRow) As ViwAccFactorDetailRow
            Dim rowViwAccFactorDetailRow As ViwAccFactorDetailRow = CType(Me.NewRow,ViwAccFactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {OrderTotalID, Value2, Width, Heigh, OrderControlID, Avarez, Unit2Name, SumInFactor, Maliat, OrderDetailID1, TotalPrice, OrderCode, Discont, OrderDetailID2, Lenght, ZowjInUnit, DiscontTotal, UnitName, Request, OrderTitle, MaliatAvarez, ZowjKol, GrandTotal, NetPrice, Nothing, Nothing}
            If (Not (parentAccFactorRowByAccFactorViwAccFactorDetail) Is Nothing) Then
                columnValuesArray(25) = parentAccFactorRowByAccFactorViwAccFactorDetail("ID")
            End If
            rowViwAccFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccFactorDetailRow)
            Return rowViwAccFactorDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccFactorDetailDataTable = CType(MyBase.Clone,ViwAccFactorDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccFactorDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnHeigh = MyBase.Columns("Heigh")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnUnit2Name = MyBase.Columns("Unit2Name")
            Me.columnSumInFactor = MyBase.Columns("SumInFactor")
            Me.columnMaliat = MyBase.Columns("Maliat")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnLenght = MyBase.Columns("Lenght")
            Me.columnZowjInUnit = MyBase.Columns("ZowjInUnit")
            Me.columnDiscontTotal = MyBase.Columns("DiscontTotal")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnMaliatAvarez = MyBase.Columns("MaliatAvarez")
            Me.columnZowjKol = MyBase.Columns("ZowjKol")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnID = MyBase.Columns("ID")
            Me.columnFactorID = MyBase.Columns("FactorID")
        End Sub

        Private Sub InitClass()
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnHeigh = New Global.System.Data.DataColumn("Heigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeigh)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnUnit2Name = New Global.System.Data.DataColumn("Unit2Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2Name)
            Me.columnSumInFactor = New Global.System.Data.DataColumn("SumInFactor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumInFactor)
            Me.columnMaliat = New Global.System.Data.DataColumn("Maliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliat)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnLenght = New Global.System.Data.DataColumn("Lenght", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLenght)
            Me.columnZowjInUnit = New Global.System.Data.DataColumn("ZowjInUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZowjInUnit)
            Me.columnDiscontTotal = New Global.System.Data.DataColumn("DiscontTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontTotal)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnMaliatAvarez = New Global.System.Data.DataColumn("MaliatAvarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatAvarez)
            Me.columnZowjKol = New Global.System.Data.DataColumn("ZowjKol", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZowjKol)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewViwAccFactorDetailRow() As ViwAccFactorDetailRow
            Return CType(Me.NewRow,ViwAccFactorDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccFactorDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccFactorDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccFactorDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorDetailRowChanged(Me, New ViwAccFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccFactorDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorDetailRowChanging(Me, New ViwAccFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccFactorDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorDetailRowDeleted(Me, New ViwAccFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccFactorDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorDetailRowDeleting(Me, New ViwAccFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccFactorDetailRow(ByVal row As ViwAccFactorDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccFactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccFactorDetail As ViwAccFactorDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccFactorDetail = CType(Me.Table,ViwAccFactorDetailDataTable)
        End Sub

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.Value2Column) = value
            End Set
        End Property

        Public Property Width() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.WidthColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.WidthColumn) = value
            End Set
        End Property

        Public Property Heigh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.HeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.HeighColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.AvarezColumn) = value
            End Set
        End Property

        Public Property Unit2Name() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.Unit2NameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.Unit2NameColumn) = value
            End Set
        End Property

        Public Property SumInFactor() As Boolean
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.SumInFactorColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.SumInFactorColumn) = value
            End Set
        End Property

        Public Property Maliat() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.MaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.MaliatColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property OrderCode() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderCodeColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.DiscontColumn) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Lenght() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.LenghtColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.LenghtColumn) = value
            End Set
        End Property

        Public Property ZowjInUnit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.ZowjInUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.ZowjInUnitColumn) = value
            End Set
        End Property

        Public Property DiscontTotal() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.DiscontTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.DiscontTotalColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.UnitNameColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.RequestColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.OrderTitleColumn) = value
            End Set
        End Property

        Public Property MaliatAvarez() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.MaliatAvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.MaliatAvarezColumn) = value
            End Set
        End Property

        Public Property ZowjKol() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.ZowjKolColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.ZowjKolColumn) = value
            End Set
        End Property

        Public Property GrandTotal() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.GrandTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.GrandTotalColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.IDColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorDetail.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorDetail.FactorIDColumn) = value
            End Set
        End Property

        Public Property AccFactorRow() As AccFactorRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccFactorViwAccFactorDetail")),AccFactorRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccFactorViwAccFactorDetail"))
            End Set
        End Property

        Public Property AccFactorDetailRow() As AccFactorDetailRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccFactorDetailViwAccFactorDetail")),AccFactorDetailRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccFactorDetailViwAccFactorDetail"))
            End Set
        End Property

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.OrderTotalIDColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.Value2Column)
        End Function

        Public Function IsWidthNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.WidthColumn)
        End Function

        Public Function IsHeighNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.HeighColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.AvarezColumn)
        End Function

        Public Function IsUnit2NameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.Unit2NameColumn)
        End Function

        Public Function IsMaliatNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.MaliatColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.TotalPriceColumn)
        End Function

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.OrderCodeColumn)
        End Function

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.DiscontColumn)
        End Function

        Public Function IsLenghtNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.LenghtColumn)
        End Function

        Public Function IsZowjInUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.ZowjInUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.UnitNameColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.RequestColumn)
        End Function

        Public Function IsZowjKolNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.ZowjKolColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.NetPriceColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorDetail.FactorIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccFactorDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccFactorDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccFactorDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccFactorDetailRow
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
    Partial Public Class ViwAccFactorFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorFactorDetailRow)
        
        Private columnWareFee As Global.System.Data.DataColumn

        Private columnWareRem As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnWareRemTotal As Global.System.Data.DataColumn

        Private columnPaiedPrice As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnWarehouseNo As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnPersonName As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnOrderCode As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnWareTotal As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnWareOutID As Global.System.Data.DataColumn

        Private columnDiscontRial As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnFormType As Global.System.Data.DataColumn

        Private columnAvarezRial As Global.System.Data.DataColumn

        Private columnProfit As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccFactorFactorDetail"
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

        Public ReadOnly Property WareFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareFee
            End Get
        End Property

        Public ReadOnly Property WareRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareRem
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property WareRemTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareRemTotal
            End Get
        End Property

        Public ReadOnly Property PaiedPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaiedPrice
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property PersonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonName
            End Get
        End Property

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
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

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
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

        Public ReadOnly Property WareTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareTotal
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property DiscontRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontRial
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property FormTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormType
            End Get
        End Property

        Public ReadOnly Property AvarezRialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezRial
            End Get
        End Property

        Public ReadOnly Property ProfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfit
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccFactorFactorDetailRow
            Get
                Return CType(Me.Rows(index),ViwAccFactorFactorDetailRow)
            End Get
        End Property

        Public Event ViwAccFactorFactorDetailRowChanging As ViwAccFactorFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorFactorDetailRowChanged As ViwAccFactorFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorFactorDetailRowDeleting As ViwAccFactorFactorDetailRowChangeEventHandler

        Public Event ViwAccFactorFactorDetailRowDeleted As ViwAccFactorFactorDetailRowChangeEventHandler

        Public Overloads Sub AddViwAccFactorFactorDetailRow(ByVal row As ViwAccFactorFactorDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccFactorFactorDetailRow(ByVal WareFee As Decimal, ByVal WareRem As Decimal, ByVal PersonDetailID2 As Long, ByVal Value2 As Decimal, ByVal WareRemTotal As Decimal, ByVal PaiedPrice As Decimal, ByVal PersonDetailID1 As Long, ByVal WarehouseNo As Long, ByVal Type As Integer, ByVal PersonName As String, ByVal Discont As Decimal, ByVal _Date As Date, ByVal DatePer As String, ByVal OrderCode As String, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal WareTotal As Decimal, ByVal NetPrice As Decimal, ByVal WareOutID As Long, ByVal DiscontRial As Decimal, ByVal Request As Decimal, ByVal FactorID As Long, ByVal TotalPrice As Decimal, ByVal FormType As Integer, ByVal AvarezRial As Decimal, ByVal Profit As Decimal) As ViwAccFactorFactorDetailRow
            Dim rowViwAccFactorFactorDetailRow As ViwAccFactorFactorDetailRow = CType(Me.NewRow,ViwAccFactorFactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {WareFee, WareRem, PersonDetailID2, Value2, WareRemTotal, PaiedPrice, Nothing, PersonDetailID1, WarehouseNo, Type, PersonName, Discont, _Date, DatePer, OrderCode, PersonTotalID, PersonControlID, WareTotal, NetPrice, WareOutID, DiscontRial, Request, FactorID, TotalPrice, FormType, AvarezRial, Profit}
            rowViwAccFactorFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccFactorFactorDetailRow)
            Return rowViwAccFactorFactorDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccFactorFactorDetailDataTable = CType(MyBase.Clone,ViwAccFactorFactorDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccFactorFactorDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnWareFee = MyBase.Columns("WareFee")
            Me.columnWareRem = MyBase.Columns("WareRem")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnWareRemTotal = MyBase.Columns("WareRemTotal")
            Me.columnPaiedPrice = MyBase.Columns("PaiedPrice")
            Me.columnID = MyBase.Columns("ID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
            Me.columnType = MyBase.Columns("Type")
            Me.columnPersonName = MyBase.Columns("PersonName")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnWareTotal = MyBase.Columns("WareTotal")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnDiscontRial = MyBase.Columns("DiscontRial")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnFormType = MyBase.Columns("FormType")
            Me.columnAvarezRial = MyBase.Columns("AvarezRial")
            Me.columnProfit = MyBase.Columns("Profit")
        End Sub

        Private Sub InitClass()
            Me.columnWareFee = New Global.System.Data.DataColumn("WareFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareFee)
            Me.columnWareRem = New Global.System.Data.DataColumn("WareRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareRem)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnWareRemTotal = New Global.System.Data.DataColumn("WareRemTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareRemTotal)
            Me.columnPaiedPrice = New Global.System.Data.DataColumn("PaiedPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaiedPrice)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnPersonName = New Global.System.Data.DataColumn("PersonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonName)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnWareTotal = New Global.System.Data.DataColumn("WareTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareTotal)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnDiscontRial = New Global.System.Data.DataColumn("DiscontRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontRial)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnFormType = New Global.System.Data.DataColumn("FormType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormType)
            Me.columnAvarezRial = New Global.System.Data.DataColumn("AvarezRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezRial)
            Me.columnProfit = New Global.System.Data.DataColumn("Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfit)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewViwAccFactorFactorDetailRow() As ViwAccFactorFactorDetailRow
            Return CType(Me.NewRow,ViwAccFactorFactorDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccFactorFactorDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccFactorFactorDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccFactorFactorDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorFactorDetailRowChanged(Me, New ViwAccFactorFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccFactorFactorDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorFactorDetailRowChanging(Me, New ViwAccFactorFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccFactorFactorDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorFactorDetailRowDeleted(Me, New ViwAccFactorFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccFactorFactorDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorFactorDetailRowDeleting(Me, New ViwAccFactorFactorDetailRowChangeEvent(CType(e.Row,ViwAccFactorFactorDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccFactorFactorDetailRow(ByVal row As ViwAccFactorFactorDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccFactorFactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccFactorFactorDetail As ViwAccFactorFactorDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccFactorFactorDetail = CType(Me.Table,ViwAccFactorFactorDetailDataTable)
        End Sub

        Public Property WareFee() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WareFeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WareFeeColumn) = value
            End Set
        End Property

        Public Property WareRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WareRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WareRemColumn) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.Value2Column) = value
            End Set
        End Property

        Public Property WareRemTotal() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WareRemTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WareRemTotalColumn) = value
            End Set
        End Property

        Public Property PaiedPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PaiedPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PaiedPriceColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.IDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.TypeColumn) = value
            End Set
        End Property

        Public Property PersonName() As String
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PersonNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PersonNameColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.DiscontColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.DateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.DateColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.DatePerColumn) = value
            End Set
        End Property

        Public Property OrderCode() As String
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.OrderCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.OrderCodeColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property WareTotal() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WareTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WareTotalColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.WareOutIDColumn) = value
            End Set
        End Property

        Public Property DiscontRial() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.DiscontRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.DiscontRialColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.RequestColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.FactorIDColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property FormType() As Integer
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.FormTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.FormTypeColumn) = value
            End Set
        End Property

        Public Property AvarezRial() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.AvarezRialColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.AvarezRialColumn) = value
            End Set
        End Property

        Public Property Profit() As Decimal
            Get
                Return CType(Me(Me.tableViwAccFactorFactorDetail.ProfitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccFactorFactorDetail.ProfitColumn) = value
            End Set
        End Property

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.Value2Column)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.WarehouseNoColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.TypeColumn)
        End Function

        Public Function IsPersonNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.PersonNameColumn)
        End Function

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.DiscontColumn)
        End Function

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.OrderCodeColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.NetPriceColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.RequestColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.FactorIDColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccFactorFactorDetail.TotalPriceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccFactorFactorDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccFactorFactorDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccFactorFactorDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccFactorFactorDetailRow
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
    Partial Public Class AccFactorDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccFactorDetailRow)
        
        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnOtherTotalID As Global.System.Data.DataColumn

        Private columnOtherDetailID1 As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnFactorID As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOtherDetailID2 As Global.System.Data.DataColumn

        Private columnOtherControlID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccFactorDetail"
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

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property OtherTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTotalID
            End Get
        End Property

        Public ReadOnly Property OtherDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID1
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

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OtherDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID2
            End Get
        End Property

        Public ReadOnly Property OtherControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherControlID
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccFactorDetailRow
            Get
                Return CType(Me.Rows(index),AccFactorDetailRow)
            End Get
        End Property

        Public Event AccFactorDetailRowChanging As AccFactorDetailRowChangeEventHandler

        Public Event AccFactorDetailRowChanged As AccFactorDetailRowChangeEventHandler

        Public Event AccFactorDetailRowDeleting As AccFactorDetailRowChangeEventHandler

        Public Event AccFactorDetailRowDeleted As AccFactorDetailRowChangeEventHandler

        Public Overloads Sub AddAccFactorDetailRow(ByVal row As AccFactorDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccFactorDetailRow(ByVal DocItemRelationID As Integer, ByVal OtherTotalID As Long, ByVal OtherDetailID1 As Long, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal Request As Decimal, ByVal Value2 As Decimal, ByVal DocHeaderID As Long, ByVal parentAccDocItemRowByAccDocItemAccFactorDetail As AccDocItemRow, ByVal OrderTotalID As Long, ByVal Oft As Double, ByVal OrderControlID As Long, ByVal parentAccFactorRowByAccFactorAccFactorDetail As AccFactorRow, ByVal OrderDetailID2 As Long, ByVal OrderDetailID1 As Long, ByVal OtherDetailID2 As Long, ByVal OtherControlID As Long, ByVal ID As Long) As AccFactorDetailRow
            Dim rowAccFactorDetailRow As AccFactorDetailRow = CType(Me.NewRow,AccFactorDetailRow)
            Dim columnValuesArray() As Object = New Object() {DocItemRelationID, OtherTotalID, OtherDetailID1, NetPrice, TotalPrice, Request, Value2, DocHeaderID, Nothing, OrderTotalID, Oft, OrderControlID, Nothing, OrderDetailID2, OrderDetailID1, OtherDetailID2, OtherControlID, ID}
            If (Not (parentAccDocItemRowByAccDocItemAccFactorDetail) Is Nothing) Then
                columnValuesArray(8) = parentAccDocItemRowByAccDocItemAccFactorDetail("ID")
            End If
            If (Not (parentAccFactorRowByAccFactorAccFactorDetail) Is Nothing) Then
                columnValuesArray(12) = parentAccFactorRowByAccFactorAccFactorDetail("ID")
            End If
            rowAccFactorDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccFactorDetailRow)
            Return rowAccFactorDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccFactorDetailDataTable = CType(MyBase.Clone,AccFactorDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccFactorDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnOtherTotalID = MyBase.Columns("OtherTotalID")
            Me.columnOtherDetailID1 = MyBase.Columns("OtherDetailID1")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnValue2 = MyBase.Columns("Value2")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOtherDetailID2 = MyBase.Columns("OtherDetailID2")
            Me.columnOtherControlID = MyBase.Columns("OtherControlID")
            Me.columnID = MyBase.Columns("ID")
        End Sub

        Private Sub InitClass()
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnOtherTotalID = New Global.System.Data.DataColumn("OtherTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherTotalID)
            Me.columnOtherDetailID1 = New Global.System.Data.DataColumn("OtherDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID1)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOtherDetailID2 = New Global.System.Data.DataColumn("OtherDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherDetailID2)
            Me.columnOtherControlID = New Global.System.Data.DataColumn("OtherControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherControlID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
        End Sub

        Public Function NewAccFactorDetailRow() As AccFactorDetailRow
            Return CType(Me.NewRow,AccFactorDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccFactorDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccFactorDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccFactorDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent AccFactorDetailRowChanged(Me, New AccFactorDetailRowChangeEvent(CType(e.Row,AccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccFactorDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent AccFactorDetailRowChanging(Me, New AccFactorDetailRowChangeEvent(CType(e.Row,AccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccFactorDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccFactorDetailRowDeleted(Me, New AccFactorDetailRowChangeEvent(CType(e.Row,AccFactorDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccFactorDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccFactorDetailRowDeleting(Me, New AccFactorDetailRowChangeEvent(CType(e.Row,AccFactorDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccFactorDetailRow(ByVal row As AccFactorDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccFactorDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccFactorDetail As AccFactorDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccFactorDetail = CType(Me.Table,AccFactorDetailDataTable)
        End Sub

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccFactorDetail.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccFactorDetail.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property OtherTotalID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OtherTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OtherTotalIDColumn) = value
            End Set
        End Property

        Public Property OtherDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OtherDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OtherDetailID1Column) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccFactorDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactorDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccFactorDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactorDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccFactorDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccFactorDetail.RequestColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableAccFactorDetail.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccFactorDetail.Value2Column) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.DocItemIDColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableAccFactorDetail.OftColumn),Double)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OftColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.FactorIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OtherDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OtherDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OtherDetailID2Column) = value
            End Set
        End Property

        Public Property OtherControlID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.OtherControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.OtherControlIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccFactorDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccFactorDetail.IDColumn) = value
            End Set
        End Property

        Public Property AccFactorRow() As AccFactorRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccFactorAccFactorDetail")),AccFactorRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccFactorAccFactorDetail"))
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItemAccFactorDetail")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItemAccFactorDetail"))
            End Set
        End Property

        Public Function GetViwAccFactorDetailRows() As ViwAccFactorDetailRow()
            If (Me.Table.ChildRelations("AccFactorDetailViwAccFactorDetail") Is Nothing) Then
                Return New ViwAccFactorDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccFactorDetailViwAccFactorDetail")),ViwAccFactorDetailRow())
            End If
        End Function

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.DocItemRelationIDColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.TotalPriceColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.RequestColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.Value2Column)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccFactorDetail.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccFactorDetail.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.OrderTotalIDColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.OftColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccFactorDetail.FactorIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccFactorDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccFactorDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccFactorDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccFactorDetailRow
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
    Partial Public Class ViwAccFactorSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorSummaryRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccFactorSummary"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccFactorSummaryRow
            Get
                Return CType(Me.Rows(index),ViwAccFactorSummaryRow)
            End Get
        End Property

        Public Event ViwAccFactorSummaryRowChanging As ViwAccFactorSummaryRowChangeEventHandler

        Public Event ViwAccFactorSummaryRowChanged As ViwAccFactorSummaryRowChangeEventHandler

        Public Event ViwAccFactorSummaryRowDeleting As ViwAccFactorSummaryRowChangeEventHandler

        Public Event ViwAccFactorSummaryRowDeleted As ViwAccFactorSummaryRowChangeEventHandler

        Public Overloads Sub AddViwAccFactorSummaryRow(ByVal row As ViwAccFactorSummaryRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwAccFactorSummaryRow() As ViwAccFactorSummaryRow
            Dim rowViwAccFactorSummaryRow As ViwAccFactorSummaryRow = CType(Me.NewRow,ViwAccFactorSummaryRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowViwAccFactorSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccFactorSummaryRow)
            Return rowViwAccFactorSummaryRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccFactorSummaryDataTable = CType(MyBase.Clone,ViwAccFactorSummaryDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccFactorSummaryDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewViwAccFactorSummaryRow() As ViwAccFactorSummaryRow
            Return CType(Me.NewRow,ViwAccFactorSummaryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccFactorSummaryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccFactorSummaryRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccFactorSummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorSummaryRowChanged(Me, New ViwAccFactorSummaryRowChangeEvent(CType(e.Row,ViwAccFactorSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccFactorSummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorSummaryRowChanging(Me, New ViwAccFactorSummaryRowChangeEvent(CType(e.Row,ViwAccFactorSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccFactorSummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorSummaryRowDeleted(Me, New ViwAccFactorSummaryRowChangeEvent(CType(e.Row,ViwAccFactorSummaryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccFactorSummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccFactorSummaryRowDeleting(Me, New ViwAccFactorSummaryRowChangeEvent(CType(e.Row,ViwAccFactorSummaryRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwAccFactorSummaryRow(ByVal row As ViwAccFactorSummaryRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccFactorSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccFactorSummary As ViwAccFactorSummaryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccFactorSummary = CType(Me.Table,ViwAccFactorSummaryDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccFactorSummaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccFactorSummaryRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccFactorSummaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccFactorSummaryRow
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
