Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccValuesInDocsProject() As AccValuesInDocsProjectDataTable
        Get
            Return Me.tableAccValuesInDocsProject
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property viwPayaInOutList() As viwPayaInOutListDataTable
        Get
            Return Me.tableviwPayaInOutList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccWarehouseDelivery() As AccWarehouseDeliveryDataTable
        Get
            Return Me.tableAccWarehouseDelivery
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccChequeOutDebit() As AccChequeOutDebitDataTable
        Get
            Return Me.tableAccChequeOutDebit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsDoc = CType(MyBase.Clone,dsDoc)
        cln.InitVars
        cln.InitExpressions
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("AccSellFactorTrucksViewDelete")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorTrucksViewDeleteDataTable(ds.Tables("AccSellFactorTrucksViewDelete")))
            End If
            If (Not (ds.Tables("AccPaiedFor")) Is Nothing) Then
                MyBase.Tables.Add(New AccPaiedForDataTable(ds.Tables("AccPaiedFor")))
            End If
            If (Not (ds.Tables("AccChequeReceipt")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeReceiptDataTable(ds.Tables("AccChequeReceipt")))
            End If
            If (Not (ds.Tables("AccChequeReceiptItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeReceiptItemDataTable(ds.Tables("AccChequeReceiptItem")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("AccValuesInDocs")) Is Nothing) Then
                MyBase.Tables.Add(New AccValuesInDocsDataTable(ds.Tables("AccValuesInDocs")))
            End If
            If (Not (ds.Tables("AccValuesInDocsByDate")) Is Nothing) Then
                MyBase.Tables.Add(New AccValuesInDocsByDateDataTable(ds.Tables("AccValuesInDocsByDate")))
            End If
            If (Not (ds.Tables("AccSelAndBuyForm1")) Is Nothing) Then
                MyBase.Tables.Add(New AccSelAndBuyForm1DataTable(ds.Tables("AccSelAndBuyForm1")))
            End If
            If (Not (ds.Tables("AccSellFactorTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorTrucksDataTable(ds.Tables("AccSellFactorTrucks")))
            End If
            If (Not (ds.Tables("AccSellFactorTrucksView")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorTrucksViewDataTable(ds.Tables("AccSellFactorTrucksView")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
            End If
            If (Not (ds.Tables("ChequeList")) Is Nothing) Then
                MyBase.Tables.Add(New ChequeListDataTable(ds.Tables("ChequeList")))
            End If
            If (Not (ds.Tables("AccWarehouse")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseDataTable(ds.Tables("AccWarehouse")))
            End If
            If (Not (ds.Tables("AccDocAttach")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocAttachDataTable(ds.Tables("AccDocAttach")))
            End If
            If (Not (ds.Tables("AccChequeInCredit")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInCreditDataTable(ds.Tables("AccChequeInCredit")))
            End If
            If (Not (ds.Tables("AccChequeInOwner")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInOwnerDataTable(ds.Tables("AccChequeInOwner")))
            End If
            If (Not (ds.Tables("AccChequeAccounts")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeAccountsDataTable(ds.Tables("AccChequeAccounts")))
            End If
            If (Not (ds.Tables("AccChequeOut")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeOutDataTable(ds.Tables("AccChequeOut")))
            End If
            If (Not (ds.Tables("AccChequeIn")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInDataTable(ds.Tables("AccChequeIn")))
            End If
            If (Not (ds.Tables("AccChequeOutItemInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeOutItemInfoDataTable(ds.Tables("AccChequeOutItemInfo")))
            End If
            If (Not (ds.Tables("AccSellFactor")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorDataTable(ds.Tables("AccSellFactor")))
            End If
            If (Not (ds.Tables("AccSellFactorAddress")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorAddressDataTable(ds.Tables("AccSellFactorAddress")))
            End If
            If (Not (ds.Tables("AccWarehouseDetails")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseDetailsDataTable(ds.Tables("AccWarehouseDetails")))
            End If
            If (Not (ds.Tables("ViwAccWarehouseDetails")) Is Nothing) Then
                MyBase.Tables.Add(New ViwAccWarehouseDetailsDataTable(ds.Tables("ViwAccWarehouseDetails")))
            End If
            If (Not (ds.Tables("AccChequeFree")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeFreeDataTable(ds.Tables("AccChequeFree")))
            End If
            If (Not (ds.Tables("AccChequeInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInfoDataTable(ds.Tables("AccChequeInfo")))
            End If
            If (Not (ds.Tables("AccValuesInDocsCodes")) Is Nothing) Then
                MyBase.Tables.Add(New AccValuesInDocsCodesDataTable(ds.Tables("AccValuesInDocsCodes")))
            End If
            If (Not (ds.Tables("ViwWareCount2")) Is Nothing) Then
                MyBase.Tables.Add(New ViwWareCount2DataTable(ds.Tables("ViwWareCount2")))
            End If
            If (Not (ds.Tables("AccSellFactorShip")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorShipDataTable(ds.Tables("AccSellFactorShip")))
            End If
            If (Not (ds.Tables("AccSellFactorTrucksViewDel")) Is Nothing) Then
                MyBase.Tables.Add(New AccSellFactorTrucksViewDelDataTable(ds.Tables("AccSellFactorTrucksViewDel")))
            End If
            If (Not (ds.Tables("viwCashInOutList")) Is Nothing) Then
                MyBase.Tables.Add(New viwCashInOutListDataTable(ds.Tables("viwCashInOutList")))
            End If
            If (Not (ds.Tables("AccValuesInDocsProject")) Is Nothing) Then
                MyBase.Tables.Add(New AccValuesInDocsProjectDataTable(ds.Tables("AccValuesInDocsProject")))
            End If
            If (Not (ds.Tables("viwPayaInOutList")) Is Nothing) Then
                MyBase.Tables.Add(New viwPayaInOutListDataTable(ds.Tables("viwPayaInOutList")))
            End If
            If (Not (ds.Tables("AccWarehouseDelivery")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseDeliveryDataTable(ds.Tables("AccWarehouseDelivery")))
            End If
            If (Not (ds.Tables("AccChequeOutDebit")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeOutDebitDataTable(ds.Tables("AccChequeOutDebit")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccSellFactorTrucksViewDelete = CType(MyBase.Tables("AccSellFactorTrucksViewDelete"),AccSellFactorTrucksViewDeleteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorTrucksViewDelete) Is Nothing) Then
                Me.tableAccSellFactorTrucksViewDelete.InitVars
            End If
        End If
        Me.tableAccPaiedFor = CType(MyBase.Tables("AccPaiedFor"),AccPaiedForDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccPaiedFor) Is Nothing) Then
                Me.tableAccPaiedFor.InitVars
            End If
        End If
        Me.tableAccChequeReceipt = CType(MyBase.Tables("AccChequeReceipt"),AccChequeReceiptDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeReceipt) Is Nothing) Then
                Me.tableAccChequeReceipt.InitVars
            End If
        End If
        Me.tableAccChequeReceiptItem = CType(MyBase.Tables("AccChequeReceiptItem"),AccChequeReceiptItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeReceiptItem) Is Nothing) Then
                Me.tableAccChequeReceiptItem.InitVars
            End If
        End If
        Me.tableAccDocHeader = CType(MyBase.Tables("AccDocHeader"),AccDocHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocHeader) Is Nothing) Then
                Me.tableAccDocHeader.InitVars
            End If
        End If
        Me.tableAccValuesInDocs = CType(MyBase.Tables("AccValuesInDocs"),AccValuesInDocsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccValuesInDocs) Is Nothing) Then
                Me.tableAccValuesInDocs.InitVars
            End If
        End If
        Me.tableAccValuesInDocsByDate = CType(MyBase.Tables("AccValuesInDocsByDate"),AccValuesInDocsByDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccValuesInDocsByDate) Is Nothing) Then
                Me.tableAccValuesInDocsByDate.InitVars
            End If
        End If
        Me.tableAccSelAndBuyForm1 = CType(MyBase.Tables("AccSelAndBuyForm1"),AccSelAndBuyForm1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSelAndBuyForm1) Is Nothing) Then
                Me.tableAccSelAndBuyForm1.InitVars
            End If
        End If
        Me.tableAccSellFactorTrucks = CType(MyBase.Tables("AccSellFactorTrucks"),AccSellFactorTrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorTrucks) Is Nothing) Then
                Me.tableAccSellFactorTrucks.InitVars
            End If
        End If
        Me.tableAccSellFactorTrucksView = CType(MyBase.Tables("AccSellFactorTrucksView"),AccSellFactorTrucksViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorTrucksView) Is Nothing) Then
                Me.tableAccSellFactorTrucksView.InitVars
            End If
        End If
        Me.tableAccDocItem = CType(MyBase.Tables("AccDocItem"),AccDocItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocItem) Is Nothing) Then
                Me.tableAccDocItem.InitVars
            End If
        End If
        Me.tableChequeList = CType(MyBase.Tables("ChequeList"),ChequeListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChequeList) Is Nothing) Then
                Me.tableChequeList.InitVars
            End If
        End If
        Me.tableAccWarehouse = CType(MyBase.Tables("AccWarehouse"),AccWarehouseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccWarehouse) Is Nothing) Then
                Me.tableAccWarehouse.InitVars
            End If
        End If
        Me.tableAccDocAttach = CType(MyBase.Tables("AccDocAttach"),AccDocAttachDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocAttach) Is Nothing) Then
                Me.tableAccDocAttach.InitVars
            End If
        End If
        Me.tableAccChequeInCredit = CType(MyBase.Tables("AccChequeInCredit"),AccChequeInCreditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeInCredit) Is Nothing) Then
                Me.tableAccChequeInCredit.InitVars
            End If
        End If
        Me.tableAccChequeInOwner = CType(MyBase.Tables("AccChequeInOwner"),AccChequeInOwnerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeInOwner) Is Nothing) Then
                Me.tableAccChequeInOwner.InitVars
            End If
        End If
        Me.tableAccChequeAccounts = CType(MyBase.Tables("AccChequeAccounts"),AccChequeAccountsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeAccounts) Is Nothing) Then
                Me.tableAccChequeAccounts.InitVars
            End If
        End If
        Me.tableAccChequeOut = CType(MyBase.Tables("AccChequeOut"),AccChequeOutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeOut) Is Nothing) Then
                Me.tableAccChequeOut.InitVars
            End If
        End If
        Me.tableAccChequeIn = CType(MyBase.Tables("AccChequeIn"),AccChequeInDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeIn) Is Nothing) Then
                Me.tableAccChequeIn.InitVars
            End If
        End If
        Me.tableAccChequeOutItemInfo = CType(MyBase.Tables("AccChequeOutItemInfo"),AccChequeOutItemInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeOutItemInfo) Is Nothing) Then
                Me.tableAccChequeOutItemInfo.InitVars
            End If
        End If
        Me.tableAccSellFactor = CType(MyBase.Tables("AccSellFactor"),AccSellFactorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactor) Is Nothing) Then
                Me.tableAccSellFactor.InitVars
            End If
        End If
        Me.tableAccSellFactorAddress = CType(MyBase.Tables("AccSellFactorAddress"),AccSellFactorAddressDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorAddress) Is Nothing) Then
                Me.tableAccSellFactorAddress.InitVars
            End If
        End If
        Me.tableAccWarehouseDetails = CType(MyBase.Tables("AccWarehouseDetails"),AccWarehouseDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccWarehouseDetails) Is Nothing) Then
                Me.tableAccWarehouseDetails.InitVars
            End If
        End If
        Me.tableViwAccWarehouseDetails = CType(MyBase.Tables("ViwAccWarehouseDetails"),ViwAccWarehouseDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwAccWarehouseDetails) Is Nothing) Then
                Me.tableViwAccWarehouseDetails.InitVars
            End If
        End If
        Me.tableAccChequeFree = CType(MyBase.Tables("AccChequeFree"),AccChequeFreeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeFree) Is Nothing) Then
                Me.tableAccChequeFree.InitVars
            End If
        End If
        Me.tableAccChequeInfo = CType(MyBase.Tables("AccChequeInfo"),AccChequeInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeInfo) Is Nothing) Then
                Me.tableAccChequeInfo.InitVars
            End If
        End If
        Me.tableAccValuesInDocsCodes = CType(MyBase.Tables("AccValuesInDocsCodes"),AccValuesInDocsCodesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccValuesInDocsCodes) Is Nothing) Then
                Me.tableAccValuesInDocsCodes.InitVars
            End If
        End If
        Me.tableViwWareCount2 = CType(MyBase.Tables("ViwWareCount2"),ViwWareCount2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwWareCount2) Is Nothing) Then
                Me.tableViwWareCount2.InitVars
            End If
        End If
        Me.tableAccSellFactorShip = CType(MyBase.Tables("AccSellFactorShip"),AccSellFactorShipDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorShip) Is Nothing) Then
                Me.tableAccSellFactorShip.InitVars
            End If
        End If
        Me.tableAccSellFactorTrucksViewDel = CType(MyBase.Tables("AccSellFactorTrucksViewDel"),AccSellFactorTrucksViewDelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccSellFactorTrucksViewDel) Is Nothing) Then
                Me.tableAccSellFactorTrucksViewDel.InitVars
            End If
        End If
        Me.tableviwCashInOutList = CType(MyBase.Tables("viwCashInOutList"),viwCashInOutListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableviwCashInOutList) Is Nothing) Then
                Me.tableviwCashInOutList.InitVars
            End If
        End If
        Me.tableAccValuesInDocsProject = CType(MyBase.Tables("AccValuesInDocsProject"),AccValuesInDocsProjectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccValuesInDocsProject) Is Nothing) Then
                Me.tableAccValuesInDocsProject.InitVars
            End If
        End If
        Me.tableviwPayaInOutList = CType(MyBase.Tables("viwPayaInOutList"),viwPayaInOutListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableviwPayaInOutList) Is Nothing) Then
                Me.tableviwPayaInOutList.InitVars
            End If
        End If
        Me.tableAccWarehouseDelivery = CType(MyBase.Tables("AccWarehouseDelivery"),AccWarehouseDeliveryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccWarehouseDelivery) Is Nothing) Then
                Me.tableAccWarehouseDelivery.InitVars
            End If
        End If
        Me.tableAccChequeOutDebit = CType(MyBase.Tables("AccChequeOutDebit"),AccChequeOutDebitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeOutDebit) Is Nothing) Then
                Me.tableAccChequeOutDebit.InitVars
            End If
        End If
        Me.relationAccDocHeaderAccSelAndBuyForm1 = Me.Relations("AccDocHeaderAccSelAndBuyForm1")
        Me.relationAccSellFactorAccSellFactorTrucks = Me.Relations("AccSellFactorAccSellFactorTrucks")
        Me.relationAccDocHeader_AccSellFactorTrucks = Me.Relations("AccDocHeader_AccSellFactorTrucks")
        Me.relationAccDocItemAccSellFactorTruck = Me.Relations("AccDocItemAccSellFactorTruck")
        Me.relationAccSellFactorAccSellFactorTrucksView = Me.Relations("AccSellFactorAccSellFactorTrucksView")
        Me.relationAccSellFactorTrucksAccSellFactorTrucksView = Me.Relations("AccSellFactorTrucksAccSellFactorTrucksView")
        Me.relationAccDocHeaderAccDocItem = Me.Relations("AccDocHeaderAccDocItem")
        Me.relationAccDocHeaderAccWarehouseHaml = Me.Relations("AccDocHeaderAccWarehouseHaml")
        Me.relationAccDocItemAccWarehouseTakhfif = Me.Relations("AccDocItemAccWarehouseTakhfif")
        Me.relationAccDocItemAccWarehouse1Haml = Me.Relations("AccDocItemAccWarehouse1Haml")
        Me.relationAccDocHeaderAccWarehouseTakhfif = Me.Relations("AccDocHeaderAccWarehouseTakhfif")
        Me.relationAccDocHeader_AccDocAttach = Me.Relations("AccDocHeader_AccDocAttach")
        Me.relationAccChequeIn_AccChequeInCredit = Me.Relations("AccChequeIn_AccChequeInCredit")
        Me.relationAccChequeIn_AccChequeInOwner = Me.Relations("AccChequeIn_AccChequeInOwner")
        Me.relationAccDocItem_AccChequeOut = Me.Relations("AccDocItem_AccChequeOut")
        Me.relationFK_AccSellFactor1_AccChequeIn = Me.Relations("FK_AccSellFactor1_AccChequeIn")
        Me.relationAccDocItem_AccChequeIn1 = Me.Relations("AccDocItem_AccChequeIn1")
        Me.relationAccDocItem_AccChequeIn = Me.Relations("AccDocItem_AccChequeIn")
        Me.relationFK_AccChequeOutItemInfo_AccChequeInfo = Me.Relations("FK_AccChequeOutItemInfo_AccChequeInfo")
        Me.relationFK_AccChequeItemInfo_AccChequeOut = Me.Relations("FK_AccChequeItemInfo_AccChequeOut")
        Me.relationAccDocItem_AccChequeOutItemInfo_Return = Me.Relations("AccDocItem_AccChequeOutItemInfo_Return")
        Me.relationAccDocItem_AccChequeOutItemInfo_Cash = Me.Relations("AccDocItem_AccChequeOutItemInfo_Cash")
        Me.relationFK_AccDocItem_AccSellFactor = Me.Relations("FK_AccDocItem_AccSellFactor")
        Me.relationFK_AccDocHeader_AccWarehouseDetails = Me.Relations("FK_AccDocHeader_AccWarehouseDetails")
        Me.relationAccWarehouseAccWarehouseDetails = Me.Relations("AccWarehouseAccWarehouseDetails")
        Me.relationAccDocItem_AccWarehouseDetails = Me.Relations("AccDocItem_AccWarehouseDetails")
        Me.relationAccWarehouseDetailsViwAccWarehouseDetails = Me.Relations("AccWarehouseDetailsViwAccWarehouseDetails")
        Me.relationFK_AccWarehouse_ViwAccWarehouseDetails = Me.Relations("FK_AccWarehouse_ViwAccWarehouseDetails")
        Me.relationAccDocItem_AccChequeFree = Me.Relations("AccDocItem_AccChequeFree")
        Me.relationAccChequeReceipt_AccChequeReceiptItem = Me.Relations("AccChequeReceipt_AccChequeReceiptItem")
        Me.relationAccChequeOut_AccChequeOutDebit = Me.Relations("AccChequeOut_AccChequeOutDebit")
        Me.relationFK_ViwAccWarehouseDetails_AccWarehouseDetails = Me.Relations("FK_ViwAccWarehouseDetails_AccWarehouseDetails")
        Me.relationViwAccWarehouseDetails_AccWarehouseDelivery = Me.Relations("ViwAccWarehouseDetails_AccWarehouseDelivery")
    End Sub
    
End Class
