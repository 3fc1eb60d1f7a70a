Option Strict Off
Option Explicit On

Partial Public Class dsAccounts
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ShahrRowChangeEventHandler(ByVal sender As Object, ByVal e As ShahrRowChangeEvent)
    
    Public Delegate Sub AccCommitteeListRowChangeEventHandler(ByVal sender As Object, ByVal e As AccCommitteeListRowChangeEvent)
    
    Public Delegate Sub AccTotalListRowChangeEventHandler(ByVal sender As Object, ByVal e As AccTotalListRowChangeEvent)
    
    Public Delegate Sub AccControlListRowChangeEventHandler(ByVal sender As Object, ByVal e As AccControlListRowChangeEvent)
    
    Public Delegate Sub AccControlRowChangeEventHandler(ByVal sender As Object, ByVal e As AccControlRowChangeEvent)
    
    Public Delegate Sub AccDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDetailRowChangeEvent)
    
    Public Delegate Sub AccDetailListRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDetailListRowChangeEvent)
    
    Public Delegate Sub AccTotalControlRowChangeEventHandler(ByVal sender As Object, ByVal e As AccTotalControlRowChangeEvent)
    
    Public Delegate Sub AccControlDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As AccControlDetailRowChangeEvent)
    
    Public Delegate Sub AccDetailDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDetailDetailRowChangeEvent)
    
    Public Delegate Sub AccListRowChangeEventHandler(ByVal sender As Object, ByVal e As AccListRowChangeEvent)
    
    Public Delegate Sub AccCommitteeRowChangeEventHandler(ByVal sender As Object, ByVal e As AccCommitteeRowChangeEvent)
    
    Public Delegate Sub AccTotalRowChangeEventHandler(ByVal sender As Object, ByVal e As AccTotalRowChangeEvent)
    
    Public Delegate Sub AccChequeInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeInfoRowChangeEvent)
    
    Public Delegate Sub AccPersonInfoOldRowChangeEventHandler(ByVal sender As Object, ByVal e As AccPersonInfoOldRowChangeEvent)
    
    Public Delegate Sub AccListTempRowChangeEventHandler(ByVal sender As Object, ByVal e As AccListTempRowChangeEvent)
    
    Public Delegate Sub AccPersonInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As AccPersonInfoRowChangeEvent)
    
    Public Delegate Sub AccWarehouseInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouseInfoRowChangeEvent)
    
    Partial Public Class ShahrDataTable
        Inherits Global.System.Data.TypedTableBase(Of ShahrRow)
        
        Public Event ShahrRowDeleting As ShahrRowChangeEventHandler

        Public Event ShahrRowDeleted As ShahrRowChangeEventHandler

        Public Overloads Sub AddShahrRow(ByVal row As ShahrRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddShahrRow(ByVal Code As String, ByVal FullName As String) As ShahrRow
            Dim rowShahrRow As ShahrRow = CType(Me.NewRow,ShahrRow)
            Dim columnValuesArray() As Object = New Object() {Code, FullName}
            rowShahrRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowShahrRow)
            Return rowShahrRow
        End Function

        Public Function FindByFullName(ByVal FullName As String) As ShahrRow
            Return CType(Me.Rows.Find(New Object() {FullName}),ShahrRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ShahrDataTable = CType(MyBase.Clone,ShahrDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ShahrDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCode = MyBase.Columns("Code")
            Me.columnFullName = MyBase.Columns("FullName")
        End Sub

        Private Sub InitClass()
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnFullName = New Global.System.Data.DataColumn("FullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFullName}, true))
            Me.columnFullName.AllowDBNull = false
            Me.columnFullName.Unique = true
        End Sub

        Public Function NewShahrRow() As ShahrRow
            Return CType(Me.NewRow,ShahrRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ShahrRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ShahrRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ShahrRowChangedEvent) Is Nothing) Then
                RaiseEvent ShahrRowChanged(Me, New ShahrRowChangeEvent(CType(e.Row,ShahrRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ShahrRowChangingEvent) Is Nothing) Then
                RaiseEvent ShahrRowChanging(Me, New ShahrRowChangeEvent(CType(e.Row,ShahrRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ShahrRowDeletedEvent) Is Nothing) Then
                RaiseEvent ShahrRowDeleted(Me, New ShahrRowChangeEvent(CType(e.Row,ShahrRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ShahrRowDeletingEvent) Is Nothing) Then
                RaiseEvent ShahrRowDeleting(Me, New ShahrRowChangeEvent(CType(e.Row,ShahrRow), e.Action))
            End If
        End Sub

        Public Sub RemoveShahrRow(ByVal row As ShahrRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAccounts = New dsAccounts()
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
            attribute2.FixedValue = "ShahrDataTable"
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
    Partial Public Class ShahrRow
        Inherits Global.System.Data.DataRow
        
        Private tableShahr As ShahrDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShahr = CType(Me.Table,ShahrDataTable)
        End Sub

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableShahr.CodeColumn),String)
            End Get
            Set
                Me(Me.tableShahr.CodeColumn) = value
            End Set
        End Property

        Public Property FullName() As String
            Get
                Return CType(Me(Me.tableShahr.FullNameColumn),String)
            End Get
            Set
                Me(Me.tableShahr.FullNameColumn) = value
            End Set
        End Property

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableShahr.CodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ShahrRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ShahrRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ShahrRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ShahrRow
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
    Partial Public Class AccCommitteeListDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccCommitteeListRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccCommitteeList"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccCommitteeListRow
            Get
                Return CType(Me.Rows(index),AccCommitteeListRow)
            End Get
        End Property

        Public Event AccCommitteeListRowChanging As AccCommitteeListRowChangeEventHandler

        Public Event AccCommitteeListRowChanged As AccCommitteeListRowChangeEventHandler

        Public Event AccCommitteeListRowDeleting As AccCommitteeListRowChangeEventHandler

        Public Event AccCommitteeListRowDeleted As AccCommitteeListRowChangeEventHandler

        Public Overloads Sub AddAccCommitteeListRow(ByVal row As AccCommitteeListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccCommitteeListRow() As AccCommitteeListRow
            Dim rowAccCommitteeListRow As AccCommitteeListRow = CType(Me.NewRow,AccCommitteeListRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccCommitteeListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccCommitteeListRow)
            Return rowAccCommitteeListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccCommitteeListDataTable = CType(MyBase.Clone,AccCommitteeListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccCommitteeListDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccCommitteeListRow() As AccCommitteeListRow
            Return CType(Me.NewRow,AccCommitteeListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccCommitteeListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccCommitteeListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccCommitteeListRowChangedEvent) Is Nothing) Then
                RaiseEvent AccCommitteeListRowChanged(Me, New AccCommitteeListRowChangeEvent(CType(e.Row,AccCommitteeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccCommitteeListRowChangingEvent) Is Nothing) Then
                RaiseEvent AccCommitteeListRowChanging(Me, New AccCommitteeListRowChangeEvent(CType(e.Row,AccCommitteeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccCommitteeListRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccCommitteeListRowDeleted(Me, New AccCommitteeListRowChangeEvent(CType(e.Row,AccCommitteeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccCommitteeListRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccCommitteeListRowDeleting(Me, New AccCommitteeListRowChangeEvent(CType(e.Row,AccCommitteeListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccCommitteeListRow(ByVal row As AccCommitteeListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccCommitteeListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccCommitteeList As AccCommitteeListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccCommitteeList = CType(Me.Table,AccCommitteeListDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccCommitteeListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccCommitteeListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccCommitteeListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccCommitteeListRow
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
    Partial Public Class AccTotalListDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccTotalListRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccTotalList"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccTotalListRow
            Get
                Return CType(Me.Rows(index),AccTotalListRow)
            End Get
        End Property

        Public Event AccTotalListRowChanging As AccTotalListRowChangeEventHandler

        Public Event AccTotalListRowChanged As AccTotalListRowChangeEventHandler

        Public Event AccTotalListRowDeleting As AccTotalListRowChangeEventHandler

        Public Event AccTotalListRowDeleted As AccTotalListRowChangeEventHandler

        Public Overloads Sub AddAccTotalListRow(ByVal row As AccTotalListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccTotalListRow() As AccTotalListRow
            Dim rowAccTotalListRow As AccTotalListRow = CType(Me.NewRow,AccTotalListRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccTotalListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccTotalListRow)
            Return rowAccTotalListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccTotalListDataTable = CType(MyBase.Clone,AccTotalListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccTotalListDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccTotalListRow() As AccTotalListRow
            Return CType(Me.NewRow,AccTotalListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccTotalListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccTotalListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccTotalListRowChangedEvent) Is Nothing) Then
                RaiseEvent AccTotalListRowChanged(Me, New AccTotalListRowChangeEvent(CType(e.Row,AccTotalListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccTotalListRowChangingEvent) Is Nothing) Then
                RaiseEvent AccTotalListRowChanging(Me, New AccTotalListRowChangeEvent(CType(e.Row,AccTotalListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccTotalListRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccTotalListRowDeleted(Me, New AccTotalListRowChangeEvent(CType(e.Row,AccTotalListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccTotalListRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccTotalListRowDeleting(Me, New AccTotalListRowChangeEvent(CType(e.Row,AccTotalListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccTotalListRow(ByVal row As AccTotalListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccTotalListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccTotalList As AccTotalListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccTotalList = CType(Me.Table,AccTotalListDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccTotalListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccTotalListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccTotalListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccTotalListRow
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
    Partial Public Class AccControlListDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccControlListRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccControlList"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccControlListRow
            Get
                Return CType(Me.Rows(index),AccControlListRow)
            End Get
        End Property

        Public Event AccControlListRowChanging As AccControlListRowChangeEventHandler

        Public Event AccControlListRowChanged As AccControlListRowChangeEventHandler

        Public Event AccControlListRowDeleting As AccControlListRowChangeEventHandler

        Public Event AccControlListRowDeleted As AccControlListRowChangeEventHandler

        Public Overloads Sub AddAccControlListRow(ByVal row As AccControlListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccControlListRow() As AccControlListRow
            Dim rowAccControlListRow As AccControlListRow = CType(Me.NewRow,AccControlListRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccControlListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccControlListRow)
            Return rowAccControlListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccControlListDataTable = CType(MyBase.Clone,AccControlListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccControlListDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccControlListRow() As AccControlListRow
            Return CType(Me.NewRow,AccControlListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccControlListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccControlListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccControlListRowChangedEvent) Is Nothing) Then
                RaiseEvent AccControlListRowChanged(Me, New AccControlListRowChangeEvent(CType(e.Row,AccControlListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccControlListRowChangingEvent) Is Nothing) Then
                RaiseEvent AccControlListRowChanging(Me, New AccControlListRowChangeEvent(CType(e.Row,AccControlListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccControlListRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccControlListRowDeleted(Me, New AccControlListRowChangeEvent(CType(e.Row,AccControlListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccControlListRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccControlListRowDeleting(Me, New AccControlListRowChangeEvent(CType(e.Row,AccControlListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccControlListRow(ByVal row As AccControlListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccControlListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccControlList As AccControlListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccControlList = CType(Me.Table,AccControlListDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccControlListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccControlListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccControlListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccControlListRow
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
    Partial Public Class AccControlDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccControlRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnCreditType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnActive As Global.System.Data.DataColumn

        Private columnAttachPath As Global.System.Data.DataColumn

        Private columnTitleNoSpace As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccControl"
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property CreditTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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

        Public ReadOnly Property ActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActive
            End Get
        End Property

        Public ReadOnly Property AttachPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttachPath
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccControlRow
            Get
                Return CType(Me.Rows(index),AccControlRow)
            End Get
        End Property

        Public Event AccControlRowChanging As AccControlRowChangeEventHandler

        Public Event AccControlRowChanged As AccControlRowChangeEventHandler

        Public Event AccControlRowDeleting As AccControlRowChangeEventHandler

        Public Event AccControlRowDeleted As AccControlRowChangeEventHandler

        Public Overloads Sub AddAccControlRow(ByVal row As AccControlRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccControlRow(ByVal Code As String, ByVal Title As String, ByVal Type As Integer, ByVal CreditType As Integer, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Active As Boolean, ByVal AttachPath As String, ByVal TitleNoSpace As String) As AccControlRow
            Dim rowAccControlRow As AccControlRow = CType(Me.NewRow,AccControlRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Code, Title, Type, CreditType, Description, Credit, Debit, UpdateDate, Updater, Active, AttachPath, TitleNoSpace}
            rowAccControlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccControlRow)
            Return rowAccControlRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccControlRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccControlRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccControlDataTable = CType(MyBase.Clone,AccControlDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccControlDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCreditType = MyBase.Columns("CreditType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnAttachPath = MyBase.Columns("AttachPath")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCreditType = New Global.System.Data.DataColumn("CreditType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnAttachPath = New Global.System.Data.DataColumn("AttachPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachPath)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccControlRow() As AccControlRow
            Return CType(Me.NewRow,AccControlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccControlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccControlRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccControlRowChangedEvent) Is Nothing) Then
                RaiseEvent AccControlRowChanged(Me, New AccControlRowChangeEvent(CType(e.Row,AccControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccControlRowChangingEvent) Is Nothing) Then
                RaiseEvent AccControlRowChanging(Me, New AccControlRowChangeEvent(CType(e.Row,AccControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccControlRowDeleted(Me, New AccControlRowChangeEvent(CType(e.Row,AccControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccControlRowDeleting(Me, New AccControlRowChangeEvent(CType(e.Row,AccControlRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccControlRow(ByVal row As AccControlRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccControlRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccControl As AccControlDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccControl = CType(Me.Table,AccControlDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccControl.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccControl.IDColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccControl.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccControl.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccControl.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccControl.TitleColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccControl.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccControl.TypeColumn) = value
            End Set
        End Property

        Public Property CreditType() As Integer
            Get
                Return CType(Me(Me.tableAccControl.CreditTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccControl.CreditTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccControl.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccControl.DescriptionColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccControl.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccControl.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccControl.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccControl.DebitColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccControl.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccControl.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccControl.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccControl.UpdaterColumn) = value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return CType(Me(Me.tableAccControl.ActiveColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccControl.ActiveColumn) = value
            End Set
        End Property

        Public Property AttachPath() As String
            Get
                Return CType(Me(Me.tableAccControl.AttachPathColumn),String)
            End Get
            Set
                Me(Me.tableAccControl.AttachPathColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableAccControl.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableAccControl.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Function GetAccTotalControlRows() As AccTotalControlRow()
            If (Me.Table.ChildRelations("AccControlAccTotalControl") Is Nothing) Then
                Return New AccTotalControlRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccControlAccTotalControl")),AccTotalControlRow())
            End If
        End Function

        Public Function GetAccControlDetailRows() As AccControlDetailRow()
            If (Me.Table.ChildRelations("AccControlAccControlDetail") Is Nothing) Then
                Return New AccControlDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccControlAccControlDetail")),AccControlDetailRow())
            End If
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.TitleColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccControl.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.DebitColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.UpdaterColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableAccControl.TitleNoSpaceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccControlRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccControlRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccControlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccControlRow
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
    Partial Public Class AccDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDetailRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnCreditType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnActive As Global.System.Data.DataColumn

        Private columnAttachPath As Global.System.Data.DataColumn

        Private columnTitleNoSpace As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDetail"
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property CreditTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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

        Public ReadOnly Property ActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActive
            End Get
        End Property

        Public ReadOnly Property AttachPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttachPath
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDetailRow
            Get
                Return CType(Me.Rows(index),AccDetailRow)
            End Get
        End Property

        Public Event AccDetailRowChanging As AccDetailRowChangeEventHandler

        Public Event AccDetailRowChanged As AccDetailRowChangeEventHandler

        Public Event AccDetailRowDeleting As AccDetailRowChangeEventHandler

        Public Event AccDetailRowDeleted As AccDetailRowChangeEventHandler

        Public Overloads Sub AddAccDetailRow(ByVal row As AccDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDetailRow(ByVal Code As String, ByVal Title As String, ByVal Type As Integer, ByVal CreditType As Integer, ByVal Description As String, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Active As Boolean, ByVal AttachPath As String, ByVal TitleNoSpace As String) As AccDetailRow
            Dim rowAccDetailRow As AccDetailRow = CType(Me.NewRow,AccDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Code, Title, Type, CreditType, Description, Credit, Debit, UpdateDate, Updater, Active, AttachPath, TitleNoSpace}
            rowAccDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDetailRow)
            Return rowAccDetailRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDetailRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDetailRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDetailDataTable = CType(MyBase.Clone,AccDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCreditType = MyBase.Columns("CreditType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnAttachPath = MyBase.Columns("AttachPath")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCreditType = New Global.System.Data.DataColumn("CreditType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnAttachPath = New Global.System.Data.DataColumn("AttachPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachPath)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDetailRow() As AccDetailRow
            Return CType(Me.NewRow,AccDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDetailRowChanged(Me, New AccDetailRowChangeEvent(CType(e.Row,AccDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDetailRowChanging(Me, New AccDetailRowChangeEvent(CType(e.Row,AccDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDetailRowDeleted(Me, New AccDetailRowChangeEvent(CType(e.Row,AccDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDetailRowDeleting(Me, New AccDetailRowChangeEvent(CType(e.Row,AccDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDetailRow(ByVal row As AccDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDetail As AccDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDetail = CType(Me.Table,AccDetailDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDetail.IDColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccDetail.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDetail.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccDetail.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDetail.TitleColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccDetail.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDetail.TypeColumn) = value
            End Set
        End Property

        Public Property CreditType() As Integer
            Get
                Return CType(Me(Me.tableAccDetail.CreditTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDetail.CreditTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDetail.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDetail.DescriptionColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDetail.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDetail.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDetail.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDetail.DebitColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDetail.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDetail.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDetail.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDetail.UpdaterColumn) = value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return CType(Me(Me.tableAccDetail.ActiveColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDetail.ActiveColumn) = value
            End Set
        End Property

        Public Property AttachPath() As String
            Get
                Return CType(Me(Me.tableAccDetail.AttachPathColumn),String)
            End Get
            Set
                Me(Me.tableAccDetail.AttachPathColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableAccDetail.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableAccDetail.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Function GetAccControlDetailRows() As AccControlDetailRow()
            If (Me.Table.ChildRelations("AccDetailAccControlDetail") Is Nothing) Then
                Return New AccControlDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDetailAccControlDetail")),AccControlDetailRow())
            End If
        End Function

        Public Function GetAccDetailDetailRowsByAccDetailAccDetailDetail() As AccDetailDetailRow()
            If (Me.Table.ChildRelations("AccDetailAccDetailDetail") Is Nothing) Then
                Return New AccDetailDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDetailAccDetailDetail")),AccDetailDetailRow())
            End If
        End Function

        Public Function GetAccDetailDetailRowsByAccDetailAccDetailDetail1() As AccDetailDetailRow()
            If (Me.Table.ChildRelations("AccDetailAccDetailDetail1") Is Nothing) Then
                Return New AccDetailDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDetailAccDetailDetail1")),AccDetailDetailRow())
            End If
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.TitleColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDetail.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.DebitColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.UpdaterColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableAccDetail.TitleNoSpaceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDetailRow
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
    Partial Public Class AccDetailListDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDetailListRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccDetailList"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDetailListRow
            Get
                Return CType(Me.Rows(index),AccDetailListRow)
            End Get
        End Property

        Public Event AccDetailListRowChanging As AccDetailListRowChangeEventHandler

        Public Event AccDetailListRowChanged As AccDetailListRowChangeEventHandler

        Public Event AccDetailListRowDeleting As AccDetailListRowChangeEventHandler

        Public Event AccDetailListRowDeleted As AccDetailListRowChangeEventHandler

        Public Overloads Sub AddAccDetailListRow(ByVal row As AccDetailListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDetailListRow() As AccDetailListRow
            Dim rowAccDetailListRow As AccDetailListRow = CType(Me.NewRow,AccDetailListRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccDetailListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDetailListRow)
            Return rowAccDetailListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDetailListDataTable = CType(MyBase.Clone,AccDetailListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDetailListDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccDetailListRow() As AccDetailListRow
            Return CType(Me.NewRow,AccDetailListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDetailListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDetailListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDetailListRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDetailListRowChanged(Me, New AccDetailListRowChangeEvent(CType(e.Row,AccDetailListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDetailListRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDetailListRowChanging(Me, New AccDetailListRowChangeEvent(CType(e.Row,AccDetailListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDetailListRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDetailListRowDeleted(Me, New AccDetailListRowChangeEvent(CType(e.Row,AccDetailListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDetailListRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDetailListRowDeleting(Me, New AccDetailListRowChangeEvent(CType(e.Row,AccDetailListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDetailListRow(ByVal row As AccDetailListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDetailListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDetailList As AccDetailListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDetailList = CType(Me.Table,AccDetailListDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDetailListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDetailListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDetailListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDetailListRow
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
    Partial Public Class AccTotalControlDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccTotalControlRow)
        
        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccTotalControl"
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccTotalControlRow
            Get
                Return CType(Me.Rows(index),AccTotalControlRow)
            End Get
        End Property

        Public Event AccTotalControlRowChanging As AccTotalControlRowChangeEventHandler

        Public Event AccTotalControlRowChanged As AccTotalControlRowChangeEventHandler

        Public Event AccTotalControlRowDeleting As AccTotalControlRowChangeEventHandler

        Public Event AccTotalControlRowDeleted As AccTotalControlRowChangeEventHandler

        Public Overloads Sub AddAccTotalControlRow(ByVal row As AccTotalControlRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccTotalControlRow(ByVal parentAccTotalRowByAccTotalAccTotalControl As AccTotalRow, ByVal parentAccControlRowByAccControlAccTotalControl As AccControlRow) As AccTotalControlRow
            Dim rowAccTotalControlRow As AccTotalControlRow = CType(Me.NewRow,AccTotalControlRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentAccTotalRowByAccTotalAccTotalControl) Is Nothing) Then
                columnValuesArray(0) = parentAccTotalRowByAccTotalAccTotalControl("ID")
            End If
            If (Not (parentAccControlRowByAccControlAccTotalControl) Is Nothing) Then
                columnValuesArray(1) = parentAccControlRowByAccControlAccTotalControl("ID")
            End If
            rowAccTotalControlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccTotalControlRow)
            Return rowAccTotalControlRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccTotalControlDataTable = CType(MyBase.Clone,AccTotalControlDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccTotalControlDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
        End Sub

        Private Sub InitClass()
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
        End Sub

        Public Function NewAccTotalControlRow() As AccTotalControlRow
            Return CType(Me.NewRow,AccTotalControlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccTotalControlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccTotalControlRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccTotalControlRowChangedEvent) Is Nothing) Then
                RaiseEvent AccTotalControlRowChanged(Me, New AccTotalControlRowChangeEvent(CType(e.Row,AccTotalControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccTotalControlRowChangingEvent) Is Nothing) Then
                RaiseEvent AccTotalControlRowChanging(Me, New AccTotalControlRowChangeEvent(CType(e.Row,AccTotalControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccTotalControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccTotalControlRowDeleted(Me, New AccTotalControlRowChangeEvent(CType(e.Row,AccTotalControlRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccTotalControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccTotalControlRowDeleting(Me, New AccTotalControlRowChangeEvent(CType(e.Row,AccTotalControlRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccTotalControlRow(ByVal row As AccTotalControlRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccTotalControlRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccTotalControl As AccTotalControlDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccTotalControl = CType(Me.Table,AccTotalControlDataTable)
        End Sub

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccTotalControl.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccTotalControl.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccTotalControl.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccTotalControl.ControlIDColumn) = value
            End Set
        End Property

        Public Property AccTotalRow() As AccTotalRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccTotalAccTotalControl")),AccTotalRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccTotalAccTotalControl"))
            End Set
        End Property

        Public Property AccControlRow() As AccControlRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccControlAccTotalControl")),AccControlRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccControlAccTotalControl"))
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccTotalControl.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccTotalControl.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccTotalControl.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccTotalControl.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccTotalControlRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccTotalControlRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccTotalControlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccTotalControlRow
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
    Partial Public Class AccControlDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccControlDetailRow)
        
        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccControlDetail"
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

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccControlDetailRow
            Get
                Return CType(Me.Rows(index),AccControlDetailRow)
            End Get
        End Property

        Public Event AccControlDetailRowChanging As AccControlDetailRowChangeEventHandler

        Public Event AccControlDetailRowChanged As AccControlDetailRowChangeEventHandler

        Public Event AccControlDetailRowDeleting As AccControlDetailRowChangeEventHandler

        Public Event AccControlDetailRowDeleted As AccControlDetailRowChangeEventHandler

        Public Overloads Sub AddAccControlDetailRow(ByVal row As AccControlDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccControlDetailRow(ByVal parentAccControlRowByAccControlAccControlDetail As AccControlRow, ByVal parentAccDetailRowByAccDetailAccControlDetail As AccDetailRow) As AccControlDetailRow
            Dim rowAccControlDetailRow As AccControlDetailRow = CType(Me.NewRow,AccControlDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentAccControlRowByAccControlAccControlDetail) Is Nothing) Then
                columnValuesArray(0) = parentAccControlRowByAccControlAccControlDetail("ID")
            End If
            If (Not (parentAccDetailRowByAccDetailAccControlDetail) Is Nothing) Then
                columnValuesArray(1) = parentAccDetailRowByAccDetailAccControlDetail("ID")
            End If
            rowAccControlDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccControlDetailRow)
            Return rowAccControlDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccControlDetailDataTable = CType(MyBase.Clone,AccControlDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccControlDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID = MyBase.Columns("DetailID")
        End Sub

        Private Sub InitClass()
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID = New Global.System.Data.DataColumn("DetailID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID)
        End Sub

        Public Function NewAccControlDetailRow() As AccControlDetailRow
            Return CType(Me.NewRow,AccControlDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccControlDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccControlDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccControlDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent AccControlDetailRowChanged(Me, New AccControlDetailRowChangeEvent(CType(e.Row,AccControlDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccControlDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent AccControlDetailRowChanging(Me, New AccControlDetailRowChangeEvent(CType(e.Row,AccControlDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccControlDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccControlDetailRowDeleted(Me, New AccControlDetailRowChangeEvent(CType(e.Row,AccControlDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccControlDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccControlDetailRowDeleting(Me, New AccControlDetailRowChangeEvent(CType(e.Row,AccControlDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccControlDetailRow(ByVal row As AccControlDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccControlDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccControlDetail As AccControlDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccControlDetail = CType(Me.Table,AccControlDetailDataTable)
        End Sub

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccControlDetail.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccControlDetail.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID() As Long
            Get
                Return CType(Me(Me.tableAccControlDetail.DetailIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccControlDetail.DetailIDColumn) = value
            End Set
        End Property

        Public Property AccControlRow() As AccControlRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccControlAccControlDetail")),AccControlRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccControlAccControlDetail"))
            End Set
        End Property

        Public Property AccDetailRow() As AccDetailRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDetailAccControlDetail")),AccDetailRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDetailAccControlDetail"))
            End Set
        End Property

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccControlDetail.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccControlDetail.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccControlDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccControlDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccControlDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccControlDetailRow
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
    Partial Public Class AccDetailDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDetailDetailRow)
        
        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDetailDetail"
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDetailDetailRow
            Get
                Return CType(Me.Rows(index),AccDetailDetailRow)
            End Get
        End Property

        Public Event AccDetailDetailRowChanging As AccDetailDetailRowChangeEventHandler

        Public Event AccDetailDetailRowChanged As AccDetailDetailRowChangeEventHandler

        Public Event AccDetailDetailRowDeleting As AccDetailDetailRowChangeEventHandler

        Public Event AccDetailDetailRowDeleted As AccDetailDetailRowChangeEventHandler

        Public Overloads Sub AddAccDetailDetailRow(ByVal row As AccDetailDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDetailDetailRow(ByVal parentAccDetailRowByAccDetailAccDetailDetail As AccDetailRow, ByVal parentAccDetailRowByAccDetailAccDetailDetail1 As AccDetailRow) As AccDetailDetailRow
            Dim rowAccDetailDetailRow As AccDetailDetailRow = CType(Me.NewRow,AccDetailDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentAccDetailRowByAccDetailAccDetailDetail) Is Nothing) Then
                columnValuesArray(0) = parentAccDetailRowByAccDetailAccDetailDetail("ID")
            End If
            If (Not (parentAccDetailRowByAccDetailAccDetailDetail1) Is Nothing) Then
                columnValuesArray(1) = parentAccDetailRowByAccDetailAccDetailDetail1("ID")
            End If
            rowAccDetailDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDetailDetailRow)
            Return rowAccDetailDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDetailDetailDataTable = CType(MyBase.Clone,AccDetailDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDetailDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
        End Sub

        Public Function NewAccDetailDetailRow() As AccDetailDetailRow
            Return CType(Me.NewRow,AccDetailDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDetailDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDetailDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDetailDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDetailDetailRowChanged(Me, New AccDetailDetailRowChangeEvent(CType(e.Row,AccDetailDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDetailDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDetailDetailRowChanging(Me, New AccDetailDetailRowChangeEvent(CType(e.Row,AccDetailDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDetailDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDetailDetailRowDeleted(Me, New AccDetailDetailRowChangeEvent(CType(e.Row,AccDetailDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDetailDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDetailDetailRowDeleting(Me, New AccDetailDetailRowChangeEvent(CType(e.Row,AccDetailDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDetailDetailRow(ByVal row As AccDetailDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDetailDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDetailDetail As AccDetailDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDetailDetail = CType(Me.Table,AccDetailDetailDataTable)
        End Sub

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDetailDetail.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDetailDetail.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDetailDetail.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDetailDetail.DetailID2Column) = value
            End Set
        End Property

        Public Property AccDetailRowByAccDetailAccDetailDetail() As AccDetailRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDetailAccDetailDetail")),AccDetailRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDetailAccDetailDetail"))
            End Set
        End Property

        Public Property AccDetailRowByAccDetailAccDetailDetail1() As AccDetailRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDetailAccDetailDetail1")),AccDetailRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDetailAccDetailDetail1"))
            End Set
        End Property

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDetailDetail.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDetailDetail.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDetailDetail.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDetailDetail.DetailID2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDetailDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDetailDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDetailDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDetailDetailRow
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
    Partial Public Class AccListDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccListRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccList"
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

        Public ReadOnly Property LocalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalID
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

        Public ReadOnly Property SumCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumCredit
            End Get
        End Property

        Public ReadOnly Property SumDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumDebit
            End Get
        End Property

        Public ReadOnly Property RemCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemCredit
            End Get
        End Property

        Public ReadOnly Property RemDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemDebit
            End Get
        End Property

        Public ReadOnly Property RemSumCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemSumCredit
            End Get
        End Property

        Public ReadOnly Property RemSumDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemSumDebit
            End Get
        End Property

        Public ReadOnly Property CommittteeCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommittteeCode
            End Get
        End Property

        Public ReadOnly Property CommittteeTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommittteeTitle
            End Get
        End Property

        Public ReadOnly Property CommitteeTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitteeType
            End Get
        End Property

        Public ReadOnly Property swColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsw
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property TitleNoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleNoSpace
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccListRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccList As AccListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccList = CType(Me.Table,AccListDataTable)
        End Sub

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccList.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccList.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccList.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccList.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccList.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccList.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccList.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccList.DetailID2Column) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccList.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccList.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccList.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccList.TitleColumn) = value
            End Set
        End Property

        Public Property LocalID() As Long
            Get
                Return CType(Me(Me.tableAccList.LocalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccList.LocalIDColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.DebitColumn) = value
            End Set
        End Property

        Public Property SumCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.SumCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.SumCreditColumn) = value
            End Set
        End Property

        Public Property SumDebit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.SumDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.SumDebitColumn) = value
            End Set
        End Property

        Public Property RemCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemCreditColumn) = value
            End Set
        End Property

        Public Property RemDebit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemDebitColumn) = value
            End Set
        End Property

        Public Property RemSumCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemSumCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemSumCreditColumn) = value
            End Set
        End Property

        Public Property RemSumDebit() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemSumDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemSumDebitColumn) = value
            End Set
        End Property

        Public Property CommittteeCode() As String
            Get
                Return CType(Me(Me.tableAccList.CommittteeCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccList.CommittteeCodeColumn) = value
            End Set
        End Property

        Public Property CommittteeTitle() As String
            Get
                Return CType(Me(Me.tableAccList.CommittteeTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccList.CommittteeTitleColumn) = value
            End Set
        End Property

        Public Property CommitteeType() As Integer
            Get
                Return CType(Me(Me.tableAccList.CommitteeTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccList.CommitteeTypeColumn) = value
            End Set
        End Property

        Public Property sw() As Boolean
            Get
                Return CType(Me(Me.tableAccList.swColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccList.swColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccList.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccList.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccList.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccList.ForeColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccList.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccList.SelectedColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccList.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccList.TypeColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableAccList.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableAccList.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Property Code2() As String
            Get
                Return CType(Me(Me.tableAccList.Code2Column),String)
            End Get
            Set
                Me(Me.tableAccList.Code2Column) = value
            End Set
        End Property

        Public Property SumCredit2() As Decimal
            Get
                Return CType(Me(Me.tableAccList.SumCredit2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccList.SumCredit2Column) = value
            End Set
        End Property

        Public Property SumDebit2() As Decimal
            Get
                Return CType(Me(Me.tableAccList.SumDebit2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccList.SumDebit2Column) = value
            End Set
        End Property

        Public Property RemSumCredit2() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemSumCredit2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemSumCredit2Column) = value
            End Set
        End Property

        Public Property RemSumDebit2() As Decimal
            Get
                Return CType(Me(Me.tableAccList.RemSumDebit2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccList.RemSumDebit2Column) = value
            End Set
        End Property

        Public Property CreditType() As Integer
            Get
                Return CType(Me(Me.tableAccList.CreditTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccList.CreditTypeColumn) = value
            End Set
        End Property

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccList.TitleColumn)
        End Function

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccList.DebitColumn)
        End Function

        Public Function IsRemSumCreditNull() As Boolean
            Return Me.IsNull(Me.tableAccList.RemSumCreditColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccList.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccList.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccList.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccList.TypeColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableAccList.TitleNoSpaceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccListRow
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
    
    Partial Public Class AccCommitteeDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccCommitteeRow)
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccCommitteeRow
            Get
                Return CType(Me.Rows(index),AccCommitteeRow)
            End Get
        End Property

        Public Event AccCommitteeRowChanging As AccCommitteeRowChangeEventHandler

        Public Event AccCommitteeRowChanged As AccCommitteeRowChangeEventHandler

        Public Event AccCommitteeRowDeleting As AccCommitteeRowChangeEventHandler

        Public Event AccCommitteeRowDeleted As AccCommitteeRowChangeEventHandler

        Public Overloads Sub AddAccCommitteeRow(ByVal row As AccCommitteeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccCommitteeRow(ByVal Code As String, ByVal Title As String, ByVal Type As Integer, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long) As AccCommitteeRow
            Dim rowAccCommitteeRow As AccCommitteeRow = CType(Me.NewRow,AccCommitteeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Code, Title, Type, Description, UpdateDate, Updater}
            rowAccCommitteeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccCommitteeRow)
            Return rowAccCommitteeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccCommitteeDataTable = CType(MyBase.Clone,AccCommitteeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccCommitteeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnType = MyBase.Columns("Type")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccCommitteeRow() As AccCommitteeRow
            Return CType(Me.NewRow,AccCommitteeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccCommitteeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccCommitteeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccCommitteeRowChangedEvent) Is Nothing) Then
                RaiseEvent AccCommitteeRowChanged(Me, New AccCommitteeRowChangeEvent(CType(e.Row,AccCommitteeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccCommitteeRowChangingEvent) Is Nothing) Then
                RaiseEvent AccCommitteeRowChanging(Me, New AccCommitteeRowChangeEvent(CType(e.Row,AccCommitteeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccCommitteeRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccCommitteeRowDeleted(Me, New AccCommitteeRowChangeEvent(CType(e.Row,AccCommitteeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccCommitteeRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccCommitteeRowDeleting(Me, New AccCommitteeRowChangeEvent(CType(e.Row,AccCommitteeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccCommitteeRow(ByVal row As AccCommitteeRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAccounts = New dsAccounts()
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
            attribute2.FixedValue = "AccCommitteeDataTable"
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
    Partial Public Class AccCommitteeRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccCommittee As AccCommitteeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccCommittee = CType(Me.Table,AccCommitteeDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccCommittee.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccCommittee.IDColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccCommittee.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccCommittee.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccCommittee.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccCommittee.TitleColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccCommittee.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccCommittee.TypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccCommittee.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccCommittee.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccCommittee.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccCommittee.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccCommittee.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccCommittee.UpdaterColumn) = value
            End Set
        End Property

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccCommittee.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccCommittee.TitleColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccCommittee.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccCommittee.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccCommittee.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccCommittee.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccCommitteeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccCommitteeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccCommitteeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccCommitteeRow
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
    Partial Public Class AccTotalDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccTotalRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnCreditType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnCommitteRef As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnAttachPath As Global.System.Data.DataColumn

        Private columnTitleNoSpace As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccTotal"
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property CreditTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditType
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property CommitteRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommitteRef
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

        Public ReadOnly Property AttachPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttachPath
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccTotalRow
            Get
                Return CType(Me.Rows(index),AccTotalRow)
            End Get
        End Property

        Public Event AccTotalRowChanging As AccTotalRowChangeEventHandler

        Public Event AccTotalRowChanged As AccTotalRowChangeEventHandler

        Public Event AccTotalRowDeleting As AccTotalRowChangeEventHandler

        Public Event AccTotalRowDeleted As AccTotalRowChangeEventHandler

        Public Overloads Sub AddAccTotalRow(ByVal row As AccTotalRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccTotalRow(ByVal Code As String, ByVal Title As String, ByVal Type As Integer, ByVal CreditType As Integer, ByVal Description As String, ByVal CommitteRef As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal AttachPath As String, ByVal TitleNoSpace As String) As AccTotalRow
            Dim rowAccTotalRow As AccTotalRow = CType(Me.NewRow,AccTotalRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Code, Title, Type, CreditType, Description, CommitteRef, Credit, Debit, UpdateDate, Updater, AttachPath, TitleNoSpace}
            rowAccTotalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccTotalRow)
            Return rowAccTotalRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccTotalRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccTotalRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccTotalDataTable = CType(MyBase.Clone,AccTotalDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccTotalDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCreditType = MyBase.Columns("CreditType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCommitteRef = MyBase.Columns("CommitteRef")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnAttachPath = MyBase.Columns("AttachPath")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCreditType = New Global.System.Data.DataColumn("CreditType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCommitteRef = New Global.System.Data.DataColumn("CommitteRef", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommitteRef)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnAttachPath = New Global.System.Data.DataColumn("AttachPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachPath)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccTotalRow() As AccTotalRow
            Return CType(Me.NewRow,AccTotalRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccTotalRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccTotalRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccTotalRowChangedEvent) Is Nothing) Then
                RaiseEvent AccTotalRowChanged(Me, New AccTotalRowChangeEvent(CType(e.Row,AccTotalRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccTotalRowChangingEvent) Is Nothing) Then
                RaiseEvent AccTotalRowChanging(Me, New AccTotalRowChangeEvent(CType(e.Row,AccTotalRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccTotalRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccTotalRowDeleted(Me, New AccTotalRowChangeEvent(CType(e.Row,AccTotalRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccTotalRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccTotalRowDeleting(Me, New AccTotalRowChangeEvent(CType(e.Row,AccTotalRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccTotalRow(ByVal row As AccTotalRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccTotalRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccTotal As AccTotalDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccTotal = CType(Me.Table,AccTotalDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccTotal.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccTotal.IDColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccTotal.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccTotal.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccTotal.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccTotal.TitleColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccTotal.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccTotal.TypeColumn) = value
            End Set
        End Property

        Public Property CreditType() As Integer
            Get
                Return CType(Me(Me.tableAccTotal.CreditTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccTotal.CreditTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccTotal.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccTotal.DescriptionColumn) = value
            End Set
        End Property

        Public Property CommitteRef() As Long
            Get
                Return CType(Me(Me.tableAccTotal.CommitteRefColumn),Long)
            End Get
            Set
                Me(Me.tableAccTotal.CommitteRefColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccTotal.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccTotal.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccTotal.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccTotal.DebitColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccTotal.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccTotal.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccTotal.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccTotal.UpdaterColumn) = value
            End Set
        End Property

        Public Property AttachPath() As String
            Get
                Return CType(Me(Me.tableAccTotal.AttachPathColumn),String)
            End Get
            Set
                Me(Me.tableAccTotal.AttachPathColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableAccTotal.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableAccTotal.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Function GetAccTotalControlRows() As AccTotalControlRow()
            If (Me.Table.ChildRelations("AccTotalAccTotalControl") Is Nothing) Then
                Return New AccTotalControlRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccTotalAccTotalControl")),AccTotalControlRow())
            End If
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.TitleColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccTotal.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.DebitColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.UpdaterColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableAccTotal.TitleNoSpaceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccTotalRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccTotalRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccTotalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccTotalRow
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
    Partial Public Class AccChequeInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeInfoRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeInfo"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeInfoRow
            Get
                Return CType(Me.Rows(index),AccChequeInfoRow)
            End Get
        End Property

        Public Event AccChequeInfoRowChanging As AccChequeInfoRowChangeEventHandler

        Public Event AccChequeInfoRowChanged As AccChequeInfoRowChangeEventHandler

        Public Event AccChequeInfoRowDeleting As AccChequeInfoRowChangeEventHandler

        Public Event AccChequeInfoRowDeleted As AccChequeInfoRowChangeEventHandler

        Public Overloads Sub AddAccChequeInfoRow(ByVal row As AccChequeInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeInfoRow() As AccChequeInfoRow
            Dim rowAccChequeInfoRow As AccChequeInfoRow = CType(Me.NewRow,AccChequeInfoRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccChequeInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeInfoRow)
            Return rowAccChequeInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeInfoDataTable = CType(MyBase.Clone,AccChequeInfoDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeInfoDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccChequeInfoRow() As AccChequeInfoRow
            Return CType(Me.NewRow,AccChequeInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeInfoRowChanged(Me, New AccChequeInfoRowChangeEvent(CType(e.Row,AccChequeInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeInfoRowChanging(Me, New AccChequeInfoRowChangeEvent(CType(e.Row,AccChequeInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeInfoRowDeleted(Me, New AccChequeInfoRowChangeEvent(CType(e.Row,AccChequeInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeInfoRowDeleting(Me, New AccChequeInfoRowChangeEvent(CType(e.Row,AccChequeInfoRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeInfoRow(ByVal row As AccChequeInfoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeInfo As AccChequeInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeInfo = CType(Me.Table,AccChequeInfoDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeInfoRow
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
    Partial Public Class AccPersonInfoOldDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccPersonInfoOldRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccPersonInfoOld"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccPersonInfoOldRow
            Get
                Return CType(Me.Rows(index),AccPersonInfoOldRow)
            End Get
        End Property

        Public Event AccPersonInfoOldRowChanging As AccPersonInfoOldRowChangeEventHandler

        Public Event AccPersonInfoOldRowChanged As AccPersonInfoOldRowChangeEventHandler

        Public Event AccPersonInfoOldRowDeleting As AccPersonInfoOldRowChangeEventHandler

        Public Event AccPersonInfoOldRowDeleted As AccPersonInfoOldRowChangeEventHandler

        Public Overloads Sub AddAccPersonInfoOldRow(ByVal row As AccPersonInfoOldRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccPersonInfoOldRow() As AccPersonInfoOldRow
            Dim rowAccPersonInfoOldRow As AccPersonInfoOldRow = CType(Me.NewRow,AccPersonInfoOldRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccPersonInfoOldRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccPersonInfoOldRow)
            Return rowAccPersonInfoOldRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccPersonInfoOldDataTable = CType(MyBase.Clone,AccPersonInfoOldDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccPersonInfoOldDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccPersonInfoOldRow() As AccPersonInfoOldRow
            Return CType(Me.NewRow,AccPersonInfoOldRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccPersonInfoOldRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccPersonInfoOldRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccPersonInfoOldRowChangedEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoOldRowChanged(Me, New AccPersonInfoOldRowChangeEvent(CType(e.Row,AccPersonInfoOldRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccPersonInfoOldRowChangingEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoOldRowChanging(Me, New AccPersonInfoOldRowChangeEvent(CType(e.Row,AccPersonInfoOldRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccPersonInfoOldRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoOldRowDeleted(Me, New AccPersonInfoOldRowChangeEvent(CType(e.Row,AccPersonInfoOldRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccPersonInfoOldRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoOldRowDeleting(Me, New AccPersonInfoOldRowChangeEvent(CType(e.Row,AccPersonInfoOldRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccPersonInfoOldRow(ByVal row As AccPersonInfoOldRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccPersonInfoOldRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccPersonInfoOld As AccPersonInfoOldDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccPersonInfoOld = CType(Me.Table,AccPersonInfoOldDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccPersonInfoOldRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccPersonInfoOldRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccPersonInfoOldRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccPersonInfoOldRow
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
    Partial Public Class AccListTempDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccListTempRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccListTemp"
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccListTempRow
            Get
                Return CType(Me.Rows(index),AccListTempRow)
            End Get
        End Property

        Public Event AccListTempRowChanging As AccListTempRowChangeEventHandler

        Public Event AccListTempRowChanged As AccListTempRowChangeEventHandler

        Public Event AccListTempRowDeleting As AccListTempRowChangeEventHandler

        Public Event AccListTempRowDeleted As AccListTempRowChangeEventHandler

        Public Overloads Sub AddAccListTempRow(ByVal row As AccListTempRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccListTempRow(ByVal ID As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As AccListTempRow
            Dim rowAccListTempRow As AccListTempRow = CType(Me.NewRow,AccListTempRow)
            Dim columnValuesArray() As Object = New Object() {ID, TotalID, ControlID, DetailID1, DetailID2}
            rowAccListTempRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccListTempRow)
            Return rowAccListTempRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As AccListTempRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2}),AccListTempRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccListTempDataTable = CType(MyBase.Clone,AccListTempDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccListTempDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2}, true))
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
        End Sub

        Public Function NewAccListTempRow() As AccListTempRow
            Return CType(Me.NewRow,AccListTempRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccListTempRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccListTempRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccListTempRowChangedEvent) Is Nothing) Then
                RaiseEvent AccListTempRowChanged(Me, New AccListTempRowChangeEvent(CType(e.Row,AccListTempRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccListTempRowChangingEvent) Is Nothing) Then
                RaiseEvent AccListTempRowChanging(Me, New AccListTempRowChangeEvent(CType(e.Row,AccListTempRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccListTempRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccListTempRowDeleted(Me, New AccListTempRowChangeEvent(CType(e.Row,AccListTempRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccListTempRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccListTempRowDeleting(Me, New AccListTempRowChangeEvent(CType(e.Row,AccListTempRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccListTempRow(ByVal row As AccListTempRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccListTempRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccListTemp As AccListTempDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccListTemp = CType(Me.Table,AccListTempDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccListTemp.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccListTemp.IDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccListTemp.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccListTemp.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccListTemp.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccListTemp.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccListTemp.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccListTemp.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccListTemp.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccListTemp.DetailID2Column) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccListTempRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccListTempRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccListTempRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccListTempRow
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
    Partial Public Class AccPersonInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccPersonInfoRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnAccID As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnTel1 As Global.System.Data.DataColumn

        Private columnTel2 As Global.System.Data.DataColumn

        Private columnMobile As Global.System.Data.DataColumn

        Private columnFax As Global.System.Data.DataColumn

        Private columnEmail As Global.System.Data.DataColumn

        Private columnMaxCredit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnFinancialCode As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnWeb As Global.System.Data.DataColumn

        Private columnMelliID As Global.System.Data.DataColumn

        Private columnName As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnCountry As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnInIran As Global.System.Data.DataColumn

        Private columnRealOrCompany As Global.System.Data.DataColumn

        Private columnCompanyType As Global.System.Data.DataColumn

        Private columnGroupType As Global.System.Data.DataColumn

        Private columnOtherGroupType As Global.System.Data.DataColumn

        Private columnVizitorTotalID As Global.System.Data.DataColumn

        Private columnVizitorControlID As Global.System.Data.DataColumn

        Private columnVizitorDetailID1 As Global.System.Data.DataColumn

        Private columnVizitorDetailID2 As Global.System.Data.DataColumn

        Private columnCodePosti As Global.System.Data.DataColumn

        Private columnCodeSabt As Global.System.Data.DataColumn

        Private columnVizitorPercent As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnDiscontPercent As Global.System.Data.DataColumn

        Private columnBranch As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccPersonInfo"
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

        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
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

        Public ReadOnly Property MaxCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxCredit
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

        Public ReadOnly Property DiscontPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontPercent
            End Get
        End Property

        Public ReadOnly Property BranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranch
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccPersonInfoRow
            Get
                Return CType(Me.Rows(index),AccPersonInfoRow)
            End Get
        End Property

        Public Event AccPersonInfoRowChanging As AccPersonInfoRowChangeEventHandler

        Public Event AccPersonInfoRowChanged As AccPersonInfoRowChangeEventHandler

        Public Event AccPersonInfoRowDeleting As AccPersonInfoRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccPersonInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccPersonInfo As AccPersonInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccPersonInfo = CType(Me.Table,AccPersonInfoDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.IDColumn) = value
            End Set
        End Property

        Public Property Type() As Byte
            Get
                Return CType(Me(Me.tableAccPersonInfo.TypeColumn),Byte)
            End Get
            Set
                Me(Me.tableAccPersonInfo.TypeColumn) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.AccIDColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.AddressColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.AddressColumn) = value
            End Set
        End Property

        Public Property Tel1() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.Tel1Column),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.Tel1Column) = value
            End Set
        End Property

        Public Property Tel2() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.Tel2Column),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.Tel2Column) = value
            End Set
        End Property

        Public Property Mobile() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.MobileColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.MobileColumn) = value
            End Set
        End Property

        Public Property Fax() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.FaxColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.FaxColumn) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.EmailColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.EmailColumn) = value
            End Set
        End Property

        Public Property MaxCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccPersonInfo.MaxCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccPersonInfo.MaxCreditColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.DescriptionColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccPersonInfo.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccPersonInfo.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.UpdaterColumn) = value
            End Set
        End Property

        Public Property Web() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.WebColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.WebColumn) = value
            End Set
        End Property

        Public Property MelliID() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.MelliIDColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.MelliIDColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.NameColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.NameColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CodeColumn) = value
            End Set
        End Property

        Public Property Country() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.CountryColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CountryColumn) = value
            End Set
        End Property

        Public Property City() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.CityColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CityColumn) = value
            End Set
        End Property

        Public Property InIran() As Boolean
            Get
                Return CType(Me(Me.tableAccPersonInfo.InIranColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccPersonInfo.InIranColumn) = value
            End Set
        End Property

        Public Property RealOrCompany() As Boolean
            Get
                Return CType(Me(Me.tableAccPersonInfo.RealOrCompanyColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccPersonInfo.RealOrCompanyColumn) = value
            End Set
        End Property

        Public Property CompanyType() As Integer
            Get
                Return CType(Me(Me.tableAccPersonInfo.CompanyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CompanyTypeColumn) = value
            End Set
        End Property

        Public Property GroupType() As Integer
            Get
                Return CType(Me(Me.tableAccPersonInfo.GroupTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccPersonInfo.GroupTypeColumn) = value
            End Set
        End Property

        Public Property OtherGroupType() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.OtherGroupTypeColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.OtherGroupTypeColumn) = value
            End Set
        End Property

        Public Property VizitorTotalID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.VizitorTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.VizitorTotalIDColumn) = value
            End Set
        End Property

        Public Property VizitorControlID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.VizitorControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.VizitorControlIDColumn) = value
            End Set
        End Property

        Public Property VizitorDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.VizitorDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.VizitorDetailID1Column) = value
            End Set
        End Property

        Public Property VizitorDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.VizitorDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.VizitorDetailID2Column) = value
            End Set
        End Property

        Public Property CodePosti() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.CodePostiColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CodePostiColumn) = value
            End Set
        End Property

        Public Property CodeSabt() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.CodeSabtColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.CodeSabtColumn) = value
            End Set
        End Property

        Public Property VizitorPercent() As Double
            Get
                Return CType(Me(Me.tableAccPersonInfo.VizitorPercentColumn),Double)
            End Get
            Set
                Me(Me.tableAccPersonInfo.VizitorPercentColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccPersonInfo.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccPersonInfo.DetailID2Column) = value
            End Set
        End Property

        Public Property DiscontPercent() As Double
            Get
                Return CType(Me(Me.tableAccPersonInfo.DiscontPercentColumn),Double)
            End Get
            Set
                Me(Me.tableAccPersonInfo.DiscontPercentColumn) = value
            End Set
        End Property

        Public Property Branch() As String
            Get
                Return CType(Me(Me.tableAccPersonInfo.BranchColumn),String)
            End Get
            Set
                Me(Me.tableAccPersonInfo.BranchColumn) = value
            End Set
        End Property

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.AddressColumn)
        End Function

        Public Function IsTel1Null() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.Tel1Column)
        End Function

        Public Function IsTel2Null() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.Tel2Column)
        End Function

        Public Function IsMobileNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.MobileColumn)
        End Function

        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.FaxColumn)
        End Function

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.EmailColumn)
        End Function

        Public Function IsMaxCreditNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.MaxCreditColumn)
        End Function

        Public Sub SetMaxCreditNull()
            Me(Me.tableAccPersonInfo.MaxCreditColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccPersonInfo.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.FinancialCodeColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.UpdaterColumn)
        End Function

        Public Function IsWebNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.WebColumn)
        End Function

        Public Function IsMelliIDNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.MelliIDColumn)
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.NameColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.CodeColumn)
        End Function

        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.CountryColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.CityColumn)
        End Function

        Public Function IsOtherGroupTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.OtherGroupTypeColumn)
        End Function

        Public Function IsVizitorTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.VizitorTotalIDColumn)
        End Function

        Public Sub SetVizitorTotalIDNull()
            Me(Me.tableAccPersonInfo.VizitorTotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorControlIDNull()
            Me(Me.tableAccPersonInfo.VizitorControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID1Null()
            Me(Me.tableAccPersonInfo.VizitorDetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetVizitorDetailID2Null()
            Me(Me.tableAccPersonInfo.VizitorDetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCodePostiNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.CodePostiColumn)
        End Function

        Public Function IsCodeSabtNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.CodeSabtColumn)
        End Function

        Public Function IsVizitorPercentNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.VizitorPercentColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccPersonInfo.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccPersonInfo.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccPersonInfo.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccPersonInfo.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDiscontPercentNull() As Boolean
            Return Me.IsNull(Me.tableAccPersonInfo.DiscontPercentColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccPersonInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccPersonInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccPersonInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccPersonInfoRow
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
    
    Partial Public Class AccWarehouseInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseInfoRow)
        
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

        Public ReadOnly Property PriceSellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceSell
            End Get
        End Property

        Public ReadOnly Property IranCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIranCode
            End Get
        End Property

        Public ReadOnly Property BarCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarCode
            End Get
        End Property

        Public ReadOnly Property StandardCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCode
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property WareAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareAddress
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RotubatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRotubatPayeh
            End Get
        End Property

        Public ReadOnly Property RotubatFasliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRotubatFasli
            End Get
        End Property

        Public ReadOnly Property StandardFormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardFormula
            End Get
        End Property

        Public ReadOnly Property UseLocallRotubatSettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseLocallRotubatSetting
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

        Public ReadOnly Property BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBase
            End Get
        End Property

        Public ReadOnly Property PakagingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPakaging
            End Get
        End Property

        Public ReadOnly Property ProdTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProdType
            End Get
        End Property

        Public ReadOnly Property PhisicsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhisics
            End Get
        End Property

        Public ReadOnly Property UnitSecondaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitSecondary
            End Get
        End Property

        Public ReadOnly Property TotalID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID1
            End Get
        End Property

        Public ReadOnly Property ControlID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID1
            End Get
        End Property

        Public ReadOnly Property DetailID11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID11
            End Get
        End Property

        Public ReadOnly Property DetailID21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID21
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouseInfoRow
            Get
                Return CType(Me.Rows(index),AccWarehouseInfoRow)
            End Get
        End Property

        Public Overloads Sub AddAccWarehouseInfoRow(ByVal row As AccWarehouseInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccWarehouseInfoRow(ByVal Type As Integer, ByVal AccID As Long, ByVal Price As Decimal, ByVal Unit As Long, ByVal Description As String, ByVal MinimumIn As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal OrderPoint As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal PriceSell As Decimal, ByVal IranCode As String, ByVal BarCode As String, ByVal StandardCode As String, ByVal Avarez As Double, ByVal WareAddress As String, ByVal Oft As Double, ByVal RotubatPayeh As Integer, ByVal RotubatFasli As Integer, ByVal StandardFormula As Boolean, ByVal UseLocallRotubatSetting As Boolean, ByVal Name As String, ByVal Code As String, ByVal Base As Long, ByVal Pakaging As Integer, ByVal ProdType As Long, ByVal Phisics As Long, ByVal UnitSecondary As Long, ByVal TotalID1 As Long, ByVal ControlID1 As Long, ByVal DetailID11 As Long, ByVal DetailID21 As Long) As AccWarehouseInfoRow
            Dim rowAccWarehouseInfoRow As AccWarehouseInfoRow = CType(Me.NewRow,AccWarehouseInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Type, AccID, Price, Unit, Description, MinimumIn, UpdateDate, Updater, OrderPoint, TotalID, ControlID, DetailID1, DetailID2, PriceSell, IranCode, BarCode, StandardCode, Avarez, WareAddress, Oft, RotubatPayeh, RotubatFasli, StandardFormula, UseLocallRotubatSetting, Name, Code, Base, Pakaging, ProdType, Phisics, UnitSecondary, TotalID1, ControlID1, DetailID11, DetailID21}
            rowAccWarehouseInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouseInfoRow)
            Return rowAccWarehouseInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouseInfoDataTable = CType(MyBase.Clone,AccWarehouseInfoDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouseInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnMinimumIn = MyBase.Columns("MinimumIn")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnOrderPoint = MyBase.Columns("OrderPoint")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnPriceSell = MyBase.Columns("PriceSell")
            Me.columnIranCode = MyBase.Columns("IranCode")
            Me.columnBarCode = MyBase.Columns("BarCode")
            Me.columnStandardCode = MyBase.Columns("StandardCode")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnWareAddress = MyBase.Columns("WareAddress")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnRotubatPayeh = MyBase.Columns("RotubatPayeh")
            Me.columnRotubatFasli = MyBase.Columns("RotubatFasli")
            Me.columnStandardFormula = MyBase.Columns("StandardFormula")
            Me.columnUseLocallRotubatSetting = MyBase.Columns("UseLocallRotubatSetting")
            Me.columnName = MyBase.Columns("Name")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnBase = MyBase.Columns("Base")
            Me.columnPakaging = MyBase.Columns("Pakaging")
            Me.columnProdType = MyBase.Columns("ProdType")
            Me.columnPhisics = MyBase.Columns("Phisics")
            Me.columnUnitSecondary = MyBase.Columns("UnitSecondary")
            Me.columnTotalID1 = MyBase.Columns("TotalID1")
            Me.columnControlID1 = MyBase.Columns("ControlID1")
            Me.columnDetailID11 = MyBase.Columns("DetailID11")
            Me.columnDetailID21 = MyBase.Columns("DetailID21")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnMinimumIn = New Global.System.Data.DataColumn("MinimumIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinimumIn)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnOrderPoint = New Global.System.Data.DataColumn("OrderPoint", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPoint)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnPriceSell = New Global.System.Data.DataColumn("PriceSell", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceSell)
            Me.columnIranCode = New Global.System.Data.DataColumn("IranCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIranCode)
            Me.columnBarCode = New Global.System.Data.DataColumn("BarCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarCode)
            Me.columnStandardCode = New Global.System.Data.DataColumn("StandardCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCode)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnWareAddress = New Global.System.Data.DataColumn("WareAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareAddress)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnRotubatPayeh = New Global.System.Data.DataColumn("RotubatPayeh", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotubatPayeh)
            Me.columnRotubatFasli = New Global.System.Data.DataColumn("RotubatFasli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRotubatFasli)
            Me.columnStandardFormula = New Global.System.Data.DataColumn("StandardFormula", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardFormula)
            Me.columnUseLocallRotubatSetting = New Global.System.Data.DataColumn("UseLocallRotubatSetting", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseLocallRotubatSetting)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnBase = New Global.System.Data.DataColumn("Base", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBase)
            Me.columnPakaging = New Global.System.Data.DataColumn("Pakaging", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPakaging)
            Me.columnProdType = New Global.System.Data.DataColumn("ProdType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProdType)
            Me.columnPhisics = New Global.System.Data.DataColumn("Phisics", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhisics)
            Me.columnUnitSecondary = New Global.System.Data.DataColumn("UnitSecondary", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitSecondary)
            Me.columnTotalID1 = New Global.System.Data.DataColumn("TotalID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID1)
            Me.columnControlID1 = New Global.System.Data.DataColumn("ControlID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID1)
            Me.columnDetailID11 = New Global.System.Data.DataColumn("DetailID11", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID11)
            Me.columnDetailID21 = New Global.System.Data.DataColumn("DetailID21", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID21)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccWarehouseInfoRow() As AccWarehouseInfoRow
            Return CType(Me.NewRow,AccWarehouseInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouseInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouseInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouseInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseInfoRowChanged(Me, New AccWarehouseInfoRowChangeEvent(CType(e.Row,AccWarehouseInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouseInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseInfoRowChanging(Me, New AccWarehouseInfoRowChangeEvent(CType(e.Row,AccWarehouseInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouseInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseInfoRowDeleted(Me, New AccWarehouseInfoRowChangeEvent(CType(e.Row,AccWarehouseInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouseInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseInfoRowDeleting(Me, New AccWarehouseInfoRowChangeEvent(CType(e.Row,AccWarehouseInfoRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccWarehouseInfoRow(ByVal row As AccWarehouseInfoRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAccounts = New dsAccounts()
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
            attribute2.FixedValue = "AccWarehouseInfoDataTable"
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
    Partial Public Class AccWarehouseInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouseInfo As AccWarehouseInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouseInfo = CType(Me.Table,AccWarehouseInfoDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.IDColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.TypeColumn) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.AccIDColumn) = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.PriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.PriceColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.UnitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.DescriptionColumn) = value
            End Set
        End Property

        Public Property MinimumIn() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.MinimumInColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.MinimumInColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.UpdaterColumn) = value
            End Set
        End Property

        Public Property OrderPoint() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.OrderPointColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.OrderPointColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.DetailID2Column) = value
            End Set
        End Property

        Public Property PriceSell() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.PriceSellColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.PriceSellColumn) = value
            End Set
        End Property

        Public Property IranCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.IranCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.IranCodeColumn) = value
            End Set
        End Property

        Public Property BarCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.BarCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.BarCodeColumn) = value
            End Set
        End Property

        Public Property StandardCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.StandardCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.StandardCodeColumn) = value
            End Set
        End Property

        Public Property Avarez() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.AvarezColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.AvarezColumn) = value
            End Set
        End Property

        Public Property WareAddress() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.WareAddressColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.WareAddressColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.OftColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.OftColumn) = value
            End Set
        End Property

        Public Property RotubatPayeh() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.RotubatPayehColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.RotubatPayehColumn) = value
            End Set
        End Property

        Public Property RotubatFasli() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.RotubatFasliColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.RotubatFasliColumn) = value
            End Set
        End Property

        Public Property StandardFormula() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.StandardFormulaColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.StandardFormulaColumn) = value
            End Set
        End Property

        Public Property UseLocallRotubatSetting() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.UseLocallRotubatSettingColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.UseLocallRotubatSettingColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.NameColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.NameColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.CodeColumn) = value
            End Set
        End Property

        Public Property Base() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.BaseColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.BaseColumn) = value
            End Set
        End Property

        Public Property Pakaging() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.PakagingColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.PakagingColumn) = value
            End Set
        End Property

        Public Property ProdType() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.ProdTypeColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.ProdTypeColumn) = value
            End Set
        End Property

        Public Property Phisics() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.PhisicsColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.PhisicsColumn) = value
            End Set
        End Property

        Public Property UnitSecondary() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.UnitSecondaryColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.UnitSecondaryColumn) = value
            End Set
        End Property

        Public Property TotalID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.TotalID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.TotalID1Column) = value
            End Set
        End Property

        Public Property ControlID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.ControlID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.ControlID1Column) = value
            End Set
        End Property

        Public Property DetailID11() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.DetailID11Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.DetailID11Column) = value
            End Set
        End Property

        Public Property DetailID21() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseInfo.DetailID21Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseInfo.DetailID21Column) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.TypeColumn)
        End Function

        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.PriceColumn)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.UnitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccWarehouseInfo.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMinimumInNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.MinimumInColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.UpdaterColumn)
        End Function

        Public Function IsOrderPointNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.OrderPointColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccWarehouseInfo.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccWarehouseInfo.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccWarehouseInfo.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccWarehouseInfo.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPriceSellNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.PriceSellColumn)
        End Function

        Public Function IsIranCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.IranCodeColumn)
        End Function

        Public Function IsBarCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.BarCodeColumn)
        End Function

        Public Function IsStandardCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.StandardCodeColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.AvarezColumn)
        End Function

        Public Function IsWareAddressNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.WareAddressColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.OftColumn)
        End Function

        Public Function IsRotubatPayehNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.RotubatPayehColumn)
        End Function

        Public Function IsRotubatFasliNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.RotubatFasliColumn)
        End Function

        Public Function IsStandardFormulaNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.StandardFormulaColumn)
        End Function

        Public Sub SetStandardFormulaNull()
            Me(Me.tableAccWarehouseInfo.StandardFormulaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUseLocallRotubatSettingNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.UseLocallRotubatSettingColumn)
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.NameColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.CodeColumn)
        End Function

        Public Function IsBaseNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.BaseColumn)
        End Function

        Public Function IsPakagingNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.PakagingColumn)
        End Function

        Public Function IsProdTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.ProdTypeColumn)
        End Function

        Public Function IsPhisicsNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.PhisicsColumn)
        End Function

        Public Function IsUnitSecondaryNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseInfo.UnitSecondaryColumn)
        End Function

        Public Sub SetTotalID1Null()
            Me(Me.tableAccWarehouseInfo.TotalID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetControlID1Null()
            Me(Me.tableAccWarehouseInfo.ControlID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDetailID11Null()
            Me(Me.tableAccWarehouseInfo.DetailID11Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDetailID21Null()
            Me(Me.tableAccWarehouseInfo.DetailID21Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouseInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouseInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouseInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouseInfoRow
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
