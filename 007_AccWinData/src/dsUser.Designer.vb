Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsUser"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsUser
    Inherits Global.System.Data.DataSet
    
    Private tableSecUser As SecUserDataTable
    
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
            If (Not (ds.Tables("SecUser")) Is Nothing) Then
                MyBase.Tables.Add(New SecUserDataTable(ds.Tables("SecUser")))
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
    
    Public ReadOnly Property SecUser() As SecUserDataTable
        Get
            Return Me.tableSecUser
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
        Dim cln As dsUser = CType(MyBase.Clone,dsUser)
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
            If (Not (ds.Tables("SecUser")) Is Nothing) Then
                MyBase.Tables.Add(New SecUserDataTable(ds.Tables("SecUser")))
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
        Me.tableSecUser = CType(MyBase.Tables("SecUser"),SecUserDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSecUser) Is Nothing) Then
                Me.tableSecUser.InitVars
            End If
        End If
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsUser"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsUser.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSecUser = New SecUserDataTable()
        MyBase.Tables.Add(Me.tableSecUser)
    End Sub
    
    Private Function ShouldSerializeSecUser() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsUser = New dsUser()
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
    
    Public Delegate Sub SecUserRowChangeEventHandler(ByVal sender As Object, ByVal e As SecUserRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SecUserDataTable
        Inherits Global.System.Data.TypedTableBase(Of SecUserRow)
        
        Private columnIsAdminUser As Global.System.Data.DataColumn

        Private columnAccessSellAndBuy As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnAccessAccountView As Global.System.Data.DataColumn

        Private columnWarehouses As Global.System.Data.DataColumn

        Private columnOldPassword As Global.System.Data.DataColumn

        Private columnAccessKharid As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnAccessFactor As Global.System.Data.DataColumn

        Private columnAccessReports As Global.System.Data.DataColumn

        Private columnPassword As Global.System.Data.DataColumn

        Private columnAccessWarehouse As Global.System.Data.DataColumn

        Private columnAccessCheque As Global.System.Data.DataColumn

        Private columnFamily As Global.System.Data.DataColumn

        Private columnDocsCannotView As Global.System.Data.DataColumn

        Private columnAccessDocument As Global.System.Data.DataColumn

        Private columnAccessPayroll As Global.System.Data.DataColumn

        Private columnUserName As Global.System.Data.DataColumn

        Private columnAccessDocumentsEditByDay As Global.System.Data.DataColumn

        Private columnAccessAccount As Global.System.Data.DataColumn

        Private columnAccessAccountNotView As Global.System.Data.DataColumn

        Private columnAccessMenuSystem As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SecUser"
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

        Public ReadOnly Property IsAdminUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsAdminUser
            End Get
        End Property

        Public ReadOnly Property AccessSellAndBuyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessSellAndBuy
            End Get
        End Property

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property AccessAccountViewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessAccountView
            End Get
        End Property

        Public ReadOnly Property WarehousesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouses
            End Get
        End Property

        Public ReadOnly Property OldPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOldPassword
            End Get
        End Property

        Public ReadOnly Property AccessKharidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessKharid
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property AccessFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessFactor
            End Get
        End Property

        Public ReadOnly Property AccessReportsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessReports
            End Get
        End Property

        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property

        Public ReadOnly Property AccessWarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessWarehouse
            End Get
        End Property

        Public ReadOnly Property AccessChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessCheque
            End Get
        End Property

        Public ReadOnly Property FamilyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamily
            End Get
        End Property

        Public ReadOnly Property DocsCannotViewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocsCannotView
            End Get
        End Property

        Public ReadOnly Property AccessDocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessDocument
            End Get
        End Property

        Public ReadOnly Property AccessPayrollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessPayroll
            End Get
        End Property

        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property

        Public ReadOnly Property AccessDocumentsEditByDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessDocumentsEditByDay
            End Get
        End Property

        Public ReadOnly Property AccessAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessAccount
            End Get
        End Property

        Public ReadOnly Property AccessAccountNotViewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessAccountNotView
            End Get
        End Property

        Public ReadOnly Property AccessMenuSystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessMenuSystem
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SecUserRow
            Get
                Return CType(Me.Rows(index),SecUserRow)
            End Get
        End Property

        Public Event SecUserRowChanging As SecUserRowChangeEventHandler

        Public Event SecUserRowChanged As SecUserRowChangeEventHandler

        Public Event SecUserRowDeleting As SecUserRowChangeEventHandler

        Public Event SecUserRowDeleted As SecUserRowChangeEventHandler

        Public Overloads Sub AddSecUserRow(ByVal row As SecUserRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSecUserRow(ByVal IsAdminUser As Boolean, ByVal AccessSellAndBuy As Integer, ByVal Name As String, ByVal AccessAccountView As String, ByVal Warehouses As String, ByVal OldPassword As String, ByVal AccessKharid As Integer, ByVal AccessFactor As Integer, ByVal AccessReports As Integer, ByVal Password As String, ByVal AccessWarehouse As Integer, ByVal AccessCheque As Integer, ByVal Family As String, ByVal DocsCannotView As String, ByVal AccessDocument As Integer, ByVal AccessPayroll As Integer, ByVal UserName As String, ByVal AccessDocumentsEditByDay As Integer, ByVal AccessAccount As Integer, ByVal AccessAccountNotView As String, ByVal AccessMenuSystem As Integer) As SecUserRow
            Dim rowSecUserRow As SecUserRow = CType(Me.NewRow,SecUserRow)
            Dim columnValuesArray() As Object = New Object() {IsAdminUser, AccessSellAndBuy, Name, AccessAccountView, Warehouses, OldPassword, AccessKharid, Nothing, AccessFactor, AccessReports, Password, AccessWarehouse, AccessCheque, Family, DocsCannotView, AccessDocument, AccessPayroll, UserName, AccessDocumentsEditByDay, AccessAccount, AccessAccountNotView, AccessMenuSystem}
            rowSecUserRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSecUserRow)
            Return rowSecUserRow
        End Function

        Public Function FindByID(ByVal ID As Long) As SecUserRow
            Return CType(Me.Rows.Find(New Object() {ID}),SecUserRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SecUserDataTable = CType(MyBase.Clone,SecUserDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SecUserDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnIsAdminUser = MyBase.Columns("IsAdminUser")
            Me.columnAccessSellAndBuy = MyBase.Columns("AccessSellAndBuy")
            Me.columnName = MyBase.Columns("Name")
            Me.columnAccessAccountView = MyBase.Columns("AccessAccountView")
            Me.columnWarehouses = MyBase.Columns("Warehouses")
            Me.columnOldPassword = MyBase.Columns("OldPassword")
            Me.columnAccessKharid = MyBase.Columns("AccessKharid")
            Me.columnID = MyBase.Columns("ID")
            Me.columnAccessFactor = MyBase.Columns("AccessFactor")
            Me.columnAccessReports = MyBase.Columns("AccessReports")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnAccessWarehouse = MyBase.Columns("AccessWarehouse")
            Me.columnAccessCheque = MyBase.Columns("AccessCheque")
            Me.columnFamily = MyBase.Columns("Family")
            Me.columnDocsCannotView = MyBase.Columns("DocsCannotView")
            Me.columnAccessDocument = MyBase.Columns("AccessDocument")
            Me.columnAccessPayroll = MyBase.Columns("AccessPayroll")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnAccessDocumentsEditByDay = MyBase.Columns("AccessDocumentsEditByDay")
            Me.columnAccessAccount = MyBase.Columns("AccessAccount")
            Me.columnAccessAccountNotView = MyBase.Columns("AccessAccountNotView")
            Me.columnAccessMenuSystem = MyBase.Columns("AccessMenuSystem")
        End Sub

        Private Sub InitClass()
            Me.columnIsAdminUser = New Global.System.Data.DataColumn("IsAdminUser", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAdminUser)
            Me.columnAccessSellAndBuy = New Global.System.Data.DataColumn("AccessSellAndBuy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessSellAndBuy)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnAccessAccountView = New Global.System.Data.DataColumn("AccessAccountView", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessAccountView)
            Me.columnWarehouses = New Global.System.Data.DataColumn("Warehouses", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouses)
            Me.columnOldPassword = New Global.System.Data.DataColumn("OldPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldPassword)
            Me.columnAccessKharid = New Global.System.Data.DataColumn("AccessKharid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessKharid)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnAccessFactor = New Global.System.Data.DataColumn("AccessFactor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessFactor)
            Me.columnAccessReports = New Global.System.Data.DataColumn("AccessReports", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessReports)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnAccessWarehouse = New Global.System.Data.DataColumn("AccessWarehouse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessWarehouse)
            Me.columnAccessCheque = New Global.System.Data.DataColumn("AccessCheque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessCheque)
            Me.columnFamily = New Global.System.Data.DataColumn("Family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamily)
            Me.columnDocsCannotView = New Global.System.Data.DataColumn("DocsCannotView", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocsCannotView)
            Me.columnAccessDocument = New Global.System.Data.DataColumn("AccessDocument", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessDocument)
            Me.columnAccessPayroll = New Global.System.Data.DataColumn("AccessPayroll", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessPayroll)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnAccessDocumentsEditByDay = New Global.System.Data.DataColumn("AccessDocumentsEditByDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessDocumentsEditByDay)
            Me.columnAccessAccount = New Global.System.Data.DataColumn("AccessAccount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessAccount)
            Me.columnAccessAccountNotView = New Global.System.Data.DataColumn("AccessAccountNotView", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessAccountNotView)
            Me.columnAccessMenuSystem = New Global.System.Data.DataColumn("AccessMenuSystem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessMenuSystem)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewSecUserRow() As SecUserRow
            Return CType(Me.NewRow,SecUserRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SecUserRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SecUserRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SecUserRowChangedEvent) Is Nothing) Then
                RaiseEvent SecUserRowChanged(Me, New SecUserRowChangeEvent(CType(e.Row,SecUserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SecUserRowChangingEvent) Is Nothing) Then
                RaiseEvent SecUserRowChanging(Me, New SecUserRowChangeEvent(CType(e.Row,SecUserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SecUserRowDeletedEvent) Is Nothing) Then
                RaiseEvent SecUserRowDeleted(Me, New SecUserRowChangeEvent(CType(e.Row,SecUserRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SecUserRowDeletingEvent) Is Nothing) Then
                RaiseEvent SecUserRowDeleting(Me, New SecUserRowChangeEvent(CType(e.Row,SecUserRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSecUserRow(ByVal row As SecUserRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SecUserRow
        Inherits Global.System.Data.DataRow
        
        Private tableSecUser As SecUserDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSecUser = CType(Me.Table,SecUserDataTable)
        End Sub

        Public Property IsAdminUser() As Boolean
            Get
                Return CType(Me(Me.tableSecUser.IsAdminUserColumn),Boolean)
            End Get
            Set
                Me(Me.tableSecUser.IsAdminUserColumn) = value
            End Set
        End Property

        Public Property AccessSellAndBuy() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessSellAndBuyColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessSellAndBuyColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableSecUser.NameColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.NameColumn) = value
            End Set
        End Property

        Public Property AccessAccountView() As String
            Get
                Return CType(Me(Me.tableSecUser.AccessAccountViewColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.AccessAccountViewColumn) = value
            End Set
        End Property

        Public Property Warehouses() As String
            Get
                Return CType(Me(Me.tableSecUser.WarehousesColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.WarehousesColumn) = value
            End Set
        End Property

        Public Property OldPassword() As String
            Get
                Return CType(Me(Me.tableSecUser.OldPasswordColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.OldPasswordColumn) = value
            End Set
        End Property

        Public Property AccessKharid() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessKharidColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessKharidColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableSecUser.IDColumn),Long)
            End Get
            Set
                Me(Me.tableSecUser.IDColumn) = value
            End Set
        End Property

        Public Property AccessFactor() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessFactorColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessFactorColumn) = value
            End Set
        End Property

        Public Property AccessReports() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessReportsColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessReportsColumn) = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return CType(Me(Me.tableSecUser.PasswordColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.PasswordColumn) = value
            End Set
        End Property

        Public Property AccessWarehouse() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessWarehouseColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessWarehouseColumn) = value
            End Set
        End Property

        Public Property AccessCheque() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessChequeColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessChequeColumn) = value
            End Set
        End Property

        Public Property Family() As String
            Get
                Return CType(Me(Me.tableSecUser.FamilyColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.FamilyColumn) = value
            End Set
        End Property

        Public Property DocsCannotView() As String
            Get
                Return CType(Me(Me.tableSecUser.DocsCannotViewColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.DocsCannotViewColumn) = value
            End Set
        End Property

        Public Property AccessDocument() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessDocumentColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessDocumentColumn) = value
            End Set
        End Property

        Public Property AccessPayroll() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessPayrollColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessPayrollColumn) = value
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return CType(Me(Me.tableSecUser.UserNameColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.UserNameColumn) = value
            End Set
        End Property

        Public Property AccessDocumentsEditByDay() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessDocumentsEditByDayColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessDocumentsEditByDayColumn) = value
            End Set
        End Property

        Public Property AccessAccount() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessAccountColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessAccountColumn) = value
            End Set
        End Property

        Public Property AccessAccountNotView() As String
            Get
                Return CType(Me(Me.tableSecUser.AccessAccountNotViewColumn),String)
            End Get
            Set
                Me(Me.tableSecUser.AccessAccountNotViewColumn) = value
            End Set
        End Property

        Public Property AccessMenuSystem() As Integer
            Get
                Return CType(Me(Me.tableSecUser.AccessMenuSystemColumn),Integer)
            End Get
            Set
                Me(Me.tableSecUser.AccessMenuSystemColumn) = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.NameColumn)
        End Function

        Public Function IsWarehousesNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.WarehousesColumn)
        End Function

        Public Function IsAccessKharidNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.AccessKharidColumn)
        End Function

        Public Function IsAccessFactorNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.AccessFactorColumn)
        End Function

        Public Function IsAccessChequeNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.AccessChequeColumn)
        End Function

        Public Function IsDocsCannotViewNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.DocsCannotViewColumn)
        End Function

        Public Function IsAccessPayrollNull() As Boolean
            Return Me.IsNull(Me.tableSecUser.AccessPayrollColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SecUserRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SecUserRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SecUserRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SecUserRow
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
