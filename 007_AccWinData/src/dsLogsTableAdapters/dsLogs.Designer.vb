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
    Public Class SellFactorTrucksTableAdapter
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
            tableMapping.DataSetTable = "SellFactorTrucks"
            tableMapping.ColumnMappings.Add("__$start_lsn", "__$start_lsn")
            tableMapping.ColumnMappings.Add("__$operation", "__$operation")
            tableMapping.ColumnMappings.Add("__$update_mask", "__$update_mask")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("DocItemID", "DocItemID")
            tableMapping.ColumnMappings.Add("DocItemRelationID", "DocItemRelationID")
            tableMapping.ColumnMappings.Add("DocHeaderID", "DocHeaderID")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("SellFactorID", "SellFactorID")
            tableMapping.ColumnMappings.Add("Date", "Date")
            tableMapping.ColumnMappings.Add("TruckNo", "TruckNo")
            tableMapping.ColumnMappings.Add("Weigh", "Weigh")
            tableMapping.ColumnMappings.Add("Unit", "Unit")
            tableMapping.ColumnMappings.Add("FDate", "FDate")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            tableMapping.ColumnMappings.Add("BarName", "BarName")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("ReportDate", "ReportDate")
            tableMapping.ColumnMappings.Add("Pack", "Pack")
            tableMapping.ColumnMappings.Add("TruckTel", "TruckTel")
            tableMapping.ColumnMappings.Add("HamlTotalID", "HamlTotalID")
            tableMapping.ColumnMappings.Add("HamlControlID", "HamlControlID")
            tableMapping.ColumnMappings.Add("HamlDetailID1", "HamlDetailID1")
            tableMapping.ColumnMappings.Add("HamlDetailID2", "HamlDetailID2")
            tableMapping.ColumnMappings.Add("HamlPrice", "HamlPrice")
            tableMapping.ColumnMappings.Add("ChaperTotalID", "ChaperTotalID")
            tableMapping.ColumnMappings.Add("ChaperControlID", "ChaperControlID")
            tableMapping.ColumnMappings.Add("ChaperDetailID1", "ChaperDetailID1")
            tableMapping.ColumnMappings.Add("ChaperDetailID2", "ChaperDetailID2")
            tableMapping.ColumnMappings.Add("ChaperPrice", "ChaperPrice")
            tableMapping.ColumnMappings.Add("ShipID", "ShipID")
            tableMapping.ColumnMappings.Add("InsertDate", "InsertDate")
            tableMapping.ColumnMappings.Add("Inserter", "Inserter")
            tableMapping.ColumnMappings.Add("CancelDate", "CancelDate")
            tableMapping.ColumnMappings.Add("Canceler", "Canceler")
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
            Me._commandCollection(0).CommandText = "SELECT __$start_lsn, __$operation, __$update_mask, ID, SellFactorID, Date, TruckN"& _ 
                "o, Weigh, Unit, FDate, DocItemID, DocItemRelationID, DocHeaderID, Status, Flags,"& _ 
                " BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, H"& _ 
                "amlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDe"& _ 
                "tailID1, ChaperDetailID2, ChaperPrice, ShipID, UpdateDate, Updater, InsertDate, "& _ 
                "Inserter, CancelDate, Canceler FROM cdc.fn_cdc_get_all_changes_AccSellFactorTruc"& _ 
                "ks(sys.fn_cdc_get_min_lsn('AccSellFactorTrucks'), sys.fn_cdc_get_max_lsn(), N'al"& _ 
                "l') AS fn_cdc_get_all_changes_AccSellFactorTrucks_1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.SellFactorTrucksDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.SellFactorTrucksDataTable, ByVal Filter As String, ByVal Distinct As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim curCommandText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText + (" WHERE " _
                            + (Filter + " Order By __$operation")))
                If Distinct Then Me.Adapter.SelectCommand.CommandText = Me.Adapter.SelectCommand.CommandText.Replace("SELECT __$start_lsn,", "SELECT distinct")
                Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me.Adapter.SelectCommand.CommandText = curCommandText
            End Try
        End Function
        
        Public Overloads Overridable Function IsEnabled() As Boolean
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim curCommandText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = "SELECT top 1 ID FROM cdc.fn_cdc_get_all_changes_AccSellFactorTrucks(sys.fn_cdc_get"& _ 
                    "_min_lsn('AccSellFactorTrucks'), sys.fn_cdc_get_max_lsn(), N'all')"
                If (Me.Adapter.SelectCommand.Connection.State = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.SelectCommand.Connection.Open
                End If
                Dim returnValue As Integer = CInt(Me.Adapter.SelectCommand.ExecuteScalar)
                Return True
            Catch e As Global.System.Exception
                Return false
            Finally
                Me.Adapter.SelectCommand.CommandText = curCommandText
                If (Me.Adapter.SelectCommand.Connection.State = Global.System.Data.ConnectionState.Open) Then
                    Me.Adapter.SelectCommand.Connection.Close
                End If
            End Try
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
    Public Class FactorTableAdapter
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
            tableMapping.DataSetTable = "Factor"
            tableMapping.ColumnMappings.Add("__$start_lsn", "__$start_lsn")
            tableMapping.ColumnMappings.Add("__$seqval", "__$seqval")
            tableMapping.ColumnMappings.Add("__$operation", "__$operation")
            tableMapping.ColumnMappings.Add("__$update_mask", "__$update_mask")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("Number", "Number")
            tableMapping.ColumnMappings.Add("UserNumber", "UserNumber")
            tableMapping.ColumnMappings.Add("Date", "Date")
            tableMapping.ColumnMappings.Add("SeriallID", "SeriallID")
            tableMapping.ColumnMappings.Add("PersonTotalID", "PersonTotalID")
            tableMapping.ColumnMappings.Add("PersonControlID", "PersonControlID")
            tableMapping.ColumnMappings.Add("PersonDetailID1", "PersonDetailID1")
            tableMapping.ColumnMappings.Add("PersonDetailID2", "PersonDetailID2")
            tableMapping.ColumnMappings.Add("PersonAddress", "PersonAddress")
            tableMapping.ColumnMappings.Add("PersonFinancialCode", "PersonFinancialCode")
            tableMapping.ColumnMappings.Add("PersonTel", "PersonTel")
            tableMapping.ColumnMappings.Add("PersonFax", "PersonFax")
            tableMapping.ColumnMappings.Add("PersonEmail", "PersonEmail")
            tableMapping.ColumnMappings.Add("PersonWeb", "PersonWeb")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Discont", "Discont")
            tableMapping.ColumnMappings.Add("DiscontIsPercent", "DiscontIsPercent")
            tableMapping.ColumnMappings.Add("PayType", "PayType")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("DiscontTotalID", "DiscontTotalID")
            tableMapping.ColumnMappings.Add("DiscontControlID", "DiscontControlID")
            tableMapping.ColumnMappings.Add("DiscontDetailID1", "DiscontDetailID1")
            tableMapping.ColumnMappings.Add("DiscontDetailID2", "DiscontDetailID2")
            tableMapping.ColumnMappings.Add("WarehouseID", "WarehouseID")
            tableMapping.ColumnMappings.Add("WareOutID", "WareOutID")
            tableMapping.ColumnMappings.Add("FromWarehouse", "FromWarehouse")
            tableMapping.ColumnMappings.Add("Avarez", "Avarez")
            tableMapping.ColumnMappings.Add("AvarezIsPercent", "AvarezIsPercent")
            tableMapping.ColumnMappings.Add("AvarezTotalID", "AvarezTotalID")
            tableMapping.ColumnMappings.Add("AvarezControlID", "AvarezControlID")
            tableMapping.ColumnMappings.Add("AvarezDetailID1", "AvarezDetailID1")
            tableMapping.ColumnMappings.Add("AvarezDetailID2", "AvarezDetailID2")
            tableMapping.ColumnMappings.Add("Haml", "Haml")
            tableMapping.ColumnMappings.Add("HamlIsPercent", "HamlIsPercent")
            tableMapping.ColumnMappings.Add("HamlTotalID", "HamlTotalID")
            tableMapping.ColumnMappings.Add("HamlControlID", "HamlControlID")
            tableMapping.ColumnMappings.Add("HamlDetailID1", "HamlDetailID1")
            tableMapping.ColumnMappings.Add("HamlDetailID2", "HamlDetailID2")
            tableMapping.ColumnMappings.Add("PayTime", "PayTime")
            tableMapping.ColumnMappings.Add("Paid", "Paid")
            tableMapping.ColumnMappings.Add("IsPermanent", "IsPermanent")
            tableMapping.ColumnMappings.Add("VizitorTotalID", "VizitorTotalID")
            tableMapping.ColumnMappings.Add("VizitorControlID", "VizitorControlID")
            tableMapping.ColumnMappings.Add("VizitorDetailID1", "VizitorDetailID1")
            tableMapping.ColumnMappings.Add("VizitorDetailID2", "VizitorDetailID2")
            tableMapping.ColumnMappings.Add("SellType", "SellType")
            tableMapping.ColumnMappings.Add("PersonCodePosti", "PersonCodePosti")
            tableMapping.ColumnMappings.Add("PersonSabt", "PersonSabt")
            tableMapping.ColumnMappings.Add("PersonShenase", "PersonShenase")
            tableMapping.ColumnMappings.Add("CostCenter", "CostCenter")
            tableMapping.ColumnMappings.Add("Project", "Project")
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
            Me._commandCollection(0).CommandText = "SELECT __$start_lsn, __$seqval, __$operation, __$update_mask, ID, Type, Number, U"& _ 
                "serNumber, Date, SeriallID, PersonTotalID, PersonControlID, PersonDetailID1, Per"& _ 
                "sonDetailID2, PersonAddress, PersonFinancialCode, PersonTel, PersonFax, PersonEm"& _ 
                "ail, PersonWeb, Description, Discont, DiscontIsPercent, PayType, UpdateDate, Upd"& _ 
                "ater, DiscontTotalID, DiscontControlID, DiscontDetailID1, DiscontDetailID2, Ware"& _ 
                "houseID, WareOutID, FromWarehouse, Avarez, AvarezIsPercent, AvarezTotalID, Avare"& _ 
                "zControlID, AvarezDetailID1, AvarezDetailID2, Haml, HamlIsPercent, HamlTotalID, "& _ 
                "HamlControlID, HamlDetailID1, HamlDetailID2, PayTime, Paid, IsPermanent, VizitorT"& _ 
                "otalID, VizitorControlID, VizitorDetailID1, VizitorDetailID2, SellType, PersonCo"& _ 
                "dePosti, PersonSabt, PersonShenase, CostCenter, Project, OrderID FROM cdc.fn_cdc"& _ 
                "_get_all_changes_AccFactor(sys.fn_cdc_get_min_lsn('AccFactor'), sys.fn_cdc_get_m"& _ 
                "ax_lsn(), N'all') AS fn_cdc_get_all_changes_dbo_AccFactor_1"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.FactorDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsLogs.FactorDataTable, ByVal Filter As String, ByVal Distinct As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim curCommandText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText + (" WHERE " _
                            + (Filter + " Order By __$operation")))
                If Distinct Then Me.Adapter.SelectCommand.CommandText = Me.Adapter.SelectCommand.CommandText.Replace("SELECT __$start_lsn, __$seqval,", "SELECT distinct")
                Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me.Adapter.SelectCommand.CommandText = curCommandText
            End Try
        End Function
        
        Public Overloads Overridable Function IsEnabled() As Boolean
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim curCommandText As String = Me.Adapter.SelectCommand.CommandText
            Try 
                Me.Adapter.SelectCommand.CommandText = "SELECT top 1 ID FROM cdc.fn_cdc_get_all_changes_AccFactor(sys.fn_cdc_get_min_lsn('"& _ 
                    "AccFactor'), sys.fn_cdc_get_max_lsn(), N'all')"
                If (Me.Adapter.SelectCommand.Connection.State = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.SelectCommand.Connection.Open
                End If
                Dim returnValue As Integer = CInt(Me.Adapter.SelectCommand.ExecuteScalar)
                Return True
            Catch e As Global.System.Exception
                Return false
            Finally
                Me.Adapter.SelectCommand.CommandText = curCommandText
                If (Me.Adapter.SelectCommand.Connection.State = Global.System.Data.ConnectionState.Open) Then
                    Me.Adapter.SelectCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
