Namespace dsChickenTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class viwChickenTableAdapter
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
            tableMapping.DataSetTable = "viwChicken"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Number", "Number")
            tableMapping.ColumnMappings.Add("OrderDate", "OrderDate")
            tableMapping.ColumnMappings.Add("FormPrice", "FormPrice")
            tableMapping.ColumnMappings.Add("BasePrice", "BasePrice")
            tableMapping.ColumnMappings.Add("PrintCount", "PrintCount")
            tableMapping.ColumnMappings.Add("OrderTotalID", "OrderTotalID")
            tableMapping.ColumnMappings.Add("OrderControlID", "OrderControlID")
            tableMapping.ColumnMappings.Add("OrderDetailID1", "OrderDetailID1")
            tableMapping.ColumnMappings.Add("OrderDetailID2", "OrderDetailID2")
            tableMapping.ColumnMappings.Add("SellerTotalID", "SellerTotalID")
            tableMapping.ColumnMappings.Add("SellerControlID", "SellerControlID")
            tableMapping.ColumnMappings.Add("SellerDetailID1", "SellerDetailID1")
            tableMapping.ColumnMappings.Add("SellerDetailID2", "SellerDetailID2")
            tableMapping.ColumnMappings.Add("BuyerTotalID", "BuyerTotalID")
            tableMapping.ColumnMappings.Add("BuyerControlID", "BuyerControlID")
            tableMapping.ColumnMappings.Add("BuyerDetailID1", "BuyerDetailID1")
            tableMapping.ColumnMappings.Add("BuyerDetailID2", "BuyerDetailID2")
            tableMapping.ColumnMappings.Add("Request", "Request")
            tableMapping.ColumnMappings.Add("Box", "Box")
            tableMapping.ColumnMappings.Add("EachBox", "EachBox")
            tableMapping.ColumnMappings.Add("TotalCount", "TotalCount")
            tableMapping.ColumnMappings.Add("Mean", "Mean")
            tableMapping.ColumnMappings.Add("UsedMean", "UsedMean")
            tableMapping.ColumnMappings.Add("BuyType", "BuyType")
            tableMapping.ColumnMappings.Add("BuyPrice", "BuyPrice")
            tableMapping.ColumnMappings.Add("BuyPriceTypeAdd", "BuyPriceTypeAdd")
            tableMapping.ColumnMappings.Add("BuyPriceActual", "BuyPriceActual")
            tableMapping.ColumnMappings.Add("SellType", "SellType")
            tableMapping.ColumnMappings.Add("SellPrice", "SellPrice")
            tableMapping.ColumnMappings.Add("SellPriceTypeAdd", "SellPriceTypeAdd")
            tableMapping.ColumnMappings.Add("SellPriceActual", "SellPriceActual")
            tableMapping.ColumnMappings.Add("TruckNo", "TruckNo")
            tableMapping.ColumnMappings.Add("TruckRunner", "TruckRunner")
            tableMapping.ColumnMappings.Add("TruckBarName", "TruckBarName")
            tableMapping.ColumnMappings.Add("TruckTel", "TruckTel")
            tableMapping.ColumnMappings.Add("TruckPrice", "TruckPrice")
            tableMapping.ColumnMappings.Add("TruckPrice2", "TruckPrice2")
            tableMapping.ColumnMappings.Add("TruckTotalID", "TruckTotalID")
            tableMapping.ColumnMappings.Add("TruckControlID", "TruckControlID")
            tableMapping.ColumnMappings.Add("TruckDetailID1", "TruckDetailID1")
            tableMapping.ColumnMappings.Add("TruckDetailID2", "TruckDetailID2")
            tableMapping.ColumnMappings.Add("Source", "Source")
            tableMapping.ColumnMappings.Add("SendDate", "SendDate")
            tableMapping.ColumnMappings.Add("BuyPayTime", "BuyPayTime")
            tableMapping.ColumnMappings.Add("SellPayTime", "SellPayTime")
            tableMapping.ColumnMappings.Add("Canceled", "Canceled")
            tableMapping.ColumnMappings.Add("CancelDate", "CancelDate")
            tableMapping.ColumnMappings.Add("MelliCode", "MelliCode")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("Destination", "Destination")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("BuyerPaid", "BuyerPaid")
            tableMapping.ColumnMappings.Add("SellerPaid", "SellerPaid")
            tableMapping.ColumnMappings.Add("IsPermanent", "IsPermanent")
            tableMapping.ColumnMappings.Add("DocItemID", "DocItemID")
            tableMapping.ColumnMappings.Add("DocItemRelationID", "DocItemRelationID")
            tableMapping.ColumnMappings.Add("DocHeaderID", "DocHeaderID")
            tableMapping.ColumnMappings.Add("InsertDate", "InsertDate")
            tableMapping.ColumnMappings.Add("Inserter", "Inserter")
            tableMapping.ColumnMappings.Add("UpdateDate", "UpdateDate")
            tableMapping.ColumnMappings.Add("Updater", "Updater")
            tableMapping.ColumnMappings.Add("ReportDate", "ReportDate")
            tableMapping.ColumnMappings.Add("BuyerRef", "BuyerRef")
            tableMapping.ColumnMappings.Add("DocIsValid", "DocIsValid")
            tableMapping.ColumnMappings.Add("MeanMin", "MeanMin")
            tableMapping.ColumnMappings.Add("MeanMax", "MeanMax")
            tableMapping.ColumnMappings.Add("BaseWeight", "BaseWeight")
            tableMapping.ColumnMappings.Add("PriceUp", "PriceUp")
            tableMapping.ColumnMappings.Add("WeightUp", "WeightUp")
            tableMapping.ColumnMappings.Add("BaseBuyMonth", "BaseBuyMonth")
            tableMapping.ColumnMappings.Add("BuyIsFix", "BuyIsFix")
            tableMapping.ColumnMappings.Add("BuyFix", "BuyFix")
            tableMapping.ColumnMappings.Add("BuyPercent", "BuyPercent")
            tableMapping.ColumnMappings.Add("BaseSellMonth", "BaseSellMonth")
            tableMapping.ColumnMappings.Add("SellIsFix", "SellIsFix")
            tableMapping.ColumnMappings.Add("SellFix", "SellFix")
            tableMapping.ColumnMappings.Add("SellPercent", "SellPercent")
            tableMapping.ColumnMappings.Add("Morghdari", "Morghdari")
            tableMapping.ColumnMappings.Add("BuyDays", "BuyDays")
            tableMapping.ColumnMappings.Add("SellDays", "SellDays")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("Selected", "Selected")
            tableMapping.ColumnMappings.Add("SellerName", "SellerName")
            tableMapping.ColumnMappings.Add("OrderName", "OrderName")
            tableMapping.ColumnMappings.Add("BuyerName", "BuyerName")
            tableMapping.ColumnMappings.Add("TedadStr", "TedadStr")
            tableMapping.ColumnMappings.Add("BuyTypeStr", "BuyTypeStr")
            tableMapping.ColumnMappings.Add("SellTypeStr", "SellTypeStr")
            tableMapping.ColumnMappings.Add("DocNumber", "DocNumber")
            tableMapping.ColumnMappings.Add("SendDatePer", "SendDatePer")
            tableMapping.ColumnMappings.Add("BuyPayTimePer", "BuyPayTimePer")
            tableMapping.ColumnMappings.Add("SellPayTimePer", "SellPayTimePer")
            tableMapping.ColumnMappings.Add("CancelDatePer", "CancelDatePer")
            tableMapping.ColumnMappings.Add("InsertDatePer", "InsertDatePer")
            tableMapping.ColumnMappings.Add("InserterName", "InserterName")
            tableMapping.ColumnMappings.Add("UpdateDatePer", "UpdateDatePer")
            tableMapping.ColumnMappings.Add("UpdaterName", "UpdaterName")
            tableMapping.ColumnMappings.Add("ReportDateStr", "ReportDateStr")
            tableMapping.ColumnMappings.Add("OrderDateStr", "OrderDateStr")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.AccWinData.My.MySettings.Default.brilaren_2015ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        CAST(0 AS bit) AS Selected, Chicken.ID, Chicken.Number, Chicken.Orde"& _ 
                "rDate, Chicken.FormPrice, Chicken.BasePrice, Chicken.PrintCount, Chicken.OrderTot"& _ 
                "alID, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.OrderControlID, Chicken.OrderDetailID1, Chicken.OrderD" & _ 
                "etailID2, Chicken.SellerTotalID, Chicken.SellerControlID, Chicken.SellerDetailID1"& _ 
                ", "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.SellerDetailID2, Chicken.BuyerTotalID, Chicken.BuyerContro"& _ 
                "lID, Chicken.BuyerDetailID1, Chicken.BuyerDetailID2, Chicken.Request, Chicken.Box"& _ 
                ", "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.EachBox, Chicken.Mean, Chicken.BuyType, Chicken.BuyPrice,"& _ 
                " Chicken.BuyPriceTypeAdd, Chicken.BuyPriceActual, Chicken.SellType, Chicken.SellP"& _ 
                "rice, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.SellPriceTypeAdd, Chicken.SellPriceActual, Chicken.TruckNo, Chi"& _ 
                "cken.TruckBarName, Chicken.TruckTel, Chicken.TruckPrice, Chicken.TruckTotalID, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.TruckContro"& _ 
                "lID, Chicken.TruckDetailID1, Chicken.TruckDetailID2, Chicken.Source, Chicken.Send"& _ 
                "Date, Chicken.BuyPayTime, Chicken.SellPayTime, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.Cance"& _ 
                "led, Chicken.CancelDate, Chicken.MelliCode, Chicken.City, Chicken.Destination, Ch"& _ 
                "icken.Address, Chicken.Description, Chicken.BuyerPaid, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.SellerPa"& _ 
                "id, Chicken.IsPermanent, Chicken.DocItemID, Chicken.DocItemRelationID, Chicken.Do"& _ 
                "cHeaderID, Chicken.InsertDate, Chicken.Inserter, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.UpdateDat"& _ 
                "e, Chicken.Updater, Chicken.ReportDate, Chicken.BuyerRef, Chicken.DocIsValid, '' "& _ 
                "AS SellerName, '' AS OrderName, '' AS BuyerName, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         '' AS TedadStr, '' AS B"& _ 
                "uyTypeStr, '' AS SellTypeStr, Chicken.TotalCount, Chicken.UsedMean, Chicken.Truck"& _ 
                "Runner, Chicken.TruckPrice2, Chicken.MeanMin, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.MeanMax, Chicke"& _ 
                "n.BaseWeight, Chicken.PriceUp, Chicken.WeightUp, Chicken.BuyIsFix, Chicken.BaseBuy"& _ 
                "Month, Chicken.BuyFix, Chicken.BuyPercent, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Chicken.BaseSellMonth, Chic"& _ 
                "ken.SellIsFix, Chicken.SellFix, Chicken.SellPercent, AccDocHeader.Number AS DocNu"& _ 
                "mber, '' AS SendDatePer, '' AS BuyPayTimePer, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         '' AS SellPayTimePer,"& _ 
                " '' AS CancelDatePer, '' AS InsertDatePer, '' AS InserterName, '' AS UpdateDatePe"& _ 
                "r, '' AS UpdaterName, '' AS ReportDateStr, '' AS OrderDateStr, "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   "& _ 
                "      Chicken.Morghdari, Chicken.BuyDays, Chicken.SellDays, Chicken.Status"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            AccDocHeader WIT"& _ 
                "H (NOLOCK) LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         AccDocItem WITH (NOLOCK) ON AccDo"& _ 
                "cHeader.ID = AccDocItem.HeaderID RIGHT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Chic"& _ 
                "ken WITH (NOLOCK) ON AccDocItem.ID = Chicken.DocItemID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsChicken.viwChickenDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsChicken.viwChickenDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsChicken.viwChickenDataTable = New dsChicken.viwChickenDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Function Fill(ByVal dt As dsChicken.viwChickenDataTable, ByVal Filter As String) As Integer
            If (Me.Adapter.SelectCommand Is Nothing) Then
                Me.Adapter.SelectCommand = Me.CommandCollection(0)
            End If
            Dim cmd As String = Me.Adapter.SelectCommand.CommandText
            Try 
                If (Filter.Trim.Length > 0) Then
                    Me.Adapter.SelectCommand.CommandText = (Me.Adapter.SelectCommand.CommandText + (" Where " + Filter))
                End If
                Me.Adapter.SelectCommand.Transaction = Me.Transaction
                dt.Clear
                Return Me.Fill(dt)
            Finally
                Me.Adapter.SelectCommand.CommandText = cmd
            End Try
        End Function
        
        Public Property pTransaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me.Transaction
            End Get
            Set
                Me.Transaction = value
            End Set
        End Property
        
        Public Property pConnection() As Global.System.Data.SqlClient.SqlConnection
            Get
                Return Me.Connection
            End Get
            Set
                Me.Connection = value
            End Set
        End Property
    End Class
    
End Namespace
