Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsApplication"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsApplication
    Inherits Global.System.Data.DataSet
    
    Private tableAppSettings As AppSettingsDataTable
    
    Private tableAppSetting As AppSettingDataTable
    
    Private tableCodeDescription As CodeDescriptionDataTable
    
    Private tableDatabases As DatabasesDataTable
    
    Private tableSmallLists As SmallListsDataTable
    
    Private tableMelliCards As MelliCardsDataTable
    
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
            If (Not (ds.Tables("AppSettings")) Is Nothing) Then
                MyBase.Tables.Add(New AppSettingsDataTable(ds.Tables("AppSettings")))
            End If
            If (Not (ds.Tables("AppSetting")) Is Nothing) Then
                MyBase.Tables.Add(New AppSettingDataTable(ds.Tables("AppSetting")))
            End If
            If (Not (ds.Tables("CodeDescription")) Is Nothing) Then
                MyBase.Tables.Add(New CodeDescriptionDataTable(ds.Tables("CodeDescription")))
            End If
            If (Not (ds.Tables("Databases")) Is Nothing) Then
                MyBase.Tables.Add(New DatabasesDataTable(ds.Tables("Databases")))
            End If
            If (Not (ds.Tables("SmallLists")) Is Nothing) Then
                MyBase.Tables.Add(New SmallListsDataTable(ds.Tables("SmallLists")))
            End If
            If (Not (ds.Tables("MelliCards")) Is Nothing) Then
                MyBase.Tables.Add(New MelliCardsDataTable(ds.Tables("MelliCards")))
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
    
    Public ReadOnly Property AppSettings() As AppSettingsDataTable
        Get
            Return Me.tableAppSettings
        End Get
    End Property
    
    Public ReadOnly Property AppSetting() As AppSettingDataTable
        Get
            Return Me.tableAppSetting
        End Get
    End Property
    
    Public ReadOnly Property CodeDescription() As CodeDescriptionDataTable
        Get
            Return Me.tableCodeDescription
        End Get
    End Property
    
    Public ReadOnly Property Databases() As DatabasesDataTable
        Get
            Return Me.tableDatabases
        End Get
    End Property
    
    Public ReadOnly Property SmallLists() As SmallListsDataTable
        Get
            Return Me.tableSmallLists
        End Get
    End Property
    
    Public ReadOnly Property MelliCards() As MelliCardsDataTable
        Get
            Return Me.tableMelliCards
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
        Dim cln As dsApplication = CType(MyBase.Clone,dsApplication)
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
            If (Not (ds.Tables("AppSettings")) Is Nothing) Then
                MyBase.Tables.Add(New AppSettingsDataTable(ds.Tables("AppSettings")))
            End If
            If (Not (ds.Tables("AppSetting")) Is Nothing) Then
                MyBase.Tables.Add(New AppSettingDataTable(ds.Tables("AppSetting")))
            End If
            If (Not (ds.Tables("CodeDescription")) Is Nothing) Then
                MyBase.Tables.Add(New CodeDescriptionDataTable(ds.Tables("CodeDescription")))
            End If
            If (Not (ds.Tables("Databases")) Is Nothing) Then
                MyBase.Tables.Add(New DatabasesDataTable(ds.Tables("Databases")))
            End If
            If (Not (ds.Tables("SmallLists")) Is Nothing) Then
                MyBase.Tables.Add(New SmallListsDataTable(ds.Tables("SmallLists")))
            End If
            If (Not (ds.Tables("MelliCards")) Is Nothing) Then
                MyBase.Tables.Add(New MelliCardsDataTable(ds.Tables("MelliCards")))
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
        Me.tableAppSettings = CType(MyBase.Tables("AppSettings"),AppSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAppSettings) Is Nothing) Then
                Me.tableAppSettings.InitVars
            End If
        End If
        Me.tableAppSetting = CType(MyBase.Tables("AppSetting"),AppSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAppSetting) Is Nothing) Then
                Me.tableAppSetting.InitVars
            End If
        End If
        Me.tableCodeDescription = CType(MyBase.Tables("CodeDescription"),CodeDescriptionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCodeDescription) Is Nothing) Then
                Me.tableCodeDescription.InitVars
            End If
        End If
        Me.tableDatabases = CType(MyBase.Tables("Databases"),DatabasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabases) Is Nothing) Then
                Me.tableDatabases.InitVars
            End If
        End If
        Me.tableSmallLists = CType(MyBase.Tables("SmallLists"),SmallListsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSmallLists) Is Nothing) Then
                Me.tableSmallLists.InitVars
            End If
        End If
        Me.tableMelliCards = CType(MyBase.Tables("MelliCards"),MelliCardsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMelliCards) Is Nothing) Then
                Me.tableMelliCards.InitVars
            End If
        End If
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsApplication"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsApplication.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAppSettings = New AppSettingsDataTable()
        MyBase.Tables.Add(Me.tableAppSettings)
        Me.tableAppSetting = New AppSettingDataTable()
        MyBase.Tables.Add(Me.tableAppSetting)
        Me.tableCodeDescription = New CodeDescriptionDataTable()
        MyBase.Tables.Add(Me.tableCodeDescription)
        Me.tableDatabases = New DatabasesDataTable()
        MyBase.Tables.Add(Me.tableDatabases)
        Me.tableSmallLists = New SmallListsDataTable()
        MyBase.Tables.Add(Me.tableSmallLists)
        Me.tableMelliCards = New MelliCardsDataTable()
        MyBase.Tables.Add(Me.tableMelliCards)
    End Sub
    
    Private Function ShouldSerializeAppSettings() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAppSetting() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeCodeDescription() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDatabases() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeSmallLists() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeMelliCards() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsApplication = New dsApplication()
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
    
    Public Delegate Sub AppSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As AppSettingsRowChangeEvent)
    
    Public Delegate Sub AppSettingRowChangeEventHandler(ByVal sender As Object, ByVal e As AppSettingRowChangeEvent)
    
    Public Delegate Sub CodeDescriptionRowChangeEventHandler(ByVal sender As Object, ByVal e As CodeDescriptionRowChangeEvent)
    
    Public Delegate Sub DatabasesRowChangeEventHandler(ByVal sender As Object, ByVal e As DatabasesRowChangeEvent)
    
    Public Delegate Sub SmallListsRowChangeEventHandler(ByVal sender As Object, ByVal e As SmallListsRowChangeEvent)
    
    Public Delegate Sub MelliCardsRowChangeEventHandler(ByVal sender As Object, ByVal e As MelliCardsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AppSettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AppSettingsRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnTheValue As Global.System.Data.DataColumn

        Private columnUserID As Global.System.Data.DataColumn

        Private columnImageValue As Global.System.Data.DataColumn

        Private columnDateValue As Global.System.Data.DataColumn

        Private columnNumberValue As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AppSettings"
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

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TheValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTheValue
            End Get
        End Property

        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property

        Public ReadOnly Property ImageValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageValue
            End Get
        End Property

        Public ReadOnly Property DateValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateValue
            End Get
        End Property

        Public ReadOnly Property NumberValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberValue
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AppSettingsRow
            Get
                Return CType(Me.Rows(index),AppSettingsRow)
            End Get
        End Property

        Public Event AppSettingsRowChanging As AppSettingsRowChangeEventHandler

        Public Event AppSettingsRowChanged As AppSettingsRowChangeEventHandler

        Public Event AppSettingsRowDeleting As AppSettingsRowChangeEventHandler

        Public Event AppSettingsRowDeleted As AppSettingsRowChangeEventHandler

        Public Overloads Sub AddAppSettingsRow(ByVal row As AppSettingsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAppSettingsRow(ByVal Name As String, ByVal Description As String, ByVal TheValue As String, ByVal UserID As Long, ByVal ImageValue As Byte(), ByVal DateValue As Date, ByVal NumberValue As Decimal) As AppSettingsRow
            Dim rowAppSettingsRow As AppSettingsRow = CType(Me.NewRow,AppSettingsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Description, TheValue, UserID, ImageValue, DateValue, NumberValue}
            rowAppSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAppSettingsRow)
            Return rowAppSettingsRow
        End Function

        Public Function FindByName(ByVal Name As String) As AppSettingsRow
            Return CType(Me.Rows.Find(New Object() {Name}),AppSettingsRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AppSettingsDataTable = CType(MyBase.Clone,AppSettingsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AppSettingsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTheValue = MyBase.Columns("TheValue")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnImageValue = MyBase.Columns("ImageValue")
            Me.columnDateValue = MyBase.Columns("DateValue")
            Me.columnNumberValue = MyBase.Columns("NumberValue")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTheValue = New Global.System.Data.DataColumn("TheValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTheValue)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnImageValue = New Global.System.Data.DataColumn("ImageValue", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageValue)
            Me.columnDateValue = New Global.System.Data.DataColumn("DateValue", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateValue)
            Me.columnNumberValue = New Global.System.Data.DataColumn("NumberValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnName}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
            Me.columnName.AllowDBNull = false
            Me.columnName.Unique = true
        End Sub

        Public Function NewAppSettingsRow() As AppSettingsRow
            Return CType(Me.NewRow,AppSettingsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AppSettingsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AppSettingsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AppSettingsRowChangedEvent) Is Nothing) Then
                RaiseEvent AppSettingsRowChanged(Me, New AppSettingsRowChangeEvent(CType(e.Row,AppSettingsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AppSettingsRowChangingEvent) Is Nothing) Then
                RaiseEvent AppSettingsRowChanging(Me, New AppSettingsRowChangeEvent(CType(e.Row,AppSettingsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AppSettingsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AppSettingsRowDeleted(Me, New AppSettingsRowChangeEvent(CType(e.Row,AppSettingsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AppSettingsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AppSettingsRowDeleting(Me, New AppSettingsRowChangeEvent(CType(e.Row,AppSettingsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAppSettingsRow(ByVal row As AppSettingsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AppSettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAppSettings As AppSettingsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAppSettings = CType(Me.Table,AppSettingsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAppSettings.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAppSettings.IDColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAppSettings.NameColumn),String)
            End Get
            Set
                Me(Me.tableAppSettings.NameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAppSettings.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAppSettings.DescriptionColumn) = value
            End Set
        End Property

        Public Property TheValue() As String
            Get
                Return CType(Me(Me.tableAppSettings.TheValueColumn),String)
            End Get
            Set
                Me(Me.tableAppSettings.TheValueColumn) = value
            End Set
        End Property

        Public Property UserID() As Long
            Get
                Return CType(Me(Me.tableAppSettings.UserIDColumn),Long)
            End Get
            Set
                Me(Me.tableAppSettings.UserIDColumn) = value
            End Set
        End Property

        Public Property ImageValue() As Byte()
            Get
                Return CType(Me(Me.tableAppSettings.ImageValueColumn),Byte())
            End Get
            Set
                Me(Me.tableAppSettings.ImageValueColumn) = value
            End Set
        End Property

        Public Property DateValue() As Date
            Get
                Return CType(Me(Me.tableAppSettings.DateValueColumn),Date)
            End Get
            Set
                Me(Me.tableAppSettings.DateValueColumn) = value
            End Set
        End Property

        Public Property NumberValue() As Decimal
            Get
                Return CType(Me(Me.tableAppSettings.NumberValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAppSettings.NumberValueColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAppSettings.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAppSettings.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTheValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSettings.TheValueColumn)
        End Function

        Public Function IsImageValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSettings.ImageValueColumn)
        End Function

        Public Function IsDateValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSettings.DateValueColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AppSettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AppSettingsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AppSettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AppSettingsRow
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
    Partial Public Class AppSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of AppSettingRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnTheValue As Global.System.Data.DataColumn

        Private columnUserID As Global.System.Data.DataColumn

        Private columnImageValue As Global.System.Data.DataColumn

        Private columnDateValue As Global.System.Data.DataColumn

        Private columnNumberValue As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AppSetting"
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

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TheValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTheValue
            End Get
        End Property

        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property

        Public ReadOnly Property ImageValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageValue
            End Get
        End Property

        Public ReadOnly Property DateValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateValue
            End Get
        End Property

        Public ReadOnly Property NumberValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberValue
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AppSettingRow
            Get
                Return CType(Me.Rows(index),AppSettingRow)
            End Get
        End Property

        Public Event AppSettingRowChanging As AppSettingRowChangeEventHandler

        Public Event AppSettingRowChanged As AppSettingRowChangeEventHandler

        Public Event AppSettingRowDeleting As AppSettingRowChangeEventHandler

        Public Event AppSettingRowDeleted As AppSettingRowChangeEventHandler

        Public Overloads Sub AddAppSettingRow(ByVal row As AppSettingRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAppSettingRow(ByVal Name As String, ByVal Description As String, ByVal TheValue As String, ByVal UserID As Long, ByVal ImageValue As Byte(), ByVal DateValue As Date, ByVal NumberValue As Decimal) As AppSettingRow
            Dim rowAppSettingRow As AppSettingRow = CType(Me.NewRow,AppSettingRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Description, TheValue, UserID, ImageValue, DateValue, NumberValue}
            rowAppSettingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAppSettingRow)
            Return rowAppSettingRow
        End Function

        Public Function FindByName(ByVal Name As String) As AppSettingRow
            Return CType(Me.Rows.Find(New Object() {Name}),AppSettingRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AppSettingDataTable = CType(MyBase.Clone,AppSettingDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AppSettingDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTheValue = MyBase.Columns("TheValue")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnImageValue = MyBase.Columns("ImageValue")
            Me.columnDateValue = MyBase.Columns("DateValue")
            Me.columnNumberValue = MyBase.Columns("NumberValue")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTheValue = New Global.System.Data.DataColumn("TheValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTheValue)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnImageValue = New Global.System.Data.DataColumn("ImageValue", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageValue)
            Me.columnDateValue = New Global.System.Data.DataColumn("DateValue", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateValue)
            Me.columnNumberValue = New Global.System.Data.DataColumn("NumberValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnName}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
            Me.columnName.AllowDBNull = false
            Me.columnName.Unique = true
        End Sub

        Public Function NewAppSettingRow() As AppSettingRow
            Return CType(Me.NewRow,AppSettingRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AppSettingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AppSettingRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AppSettingRowChangedEvent) Is Nothing) Then
                RaiseEvent AppSettingRowChanged(Me, New AppSettingRowChangeEvent(CType(e.Row,AppSettingRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AppSettingRowChangingEvent) Is Nothing) Then
                RaiseEvent AppSettingRowChanging(Me, New AppSettingRowChangeEvent(CType(e.Row,AppSettingRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AppSettingRowDeletedEvent) Is Nothing) Then
                RaiseEvent AppSettingRowDeleted(Me, New AppSettingRowChangeEvent(CType(e.Row,AppSettingRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AppSettingRowDeletingEvent) Is Nothing) Then
                RaiseEvent AppSettingRowDeleting(Me, New AppSettingRowChangeEvent(CType(e.Row,AppSettingRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAppSettingRow(ByVal row As AppSettingRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AppSettingRow
        Inherits Global.System.Data.DataRow
        
        Private tableAppSetting As AppSettingDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAppSetting = CType(Me.Table,AppSettingDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAppSetting.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAppSetting.IDColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAppSetting.NameColumn),String)
            End Get
            Set
                Me(Me.tableAppSetting.NameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAppSetting.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAppSetting.DescriptionColumn) = value
            End Set
        End Property

        Public Property TheValue() As String
            Get
                Return CType(Me(Me.tableAppSetting.TheValueColumn),String)
            End Get
            Set
                Me(Me.tableAppSetting.TheValueColumn) = value
            End Set
        End Property

        Public Property UserID() As Long
            Get
                Return CType(Me(Me.tableAppSetting.UserIDColumn),Long)
            End Get
            Set
                Me(Me.tableAppSetting.UserIDColumn) = value
            End Set
        End Property

        Public Property ImageValue() As Byte()
            Get
                Return CType(Me(Me.tableAppSetting.ImageValueColumn),Byte())
            End Get
            Set
                Me(Me.tableAppSetting.ImageValueColumn) = value
            End Set
        End Property

        Public Property DateValue() As Date
            Get
                Return CType(Me(Me.tableAppSetting.DateValueColumn),Date)
            End Get
            Set
                Me(Me.tableAppSetting.DateValueColumn) = value
            End Set
        End Property

        Public Property NumberValue() As Decimal
            Get
                Return CType(Me(Me.tableAppSetting.NumberValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAppSetting.NumberValueColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAppSetting.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAppSetting.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTheValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSetting.TheValueColumn)
        End Function

        Public Function IsImageValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSetting.ImageValueColumn)
        End Function

        Public Function IsDateValueNull() As Boolean
            Return Me.IsNull(Me.tableAppSetting.DateValueColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AppSettingRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AppSettingRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AppSettingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AppSettingRow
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
    Partial Public Class CodeDescriptionDataTable
        Inherits Global.System.Data.TypedTableBase(Of CodeDescriptionRow)
        
        Private columnCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnTitleNoSpace As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CodeDescription"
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

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TitleNoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleNoSpace
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CodeDescriptionRow
            Get
                Return CType(Me.Rows(index),CodeDescriptionRow)
            End Get
        End Property

        Public Event CodeDescriptionRowChanging As CodeDescriptionRowChangeEventHandler

        Public Event CodeDescriptionRowChanged As CodeDescriptionRowChangeEventHandler

        Public Event CodeDescriptionRowDeleting As CodeDescriptionRowChangeEventHandler

        Public Event CodeDescriptionRowDeleted As CodeDescriptionRowChangeEventHandler

        Public Overloads Sub AddCodeDescriptionRow(ByVal row As CodeDescriptionRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddCodeDescriptionRow(ByVal Code As String, ByVal Title As String, ByVal Value As String, ByVal Description As String, ByVal TitleNoSpace As String) As CodeDescriptionRow
            Dim rowCodeDescriptionRow As CodeDescriptionRow = CType(Me.NewRow,CodeDescriptionRow)
            Dim columnValuesArray() As Object = New Object() {Code, Title, Value, Description, TitleNoSpace}
            rowCodeDescriptionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCodeDescriptionRow)
            Return rowCodeDescriptionRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CodeDescriptionDataTable = CType(MyBase.Clone,CodeDescriptionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CodeDescriptionDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
        End Sub

        Private Sub InitClass()
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
        End Sub

        Public Function NewCodeDescriptionRow() As CodeDescriptionRow
            Return CType(Me.NewRow,CodeDescriptionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CodeDescriptionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CodeDescriptionRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CodeDescriptionRowChangedEvent) Is Nothing) Then
                RaiseEvent CodeDescriptionRowChanged(Me, New CodeDescriptionRowChangeEvent(CType(e.Row,CodeDescriptionRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CodeDescriptionRowChangingEvent) Is Nothing) Then
                RaiseEvent CodeDescriptionRowChanging(Me, New CodeDescriptionRowChangeEvent(CType(e.Row,CodeDescriptionRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CodeDescriptionRowDeletedEvent) Is Nothing) Then
                RaiseEvent CodeDescriptionRowDeleted(Me, New CodeDescriptionRowChangeEvent(CType(e.Row,CodeDescriptionRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CodeDescriptionRowDeletingEvent) Is Nothing) Then
                RaiseEvent CodeDescriptionRowDeleting(Me, New CodeDescriptionRowChangeEvent(CType(e.Row,CodeDescriptionRow), e.Action))
            End If
        End Sub

        Public Sub RemoveCodeDescriptionRow(ByVal row As CodeDescriptionRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CodeDescriptionRow
        Inherits Global.System.Data.DataRow
        
        Private tableCodeDescription As CodeDescriptionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCodeDescription = CType(Me.Table,CodeDescriptionDataTable)
        End Sub

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableCodeDescription.CodeColumn),String)
            End Get
            Set
                Me(Me.tableCodeDescription.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableCodeDescription.TitleColumn),String)
            End Get
            Set
                Me(Me.tableCodeDescription.TitleColumn) = value
            End Set
        End Property

        Public Property Value() As String
            Get
                Return CType(Me(Me.tableCodeDescription.ValueColumn),String)
            End Get
            Set
                Me(Me.tableCodeDescription.ValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableCodeDescription.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableCodeDescription.DescriptionColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableCodeDescription.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableCodeDescription.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableCodeDescription.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableCodeDescription.TitleColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableCodeDescription.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableCodeDescription.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableCodeDescription.TitleNoSpaceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class CodeDescriptionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CodeDescriptionRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As CodeDescriptionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CodeDescriptionRow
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
    Partial Public Class DatabasesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DatabasesRow)
        
        Private columncompatibility_level As Global.System.Data.DataColumn

        Private columndbid As Global.System.Data.DataColumn

        Private columnFileName As Global.System.Data.DataColumn

        Private columncreated As Global.System.Data.DataColumn

        Private columnname As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Databases"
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

        Public ReadOnly Property compatibility_levelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompatibility_level
            End Get
        End Property

        Public ReadOnly Property dbidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndbid
            End Get
        End Property

        Public ReadOnly Property FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileName
            End Get
        End Property

        Public ReadOnly Property createdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreated
            End Get
        End Property

        Public ReadOnly Property nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnname
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DatabasesRow
            Get
                Return CType(Me.Rows(index),DatabasesRow)
            End Get
        End Property

        Public Event DatabasesRowChanging As DatabasesRowChangeEventHandler

        Public Event DatabasesRowChanged As DatabasesRowChangeEventHandler

        Public Event DatabasesRowDeleting As DatabasesRowChangeEventHandler

        Public Event DatabasesRowDeleted As DatabasesRowChangeEventHandler

        Public Overloads Sub AddDatabasesRow(ByVal row As DatabasesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDatabasesRow(ByVal compatibility_level As Byte, ByVal dbid As Short, ByVal FileName As String, ByVal created As Date, ByVal name As String) As DatabasesRow
            Dim rowDatabasesRow As DatabasesRow = CType(Me.NewRow,DatabasesRow)
            Dim columnValuesArray() As Object = New Object() {compatibility_level, dbid, FileName, created, name}
            rowDatabasesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDatabasesRow)
            Return rowDatabasesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DatabasesDataTable = CType(MyBase.Clone,DatabasesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DatabasesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columncompatibility_level = MyBase.Columns("compatibility_level")
            Me.columndbid = MyBase.Columns("dbid")
            Me.columnFileName = MyBase.Columns("FileName")
            Me.columncreated = MyBase.Columns("created")
            Me.columnname = MyBase.Columns("name")
        End Sub

        Private Sub InitClass()
            Me.columncompatibility_level = New Global.System.Data.DataColumn("compatibility_level", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompatibility_level)
            Me.columndbid = New Global.System.Data.DataColumn("dbid", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndbid)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileName)
            Me.columncreated = New Global.System.Data.DataColumn("created", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreated)
            Me.columnname = New Global.System.Data.DataColumn("name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnname)
        End Sub

        Public Function NewDatabasesRow() As DatabasesRow
            Return CType(Me.NewRow,DatabasesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatabasesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatabasesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DatabasesRowChangedEvent) Is Nothing) Then
                RaiseEvent DatabasesRowChanged(Me, New DatabasesRowChangeEvent(CType(e.Row,DatabasesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DatabasesRowChangingEvent) Is Nothing) Then
                RaiseEvent DatabasesRowChanging(Me, New DatabasesRowChangeEvent(CType(e.Row,DatabasesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DatabasesRowDeletedEvent) Is Nothing) Then
                RaiseEvent DatabasesRowDeleted(Me, New DatabasesRowChangeEvent(CType(e.Row,DatabasesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DatabasesRowDeletingEvent) Is Nothing) Then
                RaiseEvent DatabasesRowDeleting(Me, New DatabasesRowChangeEvent(CType(e.Row,DatabasesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDatabasesRow(ByVal row As DatabasesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DatabasesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatabases As DatabasesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatabases = CType(Me.Table,DatabasesDataTable)
        End Sub

        Public Property compatibility_level() As Byte
            Get
                Return CType(Me(Me.tableDatabases.compatibility_levelColumn),Byte)
            End Get
            Set
                Me(Me.tableDatabases.compatibility_levelColumn) = value
            End Set
        End Property

        Public Property dbid() As Short
            Get
                Return CType(Me(Me.tableDatabases.dbidColumn),Short)
            End Get
            Set
                Me(Me.tableDatabases.dbidColumn) = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return CType(Me(Me.tableDatabases.FileNameColumn),String)
            End Get
            Set
                Me(Me.tableDatabases.FileNameColumn) = value
            End Set
        End Property

        Public Property created() As Date
            Get
                Return CType(Me(Me.tableDatabases.createdColumn),Date)
            End Get
            Set
                Me(Me.tableDatabases.createdColumn) = value
            End Set
        End Property

        Public Property name() As String
            Get
                Return CType(Me(Me.tableDatabases.nameColumn),String)
            End Get
            Set
                Me(Me.tableDatabases.nameColumn) = value
            End Set
        End Property

        Public Function Iscompatibility_levelNull() As Boolean
            Return Me.IsNull(Me.tableDatabases.compatibility_levelColumn)
        End Function

        Public Function IsFileNameNull() As Boolean
            Return Me.IsNull(Me.tableDatabases.FileNameColumn)
        End Function

        Public Function IsnameNull() As Boolean
            Return Me.IsNull(Me.tableDatabases.nameColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DatabasesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DatabasesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DatabasesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DatabasesRow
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
    Partial Public Class SmallListsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SmallListsRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnOrderBy As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SmallLists"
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property OrderByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBy
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SmallListsRow
            Get
                Return CType(Me.Rows(index),SmallListsRow)
            End Get
        End Property

        Public Event SmallListsRowChanging As SmallListsRowChangeEventHandler

        Public Event SmallListsRowChanged As SmallListsRowChangeEventHandler

        Public Event SmallListsRowDeleting As SmallListsRowChangeEventHandler

        Public Event SmallListsRowDeleted As SmallListsRowChangeEventHandler

        Public Overloads Sub AddSmallListsRow(ByVal row As SmallListsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSmallListsRow(ByVal Type As Integer, ByVal Title As String, ByVal OrderBy As Integer, ByVal Description As String) As SmallListsRow
            Dim rowSmallListsRow As SmallListsRow = CType(Me.NewRow,SmallListsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Type, Title, OrderBy, Description}
            rowSmallListsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSmallListsRow)
            Return rowSmallListsRow
        End Function

        Public Function FindByID(ByVal ID As Long) As SmallListsRow
            Return CType(Me.Rows.Find(New Object() {ID}),SmallListsRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SmallListsDataTable = CType(MyBase.Clone,SmallListsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SmallListsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnOrderBy = MyBase.Columns("OrderBy")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnOrderBy = New Global.System.Data.DataColumn("OrderBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBy)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewSmallListsRow() As SmallListsRow
            Return CType(Me.NewRow,SmallListsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SmallListsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SmallListsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SmallListsRowChangedEvent) Is Nothing) Then
                RaiseEvent SmallListsRowChanged(Me, New SmallListsRowChangeEvent(CType(e.Row,SmallListsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SmallListsRowChangingEvent) Is Nothing) Then
                RaiseEvent SmallListsRowChanging(Me, New SmallListsRowChangeEvent(CType(e.Row,SmallListsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SmallListsRowDeletedEvent) Is Nothing) Then
                RaiseEvent SmallListsRowDeleted(Me, New SmallListsRowChangeEvent(CType(e.Row,SmallListsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SmallListsRowDeletingEvent) Is Nothing) Then
                RaiseEvent SmallListsRowDeleting(Me, New SmallListsRowChangeEvent(CType(e.Row,SmallListsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSmallListsRow(ByVal row As SmallListsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SmallListsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSmallLists As SmallListsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSmallLists = CType(Me.Table,SmallListsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableSmallLists.IDColumn),Long)
            End Get
            Set
                Me(Me.tableSmallLists.IDColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableSmallLists.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableSmallLists.TypeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableSmallLists.TitleColumn),String)
            End Get
            Set
                Me(Me.tableSmallLists.TitleColumn) = value
            End Set
        End Property

        Public Property OrderBy() As Integer
            Get
                Return CType(Me(Me.tableSmallLists.OrderByColumn),Integer)
            End Get
            Set
                Me(Me.tableSmallLists.OrderByColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableSmallLists.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableSmallLists.DescriptionColumn) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableSmallLists.TypeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableSmallLists.TitleColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableSmallLists.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableSmallLists.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SmallListsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SmallListsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SmallListsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SmallListsRow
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
    Partial Public Class MelliCardsDataTable
        Inherits Global.System.Data.TypedTableBase(Of MelliCardsRow)
        
        Private columnName As Global.System.Data.DataColumn

        Private columnNameNoSpace As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MelliCards"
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

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property NameNoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameNoSpace
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MelliCardsRow
            Get
                Return CType(Me.Rows(index),MelliCardsRow)
            End Get
        End Property

        Public Event MelliCardsRowChanging As MelliCardsRowChangeEventHandler

        Public Event MelliCardsRowChanged As MelliCardsRowChangeEventHandler

        Public Event MelliCardsRowDeleting As MelliCardsRowChangeEventHandler

        Public Event MelliCardsRowDeleted As MelliCardsRowChangeEventHandler

        Public Overloads Sub AddMelliCardsRow(ByVal row As MelliCardsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddMelliCardsRow(ByVal Name As String, ByVal NameNoSpace As String) As MelliCardsRow
            Dim rowMelliCardsRow As MelliCardsRow = CType(Me.NewRow,MelliCardsRow)
            Dim columnValuesArray() As Object = New Object() {Name, NameNoSpace}
            rowMelliCardsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMelliCardsRow)
            Return rowMelliCardsRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MelliCardsDataTable = CType(MyBase.Clone,MelliCardsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MelliCardsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnNameNoSpace = MyBase.Columns("NameNoSpace")
        End Sub

        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnNameNoSpace = New Global.System.Data.DataColumn("NameNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameNoSpace)
        End Sub

        Public Function NewMelliCardsRow() As MelliCardsRow
            Return CType(Me.NewRow,MelliCardsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MelliCardsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MelliCardsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MelliCardsRowChangedEvent) Is Nothing) Then
                RaiseEvent MelliCardsRowChanged(Me, New MelliCardsRowChangeEvent(CType(e.Row,MelliCardsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MelliCardsRowChangingEvent) Is Nothing) Then
                RaiseEvent MelliCardsRowChanging(Me, New MelliCardsRowChangeEvent(CType(e.Row,MelliCardsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MelliCardsRowDeletedEvent) Is Nothing) Then
                RaiseEvent MelliCardsRowDeleted(Me, New MelliCardsRowChangeEvent(CType(e.Row,MelliCardsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MelliCardsRowDeletingEvent) Is Nothing) Then
                RaiseEvent MelliCardsRowDeleting(Me, New MelliCardsRowChangeEvent(CType(e.Row,MelliCardsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveMelliCardsRow(ByVal row As MelliCardsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MelliCardsRow
        Inherits Global.System.Data.DataRow
        
        Private tableMelliCards As MelliCardsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMelliCards = CType(Me.Table,MelliCardsDataTable)
        End Sub

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableMelliCards.NameColumn),String)
            End Get
            Set
                Me(Me.tableMelliCards.NameColumn) = value
            End Set
        End Property

        Public Property NameNoSpace() As String
            Get
                Return CType(Me(Me.tableMelliCards.NameNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableMelliCards.NameNoSpaceColumn) = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableMelliCards.NameColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class MelliCardsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MelliCardsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MelliCardsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MelliCardsRow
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
