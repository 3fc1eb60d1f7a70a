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
    Public Class SellFactorTableAdapter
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
            tableMapping.DataSetTable = "SellFactor"
            tableMapping.ColumnMappings.Add("__$start_lsn", "__$start_lsn")
            tableMapping.ColumnMappings.Add("__$seqval", "__$seqval")
            tableMapping.ColumnMappings.Add("__$operation", "__$operation")
            tableMapping.ColumnMappings.Add("__$update_mask", "__$update_mask")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Number", "Number")
            tableMapping.ColumnMappings.Add("OrderDate", "OrderDate")
            tableMapping.ColumnMappings.Add("OrderTotalID", "OrderTotalID")
            tableMapping.ColumnMappings.Add("OrderControlID", "OrderControlID")
            tableMapping.ColumnMappings.Add("OrderDetailID1", "OrderDetailID1")
            tableMapping.ColumnMappings.Add("OrderDetailID2", "OrderDetailID2")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("Source", "Source")
            tableMapping.ColumnMappings.Add("BuyerTotalID", "BuyerTotalID")
            tableMapping.ColumnMappings.Add("BuyerControlID", "BuyerControlID")
            tableMapping.ColumnMappings.Add("BuyerDetailID1", "BuyerDetailID1")
            tableMapping.ColumnMappings.Add("BuyerDetailID2", "BuyerDetailID2")
            tableMapping.ColumnMappings.Add("SellerTotalID", "SellerTotalID")
            tableMapping.ColumnMappings.Add("SellerControlID", "SellerControlID")
            tableMapping.ColumnMappings.Add("SellerDetailID1", "SellerDetailID1")
            tableMapping.ColumnMappings.Add("SellerDetailID2", "SellerDetailID2")
            tableMapping.ColumnMappings.Add("Request", "Request")
            tableMapping.ColumnMappings.Add("RequestUnit", "RequestUnit")
            tableMapping.ColumnMappings.Add("RequestText", "RequestText")
            tableMapping.ColumnMappings.Add("SendDate", "SendDate")
            tableMapping.ColumnMappings.Add("ControlA", "ControlA")
            tableMapping.ColumnMappings.Add("ControlB", "ControlB")
            tableMapping.ColumnMappings.Add("ControlC", "ControlC")
            tableMapping.ColumnMappings.Add("ControlD", "ControlD")
            tableMapping.ColumnMappings.Add("SellType", "SellType")
            tableMapping.ColumnMappings.Add("SellTime", "SellTime")
            tableMapping.ColumnMappings.Add("SellPrice", "SellPrice")
            tableMapping.ColumnMappings.Add("BuyType", "BuyType")
            tableMapping.ColumnMappings.Add("BuyTime", "BuyTime")
            tableMapping.ColumnMappings.Add("BuyPrice", "BuyPrice")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("Destination", "Destination")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("DocItemID", "DocItemID")
            tableMapping.ColumnMappings.Add("DocItemRelationID", "DocItemRelationID")
            tableMapping.ColumnMappings.Add("DocItemType", "DocItemType")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("Trailer", "Trailer")
            tableMapping.ColumnMappings.Add("PrintCount", "PrintCount")
            tableMapping.ColumnMappings.Add("CancelDate", "CancelDate")
            tableMapping.ColumnMappings.Add("ProfitType", "ProfitType")
            tableMapping.ColumnMappings.Add("BuyerRef", "BuyerRef")
            tableMapping.ColumnMappings.Add("AddDescriptionToDoc", "AddDescriptionToDoc")
            tableMapping.ColumnMappings.Add("BuyerPaid", "BuyerPaid")
            tableMapping.ColumnMappings.Add("SellerPaid", "SellerPaid")
            tableMapping.ColumnMappings.Add("IsPermanent", "IsPermanent")
            tableMapping.ColumnMappings.Add("MelliCode", "MelliCode")
            tableMapping.ColumnMappings.Add("Tel", "Tel")
            tableMapping.ColumnMappings.Add("BuyPrice2", "BuyPrice2")
            tableMapping.ColumnMappings.Add("SellPrice2", "SellPrice2")
            tableMapping.ColumnMappings.Add("InsertDate", "InsertDate")
            tableMapping.ColumnMappings.Add("Inserter", "Inserter")
            tableMapping.ColumnMappings.Add("Barbari", "Barbari")
            tableMapping.ColumnMappings.Add("Canceler", "Canceler")
            tableMapping.ColumnMappings.Add("PermanentDate", "PermanentDate")
            tableMapping.ColumnMappings.Add("Permanenter", "Permanenter")
            tableMapping.ColumnMappings.Add("Sender", "Sender")
            tableMapping.ColumnMappings.Add("WareOutID", "WareOutID")
            tableMapping.ColumnMappings.Add("WareInID", "WareInID")
            tableMapping.ColumnMappings.Add("PostalCode", "PostalCode")
            tableMapping.ColumnMappings.Add("FinancialCode", "FinancialCode")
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
            Me._commandCollection(0).CommandText = "SELECT __$start_lsn, __$seqval, __$operation, __$update_mask, ID, Number, OrderDa"& _ 
                "te, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, "& _ 
                "BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, Sel"& _ 
                "lerControlID, SellerDetailID1, SellerDetailID2, Request, RequestUnit, RequestTe"& _ 
                "xt, SendDate, ControlA, ControlB, ControlC, ControlD, SellType, SellTime, SellP"& _ 
                "rice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItem"& _ 
                "RelationID, DocItemType, Description, UpdateDate, Updater, Trailer, PrintCount, "& _ 
                "CancelDate, ProfitType, BuyerRef, AddDescriptionToDoc, BuyerPaid, SellerPaid, Is"& _ 
                "Permanent, MelliCode, Tel, BuyPrice2, SellPrice2, InsertDate, Inserter, Barbari,"& _ 
                " Canceler, PermanentDate, Permanenter, Sender, WareOutID, WareInID, PostalCode, "& _ 
                "FinancialCode FROM cdc.fn_cdc_get_all_changes_AccSellFactor(sys.fn_cdc_get_min_l"& _ 
                "sn('AccSellFactor'), sys.fn_cdc_get_max_lsn(), N'all') AS fn_cdc_get_all_changes"& _ 
                "_AccSellFactor_1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.SellFactorDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.SellFactorDataTable, ByVal Filter As String, ByVal Distinct As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim OldCmdText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText & (" WHERE " & (Filter & " Order By __$operation")))
                If Distinct Then
                    Me.Adapter.SelectCommand.CommandText = Me.Adapter.SelectCommand.CommandText.Replace("SELECT __$start_lsn, __$seqval,", "SELECT distinct")
                End If
                Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me.Adapter.SelectCommand.CommandText = OldCmdText
            End Try
        End Function
        
        Private Function ByteSum(ByVal bs() As Byte) As Long
            Dim result As Long
            Dim i As Integer
            For i = 0 To bs.Length - 1
                result = result + bs(i)
            Next
            Return result
        End Function
        
        'Check If CDC enabled on db
        Public Overridable Function IsEnabled() As Boolean
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim OldCmdText As String = Me.Adapter.SelectCommand.CommandText
            
            Try  
                Dim ID As Integer
                Me.Adapter.SelectCommand.CommandText = ("SELECT top 1 ID FROM cdc.fn_cdc_get_all_changes_AccSellFactor(sys.fn_cdc_get_min_lsn('AccSellFactor'), sys.fn_cdc_get_max_lsn(), N'all')")
                If Me.Adapter.SelectCommand.Connection.State = ConnectionState.Closed Then
                    Me.Adapter.SelectCommand.Connection.Open()
                End If
                ID = CInt(Adapter.SelectCommand.ExecuteScalar)
                Return True
            Catch ex As Exception
                Return False
            Finally
                Me.Adapter.SelectCommand.CommandText = OldCmdText
                If Me.Adapter.SelectCommand.Connection.State = ConnectionState.Open Then
                    Me.Adapter.SelectCommand.Connection.Close()
                End If
            End Try
            
        End Function
        
    End Class
    
End Namespace
