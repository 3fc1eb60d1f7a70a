' Defines a dataset holding one table, Names, with five columns: Send, Name, Value1, Value2 and
' Mobile. The dataset constructor runs InitClass between BeginInit and EndInit. That creates the
' Names table and adds it, so the Names property returns a usable table right after construction.
' NamesDataTable builds its columns in its own InitClass, and NewRowFromBuilder makes its rows
' NamesRow. NamesRow's typed properties read and write through the table's column properties. No
' column has a default value, so a new row holds DBNull everywhere until set. Reading an unset
' value through a typed property throws StrongTypingException.
Option Strict Off
Option Explicit On

'''<summary>
'''Typed dataset of the SMS sender (009's FrmSendSMS): table Names lists the people to send to,
'''with the Send check, the name, two amounts for the message template and the mobile number.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTemp")>  _
Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Assigned only in InitClass, so it is Nothing until the constructor has run.
    ''' </summary>
    Private tableNames As NamesDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Names() As NamesDataTable
        Get
            Return Me.tableNames
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTemp"
        ' The namespace is written into and expected from this dataset's XML.
        Me.Namespace = "http://tempuri.org/dsTemp.xsd"
        ' The table is created and added to Tables here, so Tables("Names") and the Names property
        ' refer to the same object.
        Me.tableNames = New NamesDataTable()
        MyBase.Tables.Add(Me.tableNames)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class NamesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSend As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnValue1 As Global.System.Data.DataColumn
        
        Private columnValue2 As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The TableName is set before InitClass, and it is the key by which the dataset's
            ' Tables collection finds this table.
            Me.TableName = "Names"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' For Each over the table yields its rows as Object. At runtime they are NamesRow
            ' instances because of NewRowFromBuilder.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in Rows, including rows marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' The columns get ordinals 0 to 4 in this order, which is the order ItemArray uses. No
            ' default or AllowDBNull rule is set, so every column accepts and starts with DBNull.
            Me.columnSend = New Global.System.Data.DataColumn("Send", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSend)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnValue1 = New Global.System.Data.DataColumn("Value1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue1)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            ' Mobile is stored as a number, so leading zeros are not kept. For example, 0912 is
            ' stored as 912, and formatting on output has to restore them.
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
        End Sub
        
        ''' <summary>
        ''' Friend access lets NamesRow reach the columns from within the assembly only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property SendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property Value1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override makes NewRow return NamesRow, so casting new rows to NamesRow
            ' succeeds.
            Return New NamesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NamesRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class NamesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is cached once at construction, so each property reaches its column
        ''' without casting again.
        ''' </summary>
        Private tableNames As NamesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table whose NewRow built this row, so this cast holds for rows made
            ' through NamesDataTable.
            Me.tableNames = CType(Me.Table,NamesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Send() As Boolean
            Get
                ' Converting DBNull to Boolean throws InvalidCastException, which is rethrown as
                ' StrongTypingException naming the column. Callers can test the column with IsNull
                ' before reading it.
                Try 
                    Return CType(Me(Me.tableNames.SendColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Send' in table 'Names' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the row indexer raises the table's column change events and
                ' marks the row modified.
                Me(Me.tableNames.SendColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Name() As String
            Get
                Try 
                    ' Visual Basic will not convert DBNull to String, so an unset Name also throws
                    ' here rather than returning an empty string.
                    Return CType(Me(Me.tableNames.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Names' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNames.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Value1() As Decimal
            Get
                Try 
                    ' The same DBNull rule applies to Value1, which has no default.
                    Return CType(Me(Me.tableNames.Value1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value1' in table 'Names' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNames.Value1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Value2() As Decimal
            Get
                Try 
                    ' The same DBNull rule applies to Value2.
                    Return CType(Me(Me.tableNames.Value2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value2' in table 'Names' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNames.Value2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Mobile() As Long
            Get
                Try 
                    ' The getter returns the stored Long unchanged, so any leading zero dropped on
                    ' storage stays lost here.
                    Return CType(Me(Me.tableNames.MobileColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mobile' in table 'Names' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNames.MobileColumn) = value
            End Set
        End Property
    End Class
End Class
