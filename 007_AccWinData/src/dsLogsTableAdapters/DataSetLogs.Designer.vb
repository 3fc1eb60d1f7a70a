Option Compare Text
Option Strict Off
Option Explicit On

Namespace dsLogsTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class FactorDetailTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FactorDetail"
            tableMapping.ColumnMappings.Add("__$start_lsn", "__$start_lsn")
            tableMapping.ColumnMappings.Add("__$seqval", "__$seqval")
            tableMapping.ColumnMappings.Add("__$operation", "__$operation")
            tableMapping.ColumnMappings.Add("__$update_mask", "__$update_mask")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("FactorID", "FactorID")
            tableMapping.ColumnMappings.Add("OrderTotalID", "OrderTotalID")
            tableMapping.ColumnMappings.Add("OrderControlID", "OrderControlID")
            tableMapping.ColumnMappings.Add("OrderDetailID1", "OrderDetailID1")
            tableMapping.ColumnMappings.Add("OrderDetailID2", "OrderDetailID2")
            tableMapping.ColumnMappings.Add("Request", "Request")
            tableMapping.ColumnMappings.Add("RequestUnit", "RequestUnit")
            tableMapping.ColumnMappings.Add("NetPrice", "NetPrice")
            tableMapping.ColumnMappings.Add("TotalPrice", "TotalPrice")
            tableMapping.ColumnMappings.Add("DocItemID", "DocItemID")
            tableMapping.ColumnMappings.Add("DocItemRelationID", "DocItemRelationID")
            tableMapping.ColumnMappings.Add("DocHeaderID", "DocHeaderID")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("OtherTotalID", "OtherTotalID")
            tableMapping.ColumnMappings.Add("OtherControlID", "OtherControlID")
            tableMapping.ColumnMappings.Add("OtherDetailID1", "OtherDetailID1")
            tableMapping.ColumnMappings.Add("OtherDetailID2", "OtherDetailID2")
            tableMapping.ColumnMappings.Add("Value2", "Value2")
            tableMapping.ColumnMappings.Add("Unit2", "Unit2")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("Discont", "Discont")
            tableMapping.ColumnMappings.Add("Maliat", "Maliat")
            tableMapping.ColumnMappings.Add("Avarez", "Avarez")
            tableMapping.ColumnMappings.Add("Heigh", "Heigh")
            tableMapping.ColumnMappings.Add("Lenght", "Lenght")
            tableMapping.ColumnMappings.Add("Width", "Width")
            tableMapping.ColumnMappings.Add("ZowjInUnit", "ZowjInUnit")
            tableMapping.ColumnMappings.Add("Pakaging", "Pakaging")
            tableMapping.ColumnMappings.Add("Oft", "Oft")
            tableMapping.ColumnMappings.Add("WarehouseNo", "WarehouseNo")
            tableMapping.ColumnMappings.Add("SumInFactor", "SumInFactor")
            tableMapping.ColumnMappings.Add("OrderID", "OrderID")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.brilaren_2015ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT __$start_lsn, __$seqval, __$operation, __$update_mask, ID, FactorID, Order"& _ 
                "TotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Request, RequestUnit, "& _ 
                "NetPrice, TotalPrice, DocItemID, DocItemRelationID, DocHeaderID, Status, OtherTo"& _ 
                "talID, OtherControlID, OtherDetailID1, OtherDetailID2, Value2, Unit2, UpdateDate"& _ 
                ", Updater, Discont, Maliat, Avarez, Heigh, Lenght, Width, ZowjInUnit, Pakaging, "& _ 
                "Oft, WarehouseNo, SumInFactor, OrderID FROM cdc.fn_cdc_get_all_changes_AccFactor"& _ 
                "Detail(sys.fn_cdc_get_min_lsn('AccFactorDetail'), sys.fn_cdc_get_max_lsn(), N'al"& _ 
                "l') AS fn_cdc_get_all_changes_AccFactorDetail_1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.FactorDetailDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.FactorDetailDataTable, ByVal Filter As String, ByVal Distinct As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim cmdText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText & (" WHERE " & Filter) & " Order By __$operation")
                If (Distinct) Then
                    Me.Adapter.SelectCommand.CommandText = Me.Adapter.SelectCommand.CommandText.Replace("SELECT __$start_lsn, __$seqval,", "SELECT distinct")
                End If
                Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me.Adapter.SelectCommand.CommandText = cmdText
            End Try
        End Function

        Public Overloads Overridable Function IsEnabled() As Boolean
            Dim ReturnValue As Boolean
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim cmdText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = "SELECT top 1 ID FROM cdc.fn_cdc_get_all_changes_AccFactorDetail(sys.fn_cdc_get_m"& _ 
                    "in_lsn('AccFactorDetail'), sys.fn_cdc_get_max_lsn(), N'all')"
                If (Me.Adapter.SelectCommand.Connection.State = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.SelectCommand.Connection.Open
                End If
                Dim firstID As Integer = CType(Me.Adapter.SelectCommand.ExecuteScalar,Integer)
                ReturnValue = True
            Catch ex As Exception
                ReturnValue = false
            Finally
                Me.Adapter.SelectCommand.CommandText = cmdText
                If (Me.Adapter.SelectCommand.Connection.State = System.Data.ConnectionState.Open) Then
                    Me.Adapter.SelectCommand.Connection.Close
                End If
            End Try
            Return ReturnValue
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class DocTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Doc"
            tableMapping.ColumnMappings.Add("__$start_lsn", "__$start_lsn")
            tableMapping.ColumnMappings.Add("__$seqval", "__$seqval")
            tableMapping.ColumnMappings.Add("__$operation", "__$operation")
            tableMapping.ColumnMappings.Add("__$update_mask", "__$update_mask")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Number", "Number")
            tableMapping.ColumnMappings.Add("UserNumber", "UserNumber")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("IsPermanent", "IsPermanent")
            tableMapping.ColumnMappings.Add("DocDate", "DocDate")
            tableMapping.ColumnMappings.Add("DocValue", "DocValue")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            tableMapping.ColumnMappings.Add("DocDatePer", "DocDatePer")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.brilaren_2015ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT __$start_lsn, __$seqval, __$operation, __$update_mask, ID, Number, UserNum"& _ 
                "ber, DocDate, DocValue, Description, Flags, IsPermanent, UpdateDate, Updater, Do"& _ 
                "cDatePer FROM cdc.fn_cdc_get_all_changes_AccDocHeader(sys.fn_cdc_get_min_lsn('Ac"& _ 
                "cDocHeader'), sys.fn_cdc_get_max_lsn(), N'all') AS fn_cdc_get_all_changes_AccDoc"& _ 
                "Header"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.DocDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.DocDataTable, ByVal Filter As String, ByVal Distinct As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim cmdText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText & (" WHERE " & Filter) & " Order By __$operation")
                If (Distinct) Then
                    Me.Adapter.SelectCommand.CommandText = Me.Adapter.SelectCommand.CommandText.Replace("SELECT __$start_lsn, __$seqval,", "SELECT distinct")
                End If
                Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me.Adapter.SelectCommand.CommandText = cmdText
            End Try
        End Function
        
        Public Overloads Overridable Function IsEnabled() As Boolean
            Dim ReturnValue As Boolean
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If Me.Adapter.SelectCommand.Connection.ConnectionString = "" Then
                InitConnection()
                InitCommandCollection()
                Me.Adapter.SelectCommand = Me.CommandCollection(0)
            End If
            Dim cmdText As String = Me.Adapter.SelectCommand.CommandText
            Try
                Me.Adapter.SelectCommand.CommandText = "SELECT top 1 ID FROM cdc.fn_cdc_get_all_changes_AccDocHeader(sys.fn_cdc_get_min_l"& _
                    "sn('AccDocHeader'), sys.fn_cdc_get_max_lsn(), N'all')"
                If (Me.Adapter.SelectCommand.Connection.State = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.SelectCommand.Connection.Open
                End If
                Dim firstID As Integer = CType(Me.Adapter.SelectCommand.ExecuteScalar, Integer)
                ReturnValue = True
            Catch ex As Exception
                ReturnValue = false
            Finally
                Me.Adapter.SelectCommand.CommandText = cmdText
                If (Me.Adapter.SelectCommand.Connection.State = System.Data.ConnectionState.Open) Then
                    Me.Adapter.SelectCommand.Connection.Close
                End If
            End Try
            Return ReturnValue
        End Function

    End Class
    
End Namespace
