Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTempReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsTempReport
    Inherits Global.System.Data.DataSet
    
    Private tableAccWareProductTree As AccWareProductTreeDataTable
    
    Private tableWareNames As WareNamesDataTable
    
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
            If (Not (ds.Tables("AccWareProductTree")) Is Nothing) Then
                MyBase.Tables.Add(New AccWareProductTreeDataTable(ds.Tables("AccWareProductTree")))
            End If
            If (Not (ds.Tables("WareNames")) Is Nothing) Then
                MyBase.Tables.Add(New WareNamesDataTable(ds.Tables("WareNames")))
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
    
    Public ReadOnly Property AccWareProductTree() As AccWareProductTreeDataTable
        Get
            Return Me.tableAccWareProductTree
        End Get
    End Property
    
    Public ReadOnly Property WareNames() As WareNamesDataTable
        Get
            Return Me.tableWareNames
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
        Dim cln As dsTempReport = CType(MyBase.Clone,dsTempReport)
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
            If (Not (ds.Tables("AccWareProductTree")) Is Nothing) Then
                MyBase.Tables.Add(New AccWareProductTreeDataTable(ds.Tables("AccWareProductTree")))
            End If
            If (Not (ds.Tables("WareNames")) Is Nothing) Then
                MyBase.Tables.Add(New WareNamesDataTable(ds.Tables("WareNames")))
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
        Me.tableAccWareProductTree = CType(MyBase.Tables("AccWareProductTree"),AccWareProductTreeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccWareProductTree) Is Nothing) Then
                Me.tableAccWareProductTree.InitVars
            End If
        End If
        Me.tableWareNames = CType(MyBase.Tables("WareNames"),WareNamesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWareNames) Is Nothing) Then
                Me.tableWareNames.InitVars
            End If
        End If
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsTempReport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTempReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccWareProductTree = New AccWareProductTreeDataTable()
        MyBase.Tables.Add(Me.tableAccWareProductTree)
        Me.tableWareNames = New WareNamesDataTable()
        MyBase.Tables.Add(Me.tableWareNames)
    End Sub
    
    Private Function ShouldSerializeAccWareProductTree() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeWareNames() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTempReport = New dsTempReport()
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
    
    Public Delegate Sub AccWareProductTreeRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWareProductTreeRowChangeEvent)
    
    Public Delegate Sub WareNamesRowChangeEventHandler(ByVal sender As Object, ByVal e As WareNamesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccWareProductTreeDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWareProductTreeRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnMainTotalID As Global.System.Data.DataColumn

        Private columnMainControlID As Global.System.Data.DataColumn

        Private columnMainDetailID1 As Global.System.Data.DataColumn

        Private columnMainDetailID2 As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnWarehouseNo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccWareProductTree"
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

        Public ReadOnly Property MainTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainTotalID
            End Get
        End Property

        Public ReadOnly Property MainControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainControlID
            End Get
        End Property

        Public ReadOnly Property MainDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainDetailID1
            End Get
        End Property

        Public ReadOnly Property MainDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainDetailID2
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWareProductTreeRow
            Get
                Return CType(Me.Rows(index),AccWareProductTreeRow)
            End Get
        End Property

        Public Event AccWareProductTreeRowChanging As AccWareProductTreeRowChangeEventHandler

        Public Event AccWareProductTreeRowChanged As AccWareProductTreeRowChangeEventHandler

        Public Event AccWareProductTreeRowDeleting As AccWareProductTreeRowChangeEventHandler

        Public Event AccWareProductTreeRowDeleted As AccWareProductTreeRowChangeEventHandler

        Public Overloads Sub AddAccWareProductTreeRow(ByVal row As AccWareProductTreeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccWareProductTreeRow(ByVal MainTotalID As Long, ByVal MainControlID As Long, ByVal MainDetailID1 As Long, ByVal MainDetailID2 As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Type As Integer, ByVal Value As Decimal, ByVal WarehouseNo As Long) As AccWareProductTreeRow
            Dim rowAccWareProductTreeRow As AccWareProductTreeRow = CType(Me.NewRow,AccWareProductTreeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, MainTotalID, MainControlID, MainDetailID1, MainDetailID2, TotalID, ControlID, DetailID1, DetailID2, Type, Value, WarehouseNo}
            rowAccWareProductTreeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWareProductTreeRow)
            Return rowAccWareProductTreeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWareProductTreeDataTable = CType(MyBase.Clone,AccWareProductTreeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWareProductTreeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnMainTotalID = MyBase.Columns("MainTotalID")
            Me.columnMainControlID = MyBase.Columns("MainControlID")
            Me.columnMainDetailID1 = MyBase.Columns("MainDetailID1")
            Me.columnMainDetailID2 = MyBase.Columns("MainDetailID2")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnType = MyBase.Columns("Type")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnWarehouseNo = MyBase.Columns("WarehouseNo")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnMainTotalID = New Global.System.Data.DataColumn("MainTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainTotalID)
            Me.columnMainControlID = New Global.System.Data.DataColumn("MainControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainControlID)
            Me.columnMainDetailID1 = New Global.System.Data.DataColumn("MainDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainDetailID1)
            Me.columnMainDetailID2 = New Global.System.Data.DataColumn("MainDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainDetailID2)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccWareProductTreeRow() As AccWareProductTreeRow
            Return CType(Me.NewRow,AccWareProductTreeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWareProductTreeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWareProductTreeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWareProductTreeRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWareProductTreeRowChanged(Me, New AccWareProductTreeRowChangeEvent(CType(e.Row,AccWareProductTreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWareProductTreeRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWareProductTreeRowChanging(Me, New AccWareProductTreeRowChangeEvent(CType(e.Row,AccWareProductTreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWareProductTreeRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWareProductTreeRowDeleted(Me, New AccWareProductTreeRowChangeEvent(CType(e.Row,AccWareProductTreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWareProductTreeRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWareProductTreeRowDeleting(Me, New AccWareProductTreeRowChangeEvent(CType(e.Row,AccWareProductTreeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccWareProductTreeRow(ByVal row As AccWareProductTreeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWareProductTreeRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWareProductTree As AccWareProductTreeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWareProductTree = CType(Me.Table,AccWareProductTreeDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.IDColumn) = value
            End Set
        End Property

        Public Property MainTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.MainTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.MainTotalIDColumn) = value
            End Set
        End Property

        Public Property MainControlID() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.MainControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.MainControlIDColumn) = value
            End Set
        End Property

        Public Property MainDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.MainDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.MainDetailID1Column) = value
            End Set
        End Property

        Public Property MainDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.MainDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.MainDetailID2Column) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.DetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccWareProductTree.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWareProductTree.TypeColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableAccWareProductTree.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWareProductTree.ValueColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableAccWareProductTree.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccWareProductTree.WarehouseNoColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccWareProductTree.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccWareProductTree.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccWareProductTree.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccWareProductTree.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.TypeColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableAccWareProductTree.WarehouseNoColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWareProductTreeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWareProductTreeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWareProductTreeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWareProductTreeRow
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
    Partial Public Class WareNamesDataTable
        Inherits Global.System.Data.TypedTableBase(Of WareNamesRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WareNames"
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

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As WareNamesRow
            Get
                Return CType(Me.Rows(index),WareNamesRow)
            End Get
        End Property

        Public Event WareNamesRowChanging As WareNamesRowChangeEventHandler

        Public Event WareNamesRowChanged As WareNamesRowChangeEventHandler

        Public Event WareNamesRowDeleting As WareNamesRowChangeEventHandler

        Public Event WareNamesRowDeleted As WareNamesRowChangeEventHandler

        Public Overloads Sub AddWareNamesRow(ByVal row As WareNamesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddWareNamesRow(ByVal ID As Integer, ByVal Title As String, ByVal Code As String, ByVal Selected As Boolean) As WareNamesRow
            Dim rowWareNamesRow As WareNamesRow = CType(Me.NewRow,WareNamesRow)
            Dim columnValuesArray() As Object = New Object() {ID, Title, Code, Selected}
            rowWareNamesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWareNamesRow)
            Return rowWareNamesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WareNamesDataTable = CType(MyBase.Clone,WareNamesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WareNamesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnSelected = MyBase.Columns("Selected")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
        End Sub

        Public Function NewWareNamesRow() As WareNamesRow
            Return CType(Me.NewRow,WareNamesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WareNamesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WareNamesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WareNamesRowChangedEvent) Is Nothing) Then
                RaiseEvent WareNamesRowChanged(Me, New WareNamesRowChangeEvent(CType(e.Row,WareNamesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WareNamesRowChangingEvent) Is Nothing) Then
                RaiseEvent WareNamesRowChanging(Me, New WareNamesRowChangeEvent(CType(e.Row,WareNamesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WareNamesRowDeletedEvent) Is Nothing) Then
                RaiseEvent WareNamesRowDeleted(Me, New WareNamesRowChangeEvent(CType(e.Row,WareNamesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WareNamesRowDeletingEvent) Is Nothing) Then
                RaiseEvent WareNamesRowDeleting(Me, New WareNamesRowChangeEvent(CType(e.Row,WareNamesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveWareNamesRow(ByVal row As WareNamesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WareNamesRow
        Inherits Global.System.Data.DataRow
        
        Private tableWareNames As WareNamesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWareNames = CType(Me.Table,WareNamesDataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableWareNames.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableWareNames.IDColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableWareNames.TitleColumn),String)
            End Get
            Set
                Me(Me.tableWareNames.TitleColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableWareNames.CodeColumn),String)
            End Get
            Set
                Me(Me.tableWareNames.CodeColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableWareNames.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableWareNames.SelectedColumn) = value
            End Set
        End Property

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableWareNames.TitleColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableWareNames.CodeColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableWareNames.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class WareNamesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WareNamesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As WareNamesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As WareNamesRow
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
