Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsDoc"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Private relationViwAccWarehouseDetails_AccWarehouseDelivery As Global.System.Data.DataRelation
    
    Private relationFK_ViwAccWarehouseDetails_AccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationAccChequeOut_AccChequeOutDebit As Global.System.Data.DataRelation
    
    Private relationAccChequeReceipt_AccChequeReceiptItem As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeFree As Global.System.Data.DataRelation
    
    Private relationFK_AccWarehouse_ViwAccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationAccWarehouseDetailsViwAccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationAccWarehouseAccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationFK_AccDocHeader_AccWarehouseDetails As Global.System.Data.DataRelation
    
    Private relationFK_AccDocItem_AccSellFactor As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeOutItemInfo_Cash As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeOutItemInfo_Return As Global.System.Data.DataRelation
    
    Private relationFK_AccChequeItemInfo_AccChequeOut As Global.System.Data.DataRelation
    
    Private relationFK_AccChequeOutItemInfo_AccChequeInfo As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeIn As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeIn1 As Global.System.Data.DataRelation
    
    Private relationFK_AccSellFactor1_AccChequeIn As Global.System.Data.DataRelation
    
    Private relationAccDocItem_AccChequeOut As Global.System.Data.DataRelation
    
    Private relationAccChequeIn_AccChequeInOwner As Global.System.Data.DataRelation
    
    Private relationAccChequeIn_AccChequeInCredit As Global.System.Data.DataRelation
    
    Private relationAccDocHeader_AccDocAttach As Global.System.Data.DataRelation
    
    Private relationAccDocHeaderAccWarehouseTakhfif As Global.System.Data.DataRelation
    
    Private relationAccDocItemAccWarehouse1Haml As Global.System.Data.DataRelation
    
    Private relationAccDocItemAccWarehouseTakhfif As Global.System.Data.DataRelation
    
    Private relationAccDocHeaderAccWarehouseHaml As Global.System.Data.DataRelation
    
    Private relationAccDocHeaderAccDocItem As Global.System.Data.DataRelation
    
    Private relationAccSellFactorTrucksAccSellFactorTrucksView As Global.System.Data.DataRelation
    
    Private relationAccSellFactorAccSellFactorTrucksView As Global.System.Data.DataRelation
    
    Private relationAccDocItemAccSellFactorTruck As Global.System.Data.DataRelation
    
    Private relationAccDocHeader_AccSellFactorTrucks As Global.System.Data.DataRelation
    
    Private relationAccSellFactorAccSellFactorTrucks As Global.System.Data.DataRelation
    
    Private relationAccDocHeaderAccSelAndBuyForm1 As Global.System.Data.DataRelation
    
    Private tableAccSellFactorTrucksViewDelete As AccSellFactorTrucksViewDeleteDataTable
    
    Private tableAccPaiedFor As AccPaiedForDataTable
    
    Private tableAccChequeReceipt As AccChequeReceiptDataTable
    
    Private tableAccChequeReceiptItem As AccChequeReceiptItemDataTable
    
    Private tableAccDocHeader As AccDocHeaderDataTable
    
    Private tableAccValuesInDocs As AccValuesInDocsDataTable
    
    Private tableAccValuesInDocsByDate As AccValuesInDocsByDateDataTable
    
    Private tableAccSelAndBuyForm1 As AccSelAndBuyForm1DataTable
    
    Private tableAccSellFactorTrucks As AccSellFactorTrucksDataTable
    
    Private tableAccSellFactorTrucksView As AccSellFactorTrucksViewDataTable
    
    Private tableAccDocItem As AccDocItemDataTable
    
    Private tableChequeList As ChequeListDataTable
    
    Private tableAccWarehouse As AccWarehouseDataTable
    
    Private tableAccDocAttach As AccDocAttachDataTable
    
    Private tableAccChequeInCredit As AccChequeInCreditDataTable
    
    Private tableAccChequeInOwner As AccChequeInOwnerDataTable
    
    Private tableAccChequeAccounts As AccChequeAccountsDataTable
    
    Private tableAccChequeOut As AccChequeOutDataTable
    
    Private tableAccChequeIn As AccChequeInDataTable
    
    Private tableAccChequeOutItemInfo As AccChequeOutItemInfoDataTable
    
    Private tableAccSellFactor As AccSellFactorDataTable
    
    Private tableAccSellFactorAddress As AccSellFactorAddressDataTable
    
    Private tableAccWarehouseDetails As AccWarehouseDetailsDataTable
    
    Private tableViwAccWarehouseDetails As ViwAccWarehouseDetailsDataTable
    
    Private tableAccChequeFree As AccChequeFreeDataTable
    
    Private tableAccChequeInfo As AccChequeInfoDataTable
    
    Private tableAccValuesInDocsCodes As AccValuesInDocsCodesDataTable
    
    Private tableViwWareCount2 As ViwWareCount2DataTable
    
    Private tableAccSellFactorShip As AccSellFactorShipDataTable
    
    Private tableAccSellFactorTrucksViewDel As AccSellFactorTrucksViewDelDataTable
    
    Private tableviwCashInOutList As viwCashInOutListDataTable
    
    Private tableAccValuesInDocsProject As AccValuesInDocsProjectDataTable
    
    Private tableviwPayaInOutList As viwPayaInOutListDataTable
    
    Private tableAccWarehouseDelivery As AccWarehouseDeliveryDataTable
    
    Private tableAccChequeOutDebit As AccChequeOutDebitDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    Public ReadOnly Property AccSellFactorTrucksViewDelete() As AccSellFactorTrucksViewDeleteDataTable
        Get
            Return Me.tableAccSellFactorTrucksViewDelete
        End Get
    End Property
    
    Public ReadOnly Property AccPaiedFor() As AccPaiedForDataTable
        Get
            Return Me.tableAccPaiedFor
        End Get
    End Property
    
    Public ReadOnly Property AccChequeReceipt() As AccChequeReceiptDataTable
        Get
            Return Me.tableAccChequeReceipt
        End Get
    End Property
    
    Public ReadOnly Property AccChequeReceiptItem() As AccChequeReceiptItemDataTable
        Get
            Return Me.tableAccChequeReceiptItem
        End Get
    End Property
    
    Public ReadOnly Property AccDocHeader() As AccDocHeaderDataTable
        Get
            Return Me.tableAccDocHeader
        End Get
    End Property
    
    Public ReadOnly Property AccValuesInDocs() As AccValuesInDocsDataTable
        Get
            Return Me.tableAccValuesInDocs
        End Get
    End Property
    
    Public ReadOnly Property AccValuesInDocsByDate() As AccValuesInDocsByDateDataTable
        Get
            Return Me.tableAccValuesInDocsByDate
        End Get
    End Property
    
    Public ReadOnly Property AccSelAndBuyForm1() As AccSelAndBuyForm1DataTable
        Get
            Return Me.tableAccSelAndBuyForm1
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorTrucks() As AccSellFactorTrucksDataTable
        Get
            Return Me.tableAccSellFactorTrucks
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorTrucksView() As AccSellFactorTrucksViewDataTable
        Get
            Return Me.tableAccSellFactorTrucksView
        End Get
    End Property
    
    Public ReadOnly Property AccDocItem() As AccDocItemDataTable
        Get
            Return Me.tableAccDocItem
        End Get
    End Property
    
    Public ReadOnly Property ChequeList() As ChequeListDataTable
        Get
            Return Me.tableChequeList
        End Get
    End Property
    
    Public ReadOnly Property AccWarehouse() As AccWarehouseDataTable
        Get
            Return Me.tableAccWarehouse
        End Get
    End Property
    
    Public ReadOnly Property AccDocAttach() As AccDocAttachDataTable
        Get
            Return Me.tableAccDocAttach
        End Get
    End Property
    
    Public ReadOnly Property AccChequeInCredit() As AccChequeInCreditDataTable
        Get
            Return Me.tableAccChequeInCredit
        End Get
    End Property
    
    Public ReadOnly Property AccChequeInOwner() As AccChequeInOwnerDataTable
        Get
            Return Me.tableAccChequeInOwner
        End Get
    End Property
    
    Public ReadOnly Property AccChequeAccounts() As AccChequeAccountsDataTable
        Get
            Return Me.tableAccChequeAccounts
        End Get
    End Property
    
    Public ReadOnly Property AccChequeOut() As AccChequeOutDataTable
        Get
            Return Me.tableAccChequeOut
        End Get
    End Property
    
    Public ReadOnly Property AccChequeIn() As AccChequeInDataTable
        Get
            Return Me.tableAccChequeIn
        End Get
    End Property
    
    Public ReadOnly Property AccChequeOutItemInfo() As AccChequeOutItemInfoDataTable
        Get
            Return Me.tableAccChequeOutItemInfo
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactor() As AccSellFactorDataTable
        Get
            Return Me.tableAccSellFactor
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorAddress() As AccSellFactorAddressDataTable
        Get
            Return Me.tableAccSellFactorAddress
        End Get
    End Property
    
    Public ReadOnly Property AccWarehouseDetails() As AccWarehouseDetailsDataTable
        Get
            Return Me.tableAccWarehouseDetails
        End Get
    End Property
    
    Public ReadOnly Property ViwAccWarehouseDetails() As ViwAccWarehouseDetailsDataTable
        Get
            Return Me.tableViwAccWarehouseDetails
        End Get
    End Property
    
    Public ReadOnly Property AccChequeFree() As AccChequeFreeDataTable
        Get
            Return Me.tableAccChequeFree
        End Get
    End Property
    
    Public ReadOnly Property AccChequeInfo() As AccChequeInfoDataTable
        Get
            Return Me.tableAccChequeInfo
        End Get
    End Property
    
    Public ReadOnly Property AccValuesInDocsCodes() As AccValuesInDocsCodesDataTable
        Get
            Return Me.tableAccValuesInDocsCodes
        End Get
    End Property
    
    Public ReadOnly Property ViwWareCount2() As ViwWareCount2DataTable
        Get
            Return Me.tableViwWareCount2
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorShip() As AccSellFactorShipDataTable
        Get
            Return Me.tableAccSellFactorShip
        End Get
    End Property
    
    Public ReadOnly Property AccSellFactorTrucksViewDel() As AccSellFactorTrucksViewDelDataTable
        Get
            Return Me.tableAccSellFactorTrucksViewDel
        End Get
    End Property
    
    Public ReadOnly Property viwCashInOutList() As viwCashInOutListDataTable
        Get
            Return Me.tableviwCashInOutList
        End Get
    End Property
    
    Private Sub InitExpressions()
        Me.AccSellFactorTrucksView.EditedColumn.Expression = "UpdateDate>InsertDate"
        Me.AccSellFactorTrucksView.CancledColumn.Expression = "FCancelDate>''"
        Me.ViwAccWarehouseDetails.VRemColumn.Expression = "Request-VRequest"
        Me.AccSellFactorShip.CottageRemColumn.Expression = "VaznCottage-TrucksWeigh"
        Me.AccSellFactorShip.CottageRemReqColumn.Expression = "VaznCottage-Request"
    End Sub
    
    Private Function ShouldSerializeAccSellFactorTrucksViewDelete() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccPaiedFor() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeReceipt() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeReceiptItem() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocHeader() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccValuesInDocs() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccValuesInDocsByDate() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSelAndBuyForm1() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactorTrucks() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactorTrucksView() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocItem() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeChequeList() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccWarehouse() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocAttach() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeInCredit() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeInOwner() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeAccounts() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeOut() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeIn() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeOutItemInfo() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactor() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactorAddress() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccWarehouseDetails() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwAccWarehouseDetails() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeFree() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeInfo() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccValuesInDocsCodes() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwWareCount2() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactorShip() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccSellFactorTrucksViewDel() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeviwCashInOutList() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccValuesInDocsProject() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeviwPayaInOutList() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccWarehouseDelivery() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeOutDebit() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsDoc = New dsDoc()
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
    
    Public Delegate Sub AccSellFactorTrucksViewDeleteRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorTrucksViewDeleteRowChangeEvent)
    
    Public Delegate Sub AccPaiedForRowChangeEventHandler(ByVal sender As Object, ByVal e As AccPaiedForRowChangeEvent)
    
    Public Delegate Sub AccChequeReceiptRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeReceiptRowChangeEvent)
    
    Public Delegate Sub AccChequeReceiptItemRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeReceiptItemRowChangeEvent)
    
    Public Delegate Sub AccDocHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocHeaderRowChangeEvent)
    
    Public Delegate Sub AccValuesInDocsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccValuesInDocsRowChangeEvent)
    
    Public Delegate Sub AccValuesInDocsByDateRowChangeEventHandler(ByVal sender As Object, ByVal e As AccValuesInDocsByDateRowChangeEvent)
    
    Public Delegate Sub AccSelAndBuyForm1RowChangeEventHandler(ByVal sender As Object, ByVal e As AccSelAndBuyForm1RowChangeEvent)
    
    Public Delegate Sub AccSellFactorTrucksRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorTrucksRowChangeEvent)
    
    Public Delegate Sub AccSellFactorTrucksViewRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorTrucksViewRowChangeEvent)
    
    Public Delegate Sub AccDocItemRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocItemRowChangeEvent)
    
    Public Delegate Sub ChequeListRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequeListRowChangeEvent)
    
    Public Delegate Sub AccWarehouseRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouseRowChangeEvent)
    
    Public Delegate Sub AccDocAttachRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocAttachRowChangeEvent)
    
    Public Delegate Sub AccChequeInCreditRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeInCreditRowChangeEvent)
    
    Public Delegate Sub AccChequeInOwnerRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeInOwnerRowChangeEvent)
    
    Public Delegate Sub AccChequeAccountsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeAccountsRowChangeEvent)
    
    Public Delegate Sub AccChequeOutRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeOutRowChangeEvent)
    
    Public Delegate Sub AccChequeInRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeInRowChangeEvent)
    
    Public Delegate Sub AccChequeOutItemInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeOutItemInfoRowChangeEvent)
    
    Public Delegate Sub AccSellFactorRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorRowChangeEvent)
    
    Public Delegate Sub AccSellFactorAddressRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorAddressRowChangeEvent)
    
    Public Delegate Sub AccWarehouseDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouseDetailsRowChangeEvent)
    
    Public Delegate Sub ViwAccWarehouseDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwAccWarehouseDetailsRowChangeEvent)
    
    Public Delegate Sub AccChequeFreeRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeFreeRowChangeEvent)
    
    Public Delegate Sub AccChequeInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeInfoRowChangeEvent)
    
    Public Delegate Sub AccValuesInDocsCodesRowChangeEventHandler(ByVal sender As Object, ByVal e As AccValuesInDocsCodesRowChangeEvent)
    
    Public Delegate Sub ViwWareCount2RowChangeEventHandler(ByVal sender As Object, ByVal e As ViwWareCount2RowChangeEvent)
    
    Public Delegate Sub AccSellFactorShipRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorShipRowChangeEvent)
    
    Public Delegate Sub AccSellFactorTrucksViewDelRowChangeEventHandler(ByVal sender As Object, ByVal e As AccSellFactorTrucksViewDelRowChangeEvent)
    
    Public Delegate Sub viwCashInOutListRowChangeEventHandler(ByVal sender As Object, ByVal e As viwCashInOutListRowChangeEvent)
    
    Public Delegate Sub AccValuesInDocsProjectRowChangeEventHandler(ByVal sender As Object, ByVal e As AccValuesInDocsProjectRowChangeEvent)
    
    Public Delegate Sub viwPayaInOutListRowChangeEventHandler(ByVal sender As Object, ByVal e As viwPayaInOutListRowChangeEvent)
    
    Public Delegate Sub AccWarehouseDeliveryRowChangeEventHandler(ByVal sender As Object, ByVal e As AccWarehouseDeliveryRowChangeEvent)
    
    Public Delegate Sub AccChequeOutDebitRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeOutDebitRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccSellFactorTrucksViewDeleteDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewDeleteRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorTrucksViewDelete"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorTrucksViewDeleteRow
            Get
                Return CType(Me.Rows(index),AccSellFactorTrucksViewDeleteRow)
            End Get
        End Property

        Public Event AccSellFactorTrucksViewDeleteRowChanging As AccSellFactorTrucksViewDeleteRowChangeEventHandler

        Public Event AccSellFactorTrucksViewDeleteRowChanged As AccSellFactorTrucksViewDeleteRowChangeEventHandler

        Public Event AccSellFactorTrucksViewDeleteRowDeleting As AccSellFactorTrucksViewDeleteRowChangeEventHandler

        Public Event AccSellFactorTrucksViewDeleteRowDeleted As AccSellFactorTrucksViewDeleteRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorTrucksViewDeleteRow(ByVal row As AccSellFactorTrucksViewDeleteRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorTrucksViewDeleteRow() As AccSellFactorTrucksViewDeleteRow
            Dim rowAccSellFactorTrucksViewDeleteRow As AccSellFactorTrucksViewDeleteRow = CType(Me.NewRow,AccSellFactorTrucksViewDeleteRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccSellFactorTrucksViewDeleteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksViewDeleteRow)
            Return rowAccSellFactorTrucksViewDeleteRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorTrucksViewDeleteDataTable = CType(MyBase.Clone,AccSellFactorTrucksViewDeleteDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorTrucksViewDeleteDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccSellFactorTrucksViewDeleteRow() As AccSellFactorTrucksViewDeleteRow
            Return CType(Me.NewRow,AccSellFactorTrucksViewDeleteRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorTrucksViewDeleteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorTrucksViewDeleteRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorTrucksViewDeleteRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDeleteRowChanged(Me, New AccSellFactorTrucksViewDeleteRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDeleteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorTrucksViewDeleteRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDeleteRowChanging(Me, New AccSellFactorTrucksViewDeleteRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDeleteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorTrucksViewDeleteRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDeleteRowDeleted(Me, New AccSellFactorTrucksViewDeleteRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDeleteRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorTrucksViewDeleteRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDeleteRowDeleting(Me, New AccSellFactorTrucksViewDeleteRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDeleteRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorTrucksViewDeleteRow(ByVal row As AccSellFactorTrucksViewDeleteRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorTrucksViewDeleteRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorTrucksViewDelete As AccSellFactorTrucksViewDeleteDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorTrucksViewDelete = CType(Me.Table,AccSellFactorTrucksViewDeleteDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorTrucksViewDeleteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorTrucksViewDeleteRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorTrucksViewDeleteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorTrucksViewDeleteRow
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
    Partial Public Class AccPaiedForDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccPaiedForRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnActionType As Global.System.Data.DataColumn

        Private columnActionID As Global.System.Data.DataColumn

        Private columnPayedType As Global.System.Data.DataColumn

        Private columnPaiedID As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccPaiedFor"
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

        Public ReadOnly Property ActionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionType
            End Get
        End Property

        Public ReadOnly Property ActionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionID
            End Get
        End Property

        Public ReadOnly Property PayedTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayedType
            End Get
        End Property

        Public ReadOnly Property PaiedIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaiedID
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccPaiedForRow
            Get
                Return CType(Me.Rows(index),AccPaiedForRow)
            End Get
        End Property

        Public Event AccPaiedForRowChanging As AccPaiedForRowChangeEventHandler

        Public Event AccPaiedForRowChanged As AccPaiedForRowChangeEventHandler

        Public Event AccPaiedForRowDeleting As AccPaiedForRowChangeEventHandler

        Public Event AccPaiedForRowDeleted As AccPaiedForRowChangeEventHandler

        Public Overloads Sub AddAccPaiedForRow(ByVal row As AccPaiedForRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccPaiedForRow(ByVal ActionType As Integer, ByVal ActionID As Long, ByVal PayedType As Integer, ByVal PaiedID As Long, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long) As AccPaiedForRow
            Dim rowAccPaiedForRow As AccPaiedForRow = CType(Me.NewRow,AccPaiedForRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ActionType, ActionID, PayedType, PaiedID, InsertDate, Inserter, UpdateDate, Updater}
            rowAccPaiedForRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccPaiedForRow)
            Return rowAccPaiedForRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccPaiedForDataTable = CType(MyBase.Clone,AccPaiedForDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccPaiedForDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnActionType = MyBase.Columns("ActionType")
            Me.columnActionID = MyBase.Columns("ActionID")
            Me.columnPayedType = MyBase.Columns("PayedType")
            Me.columnPaiedID = MyBase.Columns("PaiedID")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnActionType = New Global.System.Data.DataColumn("ActionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionType)
            Me.columnActionID = New Global.System.Data.DataColumn("ActionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionID)
            Me.columnPayedType = New Global.System.Data.DataColumn("PayedType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayedType)
            Me.columnPaiedID = New Global.System.Data.DataColumn("PaiedID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaiedID)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccPaiedForRow() As AccPaiedForRow
            Return CType(Me.NewRow,AccPaiedForRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccPaiedForRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccPaiedForRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccPaiedForRowChangedEvent) Is Nothing) Then
                RaiseEvent AccPaiedForRowChanged(Me, New AccPaiedForRowChangeEvent(CType(e.Row,AccPaiedForRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccPaiedForRowChangingEvent) Is Nothing) Then
                RaiseEvent AccPaiedForRowChanging(Me, New AccPaiedForRowChangeEvent(CType(e.Row,AccPaiedForRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccPaiedForRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccPaiedForRowDeleted(Me, New AccPaiedForRowChangeEvent(CType(e.Row,AccPaiedForRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccPaiedForRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccPaiedForRowDeleting(Me, New AccPaiedForRowChangeEvent(CType(e.Row,AccPaiedForRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccPaiedForRow(ByVal row As AccPaiedForRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccPaiedForRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccPaiedFor As AccPaiedForDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccPaiedFor = CType(Me.Table,AccPaiedForDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccPaiedFor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPaiedFor.IDColumn) = value
            End Set
        End Property

        Public Property ActionType() As Integer
            Get
                Return CType(Me(Me.tableAccPaiedFor.ActionTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccPaiedFor.ActionTypeColumn) = value
            End Set
        End Property

        Public Property ActionID() As Long
            Get
                Return CType(Me(Me.tableAccPaiedFor.ActionIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPaiedFor.ActionIDColumn) = value
            End Set
        End Property

        Public Property PayedType() As Integer
            Get
                Return CType(Me(Me.tableAccPaiedFor.PayedTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccPaiedFor.PayedTypeColumn) = value
            End Set
        End Property

        Public Property PaiedID() As Long
            Get
                Return CType(Me(Me.tableAccPaiedFor.PaiedIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccPaiedFor.PaiedIDColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccPaiedFor.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccPaiedFor.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccPaiedFor.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccPaiedFor.InserterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccPaiedFor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccPaiedFor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccPaiedFor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccPaiedFor.UpdaterColumn) = value
            End Set
        End Property

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccPaiedFor.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccPaiedForRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccPaiedForRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccPaiedForRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccPaiedForRow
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
    Partial Public Class AccChequeReceiptDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeReceiptRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumbr As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnReceiptDate As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnRecipient As Global.System.Data.DataColumn

        Private columnForWhat As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnText As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeReceipt"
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

        Public ReadOnly Property NumbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumbr
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property ReceiptDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceiptDate
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property RecipientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecipient
            End Get
        End Property

        Public ReadOnly Property ForWhatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForWhat
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnText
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

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeReceiptRow
            Get
                Return CType(Me.Rows(index),AccChequeReceiptRow)
            End Get
        End Property

        Public Event AccChequeReceiptRowChanging As AccChequeReceiptRowChangeEventHandler

        Public Event AccChequeReceiptRowChanged As AccChequeReceiptRowChangeEventHandler

        Public Event AccChequeReceiptRowDeleting As AccChequeReceiptRowChangeEventHandler

        Public Event AccChequeReceiptRowDeleted As AccChequeReceiptRowChangeEventHandler

        Public Overloads Sub AddAccChequeReceiptRow(ByVal row As AccChequeReceiptRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeReceiptRow(ByVal Numbr As Long, ByVal Type As Integer, ByVal ReceiptDate As Date, ByVal Title As String, ByVal Recipient As String, ByVal ForWhat As String, ByVal Description As String, ByVal Text As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal InsertDate As Date, ByVal Inserter As Long) As AccChequeReceiptRow
            Dim rowAccChequeReceiptRow As AccChequeReceiptRow = CType(Me.NewRow,AccChequeReceiptRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Numbr, Type, ReceiptDate, Title, Recipient, ForWhat, Description, Text, UpdateDate, Updater, InsertDate, Inserter}
            rowAccChequeReceiptRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeReceiptRow)
            Return rowAccChequeReceiptRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeReceiptDataTable = CType(MyBase.Clone,AccChequeReceiptDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeReceiptDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumbr = MyBase.Columns("Numbr")
            Me.columnType = MyBase.Columns("Type")
            Me.columnReceiptDate = MyBase.Columns("ReceiptDate")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnRecipient = MyBase.Columns("Recipient")
            Me.columnForWhat = MyBase.Columns("ForWhat")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnText = MyBase.Columns("Text")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumbr = New Global.System.Data.DataColumn("Numbr", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumbr)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnReceiptDate = New Global.System.Data.DataColumn("ReceiptDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptDate)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnRecipient = New Global.System.Data.DataColumn("Recipient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecipient)
            Me.columnForWhat = New Global.System.Data.DataColumn("ForWhat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForWhat)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnText = New Global.System.Data.DataColumn("Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccChequeReceiptRow() As AccChequeReceiptRow
            Return CType(Me.NewRow,AccChequeReceiptRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeReceiptRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeReceiptRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeReceiptRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptRowChanged(Me, New AccChequeReceiptRowChangeEvent(CType(e.Row,AccChequeReceiptRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeReceiptRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptRowChanging(Me, New AccChequeReceiptRowChangeEvent(CType(e.Row,AccChequeReceiptRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeReceiptRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptRowDeleted(Me, New AccChequeReceiptRowChangeEvent(CType(e.Row,AccChequeReceiptRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeReceiptRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptRowDeleting(Me, New AccChequeReceiptRowChangeEvent(CType(e.Row,AccChequeReceiptRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeReceiptRow(ByVal row As AccChequeReceiptRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeReceiptRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeReceipt As AccChequeReceiptDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeReceipt = CType(Me.Table,AccChequeReceiptDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceipt.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.IDColumn) = value
            End Set
        End Property

        Public Property Numbr() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceipt.NumbrColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.NumbrColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReceipt.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.TypeColumn) = value
            End Set
        End Property

        Public Property ReceiptDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceipt.ReceiptDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.ReceiptDateColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccChequeReceipt.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.TitleColumn) = value
            End Set
        End Property

        Public Property Recipient() As String
            Get
                Return CType(Me(Me.tableAccChequeReceipt.RecipientColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.RecipientColumn) = value
            End Set
        End Property

        Public Property ForWhat() As String
            Get
                Return CType(Me(Me.tableAccChequeReceipt.ForWhatColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.ForWhatColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeReceipt.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.DescriptionColumn) = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return CType(Me(Me.tableAccChequeReceipt.TextColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.TextColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceipt.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceipt.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.UpdaterColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceipt.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceipt.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceipt.InserterColumn) = value
            End Set
        End Property

        Public Function GetAccChequeReceiptItemRows() As AccChequeReceiptItemRow()
            If (Me.Table.ChildRelations("AccChequeReceipt_AccChequeReceiptItem") Is Nothing) Then
                Return New AccChequeReceiptItemRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccChequeReceipt_AccChequeReceiptItem")),AccChequeReceiptItemRow())
            End If
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceipt.TypeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceipt.TitleColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceipt.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeReceipt.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceipt.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeReceiptRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeReceiptRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeReceiptRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeReceiptRow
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
    Partial Public Class AccChequeReceiptItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeReceiptItemRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnReceiptID As Global.System.Data.DataColumn

        Private columnChequeNo As Global.System.Data.DataColumn

        Private columnAccountNo As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankBranch As Global.System.Data.DataColumn

        Private columnChequeDate As Global.System.Data.DataColumn

        Private columnChequeValue As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeReceiptItem"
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

        Public ReadOnly Property ReceiptIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceiptID
            End Get
        End Property

        Public ReadOnly Property ChequeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeNo
            End Get
        End Property

        Public ReadOnly Property AccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNo
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property BankBranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankBranch
            End Get
        End Property

        Public ReadOnly Property ChequeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDate
            End Get
        End Property

        Public ReadOnly Property ChequeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeValue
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

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeReceiptItemRow
            Get
                Return CType(Me.Rows(index),AccChequeReceiptItemRow)
            End Get
        End Property

        Public Event AccChequeReceiptItemRowChanging As AccChequeReceiptItemRowChangeEventHandler

        Public Event AccChequeReceiptItemRowChanged As AccChequeReceiptItemRowChangeEventHandler

        Public Event AccChequeReceiptItemRowDeleting As AccChequeReceiptItemRowChangeEventHandler

        Public Event AccChequeReceiptItemRowDeleted As AccChequeReceiptItemRowChangeEventHandler

        Public Overloads Sub AddAccChequeReceiptItemRow(ByVal row As AccChequeReceiptItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeReceiptItemRow(ByVal parentAccChequeReceiptRowByAccChequeReceipt_AccChequeReceiptItem As AccChequeReceiptRow, ByVal ChequeNo As String, ByVal AccountNo As String, ByVal BankName As String, ByVal BankBranch As String, ByVal ChequeDate As Date, ByVal ChequeValue As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal InsertDate As Date, ByVal Inserter As Long) As AccChequeReceiptItemRow
            Dim rowAccChequeReceiptItemRow As AccChequeReceiptItemRow = CType(Me.NewRow,AccChequeReceiptItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, ChequeNo, AccountNo, BankName, BankBranch, ChequeDate, ChequeValue, UpdateDate, Updater, InsertDate, Inserter}
            If (Not (parentAccChequeReceiptRowByAccChequeReceipt_AccChequeReceiptItem) Is Nothing) Then
                columnValuesArray(1) = parentAccChequeReceiptRowByAccChequeReceipt_AccChequeReceiptItem("ID")
            End If
            rowAccChequeReceiptItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeReceiptItemRow)
            Return rowAccChequeReceiptItemRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeReceiptItemDataTable = CType(MyBase.Clone,AccChequeReceiptItemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeReceiptItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnReceiptID = MyBase.Columns("ReceiptID")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankBranch = MyBase.Columns("BankBranch")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnReceiptID = New Global.System.Data.DataColumn("ReceiptID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptID)
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnAccountNo = New Global.System.Data.DataColumn("AccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNo)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankBranch = New Global.System.Data.DataColumn("BankBranch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankBranch)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccChequeReceiptItemRow() As AccChequeReceiptItemRow
            Return CType(Me.NewRow,AccChequeReceiptItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeReceiptItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeReceiptItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeReceiptItemRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptItemRowChanged(Me, New AccChequeReceiptItemRowChangeEvent(CType(e.Row,AccChequeReceiptItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeReceiptItemRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptItemRowChanging(Me, New AccChequeReceiptItemRowChangeEvent(CType(e.Row,AccChequeReceiptItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeReceiptItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptItemRowDeleted(Me, New AccChequeReceiptItemRowChangeEvent(CType(e.Row,AccChequeReceiptItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeReceiptItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeReceiptItemRowDeleting(Me, New AccChequeReceiptItemRowChangeEvent(CType(e.Row,AccChequeReceiptItemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeReceiptItemRow(ByVal row As AccChequeReceiptItemRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeReceiptItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeReceiptItem As AccChequeReceiptItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeReceiptItem = CType(Me.Table,AccChequeReceiptItemDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.IDColumn) = value
            End Set
        End Property

        Public Property ReceiptID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.ReceiptIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.ReceiptIDColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As String
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.ChequeNoColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.ChequeNoColumn) = value
            End Set
        End Property

        Public Property AccountNo() As String
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.AccountNoColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.AccountNoColumn) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.BankNameColumn) = value
            End Set
        End Property

        Public Property BankBranch() As String
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.BankBranchColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.BankBranchColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.ChequeValueColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.UpdaterColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccChequeReceiptItem.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReceiptItem.InserterColumn) = value
            End Set
        End Property

        Public Property AccChequeReceiptRow() As AccChequeReceiptRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccChequeReceipt_AccChequeReceiptItem")),AccChequeReceiptRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccChequeReceipt_AccChequeReceiptItem"))
            End Set
        End Property

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceiptItem.ChequeValueColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReceiptItem.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeReceiptItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeReceiptItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeReceiptItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeReceiptItemRow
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
    Partial Public Class AccDocHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocHeaderRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnDocValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Private columnTempNumber As Global.System.Data.DataColumn

        Private columnTempDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocHeader"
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

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DocDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDate
            End Get
        End Property

        Public ReadOnly Property DocValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocValue
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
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

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property TempNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempNumber
            End Get
        End Property

        Public ReadOnly Property TempDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempDate
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocHeaderRow
            Get
                Return CType(Me.Rows(index),AccDocHeaderRow)
            End Get
        End Property

        Public Event AccDocHeaderRowChanging As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowChanged As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleting As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleted As AccDocHeaderRowChangeEventHandler

        Public Overloads Sub AddAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocHeaderRow(ByVal Number As Long, ByVal UserNumber As Long, ByVal DocDate As Date, ByVal DocValue As Decimal, ByVal Description As String, ByVal Flags As Integer, ByVal IsPermanent As Boolean, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal DocDatePer As String, ByVal TempNumber As Long, ByVal TempDate As Date) As AccDocHeaderRow
            Dim rowAccDocHeaderRow As AccDocHeaderRow = CType(Me.NewRow,AccDocHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, UserNumber, DocDate, DocValue, Description, Flags, IsPermanent, UpdateDate, Updater, DocDatePer, TempNumber, TempDate}
            rowAccDocHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocHeaderRow)
            Return rowAccDocHeaderRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDocHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDocHeaderRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocHeaderDataTable = CType(MyBase.Clone,AccDocHeaderDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocHeaderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocValue = MyBase.Columns("DocValue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnTempNumber = MyBase.Columns("TempNumber")
            Me.columnTempDate = MyBase.Columns("TempDate")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocValue = New Global.System.Data.DataColumn("DocValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocValue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnTempNumber = New Global.System.Data.DataColumn("TempNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempNumber)
            Me.columnTempDate = New Global.System.Data.DataColumn("TempDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDocHeaderRow() As AccDocHeaderRow
            Return CType(Me.NewRow,AccDocHeaderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocHeaderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocHeaderRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanged(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanging(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleted(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleting(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocHeader As AccDocHeaderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocHeader = CType(Me.Table,AccDocHeaderDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDateColumn) = value
            End Set
        End Property

        Public Property DocValue() As Decimal
            Get
                Return CType(Me(Me.tableAccDocHeader.DocValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DescriptionColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocHeader.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocHeader.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccDocHeader.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocHeader.IsPermanentColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdaterColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDatePerColumn) = value
            End Set
        End Property

        Public Property TempNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.TempNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.TempNumberColumn) = value
            End Set
        End Property

        Public Property TempDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.TempDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.TempDateColumn) = value
            End Set
        End Property

        Public Function GetAccSellFactorTrucksRows() As AccSellFactorTrucksRow()
            If (Me.Table.ChildRelations("AccDocHeader_AccSellFactorTrucks") Is Nothing) Then
                Return New AccSellFactorTrucksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeader_AccSellFactorTrucks")),AccSellFactorTrucksRow())
            End If
        End Function

        Public Function GetAccDocItemRows() As AccDocItemRow()
            If (Me.Table.ChildRelations("AccDocHeaderAccDocItem") Is Nothing) Then
                Return New AccDocItemRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeaderAccDocItem")),AccDocItemRow())
            End If
        End Function

        Public Function GetAccWarehouseRowsByAccDocHeaderAccWarehouseHaml() As AccWarehouseRow()
            If (Me.Table.ChildRelations("AccDocHeaderAccWarehouseHaml") Is Nothing) Then
                Return New AccWarehouseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeaderAccWarehouseHaml")),AccWarehouseRow())
            End If
        End Function

        Public Function GetAccWarehouseRowsByAccDocHeaderAccWarehouseTakhfif() As AccWarehouseRow()
            If (Me.Table.ChildRelations("AccDocHeaderAccWarehouseTakhfif") Is Nothing) Then
                Return New AccWarehouseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeaderAccWarehouseTakhfif")),AccWarehouseRow())
            End If
        End Function

        Public Function GetAccDocAttachRows() As AccDocAttachRow()
            If (Me.Table.ChildRelations("AccDocHeader_AccDocAttach") Is Nothing) Then
                Return New AccDocAttachRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeader_AccDocAttach")),AccDocAttachRow())
            End If
        End Function

        Public Function GetAccWarehouseDetailsRows() As AccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("FK_AccDocHeader_AccWarehouseDetails") Is Nothing) Then
                Return New AccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccDocHeader_AccWarehouseDetails")),AccWarehouseDetailsRow())
            End If
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocHeader.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.FlagsColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocHeaderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocHeaderRow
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
    Partial Public Class AccValuesInDocsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccValuesInDocsRow)
        
        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccValuesInDocs"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccValuesInDocsRow
            Get
                Return CType(Me.Rows(index),AccValuesInDocsRow)
            End Get
        End Property

        Public Event AccValuesInDocsRowChanging As AccValuesInDocsRowChangeEventHandler

        Public Event AccValuesInDocsRowChanged As AccValuesInDocsRowChangeEventHandler

        Public Event AccValuesInDocsRowDeleting As AccValuesInDocsRowChangeEventHandler

        Public Event AccValuesInDocsRowDeleted As AccValuesInDocsRowChangeEventHandler

        Public Overloads Sub AddAccValuesInDocsRow(ByVal row As AccValuesInDocsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccValuesInDocsRow(ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As AccValuesInDocsRow
            Dim rowAccValuesInDocsRow As AccValuesInDocsRow = CType(Me.NewRow,AccValuesInDocsRow)
            Dim columnValuesArray() As Object = New Object() {Credit, Debit, TotalID, ControlID, DetailID1, DetailID2}
            rowAccValuesInDocsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccValuesInDocsRow)
            Return rowAccValuesInDocsRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As AccValuesInDocsRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2}),AccValuesInDocsRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccValuesInDocsDataTable = CType(MyBase.Clone,AccValuesInDocsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccValuesInDocsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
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

        Public Function NewAccValuesInDocsRow() As AccValuesInDocsRow
            Return CType(Me.NewRow,AccValuesInDocsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccValuesInDocsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccValuesInDocsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccValuesInDocsRowChangedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsRowChanged(Me, New AccValuesInDocsRowChangeEvent(CType(e.Row,AccValuesInDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccValuesInDocsRowChangingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsRowChanging(Me, New AccValuesInDocsRowChangeEvent(CType(e.Row,AccValuesInDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccValuesInDocsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsRowDeleted(Me, New AccValuesInDocsRowChangeEvent(CType(e.Row,AccValuesInDocsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccValuesInDocsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsRowDeleting(Me, New AccValuesInDocsRowChangeEvent(CType(e.Row,AccValuesInDocsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccValuesInDocsRow(ByVal row As AccValuesInDocsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccValuesInDocsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccValuesInDocs As AccValuesInDocsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccValuesInDocs = CType(Me.Table,AccValuesInDocsDataTable)
        End Sub

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccValuesInDocs.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccValuesInDocs.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.DebitColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccValuesInDocs.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccValuesInDocs.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccValuesInDocs.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccValuesInDocs.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccValuesInDocs.DetailID2Column) = value
            End Set
        End Property

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccValuesInDocs.DebitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccValuesInDocsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccValuesInDocsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccValuesInDocsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccValuesInDocsRow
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
    Partial Public Class AccValuesInDocsByDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccValuesInDocsByDateRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccValuesInDocsByDate"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccValuesInDocsByDateRow
            Get
                Return CType(Me.Rows(index),AccValuesInDocsByDateRow)
            End Get
        End Property

        Public Event AccValuesInDocsByDateRowChanging As AccValuesInDocsByDateRowChangeEventHandler

        Public Event AccValuesInDocsByDateRowChanged As AccValuesInDocsByDateRowChangeEventHandler

        Public Event AccValuesInDocsByDateRowDeleting As AccValuesInDocsByDateRowChangeEventHandler

        Public Event AccValuesInDocsByDateRowDeleted As AccValuesInDocsByDateRowChangeEventHandler

        Public Overloads Sub AddAccValuesInDocsByDateRow(ByVal row As AccValuesInDocsByDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccValuesInDocsByDateRow() As AccValuesInDocsByDateRow
            Dim rowAccValuesInDocsByDateRow As AccValuesInDocsByDateRow = CType(Me.NewRow,AccValuesInDocsByDateRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccValuesInDocsByDateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccValuesInDocsByDateRow)
            Return rowAccValuesInDocsByDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccValuesInDocsByDateDataTable = CType(MyBase.Clone,AccValuesInDocsByDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccValuesInDocsByDateDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccValuesInDocsByDateRow() As AccValuesInDocsByDateRow
            Return CType(Me.NewRow,AccValuesInDocsByDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccValuesInDocsByDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccValuesInDocsByDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccValuesInDocsByDateRowChangedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsByDateRowChanged(Me, New AccValuesInDocsByDateRowChangeEvent(CType(e.Row,AccValuesInDocsByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccValuesInDocsByDateRowChangingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsByDateRowChanging(Me, New AccValuesInDocsByDateRowChangeEvent(CType(e.Row,AccValuesInDocsByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccValuesInDocsByDateRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsByDateRowDeleted(Me, New AccValuesInDocsByDateRowChangeEvent(CType(e.Row,AccValuesInDocsByDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccValuesInDocsByDateRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsByDateRowDeleting(Me, New AccValuesInDocsByDateRowChangeEvent(CType(e.Row,AccValuesInDocsByDateRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccValuesInDocsByDateRow(ByVal row As AccValuesInDocsByDateRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccValuesInDocsByDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccValuesInDocsByDate As AccValuesInDocsByDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccValuesInDocsByDate = CType(Me.Table,AccValuesInDocsByDateDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccValuesInDocsByDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccValuesInDocsByDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccValuesInDocsByDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccValuesInDocsByDateRow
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
    Partial Public Class AccSelAndBuyForm1DataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSelAndBuyForm1Row)
        
        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnTimeType As Global.System.Data.DataColumn

        Private columnTime As Global.System.Data.DataColumn

        Private columnTruckNo As Global.System.Data.DataColumn

        Private columnFactorNo As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccSelAndBuyForm1"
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property TimeTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeType
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property FactorNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNo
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSelAndBuyForm1Row
            Get
                Return CType(Me.Rows(index),AccSelAndBuyForm1Row)
            End Get
        End Property

        Public Event AccSelAndBuyForm1RowChanging As AccSelAndBuyForm1RowChangeEventHandler

        Public Event AccSelAndBuyForm1RowChanged As AccSelAndBuyForm1RowChangeEventHandler

        Public Event AccSelAndBuyForm1RowDeleting As AccSelAndBuyForm1RowChangeEventHandler

        Public Event AccSelAndBuyForm1RowDeleted As AccSelAndBuyForm1RowChangeEventHandler

        Public Overloads Sub AddAccSelAndBuyForm1Row(ByVal row As AccSelAndBuyForm1Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSelAndBuyForm1Row(ByVal parentAccDocItemRowByAccDocHeaderAccSelAndBuyForm1 As AccDocItemRow, ByVal TimeType As Integer, ByVal Time As Integer, ByVal TruckNo As String, ByVal FactorNo As Integer, ByVal Description As String) As AccSelAndBuyForm1Row
            Dim rowAccSelAndBuyForm1Row As AccSelAndBuyForm1Row = CType(Me.NewRow,AccSelAndBuyForm1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, TimeType, Time, TruckNo, FactorNo, Description}
            If (Not (parentAccDocItemRowByAccDocHeaderAccSelAndBuyForm1) Is Nothing) Then
                columnValuesArray(0) = parentAccDocItemRowByAccDocHeaderAccSelAndBuyForm1("ID")
            End If
            rowAccSelAndBuyForm1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSelAndBuyForm1Row)
            Return rowAccSelAndBuyForm1Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSelAndBuyForm1DataTable = CType(MyBase.Clone,AccSelAndBuyForm1DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSelAndBuyForm1DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnTimeType = MyBase.Columns("TimeType")
            Me.columnTime = MyBase.Columns("Time")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnFactorNo = MyBase.Columns("FactorNo")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnTimeType = New Global.System.Data.DataColumn("TimeType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeType)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnFactorNo = New Global.System.Data.DataColumn("FactorNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorNo)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
        End Sub

        Public Function NewAccSelAndBuyForm1Row() As AccSelAndBuyForm1Row
            Return CType(Me.NewRow,AccSelAndBuyForm1Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSelAndBuyForm1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSelAndBuyForm1Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSelAndBuyForm1RowChangedEvent) Is Nothing) Then
                RaiseEvent AccSelAndBuyForm1RowChanged(Me, New AccSelAndBuyForm1RowChangeEvent(CType(e.Row,AccSelAndBuyForm1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSelAndBuyForm1RowChangingEvent) Is Nothing) Then
                RaiseEvent AccSelAndBuyForm1RowChanging(Me, New AccSelAndBuyForm1RowChangeEvent(CType(e.Row,AccSelAndBuyForm1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSelAndBuyForm1RowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSelAndBuyForm1RowDeleted(Me, New AccSelAndBuyForm1RowChangeEvent(CType(e.Row,AccSelAndBuyForm1Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSelAndBuyForm1RowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSelAndBuyForm1RowDeleting(Me, New AccSelAndBuyForm1RowChangeEvent(CType(e.Row,AccSelAndBuyForm1Row), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSelAndBuyForm1Row(ByVal row As AccSelAndBuyForm1Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSelAndBuyForm1Row
        Inherits Global.System.Data.DataRow
        
        Private tableAccSelAndBuyForm1 As AccSelAndBuyForm1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSelAndBuyForm1 = CType(Me.Table,AccSelAndBuyForm1DataTable)
        End Sub

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.DocItemIDColumn) = value
            End Set
        End Property

        Public Property TimeType() As Integer
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.TimeTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.TimeTypeColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.TimeColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.TruckNoColumn) = value
            End Set
        End Property

        Public Property FactorNo() As Integer
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.FactorNoColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.FactorNoColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSelAndBuyForm1.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSelAndBuyForm1.DescriptionColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeaderAccSelAndBuyForm1")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeaderAccSelAndBuyForm1"))
            End Set
        End Property

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSelAndBuyForm1.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccSelAndBuyForm1.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableAccSelAndBuyForm1.TruckNoColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccSelAndBuyForm1.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccSelAndBuyForm1.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSelAndBuyForm1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSelAndBuyForm1Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSelAndBuyForm1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSelAndBuyForm1Row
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
    Partial Public Class AccSellFactorTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorTrucks"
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

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property WeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeigh
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property IsSavedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSaved
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property HamlTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlTotalID
            End Get
        End Property

        Public ReadOnly Property HamlControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlControlID
            End Get
        End Property

        Public ReadOnly Property HamlDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlPrice
            End Get
        End Property

        Public ReadOnly Property ChaperTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperTotalID
            End Get
        End Property

        Public ReadOnly Property ChaperControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperControlID
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID1
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID2
            End Get
        End Property

        Public ReadOnly Property ChaperPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperPrice
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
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

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
            End Get
        End Property

        Public ReadOnly Property TruckNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckName
            End Get
        End Property

        Public ReadOnly Property BarnameSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerial
            End Get
        End Property

        Public ReadOnly Property TaghirMaghsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirMaghsad
            End Get
        End Property

        Public ReadOnly Property BarnameAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameAvval
            End Get
        End Property

        Public ReadOnly Property BarnameSerialAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerialAvval
            End Get
        End Property

        Public ReadOnly Property DestinationAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinationAvval
            End Get
        End Property

        Public ReadOnly Property CottageAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageAvval
            End Get
        End Property

        Public ReadOnly Property NumberAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberAvval
            End Get
        End Property

        Public ReadOnly Property BKharidIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKharidId
            End Get
        End Property

        Public ReadOnly Property BTakhsisIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsisId
            End Get
        End Property

        Public ReadOnly Property ShomNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomNameh
            End Get
        End Property

        Public ReadOnly Property TarikhNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhNameh
            End Get
        End Property

        Public ReadOnly Property companyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompanyCode
            End Get
        End Property

        Public ReadOnly Property wH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwH1
            End Get
        End Property

        Public ReadOnly Property wH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnwH2
            End Get
        End Property

        Public ReadOnly Property Kra1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKra1
            End Get
        End Property

        Public ReadOnly Property Kra2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKra2
            End Get
        End Property

        Public ReadOnly Property ka_E_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnka_E_Code
            End Get
        End Property

        Public ReadOnly Property tarGetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntarGetName
            End Get
        End Property

        Public ReadOnly Property barExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarExp
            End Get
        End Property

        Public ReadOnly Property mbkhaalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmbkhaal
            End Get
        End Property

        Public ReadOnly Property ghErtebatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnghErtebat
            End Get
        End Property

        Public ReadOnly Property kaGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkaGrp
            End Get
        End Property

        Public ReadOnly Property receiverShKharidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreceiverShKharid
            End Get
        End Property

        Public ReadOnly Property receiverShTakhsisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreceiverShTakhsis
            End Get
        End Property

        Public ReadOnly Property n52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnn52
            End Get
        End Property

        Public ReadOnly Property billofLadingCoutageCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillofLadingCoutageCode
            End Get
        End Property

        Public ReadOnly Property billLadingPlaceCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillLadingPlaceCode
            End Get
        End Property

        Public ReadOnly Property billLadingPlaceNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbillLadingPlaceName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Private Shared columnUpdateDate_defaultValue As Date = Date.Today

        Private Shared columnInsertDate_defaultValue As Date = Date.Today
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorTrucksRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorTrucks As AccSellFactorTrucksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorTrucks = CType(Me.Table,AccSellFactorTrucksDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.IDColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.UnitColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Short
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.StatusColumn),Short)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.StatusColumn) = value
            End Set
        End Property

        Public Property IsSaved() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.IsSavedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.IsSavedColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.FlagsColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ShipIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.UpdaterColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.InserterColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.CancelDateColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.CancelerColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.FactorIDColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BSKColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BSKColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As ULong
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.WareInIDColumn),ULong)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.WareInIDColumn) = value
            End Set
        End Property

        Public Property TruckName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.TruckNameColumn) = value
            End Set
        End Property

        Public Property BarnameSerial() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BarnameSerialColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BarnameSerialColumn) = value
            End Set
        End Property

        Public Property TaghirMaghsad() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.TaghirMaghsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.TaghirMaghsadColumn) = value
            End Set
        End Property

        Public Property BarnameAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BarnameAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BarnameAvvalColumn) = value
            End Set
        End Property

        Public Property BarnameSerialAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BarnameSerialAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BarnameSerialAvvalColumn) = value
            End Set
        End Property

        Public Property DestinationAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.DestinationAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.DestinationAvvalColumn) = value
            End Set
        End Property

        Public Property CottageAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.CottageAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.CottageAvvalColumn) = value
            End Set
        End Property

        Public Property NumberAvval() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.NumberAvvalColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.NumberAvvalColumn) = value
            End Set
        End Property

        Public Property BKharidId() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BKharidIdColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BKharidIdColumn) = value
            End Set
        End Property

        Public Property BTakhsisId() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.BTakhsisIdColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.BTakhsisIdColumn) = value
            End Set
        End Property

        Public Property ShomNameh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ShomNamehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ShomNamehColumn) = value
            End Set
        End Property

        Public Property TarikhNameh() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.TarikhNamehColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.TarikhNamehColumn) = value
            End Set
        End Property

        Public Property companyCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.companyCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.companyCodeColumn) = value
            End Set
        End Property

        Public Property wH1() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.wH1Column),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.wH1Column) = value
            End Set
        End Property

        Public Property wH2() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.wH2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.wH2Column) = value
            End Set
        End Property

        Public Property Kra1() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.Kra1Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.Kra1Column) = value
            End Set
        End Property

        Public Property Kra2() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.Kra2Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.Kra2Column) = value
            End Set
        End Property

        Public Property ka_E_Code() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ka_E_CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ka_E_CodeColumn) = value
            End Set
        End Property

        Public Property tarGetName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.tarGetNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.tarGetNameColumn) = value
            End Set
        End Property

        Public Property barExp() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.barExpColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.barExpColumn) = value
            End Set
        End Property

        Public Property mbkhaal() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.mbkhaalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.mbkhaalColumn) = value
            End Set
        End Property

        Public Property ghErtebat() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.ghErtebatColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.ghErtebatColumn) = value
            End Set
        End Property

        Public Property kaGrp() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.kaGrpColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.kaGrpColumn) = value
            End Set
        End Property

        Public Property receiverShKharid() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.receiverShKharidColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.receiverShKharidColumn) = value
            End Set
        End Property

        Public Property receiverShTakhsis() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.receiverShTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.receiverShTakhsisColumn) = value
            End Set
        End Property

        Public Property n52() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.n52Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.n52Column) = value
            End Set
        End Property

        Public Property billofLadingCoutageCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.billofLadingCoutageCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.billofLadingCoutageCodeColumn) = value
            End Set
        End Property

        Public Property billLadingPlaceCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.billLadingPlaceCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.billLadingPlaceCodeColumn) = value
            End Set
        End Property

        Public Property billLadingPlaceName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucks.billLadingPlaceNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucks.billLadingPlaceNameColumn) = value
            End Set
        End Property

        Public Property AccSellFactorRow() As AccSellFactorRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccSellFactorAccSellFactorTrucks")),AccSellFactorRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccSellFactorAccSellFactorTrucks"))
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeader_AccSellFactorTrucks")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeader_AccSellFactorTrucks"))
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItemAccSellFactorTruck")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItemAccSellFactorTruck"))
            End Set
        End Property

        Public Function GetAccSellFactorTrucksViewRows() As AccSellFactorTrucksViewRow()
            If (Me.Table.ChildRelations("AccSellFactorTrucksAccSellFactorTrucksView") Is Nothing) Then
                Return New AccSellFactorTrucksViewRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccSellFactorTrucksAccSellFactorTrucksView")),AccSellFactorTrucksViewRow())
            End If
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.UnitColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccSellFactorTrucks.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.DocItemRelationIDColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccSellFactorTrucks.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.FlagsColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccSellFactorTrucks.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.ChaperPriceColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.UpdaterColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.FactorIDColumn)
        End Function

        Public Function IsNumberAvvalNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.NumberAvvalColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.BKharidIdColumn)
        End Function

        Public Function IsBTakhsisIdNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucks.BTakhsisIdColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorTrucksRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorTrucksRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorTrucksRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorTrucksRow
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
    
    Partial Public Class AccSellFactorTrucksViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewRow)
        
        Private column_Haml_Driver As Global.System.Data.DataColumn

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property SellFactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellFactorID
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property TruckNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckNo
            End Get
        End Property

        Public ReadOnly Property WeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeigh
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property FDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDate
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property UsedDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedDocNumber
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property BarNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarName
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDate
            End Get
        End Property

        Public ReadOnly Property PackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPack
            End Get
        End Property

        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property HamlTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlTotalID
            End Get
        End Property

        Public ReadOnly Property HamlControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlControlID
            End Get
        End Property

        Public ReadOnly Property HamlDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlPrice
            End Get
        End Property

        Public ReadOnly Property ChaperTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperTotalID
            End Get
        End Property

        Public ReadOnly Property ChaperControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperControlID
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID1
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID2
            End Get
        End Property

        Public ReadOnly Property ChaperPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperPrice
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
            End Get
        End Property

        Public ReadOnly Property FUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property FInsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property FCancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCancelDate
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property FReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFReportDate
            End Get
        End Property

        Public ReadOnly Property EditedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEdited
            End Get
        End Property

        Public ReadOnly Property CancledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancled
            End Get
        End Property

        Public ReadOnly Property CancelerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelerName
            End Get
        End Property

        Public ReadOnly Property InserterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserterName
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        Public ReadOnly Property KeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeshti
            End Get
        End Property

        Public ReadOnly Property _Haml_DriverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Haml_Driver
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
            End Get
        End Property

        Public ReadOnly Property TruckNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckName
            End Get
        End Property

        Public ReadOnly Property BarnameSerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerial
            End Get
        End Property

        Public ReadOnly Property TaghirMaghsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirMaghsad
            End Get
        End Property

        Public ReadOnly Property BarnameAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameAvval
            End Get
        End Property

        Public ReadOnly Property BarnameSerialAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarnameSerialAvval
            End Get
        End Property

        Public ReadOnly Property DestinationAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestinationAvval
            End Get
        End Property

        Public ReadOnly Property CottageAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageAvval
            End Get
        End Property

        Public ReadOnly Property NumberAvvalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberAvval
            End Get
        End Property

        Public ReadOnly Property BKharidIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKharidId
            End Get
        End Property

        Public ReadOnly Property BTakhsisIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsisId
            End Get
        End Property

        Public ReadOnly Property FactorNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNum
            End Get
        End Property

        Public ReadOnly Property WareInNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInNum
            End Get
        End Property

        Public ReadOnly Property WareOutNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutNum
            End Get
        End Property

        Public ReadOnly Property ShomNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomNameh
            End Get
        End Property

        Public ReadOnly Property TarikhNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhNameh
            End Get
        End Property

        Public ReadOnly Property FTarikhNamehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTarikhNameh
            End Get
        End Property

        Public ReadOnly Property FactorStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorStatus
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorTrucksViewRow
            Get
                Return CType(Me.Rows(index),AccSellFactorTrucksViewRow)
            End Get
        End Property

        Public Overloads Sub AddAccSellFactorTrucksViewRow(ByVal row As AccSellFactorTrucksViewRow)
            Me.Rows.Add(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccSellFactorTrucksViewDataTable"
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
    Partial Public Class AccSellFactorTrucksViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorTrucksView As AccSellFactorTrucksViewDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorTrucksView = CType(Me.Table,AccSellFactorTrucksViewDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.IDColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FDateColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UnitNameColumn) = value
            End Set
        End Property

        Public Property UsedDocNumber() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UsedDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UsedDocNumberColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.DocNumberColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.SelectedColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BackColorColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.StatusColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FlagsColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ShipIDColumn) = value
            End Set
        End Property

        Public Property FUpdateDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FUpdateDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FUpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UpdaterColumn) = value
            End Set
        End Property

        Public Property FInsertDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FInsertDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FInsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.InserterColumn) = value
            End Set
        End Property

        Public Property FCancelDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FCancelDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FCancelDateColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.CancelerColumn) = value
            End Set
        End Property

        Public Property FReportDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FReportDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FReportDateColumn) = value
            End Set
        End Property

        Public Property Edited() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.EditedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.EditedColumn) = value
            End Set
        End Property

        Public Property Cancled() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.CancledColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.CancledColumn) = value
            End Set
        End Property

        Public Property CancelerName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.CancelerNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.CancelerNameColumn) = value
            End Set
        End Property

        Public Property InserterName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.InserterNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.InserterNameColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property Keshti() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.KeshtiColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.KeshtiColumn) = value
            End Set
        End Property

        Public Property _Haml_Driver() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView._Haml_DriverColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView._Haml_DriverColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.InsertDateColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.CancelDateColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.UpdateDateColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FactorIDColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BSKColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BSKColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As ULong
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.WareInIDColumn),ULong)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.WareInIDColumn) = value
            End Set
        End Property

        Public Property TruckName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.TruckNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.TruckNameColumn) = value
            End Set
        End Property

        Public Property BarnameSerial() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BarnameSerialColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BarnameSerialColumn) = value
            End Set
        End Property

        Public Property TaghirMaghsad() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.TaghirMaghsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.TaghirMaghsadColumn) = value
            End Set
        End Property

        Public Property BarnameAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BarnameAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BarnameAvvalColumn) = value
            End Set
        End Property

        Public Property BarnameSerialAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BarnameSerialAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BarnameSerialAvvalColumn) = value
            End Set
        End Property

        Public Property DestinationAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.DestinationAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.DestinationAvvalColumn) = value
            End Set
        End Property

        Public Property CottageAvval() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.CottageAvvalColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.CottageAvvalColumn) = value
            End Set
        End Property

        Public Property NumberAvval() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.NumberAvvalColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.NumberAvvalColumn) = value
            End Set
        End Property

        Public Property BKharidId() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BKharidIdColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BKharidIdColumn) = value
            End Set
        End Property

        Public Property BTakhsisId() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.BTakhsisIdColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.BTakhsisIdColumn) = value
            End Set
        End Property

        Public Property FactorNum() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FactorNumColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FactorNumColumn) = value
            End Set
        End Property

        Public Property WareInNum() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.WareInNumColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.WareInNumColumn) = value
            End Set
        End Property

        Public Property WareOutNum() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.WareOutNumColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.WareOutNumColumn) = value
            End Set
        End Property

        Public Property ShomNameh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.ShomNamehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.ShomNamehColumn) = value
            End Set
        End Property

        Public Property TarikhNameh() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.TarikhNamehColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.TarikhNamehColumn) = value
            End Set
        End Property

        Public Property FTarikhNameh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FTarikhNamehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FTarikhNamehColumn) = value
            End Set
        End Property

        Public Property FactorStatus() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksView.FactorStatusColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksView.FactorStatusColumn) = value
            End Set
        End Property

        Public Property AccSellFactorRow() As AccSellFactorRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccSellFactorAccSellFactorTrucksView")),AccSellFactorRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccSellFactorAccSellFactorTrucksView"))
            End Set
        End Property

        Public Property AccSellFactorTrucksRow() As AccSellFactorTrucksRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccSellFactorTrucksAccSellFactorTrucksView")),AccSellFactorTrucksRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccSellFactorTrucksAccSellFactorTrucksView"))
            End Set
        End Property

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.UnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.UnitNameColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.DocNumberColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.SelectedColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableAccSellFactorTrucksView.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccSellFactorTrucksView.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccSellFactorTrucksView.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.ChaperPriceColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.FlagsColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.UpdaterColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.FactorIDColumn)
        End Function

        Public Function IsNumberAvvalNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.NumberAvvalColumn)
        End Function

        Public Function IsBKharidIdNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.BKharidIdColumn)
        End Function

        Public Function IsBTakhsisIdNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.BTakhsisIdColumn)
        End Function

        Public Function IsFactorNumNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksView.FactorNumColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorTrucksViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorTrucksViewRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorTrucksViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorTrucksViewRow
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
    Partial Public Class AccDocItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocItemRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnHeaderID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnRelationID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnRelationTable As Global.System.Data.DataColumn

        Private columnRelationTableID As Global.System.Data.DataColumn

        Private columnConfirmed As Global.System.Data.DataColumn

        Private columnFormData As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocItem"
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

        Public ReadOnly Property HeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderID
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

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property RelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationID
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

        Public ReadOnly Property RelationTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTableID
            End Get
        End Property

        Public ReadOnly Property ConfirmedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmed
            End Get
        End Property

        Public ReadOnly Property FormDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormData
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocItemRow
            Get
                Return CType(Me.Rows(index),AccDocItemRow)
            End Get
        End Property

        Public Event AccDocItemRowChanging As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowChanged As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleting As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleted As AccDocItemRowChangeEventHandler

        Public Overloads Sub AddAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocItemRow(ByVal parentAccDocHeaderRowByAccDocHeaderAccDocItem As AccDocHeaderRow, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal RelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal RelationTable As Integer, ByVal RelationTableID As Long, ByVal Confirmed As Boolean, ByVal FormData As String, ByVal CostCenter As Long, ByVal Project As Long) As AccDocItemRow
            Dim rowAccDocItemRow As AccDocItemRow = CType(Me.NewRow,AccDocItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID, UpdateDate, Updater, RelationTable, RelationTableID, Confirmed, FormData, CostCenter, Project}
            If (Not (parentAccDocHeaderRowByAccDocHeaderAccDocItem) Is Nothing) Then
                columnValuesArray(1) = parentAccDocHeaderRowByAccDocHeaderAccDocItem("ID")
            End If
            rowAccDocItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocItemRow)
            Return rowAccDocItemRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDocItemRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDocItemRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocItemDataTable = CType(MyBase.Clone,AccDocItemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnHeaderID = MyBase.Columns("HeaderID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
            Me.columnRelationID = MyBase.Columns("RelationID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnRelationTable = MyBase.Columns("RelationTable")
            Me.columnRelationTableID = MyBase.Columns("RelationTableID")
            Me.columnConfirmed = MyBase.Columns("Confirmed")
            Me.columnFormData = MyBase.Columns("FormData")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnHeaderID = New Global.System.Data.DataColumn("HeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnShowOrder = New Global.System.Data.DataColumn("ShowOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowOrder)
            Me.columnRelationID = New Global.System.Data.DataColumn("RelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnRelationTable = New Global.System.Data.DataColumn("RelationTable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTable)
            Me.columnRelationTableID = New Global.System.Data.DataColumn("RelationTableID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTableID)
            Me.columnConfirmed = New Global.System.Data.DataColumn("Confirmed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmed)
            Me.columnFormData = New Global.System.Data.DataColumn("FormData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormData)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDocItemRow() As AccDocItemRow
            Return CType(Me.NewRow,AccDocItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocItemRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanged(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocItemRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanging(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleted(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleting(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocItem As AccDocItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocItem = CType(Me.Table,AccDocItemDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.IDColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.HeaderIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocItem.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocItem.DescriptionColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.ShowOrderColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocItem.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdaterColumn) = value
            End Set
        End Property

        Public Property RelationTable() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableColumn) = value
            End Set
        End Property

        Public Property RelationTableID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableIDColumn) = value
            End Set
        End Property

        Public Property Confirmed() As Boolean
            Get
                Return CType(Me(Me.tableAccDocItem.ConfirmedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocItem.ConfirmedColumn) = value
            End Set
        End Property

        Public Property FormData() As String
            Get
                Return CType(Me(Me.tableAccDocItem.FormDataColumn),String)
            End Get
            Set
                Me(Me.tableAccDocItem.FormDataColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.ProjectColumn) = value
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeaderAccDocItem")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeaderAccDocItem"))
            End Set
        End Property

        Public Function GetAccSelAndBuyForm1Rows() As AccSelAndBuyForm1Row()
            If (Me.Table.ChildRelations("AccDocHeaderAccSelAndBuyForm1") Is Nothing) Then
                Return New AccSelAndBuyForm1Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocHeaderAccSelAndBuyForm1")),AccSelAndBuyForm1Row())
            End If
        End Function

        Public Function GetAccSellFactorTrucksRows() As AccSellFactorTrucksRow()
            If (Me.Table.ChildRelations("AccDocItemAccSellFactorTruck") Is Nothing) Then
                Return New AccSellFactorTrucksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItemAccSellFactorTruck")),AccSellFactorTrucksRow())
            End If
        End Function

        Public Function GetAccWarehouseRowsByAccDocItemAccWarehouseTakhfif() As AccWarehouseRow()
            If (Me.Table.ChildRelations("AccDocItemAccWarehouseTakhfif") Is Nothing) Then
                Return New AccWarehouseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItemAccWarehouseTakhfif")),AccWarehouseRow())
            End If
        End Function

        Public Function GetAccWarehouseRowsByAccDocItemAccWarehouse1Haml() As AccWarehouseRow()
            If (Me.Table.ChildRelations("AccDocItemAccWarehouse1Haml") Is Nothing) Then
                Return New AccWarehouseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItemAccWarehouse1Haml")),AccWarehouseRow())
            End If
        End Function

        Public Function GetAccChequeOutRows() As AccChequeOutRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeOut") Is Nothing) Then
                Return New AccChequeOutRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeOut")),AccChequeOutRow())
            End If
        End Function

        Public Function GetAccChequeInRowsByFK_AccSellFactor1_AccChequeIn() As AccChequeInRow()
            If (Me.Table.ChildRelations("FK_AccSellFactor1_AccChequeIn") Is Nothing) Then
                Return New AccChequeInRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccSellFactor1_AccChequeIn")),AccChequeInRow())
            End If
        End Function

        Public Function GetAccChequeInRowsByAccDocItem_AccChequeIn1() As AccChequeInRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeIn1") Is Nothing) Then
                Return New AccChequeInRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeIn1")),AccChequeInRow())
            End If
        End Function

        Public Function GetAccChequeInRowsByAccDocItem_AccChequeIn() As AccChequeInRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeIn") Is Nothing) Then
                Return New AccChequeInRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeIn")),AccChequeInRow())
            End If
        End Function

        Public Function GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Return() As AccChequeOutItemInfoRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeOutItemInfo_Return") Is Nothing) Then
                Return New AccChequeOutItemInfoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeOutItemInfo_Return")),AccChequeOutItemInfoRow())
            End If
        End Function

        Public Function GetAccChequeOutItemInfoRowsByAccDocItem_AccChequeOutItemInfo_Cash() As AccChequeOutItemInfoRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeOutItemInfo_Cash") Is Nothing) Then
                Return New AccChequeOutItemInfoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeOutItemInfo_Cash")),AccChequeOutItemInfoRow())
            End If
        End Function

        Public Function GetAccSellFactorRows() As AccSellFactorRow()
            If (Me.Table.ChildRelations("FK_AccDocItem_AccSellFactor") Is Nothing) Then
                Return New AccSellFactorRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccDocItem_AccSellFactor")),AccSellFactorRow())
            End If
        End Function

        Public Function GetAccWarehouseDetailsRows() As AccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("AccDocItem_AccWarehouseDetails") Is Nothing) Then
                Return New AccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccWarehouseDetails")),AccWarehouseDetailsRow())
            End If
        End Function

        Public Function GetAccChequeFreeRows() As AccChequeFreeRow()
            If (Me.Table.ChildRelations("AccDocItem_AccChequeFree") Is Nothing) Then
                Return New AccChequeFreeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccDocItem_AccChequeFree")),AccChequeFreeRow())
            End If
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccDocItem.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccDocItem.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDocItem.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDocItem.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.RelationIDColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.UpdaterColumn)
        End Function

        Public Function IsConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ConfirmedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocItemRow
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
    Partial Public Class ChequeListDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChequeListRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnDebitTotalID As Global.System.Data.DataColumn

        Private columnDebitControlID As Global.System.Data.DataColumn

        Private columnDebitDetailID1 As Global.System.Data.DataColumn

        Private columnDebitDetailID2 As Global.System.Data.DataColumn

        Private columnCreditTotalID As Global.System.Data.DataColumn

        Private columnCreditControlID As Global.System.Data.DataColumn

        Private columnCreditDetailID1 As Global.System.Data.DataColumn

        Private columnCreditDetailID2 As Global.System.Data.DataColumn

        Private columnOwnerTotalID As Global.System.Data.DataColumn

        Private columnOwnerControlID As Global.System.Data.DataColumn

        Private columnOwnerDetailID1 As Global.System.Data.DataColumn

        Private columnOwnerDetailID2 As Global.System.Data.DataColumn

        Private columnAccount As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankBranch As Global.System.Data.DataColumn

        Private columnChequeNo As Global.System.Data.DataColumn

        Private columnChequeDatePer As Global.System.Data.DataColumn

        Private columnChequeValue As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnChequeDate As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnCostCenterTitle As Global.System.Data.DataColumn

        Private columnProjectTitle As Global.System.Data.DataColumn

        Private columnTypeText As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ChequeList"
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

        Public ReadOnly Property DebitTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitTotalID
            End Get
        End Property

        Public ReadOnly Property DebitControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitControlID
            End Get
        End Property

        Public ReadOnly Property DebitDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitDetailID1
            End Get
        End Property

        Public ReadOnly Property DebitDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitDetailID2
            End Get
        End Property

        Public ReadOnly Property CreditTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditTotalID
            End Get
        End Property

        Public ReadOnly Property CreditControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditControlID
            End Get
        End Property

        Public ReadOnly Property CreditDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDetailID1
            End Get
        End Property

        Public ReadOnly Property CreditDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDetailID2
            End Get
        End Property

        Public ReadOnly Property OwnerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerTotalID
            End Get
        End Property

        Public ReadOnly Property OwnerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerControlID
            End Get
        End Property

        Public ReadOnly Property OwnerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerDetailID1
            End Get
        End Property

        Public ReadOnly Property OwnerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerDetailID2
            End Get
        End Property

        Public ReadOnly Property AccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccount
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property BankBranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankBranch
            End Get
        End Property

        Public ReadOnly Property ChequeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeNo
            End Get
        End Property

        Public ReadOnly Property ChequeDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDatePer
            End Get
        End Property

        Public ReadOnly Property ChequeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeValue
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

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property ChequeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDate
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property CostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property ProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectTitle
            End Get
        End Property

        Public ReadOnly Property TypeTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeText
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ChequeListRow
            Get
                Return CType(Me.Rows(index),ChequeListRow)
            End Get
        End Property

        Public Event ChequeListRowChanging As ChequeListRowChangeEventHandler

        Public Event ChequeListRowChanged As ChequeListRowChangeEventHandler

        Public Event ChequeListRowDeleting As ChequeListRowChangeEventHandler

        Public Event ChequeListRowDeleted As ChequeListRowChangeEventHandler

        Public Overloads Sub AddChequeListRow(ByVal row As ChequeListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddChequeListRow(ByVal ID As Long, ByVal DebitTotalID As Long, ByVal DebitControlID As Long, ByVal DebitDetailID1 As Long, ByVal DebitDetailID2 As Long, ByVal CreditTotalID As Long, ByVal CreditControlID As Long, ByVal CreditDetailID1 As Long, ByVal CreditDetailID2 As Long, ByVal OwnerTotalID As Long, ByVal OwnerControlID As Long, ByVal OwnerDetailID1 As Long, ByVal OwnerDetailID2 As Long, ByVal Account As String, ByVal BankName As String, ByVal BankBranch As String, ByVal ChequeNo As Long, ByVal ChequeDatePer As String, ByVal ChequeValue As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal Selected As Boolean, ByVal Description As String, ByVal DatePer As String, ByVal Status As Integer, ByVal ChequeDate As Date, ByVal CostCenter As Long, ByVal Project As Long, ByVal CostCenterTitle As String, ByVal ProjectTitle As String, ByVal TypeText As String) As ChequeListRow
            Dim rowChequeListRow As ChequeListRow = CType(Me.NewRow,ChequeListRow)
            Dim columnValuesArray() As Object = New Object() {ID, DebitTotalID, DebitControlID, DebitDetailID1, DebitDetailID2, CreditTotalID, CreditControlID, CreditDetailID1, CreditDetailID2, OwnerTotalID, OwnerControlID, OwnerDetailID1, OwnerDetailID2, Account, BankName, BankBranch, ChequeNo, ChequeDatePer, ChequeValue, BackColor, ForeColor, Selected, Description, DatePer, Status, ChequeDate, CostCenter, Project, CostCenterTitle, ProjectTitle, TypeText}
            rowChequeListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChequeListRow)
            Return rowChequeListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChequeListDataTable = CType(MyBase.Clone,ChequeListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChequeListDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDebitTotalID = MyBase.Columns("DebitTotalID")
            Me.columnDebitControlID = MyBase.Columns("DebitControlID")
            Me.columnDebitDetailID1 = MyBase.Columns("DebitDetailID1")
            Me.columnDebitDetailID2 = MyBase.Columns("DebitDetailID2")
            Me.columnCreditTotalID = MyBase.Columns("CreditTotalID")
            Me.columnCreditControlID = MyBase.Columns("CreditControlID")
            Me.columnCreditDetailID1 = MyBase.Columns("CreditDetailID1")
            Me.columnCreditDetailID2 = MyBase.Columns("CreditDetailID2")
            Me.columnOwnerTotalID = MyBase.Columns("OwnerTotalID")
            Me.columnOwnerControlID = MyBase.Columns("OwnerControlID")
            Me.columnOwnerDetailID1 = MyBase.Columns("OwnerDetailID1")
            Me.columnOwnerDetailID2 = MyBase.Columns("OwnerDetailID2")
            Me.columnAccount = MyBase.Columns("Account")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankBranch = MyBase.Columns("BankBranch")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDatePer = MyBase.Columns("ChequeDatePer")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnCostCenterTitle = MyBase.Columns("CostCenterTitle")
            Me.columnProjectTitle = MyBase.Columns("ProjectTitle")
            Me.columnTypeText = MyBase.Columns("TypeText")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDebitTotalID = New Global.System.Data.DataColumn("DebitTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitTotalID)
            Me.columnDebitControlID = New Global.System.Data.DataColumn("DebitControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitControlID)
            Me.columnDebitDetailID1 = New Global.System.Data.DataColumn("DebitDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitDetailID1)
            Me.columnDebitDetailID2 = New Global.System.Data.DataColumn("DebitDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitDetailID2)
            Me.columnCreditTotalID = New Global.System.Data.DataColumn("CreditTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditTotalID)
            Me.columnCreditControlID = New Global.System.Data.DataColumn("CreditControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditControlID)
            Me.columnCreditDetailID1 = New Global.System.Data.DataColumn("CreditDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditDetailID1)
            Me.columnCreditDetailID2 = New Global.System.Data.DataColumn("CreditDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditDetailID2)
            Me.columnOwnerTotalID = New Global.System.Data.DataColumn("OwnerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerTotalID)
            Me.columnOwnerControlID = New Global.System.Data.DataColumn("OwnerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerControlID)
            Me.columnOwnerDetailID1 = New Global.System.Data.DataColumn("OwnerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerDetailID1)
            Me.columnOwnerDetailID2 = New Global.System.Data.DataColumn("OwnerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerDetailID2)
            Me.columnAccount = New Global.System.Data.DataColumn("Account", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankBranch = New Global.System.Data.DataColumn("BankBranch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankBranch)
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnChequeDatePer = New Global.System.Data.DataColumn("ChequeDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDatePer)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnCostCenterTitle = New Global.System.Data.DataColumn("CostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterTitle)
            Me.columnProjectTitle = New Global.System.Data.DataColumn("ProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectTitle)
            Me.columnTypeText = New Global.System.Data.DataColumn("TypeText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeText)
        End Sub

        Public Function NewChequeListRow() As ChequeListRow
            Return CType(Me.NewRow,ChequeListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChequeListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChequeListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChequeListRowChangedEvent) Is Nothing) Then
                RaiseEvent ChequeListRowChanged(Me, New ChequeListRowChangeEvent(CType(e.Row,ChequeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChequeListRowChangingEvent) Is Nothing) Then
                RaiseEvent ChequeListRowChanging(Me, New ChequeListRowChangeEvent(CType(e.Row,ChequeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ChequeListRowDeletedEvent) Is Nothing) Then
                RaiseEvent ChequeListRowDeleted(Me, New ChequeListRowChangeEvent(CType(e.Row,ChequeListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ChequeListRowDeletingEvent) Is Nothing) Then
                RaiseEvent ChequeListRowDeleting(Me, New ChequeListRowChangeEvent(CType(e.Row,ChequeListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveChequeListRow(ByVal row As ChequeListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ChequeListRow
        Inherits Global.System.Data.DataRow
        
        Private tableChequeList As ChequeListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChequeList = CType(Me.Table,ChequeListDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableChequeList.IDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.IDColumn) = value
            End Set
        End Property

        Public Property DebitTotalID() As Long
            Get
                Return CType(Me(Me.tableChequeList.DebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.DebitTotalIDColumn) = value
            End Set
        End Property

        Public Property DebitControlID() As Long
            Get
                Return CType(Me(Me.tableChequeList.DebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.DebitControlIDColumn) = value
            End Set
        End Property

        Public Property DebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableChequeList.DebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.DebitDetailID1Column) = value
            End Set
        End Property

        Public Property DebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableChequeList.DebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.DebitDetailID2Column) = value
            End Set
        End Property

        Public Property CreditTotalID() As Long
            Get
                Return CType(Me(Me.tableChequeList.CreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.CreditTotalIDColumn) = value
            End Set
        End Property

        Public Property CreditControlID() As Long
            Get
                Return CType(Me(Me.tableChequeList.CreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.CreditControlIDColumn) = value
            End Set
        End Property

        Public Property CreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableChequeList.CreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.CreditDetailID1Column) = value
            End Set
        End Property

        Public Property CreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableChequeList.CreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.CreditDetailID2Column) = value
            End Set
        End Property

        Public Property OwnerTotalID() As Long
            Get
                Return CType(Me(Me.tableChequeList.OwnerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.OwnerTotalIDColumn) = value
            End Set
        End Property

        Public Property OwnerControlID() As Long
            Get
                Return CType(Me(Me.tableChequeList.OwnerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.OwnerControlIDColumn) = value
            End Set
        End Property

        Public Property OwnerDetailID1() As Long
            Get
                Return CType(Me(Me.tableChequeList.OwnerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.OwnerDetailID1Column) = value
            End Set
        End Property

        Public Property OwnerDetailID2() As Long
            Get
                Return CType(Me(Me.tableChequeList.OwnerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChequeList.OwnerDetailID2Column) = value
            End Set
        End Property

        Public Property Account() As String
            Get
                Return CType(Me(Me.tableChequeList.AccountColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.AccountColumn) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableChequeList.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.BankNameColumn) = value
            End Set
        End Property

        Public Property BankBranch() As String
            Get
                Return CType(Me(Me.tableChequeList.BankBranchColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.BankBranchColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableChequeList.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDatePer() As String
            Get
                Return CType(Me(Me.tableChequeList.ChequeDatePerColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.ChequeDatePerColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableChequeList.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableChequeList.ChequeValueColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableChequeList.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableChequeList.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableChequeList.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableChequeList.ForeColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableChequeList.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableChequeList.SelectedColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableChequeList.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.DescriptionColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableChequeList.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.DatePerColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableChequeList.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableChequeList.StatusColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableChequeList.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableChequeList.ChequeDateColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableChequeList.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableChequeList.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableChequeList.ProjectColumn) = value
            End Set
        End Property

        Public Property CostCenterTitle() As String
            Get
                Return CType(Me(Me.tableChequeList.CostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.CostCenterTitleColumn) = value
            End Set
        End Property

        Public Property ProjectTitle() As String
            Get
                Return CType(Me(Me.tableChequeList.ProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.ProjectTitleColumn) = value
            End Set
        End Property

        Public Property TypeText() As String
            Get
                Return CType(Me(Me.tableChequeList.TypeTextColumn),String)
            End Get
            Set
                Me(Me.tableChequeList.TypeTextColumn) = value
            End Set
        End Property

        Public Function IsChequeDatePerNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.ChequeDatePerColumn)
        End Function

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.ChequeValueColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableChequeList.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableChequeList.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.SelectedColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableChequeList.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableChequeList.StatusColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ChequeListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChequeListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ChequeListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ChequeListRow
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
    Partial Public Class AccWarehouseDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnInOROut As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnWarehouseIDTo As Global.System.Data.DataColumn

        Private columnFormID As Global.System.Data.DataColumn

        Private columnFromForm As Global.System.Data.DataColumn

        Private columnOutID As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnPersonName As Global.System.Data.DataColumn

        Private columnTakhfif As Global.System.Data.DataColumn

        Private columnHamlAndOther As Global.System.Data.DataColumn

        Private columnTakhfifDocItemID As Global.System.Data.DataColumn

        Private columnTakhfifDocHeaderID As Global.System.Data.DataColumn

        Private columnHamlDocItemID As Global.System.Data.DataColumn

        Private columnHamlDocHeaderID As Global.System.Data.DataColumn

        Private columnWarehouseName As Global.System.Data.DataColumn

        Private columnWarehouseNameTo As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnHamlDocDebitTotalID As Global.System.Data.DataColumn

        Private columnHamlDocDebitControlID As Global.System.Data.DataColumn

        Private columnHamlDocDebitDetailID1 As Global.System.Data.DataColumn

        Private columnHamlDocDebitDetailID2 As Global.System.Data.DataColumn

        Private columnHamlDocCreditTotalID As Global.System.Data.DataColumn

        Private columnHamlDocCreditControlID As Global.System.Data.DataColumn

        Private columnHamlDocCreditDetailID1 As Global.System.Data.DataColumn

        Private columnHamlDocCreditDetailID2 As Global.System.Data.DataColumn

        Private columnIsFalsi As Global.System.Data.DataColumn

        Private columnZir5Darsad As Global.System.Data.DataColumn

        Private columnHaghAmalKari As Global.System.Data.DataColumn

        Private columnType1Code As Global.System.Data.DataColumn

        Private columnCityCode As Global.System.Data.DataColumn

        Private columnKalaTypeID As Global.System.Data.DataColumn

        Private columnPrintDesc As Global.System.Data.DataColumn

        Private columnNoteDesc As Global.System.Data.DataColumn

        Private columnMaliatDocItemID As Global.System.Data.DataColumn

        Private columnMaliatDocHeaderID As Global.System.Data.DataColumn

        Private columnAvarezDocItemID As Global.System.Data.DataColumn

        Private columnAvarezDocHeaderID As Global.System.Data.DataColumn

        Private columnMaliatDocDebitTotalID As Global.System.Data.DataColumn

        Private columnMaliatDocDebitControlID As Global.System.Data.DataColumn

        Private columnMaliatDocDebitDetailID1 As Global.System.Data.DataColumn

        Private columnMaliatDocDebitDetailID2 As Global.System.Data.DataColumn

        Private columnMaliatDocCreditTotalID As Global.System.Data.DataColumn

        Private columnMaliatDocCreditControlID As Global.System.Data.DataColumn

        Private columnMaliatDocCreditDetailID1 As Global.System.Data.DataColumn

        Private columnMaliatDocCreditDetailID2 As Global.System.Data.DataColumn

        Private columnAvarezDocDebitTotalID As Global.System.Data.DataColumn

        Private columnAvarezDocDebitControlID As Global.System.Data.DataColumn

        Private columnAvarezDocDebitDetailID1 As Global.System.Data.DataColumn

        Private columnAvarezDocDebitDetailID2 As Global.System.Data.DataColumn

        Private columnAvarezDocCreditTotalID As Global.System.Data.DataColumn

        Private columnAvarezDocCreditControlID As Global.System.Data.DataColumn

        Private columnAvarezDocCreditDetailID1 As Global.System.Data.DataColumn

        Private columnAvarezDocCreditDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccWarehouse"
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

        Public ReadOnly Property InOROutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInOROut
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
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

        Public ReadOnly Property WarehouseIDToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseIDTo
            End Get
        End Property

        Public ReadOnly Property FormIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormID
            End Get
        End Property

        Public ReadOnly Property FromFormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromForm
            End Get
        End Property

        Public ReadOnly Property OutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutID
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property PersonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonName
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property HamlAndOtherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlAndOther
            End Get
        End Property

        Public ReadOnly Property TakhfifDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocItemID
            End Get
        End Property

        Public ReadOnly Property TakhfifDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfifDocHeaderID
            End Get
        End Property

        Public ReadOnly Property HamlDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocItemID
            End Get
        End Property

        Public ReadOnly Property HamlDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocHeaderID
            End Get
        End Property

        Public ReadOnly Property WarehouseNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseName
            End Get
        End Property

        Public ReadOnly Property WarehouseNameToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNameTo
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property HamlDocDebitTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocDebitTotalID
            End Get
        End Property

        Public ReadOnly Property HamlDocDebitControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocDebitControlID
            End Get
        End Property

        Public ReadOnly Property HamlDocDebitDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocDebitDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDocDebitDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocDebitDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlDocCreditTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocCreditTotalID
            End Get
        End Property

        Public ReadOnly Property HamlDocCreditControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocCreditControlID
            End Get
        End Property

        Public ReadOnly Property HamlDocCreditDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocCreditDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDocCreditDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDocCreditDetailID2
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
            End Get
        End Property

        Public ReadOnly Property PrintDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDesc
            End Get
        End Property

        Public ReadOnly Property NoteDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteDesc
            End Get
        End Property

        Public ReadOnly Property MaliatDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocItemID
            End Get
        End Property

        Public ReadOnly Property MaliatDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocHeaderID
            End Get
        End Property

        Public ReadOnly Property AvarezDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocItemID
            End Get
        End Property

        Public ReadOnly Property AvarezDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocHeaderID
            End Get
        End Property

        Public ReadOnly Property MaliatDocDebitTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocDebitTotalID
            End Get
        End Property

        Public ReadOnly Property MaliatDocDebitControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocDebitControlID
            End Get
        End Property

        Public ReadOnly Property MaliatDocDebitDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocDebitDetailID1
            End Get
        End Property

        Public ReadOnly Property MaliatDocDebitDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocDebitDetailID2
            End Get
        End Property

        Public ReadOnly Property MaliatDocCreditTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocCreditTotalID
            End Get
        End Property

        Public ReadOnly Property MaliatDocCreditControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocCreditControlID
            End Get
        End Property

        Public ReadOnly Property MaliatDocCreditDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocCreditDetailID1
            End Get
        End Property

        Public ReadOnly Property MaliatDocCreditDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliatDocCreditDetailID2
            End Get
        End Property

        Public ReadOnly Property AvarezDocDebitTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocDebitTotalID
            End Get
        End Property

        Public ReadOnly Property AvarezDocDebitControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocDebitControlID
            End Get
        End Property

        Public ReadOnly Property AvarezDocDebitDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocDebitDetailID1
            End Get
        End Property

        Public ReadOnly Property AvarezDocDebitDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocDebitDetailID2
            End Get
        End Property

        Public ReadOnly Property AvarezDocCreditTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocCreditTotalID
            End Get
        End Property

        Public ReadOnly Property AvarezDocCreditControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocCreditControlID
            End Get
        End Property

        Public ReadOnly Property AvarezDocCreditDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocCreditDetailID1
            End Get
        End Property

        Public ReadOnly Property AvarezDocCreditDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezDocCreditDetailID2
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouseRow
            Get
                Return CType(Me.Rows(index),AccWarehouseRow)
            End Get
        End Property

        Public Event AccWarehouseRowChanging As AccWarehouseRowChangeEventHandler

        Public Event AccWarehouseRowChanged As AccWarehouseRowChangeEventHandler

        Public Event AccWarehouseRowDeleting As AccWarehouseRowChangeEventHandler

        Public Event AccWarehouseRowDeleted As AccWarehouseRowChangeEventHandler

        Public Overloads Sub AddAccWarehouseRow(ByVal row As AccWarehouseRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccWarehouseRow(ByVal InOROut As Short, ByVal Number As Long, ByVal UserNumber As Long, ByVal _Date As Date, ByVal WarehouseID As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal WarehouseIDTo As Long, ByVal FormID As Long, ByVal FromForm As Integer, ByVal OutID As Long, ByVal DatePer As String, ByVal PersonName As String, ByVal Takhfif As Decimal, ByVal HamlAndOther As Decimal, ByVal parentAccDocItemRowByAccDocItemAccWarehouseTakhfif As AccDocItemRow, ByVal parentAccDocHeaderRowByAccDocHeaderAccWarehouseTakhfif As AccDocHeaderRow, ByVal parentAccDocItemRowByAccDocItemAccWarehouse1Haml As AccDocItemRow, ByVal parentAccDocHeaderRowByAccDocHeaderAccWarehouseHaml As AccDocHeaderRow, ByVal WarehouseName As String, ByVal WarehouseNameTo As String, ByVal CostCenter As Long, ByVal Project As Long, ByVal Flags As Long, ByVal HamlDocDebitTotalID As Long, ByVal HamlDocDebitControlID As Long, ByVal HamlDocDebitDetailID1 As Long, ByVal HamlDocDebitDetailID2 As Long, ByVal HamlDocCreditTotalID As Long, ByVal HamlDocCreditControlID As Long, ByVal HamlDocCreditDetailID1 As Long, ByVal HamlDocCreditDetailID2 As Long, ByVal IsFalsi As Boolean, ByVal Zir5Darsad As Boolean, ByVal HaghAmalKari As Boolean, ByVal Type1Code As Integer, ByVal CityCode As String, ByVal KalaTypeID As Integer, ByVal PrintDesc As String, ByVal NoteDesc As String, ByVal MaliatDocItemID As Long, ByVal MaliatDocHeaderID As Long, ByVal AvarezDocItemID As Long, ByVal AvarezDocHeaderID As Long, ByVal MaliatDocDebitTotalID As Long, ByVal MaliatDocDebitControlID As Long, ByVal MaliatDocDebitDetailID1 As Long, ByVal MaliatDocDebitDetailID2 As Long, ByVal MaliatDocCreditTotalID As Long, ByVal MaliatDocCreditControlID As Long, ByVal MaliatDocCreditDetailID1 As Long, ByVal MaliatDocCreditDetailID2 As Long, ByVal AvarezDocDebitTotalID As Long, ByVal AvarezDocDebitControlID As Long, ByVal AvarezDocDebitDetailID1 As Long, ByVal AvarezDocDebitDetailID2 As Long, ByVal AvarezDocCreditTotalID As Long, ByVal AvarezDocCreditControlID As Long, ByVal AvarezDocCreditDetailID1 As Long, ByVal AvarezDocCreditDetailID2 As Long) As AccWarehouseRow
            Dim rowAccWarehouseRow As AccWarehouseRow = CType(Me.NewRow,AccWarehouseRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, InOROut, Number, UserNumber, _Date, WarehouseID, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Description, UpdateDate, Updater, WarehouseIDTo, FormID, FromForm, OutID, DatePer, PersonName, Takhfif, HamlAndOther, Nothing, Nothing, Nothing, Nothing, WarehouseName, WarehouseNameTo, CostCenter, Project, Flags, HamlDocDebitTotalID, HamlDocDebitControlID, HamlDocDebitDetailID1, HamlDocDebitDetailID2, HamlDocCreditTotalID, HamlDocCreditControlID, HamlDocCreditDetailID1, HamlDocCreditDetailID2, IsFalsi, Zir5Darsad, HaghAmalKari, Type1Code, CityCode, KalaTypeID, PrintDesc, NoteDesc, MaliatDocItemID, MaliatDocHeaderID, AvarezDocItemID, AvarezDocHeaderID, MaliatDocDebitTotalID, MaliatDocDebitControlID, MaliatDocDebitDetailID1, MaliatDocDebitDetailID2, MaliatDocCreditTotalID, MaliatDocCreditControlID, MaliatDocCreditDetailID1, MaliatDocCreditDetailID2, AvarezDocDebitTotalID, AvarezDocDebitControlID, AvarezDocDebitDetailID1, AvarezDocDebitDetailID2, AvarezDocCreditTotalID, AvarezDocCreditControlID, AvarezDocCreditDetailID1, AvarezDocCreditDetailID2}
            If (Not (parentAccDocItemRowByAccDocItemAccWarehouseTakhfif) Is Nothing) Then
                columnValuesArray(21) = parentAccDocItemRowByAccDocItemAccWarehouseTakhfif("ID")
            End If
            If (Not (parentAccDocHeaderRowByAccDocHeaderAccWarehouseTakhfif) Is Nothing) Then
                columnValuesArray(22) = parentAccDocHeaderRowByAccDocHeaderAccWarehouseTakhfif("ID")
            End If
            If (Not (parentAccDocItemRowByAccDocItemAccWarehouse1Haml) Is Nothing) Then
                columnValuesArray(23) = parentAccDocItemRowByAccDocItemAccWarehouse1Haml("ID")
            End If
            If (Not (parentAccDocHeaderRowByAccDocHeaderAccWarehouseHaml) Is Nothing) Then
                columnValuesArray(24) = parentAccDocHeaderRowByAccDocHeaderAccWarehouseHaml("ID")
            End If
            rowAccWarehouseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouseRow)
            Return rowAccWarehouseRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccWarehouseRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccWarehouseRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouseDataTable = CType(MyBase.Clone,AccWarehouseDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouseDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnInOROut = MyBase.Columns("InOROut")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnWarehouseIDTo = MyBase.Columns("WarehouseIDTo")
            Me.columnFormID = MyBase.Columns("FormID")
            Me.columnFromForm = MyBase.Columns("FromForm")
            Me.columnOutID = MyBase.Columns("OutID")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnPersonName = MyBase.Columns("PersonName")
            Me.columnTakhfif = MyBase.Columns("Takhfif")
            Me.columnHamlAndOther = MyBase.Columns("HamlAndOther")
            Me.columnTakhfifDocItemID = MyBase.Columns("TakhfifDocItemID")
            Me.columnTakhfifDocHeaderID = MyBase.Columns("TakhfifDocHeaderID")
            Me.columnHamlDocItemID = MyBase.Columns("HamlDocItemID")
            Me.columnHamlDocHeaderID = MyBase.Columns("HamlDocHeaderID")
            Me.columnWarehouseName = MyBase.Columns("WarehouseName")
            Me.columnWarehouseNameTo = MyBase.Columns("WarehouseNameTo")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnHamlDocDebitTotalID = MyBase.Columns("HamlDocDebitTotalID")
            Me.columnHamlDocDebitControlID = MyBase.Columns("HamlDocDebitControlID")
            Me.columnHamlDocDebitDetailID1 = MyBase.Columns("HamlDocDebitDetailID1")
            Me.columnHamlDocDebitDetailID2 = MyBase.Columns("HamlDocDebitDetailID2")
            Me.columnHamlDocCreditTotalID = MyBase.Columns("HamlDocCreditTotalID")
            Me.columnHamlDocCreditControlID = MyBase.Columns("HamlDocCreditControlID")
            Me.columnHamlDocCreditDetailID1 = MyBase.Columns("HamlDocCreditDetailID1")
            Me.columnHamlDocCreditDetailID2 = MyBase.Columns("HamlDocCreditDetailID2")
            Me.columnIsFalsi = MyBase.Columns("IsFalsi")
            Me.columnZir5Darsad = MyBase.Columns("Zir5Darsad")
            Me.columnHaghAmalKari = MyBase.Columns("HaghAmalKari")
            Me.columnType1Code = MyBase.Columns("Type1Code")
            Me.columnCityCode = MyBase.Columns("CityCode")
            Me.columnKalaTypeID = MyBase.Columns("KalaTypeID")
            Me.columnPrintDesc = MyBase.Columns("PrintDesc")
            Me.columnNoteDesc = MyBase.Columns("NoteDesc")
            Me.columnMaliatDocItemID = MyBase.Columns("MaliatDocItemID")
            Me.columnMaliatDocHeaderID = MyBase.Columns("MaliatDocHeaderID")
            Me.columnAvarezDocItemID = MyBase.Columns("AvarezDocItemID")
            Me.columnAvarezDocHeaderID = MyBase.Columns("AvarezDocHeaderID")
            Me.columnMaliatDocDebitTotalID = MyBase.Columns("MaliatDocDebitTotalID")
            Me.columnMaliatDocDebitControlID = MyBase.Columns("MaliatDocDebitControlID")
            Me.columnMaliatDocDebitDetailID1 = MyBase.Columns("MaliatDocDebitDetailID1")
            Me.columnMaliatDocDebitDetailID2 = MyBase.Columns("MaliatDocDebitDetailID2")
            Me.columnMaliatDocCreditTotalID = MyBase.Columns("MaliatDocCreditTotalID")
            Me.columnMaliatDocCreditControlID = MyBase.Columns("MaliatDocCreditControlID")
            Me.columnMaliatDocCreditDetailID1 = MyBase.Columns("MaliatDocCreditDetailID1")
            Me.columnMaliatDocCreditDetailID2 = MyBase.Columns("MaliatDocCreditDetailID2")
            Me.columnAvarezDocDebitTotalID = MyBase.Columns("AvarezDocDebitTotalID")
            Me.columnAvarezDocDebitControlID = MyBase.Columns("AvarezDocDebitControlID")
            Me.columnAvarezDocDebitDetailID1 = MyBase.Columns("AvarezDocDebitDetailID1")
            Me.columnAvarezDocDebitDetailID2 = MyBase.Columns("AvarezDocDebitDetailID2")
            Me.columnAvarezDocCreditTotalID = MyBase.Columns("AvarezDocCreditTotalID")
            Me.columnAvarezDocCreditControlID = MyBase.Columns("AvarezDocCreditControlID")
            Me.columnAvarezDocCreditDetailID1 = MyBase.Columns("AvarezDocCreditDetailID1")
            Me.columnAvarezDocCreditDetailID2 = MyBase.Columns("AvarezDocCreditDetailID2")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWarehouseRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouse As AccWarehouseDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouse = CType(Me.Table,AccWarehouseDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.IDColumn) = value
            End Set
        End Property

        Public Property InOROut() As Short
            Get
                Return CType(Me(Me.tableAccWarehouse.InOROutColumn),Short)
            End Get
            Set
                Me(Me.tableAccWarehouse.InOROutColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.UserNumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableAccWarehouse.DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouse.DateColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccWarehouse.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouse.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.UpdaterColumn) = value
            End Set
        End Property

        Public Property WarehouseIDTo() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.WarehouseIDToColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.WarehouseIDToColumn) = value
            End Set
        End Property

        Public Property FormID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.FormIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.FormIDColumn) = value
            End Set
        End Property

        Public Property FromForm() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouse.FromFormColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouse.FromFormColumn) = value
            End Set
        End Property

        Public Property OutID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.OutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.OutIDColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.DatePerColumn) = value
            End Set
        End Property

        Public Property PersonName() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.PersonNameColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.PersonNameColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse.TakhfifColumn) = value
            End Set
        End Property

        Public Property HamlAndOther() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlAndOtherColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlAndOtherColumn) = value
            End Set
        End Property

        Public Property TakhfifDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.TakhfifDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.TakhfifDocItemIDColumn) = value
            End Set
        End Property

        Public Property TakhfifDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.TakhfifDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.TakhfifDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property HamlDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocItemIDColumn) = value
            End Set
        End Property

        Public Property HamlDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property WarehouseName() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.WarehouseNameColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.WarehouseNameColumn) = value
            End Set
        End Property

        Public Property WarehouseNameTo() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.WarehouseNameToColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.WarehouseNameToColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.ProjectColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.FlagsColumn) = value
            End Set
        End Property

        Public Property HamlDocDebitTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocDebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocDebitTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlDocDebitControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocDebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocDebitControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDocDebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocDebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocDebitDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDocDebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocDebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocDebitDetailID2Column) = value
            End Set
        End Property

        Public Property HamlDocCreditTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocCreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocCreditTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlDocCreditControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocCreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocCreditControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDocCreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocCreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocCreditDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDocCreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.HamlDocCreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.HamlDocCreditDetailID2Column) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouse.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouse.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouse.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouse.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouse.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouse.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouse.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouse.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouse.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouse.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property PrintDesc() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.PrintDescColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.PrintDescColumn) = value
            End Set
        End Property

        Public Property NoteDesc() As String
            Get
                Return CType(Me(Me.tableAccWarehouse.NoteDescColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouse.NoteDescColumn) = value
            End Set
        End Property

        Public Property MaliatDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocItemIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocItemIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocDebitTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocDebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocDebitTotalIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocDebitControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocDebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocDebitControlIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocDebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocDebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocDebitDetailID1Column) = value
            End Set
        End Property

        Public Property MaliatDocDebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocDebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocDebitDetailID2Column) = value
            End Set
        End Property

        Public Property MaliatDocCreditTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocCreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocCreditTotalIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocCreditControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocCreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocCreditControlIDColumn) = value
            End Set
        End Property

        Public Property MaliatDocCreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocCreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocCreditDetailID1Column) = value
            End Set
        End Property

        Public Property MaliatDocCreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.MaliatDocCreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.MaliatDocCreditDetailID2Column) = value
            End Set
        End Property

        Public Property AvarezDocDebitTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocDebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocDebitTotalIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocDebitControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocDebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocDebitControlIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocDebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocDebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocDebitDetailID1Column) = value
            End Set
        End Property

        Public Property AvarezDocDebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocDebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocDebitDetailID2Column) = value
            End Set
        End Property

        Public Property AvarezDocCreditTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocCreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocCreditTotalIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocCreditControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocCreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocCreditControlIDColumn) = value
            End Set
        End Property

        Public Property AvarezDocCreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocCreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocCreditDetailID1Column) = value
            End Set
        End Property

        Public Property AvarezDocCreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouse.AvarezDocCreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouse.AvarezDocCreditDetailID2Column) = value
            End Set
        End Property

        Public Property AccDocHeaderRowByAccDocHeaderAccWarehouseHaml() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeaderAccWarehouseHaml")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeaderAccWarehouseHaml"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItemAccWarehouseTakhfif() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItemAccWarehouseTakhfif")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItemAccWarehouseTakhfif"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItemAccWarehouse1Haml() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItemAccWarehouse1Haml")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItemAccWarehouse1Haml"))
            End Set
        End Property

        Public Property AccDocHeaderRowByAccDocHeaderAccWarehouseTakhfif() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeaderAccWarehouseTakhfif")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeaderAccWarehouseTakhfif"))
            End Set
        End Property

        Public Function GetAccWarehouseDetailsRows() As AccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("AccWarehouseAccWarehouseDetails") Is Nothing) Then
                Return New AccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccWarehouseAccWarehouseDetails")),AccWarehouseDetailsRow())
            End If
        End Function

        Public Function GetViwAccWarehouseDetailsRows() As ViwAccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("FK_AccWarehouse_ViwAccWarehouseDetails") Is Nothing) Then
                Return New ViwAccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccWarehouse_ViwAccWarehouseDetails")),ViwAccWarehouseDetailsRow())
            End If
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccWarehouse.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPersonNameNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.PersonNameColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.FlagsColumn)
        End Function

        Public Function IsHamlDocDebitTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.HamlDocDebitTotalIDColumn)
        End Function

        Public Function IsHamlDocCreditTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.HamlDocCreditTotalIDColumn)
        End Function

        Public Function IsAvarezDocDebitTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.AvarezDocDebitTotalIDColumn)
        End Function

        Public Function IsAvarezDocCreditTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouse.AvarezDocCreditTotalIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouseRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouseRow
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
    
    Partial Public Class AccDocAttachDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocAttachRow)
        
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

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property PathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPath
            End Get
        End Property

        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocAttachRow
            Get
                Return CType(Me.Rows(index),AccDocAttachRow)
            End Get
        End Property

        Public Overloads Sub AddAccDocAttachRow(ByVal row As AccDocAttachRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocAttachRow(ByVal parentAccDocHeaderRowByAccDocHeader_AccDocAttach As AccDocHeaderRow, ByVal FilePath As String, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Name As String, ByVal Path As String, ByVal Size As String, ByVal Selected As Boolean, ByVal Image As String) As AccDocAttachRow
            Dim rowAccDocAttachRow As AccDocAttachRow = CType(Me.NewRow,AccDocAttachRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, FilePath, Description, UpdateDate, Updater, Name, Path, Size, Selected, Image}
            If (Not (parentAccDocHeaderRowByAccDocHeader_AccDocAttach) Is Nothing) Then
                columnValuesArray(1) = parentAccDocHeaderRowByAccDocHeader_AccDocAttach("ID")
            End If
            rowAccDocAttachRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocAttachRow)
            Return rowAccDocAttachRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocAttachDataTable = CType(MyBase.Clone,AccDocAttachDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocAttachDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnFilePath = MyBase.Columns("FilePath")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnName = MyBase.Columns("Name")
            Me.columnPath = MyBase.Columns("Path")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnImage = MyBase.Columns("Image")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnFilePath = New Global.System.Data.DataColumn("FilePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFilePath)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnPath = New Global.System.Data.DataColumn("Path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPath)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnImage = New Global.System.Data.DataColumn("Image", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccDocAttachRow() As AccDocAttachRow
            Return CType(Me.NewRow,AccDocAttachRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocAttachRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocAttachRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocAttachRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocAttachRowChanged(Me, New AccDocAttachRowChangeEvent(CType(e.Row,AccDocAttachRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocAttachRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocAttachRowChanging(Me, New AccDocAttachRowChangeEvent(CType(e.Row,AccDocAttachRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocAttachRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocAttachRowDeleted(Me, New AccDocAttachRowChangeEvent(CType(e.Row,AccDocAttachRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocAttachRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocAttachRowDeleting(Me, New AccDocAttachRowChangeEvent(CType(e.Row,AccDocAttachRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocAttachRow(ByVal row As AccDocAttachRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccDocAttachDataTable"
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
    Partial Public Class AccDocAttachRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocAttach As AccDocAttachDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocAttach = CType(Me.Table,AccDocAttachDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocAttach.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocAttach.IDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccDocAttach.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocAttach.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property FilePath() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.FilePathColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.FilePathColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocAttach.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocAttach.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocAttach.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocAttach.UpdaterColumn) = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.NameColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.NameColumn) = value
            End Set
        End Property

        Public Property Path() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.PathColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.PathColumn) = value
            End Set
        End Property

        Public Property Size() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.SizeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.SizeColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccDocAttach.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocAttach.SelectedColumn) = value
            End Set
        End Property

        Public Property Image() As String
            Get
                Return CType(Me(Me.tableAccDocAttach.ImageColumn),String)
            End Get
            Set
                Me(Me.tableAccDocAttach.ImageColumn) = value
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocHeader_AccDocAttach")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocHeader_AccDocAttach"))
            End Set
        End Property

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocAttach.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccDocAttach.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocAttach.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocAttach.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocAttach.UpdaterColumn)
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableAccDocAttach.NameColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocAttach.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocAttachRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocAttachRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocAttachRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocAttachRow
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
    Partial Public Class AccChequeInCreditDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeInCreditRow)
        
        Private columnChequeInID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeInCredit"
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

        Public ReadOnly Property ChequeInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeInID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeInCreditRow
            Get
                Return CType(Me.Rows(index),AccChequeInCreditRow)
            End Get
        End Property

        Public Event AccChequeInCreditRowChanging As AccChequeInCreditRowChangeEventHandler

        Public Event AccChequeInCreditRowChanged As AccChequeInCreditRowChangeEventHandler

        Public Event AccChequeInCreditRowDeleting As AccChequeInCreditRowChangeEventHandler

        Public Event AccChequeInCreditRowDeleted As AccChequeInCreditRowChangeEventHandler

        Public Overloads Sub AddAccChequeInCreditRow(ByVal row As AccChequeInCreditRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeInCreditRow(ByVal parentAccChequeInRowByAccChequeIn_AccChequeInCredit As AccChequeInRow) As AccChequeInCreditRow
            Dim rowAccChequeInCreditRow As AccChequeInCreditRow = CType(Me.NewRow,AccChequeInCreditRow)
            Dim columnValuesArray() As Object = New Object() {Nothing}
            If (Not (parentAccChequeInRowByAccChequeIn_AccChequeInCredit) Is Nothing) Then
                columnValuesArray(0) = parentAccChequeInRowByAccChequeIn_AccChequeInCredit("ID")
            End If
            rowAccChequeInCreditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeInCreditRow)
            Return rowAccChequeInCreditRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeInCreditDataTable = CType(MyBase.Clone,AccChequeInCreditDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeInCreditDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnChequeInID = MyBase.Columns("ChequeInID")
        End Sub

        Private Sub InitClass()
            Me.columnChequeInID = New Global.System.Data.DataColumn("ChequeInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeInID)
        End Sub

        Public Function NewAccChequeInCreditRow() As AccChequeInCreditRow
            Return CType(Me.NewRow,AccChequeInCreditRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeInCreditRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeInCreditRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeInCreditRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeInCreditRowChanged(Me, New AccChequeInCreditRowChangeEvent(CType(e.Row,AccChequeInCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeInCreditRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeInCreditRowChanging(Me, New AccChequeInCreditRowChangeEvent(CType(e.Row,AccChequeInCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeInCreditRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeInCreditRowDeleted(Me, New AccChequeInCreditRowChangeEvent(CType(e.Row,AccChequeInCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeInCreditRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeInCreditRowDeleting(Me, New AccChequeInCreditRowChangeEvent(CType(e.Row,AccChequeInCreditRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeInCreditRow(ByVal row As AccChequeInCreditRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeInCreditRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeInCredit As AccChequeInCreditDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeInCredit = CType(Me.Table,AccChequeInCreditDataTable)
        End Sub

        Public Property ChequeInID() As Long
            Get
                Return CType(Me(Me.tableAccChequeInCredit.ChequeInIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeInCredit.ChequeInIDColumn) = value
            End Set
        End Property

        Public Property AccChequeInRow() As AccChequeInRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccChequeIn_AccChequeInCredit")),AccChequeInRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccChequeIn_AccChequeInCredit"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeInCreditRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeInCreditRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeInCreditRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeInCreditRow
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
    Partial Public Class AccChequeInOwnerDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeInOwnerRow)
        
        Private columnChequeInID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeInOwner"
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

        Public ReadOnly Property ChequeInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeInID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeInOwnerRow
            Get
                Return CType(Me.Rows(index),AccChequeInOwnerRow)
            End Get
        End Property

        Public Event AccChequeInOwnerRowChanging As AccChequeInOwnerRowChangeEventHandler

        Public Event AccChequeInOwnerRowChanged As AccChequeInOwnerRowChangeEventHandler

        Public Event AccChequeInOwnerRowDeleting As AccChequeInOwnerRowChangeEventHandler

        Public Event AccChequeInOwnerRowDeleted As AccChequeInOwnerRowChangeEventHandler

        Public Overloads Sub AddAccChequeInOwnerRow(ByVal row As AccChequeInOwnerRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeInOwnerRow(ByVal parentAccChequeInRowByAccChequeIn_AccChequeInOwner As AccChequeInRow) As AccChequeInOwnerRow
            Dim rowAccChequeInOwnerRow As AccChequeInOwnerRow = CType(Me.NewRow,AccChequeInOwnerRow)
            Dim columnValuesArray() As Object = New Object() {Nothing}
            If (Not (parentAccChequeInRowByAccChequeIn_AccChequeInOwner) Is Nothing) Then
                columnValuesArray(0) = parentAccChequeInRowByAccChequeIn_AccChequeInOwner("ID")
            End If
            rowAccChequeInOwnerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeInOwnerRow)
            Return rowAccChequeInOwnerRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeInOwnerDataTable = CType(MyBase.Clone,AccChequeInOwnerDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeInOwnerDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnChequeInID = MyBase.Columns("ChequeInID")
        End Sub

        Private Sub InitClass()
            Me.columnChequeInID = New Global.System.Data.DataColumn("ChequeInID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeInID)
        End Sub

        Public Function NewAccChequeInOwnerRow() As AccChequeInOwnerRow
            Return CType(Me.NewRow,AccChequeInOwnerRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeInOwnerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeInOwnerRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeInOwnerRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeInOwnerRowChanged(Me, New AccChequeInOwnerRowChangeEvent(CType(e.Row,AccChequeInOwnerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeInOwnerRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeInOwnerRowChanging(Me, New AccChequeInOwnerRowChangeEvent(CType(e.Row,AccChequeInOwnerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeInOwnerRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeInOwnerRowDeleted(Me, New AccChequeInOwnerRowChangeEvent(CType(e.Row,AccChequeInOwnerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeInOwnerRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeInOwnerRowDeleting(Me, New AccChequeInOwnerRowChangeEvent(CType(e.Row,AccChequeInOwnerRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeInOwnerRow(ByVal row As AccChequeInOwnerRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeInOwnerRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeInOwner As AccChequeInOwnerDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeInOwner = CType(Me.Table,AccChequeInOwnerDataTable)
        End Sub

        Public Property ChequeInID() As Long
            Get
                Return CType(Me(Me.tableAccChequeInOwner.ChequeInIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeInOwner.ChequeInIDColumn) = value
            End Set
        End Property

        Public Property AccChequeInRow() As AccChequeInRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccChequeIn_AccChequeInOwner")),AccChequeInRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccChequeIn_AccChequeInOwner"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeInOwnerRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeInOwnerRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeInOwnerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeInOwnerRow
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
    Partial Public Class AccChequeAccountsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeAccountsRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeAccounts"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeAccountsRow
            Get
                Return CType(Me.Rows(index),AccChequeAccountsRow)
            End Get
        End Property

        Public Event AccChequeAccountsRowChanging As AccChequeAccountsRowChangeEventHandler

        Public Event AccChequeAccountsRowChanged As AccChequeAccountsRowChangeEventHandler

        Public Event AccChequeAccountsRowDeleting As AccChequeAccountsRowChangeEventHandler

        Public Event AccChequeAccountsRowDeleted As AccChequeAccountsRowChangeEventHandler

        Public Overloads Sub AddAccChequeAccountsRow(ByVal row As AccChequeAccountsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeAccountsRow() As AccChequeAccountsRow
            Dim rowAccChequeAccountsRow As AccChequeAccountsRow = CType(Me.NewRow,AccChequeAccountsRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccChequeAccountsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeAccountsRow)
            Return rowAccChequeAccountsRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeAccountsDataTable = CType(MyBase.Clone,AccChequeAccountsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeAccountsDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccChequeAccountsRow() As AccChequeAccountsRow
            Return CType(Me.NewRow,AccChequeAccountsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeAccountsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeAccountsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeAccountsRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeAccountsRowChanged(Me, New AccChequeAccountsRowChangeEvent(CType(e.Row,AccChequeAccountsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeAccountsRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeAccountsRowChanging(Me, New AccChequeAccountsRowChangeEvent(CType(e.Row,AccChequeAccountsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeAccountsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeAccountsRowDeleted(Me, New AccChequeAccountsRowChangeEvent(CType(e.Row,AccChequeAccountsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeAccountsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeAccountsRowDeleting(Me, New AccChequeAccountsRowChangeEvent(CType(e.Row,AccChequeAccountsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeAccountsRow(ByVal row As AccChequeAccountsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeAccountsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeAccounts As AccChequeAccountsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeAccounts = CType(Me.Table,AccChequeAccountsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeAccountsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeAccountsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeAccountsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeAccountsRow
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
    Partial Public Class AccChequeOutDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeOutRow)
        
        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeOut"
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeOutRow
            Get
                Return CType(Me.Rows(index),AccChequeOutRow)
            End Get
        End Property

        Public Event AccChequeOutRowChanging As AccChequeOutRowChangeEventHandler

        Public Event AccChequeOutRowChanged As AccChequeOutRowChangeEventHandler

        Public Event AccChequeOutRowDeleting As AccChequeOutRowChangeEventHandler

        Public Event AccChequeOutRowDeleted As AccChequeOutRowChangeEventHandler

        Public Overloads Sub AddAccChequeOutRow(ByVal row As AccChequeOutRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeOutRow(ByVal parentAccDocItemRowByAccDocItem_AccChequeOut As AccDocItemRow, ByVal Description As String) As AccChequeOutRow
            Dim rowAccChequeOutRow As AccChequeOutRow = CType(Me.NewRow,AccChequeOutRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Description}
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeOut) Is Nothing) Then
                columnValuesArray(0) = parentAccDocItemRowByAccDocItem_AccChequeOut("ID")
            End If
            rowAccChequeOutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeOutRow)
            Return rowAccChequeOutRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccChequeOutRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccChequeOutRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeOutDataTable = CType(MyBase.Clone,AccChequeOutDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeOutDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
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

        Public Function NewAccChequeOutRow() As AccChequeOutRow
            Return CType(Me.NewRow,AccChequeOutRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeOutRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeOutRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeOutRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutRowChanged(Me, New AccChequeOutRowChangeEvent(CType(e.Row,AccChequeOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeOutRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutRowChanging(Me, New AccChequeOutRowChangeEvent(CType(e.Row,AccChequeOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeOutRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutRowDeleted(Me, New AccChequeOutRowChangeEvent(CType(e.Row,AccChequeOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeOutRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutRowDeleting(Me, New AccChequeOutRowChangeEvent(CType(e.Row,AccChequeOutRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeOutRow(ByVal row As AccChequeOutRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeOutRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeOut As AccChequeOutDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeOut = CType(Me.Table,AccChequeOutDataTable)
        End Sub

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOut.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOut.DocItemIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOut.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOut.IDColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeOut.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeOut.DescriptionColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeOut")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeOut"))
            End Set
        End Property

        Public Function GetAccChequeOutItemInfoRows() As AccChequeOutItemInfoRow()
            If (Me.Table.ChildRelations("FK_AccChequeItemInfo_AccChequeOut") Is Nothing) Then
                Return New AccChequeOutItemInfoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccChequeItemInfo_AccChequeOut")),AccChequeOutItemInfoRow())
            End If
        End Function

        Public Function GetAccChequeOutDebitRows() As AccChequeOutDebitRow()
            If (Me.Table.ChildRelations("AccChequeOut_AccChequeOutDebit") Is Nothing) Then
                Return New AccChequeOutDebitRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccChequeOut_AccChequeOutDebit")),AccChequeOutDebitRow())
            End If
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOut.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccChequeOut.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOut.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeOut.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeOutRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeOutRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeOutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeOutRow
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
    Partial Public Class AccChequeInDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeInRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnDebitTotalID As Global.System.Data.DataColumn

        Private columnDebitControlID As Global.System.Data.DataColumn

        Private columnDebitDetailID1 As Global.System.Data.DataColumn

        Private columnDebitDetailID2 As Global.System.Data.DataColumn

        Private columnCreditTotalID As Global.System.Data.DataColumn

        Private columnCreditControlID As Global.System.Data.DataColumn

        Private columnCreditDetailID1 As Global.System.Data.DataColumn

        Private columnCreditDetailID2 As Global.System.Data.DataColumn

        Private columnOwnerTotalID As Global.System.Data.DataColumn

        Private columnOwnerControlID As Global.System.Data.DataColumn

        Private columnOwnerDetailID1 As Global.System.Data.DataColumn

        Private columnOwnerDetailID2 As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankBranch As Global.System.Data.DataColumn

        Private columnChequeNo As Global.System.Data.DataColumn

        Private columnChequeDate As Global.System.Data.DataColumn

        Private columnChequeValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnCashDate As Global.System.Data.DataColumn

        Private columnCashDocItemID As Global.System.Data.DataColumn

        Private columnCashItemRelationID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnPrintCount As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnReturnDate As Global.System.Data.DataColumn

        Private columnReturnDocItemID As Global.System.Data.DataColumn

        Private columnReturnItemRelationID As Global.System.Data.DataColumn

        Private columnValueDivStatus As Global.System.Data.DataColumn

        Private columnAccount As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnParentID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeIn"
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

        Public ReadOnly Property DebitTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitTotalID
            End Get
        End Property

        Public ReadOnly Property DebitControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitControlID
            End Get
        End Property

        Public ReadOnly Property DebitDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitDetailID1
            End Get
        End Property

        Public ReadOnly Property DebitDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitDetailID2
            End Get
        End Property

        Public ReadOnly Property CreditTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditTotalID
            End Get
        End Property

        Public ReadOnly Property CreditControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditControlID
            End Get
        End Property

        Public ReadOnly Property CreditDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDetailID1
            End Get
        End Property

        Public ReadOnly Property CreditDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDetailID2
            End Get
        End Property

        Public ReadOnly Property OwnerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerTotalID
            End Get
        End Property

        Public ReadOnly Property OwnerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerControlID
            End Get
        End Property

        Public ReadOnly Property OwnerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerDetailID1
            End Get
        End Property

        Public ReadOnly Property OwnerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOwnerDetailID2
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property BankBranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankBranch
            End Get
        End Property

        Public ReadOnly Property ChequeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeNo
            End Get
        End Property

        Public ReadOnly Property ChequeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDate
            End Get
        End Property

        Public ReadOnly Property ChequeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeValue
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property CashDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDate
            End Get
        End Property

        Public ReadOnly Property CashDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemID
            End Get
        End Property

        Public ReadOnly Property CashItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashItemRelationID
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

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property ReturnDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDate
            End Get
        End Property

        Public ReadOnly Property ReturnDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocItemID
            End Get
        End Property

        Public ReadOnly Property ReturnItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnItemRelationID
            End Get
        End Property

        Public ReadOnly Property ValueDivStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDivStatus
            End Get
        End Property

        Public ReadOnly Property AccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccount
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeInRow
            Get
                Return CType(Me.Rows(index),AccChequeInRow)
            End Get
        End Property

        Public Event AccChequeInRowChanging As AccChequeInRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeInRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeIn As AccChequeInDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeIn = CType(Me.Table,AccChequeInDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.IDColumn) = value
            End Set
        End Property

        Public Property DebitTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.DebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.DebitTotalIDColumn) = value
            End Set
        End Property

        Public Property DebitControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.DebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.DebitControlIDColumn) = value
            End Set
        End Property

        Public Property DebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.DebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.DebitDetailID1Column) = value
            End Set
        End Property

        Public Property DebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.DebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.DebitDetailID2Column) = value
            End Set
        End Property

        Public Property CreditTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CreditTotalIDColumn) = value
            End Set
        End Property

        Public Property CreditControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CreditControlIDColumn) = value
            End Set
        End Property

        Public Property CreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CreditDetailID1Column) = value
            End Set
        End Property

        Public Property CreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CreditDetailID2Column) = value
            End Set
        End Property

        Public Property OwnerTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.OwnerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.OwnerTotalIDColumn) = value
            End Set
        End Property

        Public Property OwnerControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.OwnerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.OwnerControlIDColumn) = value
            End Set
        End Property

        Public Property OwnerDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.OwnerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.OwnerDetailID1Column) = value
            End Set
        End Property

        Public Property OwnerDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.OwnerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.OwnerDetailID2Column) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableAccChequeIn.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeIn.BankNameColumn) = value
            End Set
        End Property

        Public Property BankBranch() As String
            Get
                Return CType(Me(Me.tableAccChequeIn.BankBranchColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeIn.BankBranchColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeIn.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeIn.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeIn.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeIn.ChequeValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeIn.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeIn.DescriptionColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.StatusColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeIn.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeIn.CashDateColumn) = value
            End Set
        End Property

        Public Property CashDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CashDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CashDocItemIDColumn) = value
            End Set
        End Property

        Public Property CashItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.CashItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.CashItemRelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeIn.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeIn.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.UpdaterColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.PrintCountColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.FlagsColumn) = value
            End Set
        End Property

        Public Property ReturnDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeIn.ReturnDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeIn.ReturnDateColumn) = value
            End Set
        End Property

        Public Property ReturnDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.ReturnDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.ReturnDocItemIDColumn) = value
            End Set
        End Property

        Public Property ReturnItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.ReturnItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.ReturnItemRelationIDColumn) = value
            End Set
        End Property

        Public Property ValueDivStatus() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.ValueDivStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.ValueDivStatusColumn) = value
            End Set
        End Property

        Public Property Account() As String
            Get
                Return CType(Me(Me.tableAccChequeIn.AccountColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeIn.AccountColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.ProjectColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableAccChequeIn.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeIn.TypeColumn) = value
            End Set
        End Property

        Public Property ParentID() As Long
            Get
                Return CType(Me(Me.tableAccChequeIn.ParentIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeIn.ParentIDColumn) = value
            End Set
        End Property

        Public Property AccDocItemRowByFK_AccSellFactor1_AccChequeIn() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccSellFactor1_AccChequeIn")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccSellFactor1_AccChequeIn"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItem_AccChequeIn1() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeIn1")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeIn1"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItem_AccChequeIn() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeIn")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeIn"))
            End Set
        End Property

        Public Function GetAccChequeInCreditRows() As AccChequeInCreditRow()
            If (Me.Table.ChildRelations("AccChequeIn_AccChequeInCredit") Is Nothing) Then
                Return New AccChequeInCreditRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccChequeIn_AccChequeInCredit")),AccChequeInCreditRow())
            End If
        End Function

        Public Function GetAccChequeInOwnerRows() As AccChequeInOwnerRow()
            If (Me.Table.ChildRelations("AccChequeIn_AccChequeInOwner") Is Nothing) Then
                Return New AccChequeInOwnerRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccChequeIn_AccChequeInOwner")),AccChequeInOwnerRow())
            End If
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccChequeIn.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeIn.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCashDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.CashDocItemIDColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.FlagsColumn)
        End Function

        Public Function IsReturnDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.ReturnDocItemIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeIn.TypeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeInRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeInRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeInRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeInRow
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
    
    Partial Public Class AccChequeOutItemInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeOutItemInfoRow)
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property ChequeOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOutID
            End Get
        End Property

        Public ReadOnly Property ChequeInfoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeInfoID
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

        Public ReadOnly Property ChequeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeNo
            End Get
        End Property

        Public ReadOnly Property ChequeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDate
            End Get
        End Property

        Public ReadOnly Property ChequeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeValue
            End Get
        End Property

        Public ReadOnly Property CashDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemID
            End Get
        End Property

        Public ReadOnly Property CashDocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property CashDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDate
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

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property ReturnDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDate
            End Get
        End Property

        Public ReadOnly Property ReturnDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocItemID
            End Get
        End Property

        Public ReadOnly Property ReturnItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnItemRelationID
            End Get
        End Property

        Public ReadOnly Property ForTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForType
            End Get
        End Property

        Public ReadOnly Property ForIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeOutItemInfoRow
            Get
                Return CType(Me.Rows(index),AccChequeOutItemInfoRow)
            End Get
        End Property

        Public Overloads Sub AddAccChequeOutItemInfoRow(ByVal row As AccChequeOutItemInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeOutItemInfoRow(ByVal parentAccChequeOutRowByFK_AccChequeItemInfo_AccChequeOut As AccChequeOutRow, ByVal parentAccChequeInfoRowByFK_AccChequeOutItemInfo_AccChequeInfo As AccChequeInfoRow, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal ChequeNo As Long, ByVal ChequeDate As Date, ByVal ChequeValue As Decimal, ByVal parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Cash As AccDocItemRow, ByVal CashDocItemRelationID As Integer, ByVal Status As Integer, ByVal CashDate As Date, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal PrintCount As Integer, ByVal Flags As Integer, ByVal ReturnDate As Date, ByVal parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Return As AccDocItemRow, ByVal ReturnItemRelationID As Integer, ByVal ForType As Short, ByVal ForID As Long) As AccChequeOutItemInfoRow
            Dim rowAccChequeOutItemInfoRow As AccChequeOutItemInfoRow = CType(Me.NewRow,AccChequeOutItemInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, TotalID, ControlID, DetailID1, DetailID2, ChequeNo, ChequeDate, ChequeValue, Nothing, CashDocItemRelationID, Status, CashDate, UpdateDate, Updater, PrintCount, Flags, ReturnDate, Nothing, ReturnItemRelationID, ForType, ForID}
            If (Not (parentAccChequeOutRowByFK_AccChequeItemInfo_AccChequeOut) Is Nothing) Then
                columnValuesArray(1) = parentAccChequeOutRowByFK_AccChequeItemInfo_AccChequeOut("ID")
            End If
            If (Not (parentAccChequeInfoRowByFK_AccChequeOutItemInfo_AccChequeInfo) Is Nothing) Then
                columnValuesArray(2) = parentAccChequeInfoRowByFK_AccChequeOutItemInfo_AccChequeInfo("ID")
            End If
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Cash) Is Nothing) Then
                columnValuesArray(10) = parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Cash("ID")
            End If
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Return) Is Nothing) Then
                columnValuesArray(19) = parentAccDocItemRowByAccDocItem_AccChequeOutItemInfo_Return("ID")
            End If
            rowAccChequeOutItemInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeOutItemInfoRow)
            Return rowAccChequeOutItemInfoRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccChequeOutItemInfoRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccChequeOutItemInfoRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeOutItemInfoDataTable = CType(MyBase.Clone,AccChequeOutItemInfoDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeOutItemInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChequeOutID = MyBase.Columns("ChequeOutID")
            Me.columnChequeInfoID = MyBase.Columns("ChequeInfoID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnCashDocItemID = MyBase.Columns("CashDocItemID")
            Me.columnCashDocItemRelationID = MyBase.Columns("CashDocItemRelationID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCashDate = MyBase.Columns("CashDate")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnReturnDate = MyBase.Columns("ReturnDate")
            Me.columnReturnDocItemID = MyBase.Columns("ReturnDocItemID")
            Me.columnReturnItemRelationID = MyBase.Columns("ReturnItemRelationID")
            Me.columnForType = MyBase.Columns("ForType")
            Me.columnForID = MyBase.Columns("ForID")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChequeOutID = New Global.System.Data.DataColumn("ChequeOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOutID)
            Me.columnChequeInfoID = New Global.System.Data.DataColumn("ChequeInfoID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeInfoID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnCashDocItemID = New Global.System.Data.DataColumn("CashDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDocItemID)
            Me.columnCashDocItemRelationID = New Global.System.Data.DataColumn("CashDocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDocItemRelationID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnCashDate = New Global.System.Data.DataColumn("CashDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDate)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnReturnDate = New Global.System.Data.DataColumn("ReturnDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnDate)
            Me.columnReturnDocItemID = New Global.System.Data.DataColumn("ReturnDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnDocItemID)
            Me.columnReturnItemRelationID = New Global.System.Data.DataColumn("ReturnItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnItemRelationID)
            Me.columnForType = New Global.System.Data.DataColumn("ForType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForType)
            Me.columnForID = New Global.System.Data.DataColumn("ForID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccChequeOutItemInfoRow() As AccChequeOutItemInfoRow
            Return CType(Me.NewRow,AccChequeOutItemInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeOutItemInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeOutItemInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeOutItemInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutItemInfoRowChanged(Me, New AccChequeOutItemInfoRowChangeEvent(CType(e.Row,AccChequeOutItemInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeOutItemInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutItemInfoRowChanging(Me, New AccChequeOutItemInfoRowChangeEvent(CType(e.Row,AccChequeOutItemInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeOutItemInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutItemInfoRowDeleted(Me, New AccChequeOutItemInfoRowChangeEvent(CType(e.Row,AccChequeOutItemInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeOutItemInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutItemInfoRowDeleting(Me, New AccChequeOutItemInfoRowChangeEvent(CType(e.Row,AccChequeOutItemInfoRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeOutItemInfoRow(ByVal row As AccChequeOutItemInfoRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccChequeOutItemInfoDataTable"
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
    Partial Public Class AccChequeOutItemInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeOutItemInfo As AccChequeOutItemInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeOutItemInfo = CType(Me.Table,AccChequeOutItemInfoDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.IDColumn) = value
            End Set
        End Property

        Public Property ChequeOutID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ChequeOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ChequeOutIDColumn) = value
            End Set
        End Property

        Public Property ChequeInfoID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ChequeInfoIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ChequeInfoIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.DetailID2Column) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ChequeValueColumn) = value
            End Set
        End Property

        Public Property CashDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.CashDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.CashDocItemIDColumn) = value
            End Set
        End Property

        Public Property CashDocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.CashDocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.CashDocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.StatusColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.CashDateColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.UpdaterColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.PrintCountColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.FlagsColumn) = value
            End Set
        End Property

        Public Property ReturnDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ReturnDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ReturnDateColumn) = value
            End Set
        End Property

        Public Property ReturnDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ReturnDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ReturnDocItemIDColumn) = value
            End Set
        End Property

        Public Property ReturnItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ReturnItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ReturnItemRelationIDColumn) = value
            End Set
        End Property

        Public Property ForType() As Short
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ForTypeColumn),Short)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ForTypeColumn) = value
            End Set
        End Property

        Public Property ForID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutItemInfo.ForIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutItemInfo.ForIDColumn) = value
            End Set
        End Property

        Public Property AccChequeInfoRow() As AccChequeInfoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccChequeOutItemInfo_AccChequeInfo")),AccChequeInfoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccChequeOutItemInfo_AccChequeInfo"))
            End Set
        End Property

        Public Property AccChequeOutRow() As AccChequeOutRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccChequeItemInfo_AccChequeOut")),AccChequeOutRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccChequeItemInfo_AccChequeOut"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItem_AccChequeOutItemInfo_Return() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeOutItemInfo_Return")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeOutItemInfo_Return"))
            End Set
        End Property

        Public Property AccDocItemRowByAccDocItem_AccChequeOutItemInfo_Cash() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeOutItemInfo_Cash")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeOutItemInfo_Cash"))
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccChequeOutItemInfo.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccChequeOutItemInfo.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccChequeOutItemInfo.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccChequeOutItemInfo.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.ChequeValueColumn)
        End Function

        Public Function IsCashDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.CashDocItemIDColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.StatusColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.UpdaterColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.FlagsColumn)
        End Function

        Public Function IsReturnDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeOutItemInfo.ReturnDocItemIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeOutItemInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeOutItemInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeOutItemInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeOutItemInfoRow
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
    Partial Public Class AccSellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactor"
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

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property OrderDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDate
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property

        Public ReadOnly Property BuyerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerTotalID
            End Get
        End Property

        Public ReadOnly Property BuyerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerControlID
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID1
            End Get
        End Property

        Public ReadOnly Property BuyerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerDetailID2
            End Get
        End Property

        Public ReadOnly Property SellerTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerTotalID
            End Get
        End Property

        Public ReadOnly Property SellerControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerControlID
            End Get
        End Property

        Public ReadOnly Property SellerDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID1
            End Get
        End Property

        Public ReadOnly Property SellerDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property RequestTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestText
            End Get
        End Property

        Public ReadOnly Property SendDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendDate
            End Get
        End Property

        Public ReadOnly Property ControlAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlA
            End Get
        End Property

        Public ReadOnly Property ControlBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlB
            End Get
        End Property

        Public ReadOnly Property ControlCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlC
            End Get
        End Property

        Public ReadOnly Property ControlDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlD
            End Get
        End Property

        Public ReadOnly Property SellTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellType
            End Get
        End Property

        Public ReadOnly Property SellTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTime
            End Get
        End Property

        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
            End Get
        End Property

        Public ReadOnly Property BuyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyType
            End Get
        End Property

        Public ReadOnly Property BuyTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyTime
            End Get
        End Property

        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property DestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemRelationID
            End Get
        End Property

        Public ReadOnly Property DocItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemType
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

        Public ReadOnly Property TrailerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrailer
            End Get
        End Property

        Public ReadOnly Property PrintCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCount
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property ProfitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitType
            End Get
        End Property

        Public ReadOnly Property AddDescriptionToDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddDescriptionToDoc
            End Get
        End Property

        Public ReadOnly Property BuyerRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerRef
            End Get
        End Property

        Public ReadOnly Property BuyerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerPaid
            End Get
        End Property

        Public ReadOnly Property SellerPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerPaid
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property AddDestinitionToDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddDestinitionToDoc
            End Get
        End Property

        Public ReadOnly Property MelliCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelliCode
            End Get
        End Property

        Public ReadOnly Property BuyPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice2
            End Get
        End Property

        Public ReadOnly Property SellPrice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice2
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property PermanentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentDate
            End Get
        End Property

        Public ReadOnly Property PermanenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanenter
            End Get
        End Property

        Public ReadOnly Property SenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSender
            End Get
        End Property

        Public ReadOnly Property WareOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOutID
            End Get
        End Property

        Public ReadOnly Property WareInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareInID
            End Get
        End Property

        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property WareOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareOrderID
            End Get
        End Property

        Public ReadOnly Property AppDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAppData
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property Sign1UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1User
            End Get
        End Property

        Public ReadOnly Property Sign1DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign1Date
            End Get
        End Property

        Public ReadOnly Property Sign2UserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2User
            End Get
        End Property

        Public ReadOnly Property Sign2DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSign2Date
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsFalsiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsFalsi
            End Get
        End Property

        Public ReadOnly Property Zir5DarsadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZir5Darsad
            End Get
        End Property

        Public ReadOnly Property HaghAmalKariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaghAmalKari
            End Get
        End Property

        Public ReadOnly Property Type1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType1Code
            End Get
        End Property

        Public ReadOnly Property CityCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCityCode
            End Get
        End Property

        Public ReadOnly Property KalaTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTypeID
            End Get
        End Property

        Public ReadOnly Property DestCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestCode
            End Get
        End Property

        Public ReadOnly Property MoreStr0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr0
            End Get
        End Property

        Public ReadOnly Property MoreStr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr1
            End Get
        End Property

        Public ReadOnly Property MoreStr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr2
            End Get
        End Property

        Public ReadOnly Property MoreStr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr3
            End Get
        End Property

        Public ReadOnly Property MoreStr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr4
            End Get
        End Property

        Public ReadOnly Property MoreStr5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr5
            End Get
        End Property

        Public ReadOnly Property MoreStr6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr6
            End Get
        End Property

        Public ReadOnly Property MoreStr7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr7
            End Get
        End Property

        Public ReadOnly Property MoreStr8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr8
            End Get
        End Property

        Public ReadOnly Property MoreStr9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreStr9
            End Get
        End Property

        Public ReadOnly Property MoreNum0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum0
            End Get
        End Property

        Public ReadOnly Property MoreNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum1
            End Get
        End Property

        Public ReadOnly Property MoreNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum2
            End Get
        End Property

        Public ReadOnly Property MoreNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum3
            End Get
        End Property

        Public ReadOnly Property MoreNum4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum4
            End Get
        End Property

        Public ReadOnly Property MoreNum5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum5
            End Get
        End Property

        Public ReadOnly Property MoreNum6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum6
            End Get
        End Property

        Public ReadOnly Property MoreNum7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum7
            End Get
        End Property

        Public ReadOnly Property MoreNum8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum8
            End Get
        End Property

        Public ReadOnly Property MoreNum9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreNum9
            End Get
        End Property

        Public ReadOnly Property MoreDate0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate0
            End Get
        End Property

        Public ReadOnly Property MoreDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate1
            End Get
        End Property

        Public ReadOnly Property MoreDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate2
            End Get
        End Property

        Public ReadOnly Property MoreDate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate3
            End Get
        End Property

        Public ReadOnly Property MoreDate4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate4
            End Get
        End Property

        Public ReadOnly Property MoreDate5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate5
            End Get
        End Property

        Public ReadOnly Property MoreDate6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate6
            End Get
        End Property

        Public ReadOnly Property MoreDate7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate7
            End Get
        End Property

        Public ReadOnly Property MoreDate8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate8
            End Get
        End Property

        Public ReadOnly Property MoreDate9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreDate9
            End Get
        End Property

        Public ReadOnly Property MoreFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoreFlags
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property BuyerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerCostCenter
            End Get
        End Property

        Public ReadOnly Property BuyerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyerProject
            End Get
        End Property

        Public ReadOnly Property SellerCostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerCostCenter
            End Get
        End Property

        Public ReadOnly Property SellerProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellerProject
            End Get
        End Property

        Public ReadOnly Property BPeygiriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPeygiri
            End Get
        End Property

        Public ReadOnly Property BOstanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOstan
            End Get
        End Property

        Public ReadOnly Property BShahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShahr
            End Get
        End Property

        Public ReadOnly Property BPardakhtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPardakhti
            End Get
        End Property

        Public ReadOnly Property BKhShomHesabColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhShomHesab
            End Get
        End Property

        Public ReadOnly Property BShivPardakhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShivPardakht
            End Get
        End Property

        Public ReadOnly Property BShenArzehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShenArzeh
            End Get
        End Property

        Public ReadOnly Property BKhShenasMelliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhShenasMelli
            End Get
        End Property

        Public ReadOnly Property BKhCodePostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhCodePosti
            End Get
        End Property

        Public ReadOnly Property BKhAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhAddress
            End Get
        End Property

        Public ReadOnly Property BShenVarizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBShenVariz
            End Get
        End Property

        Public ReadOnly Property BKhMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhMobile
            End Get
        End Property

        Public ReadOnly Property BKhYektaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBKhYekta
            End Get
        End Property

        Public ReadOnly Property BTakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTak
            End Get
        End Property

        Public ReadOnly Property BJoftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBJoft
            End Get
        End Property

        Public ReadOnly Property BBarnamehNashodehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBarnamehNashodeh
            End Get
        End Property

        Public ReadOnly Property BTakhsisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTakhsis
            End Get
        End Property

        Public ReadOnly Property AvarezSellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezSeller
            End Get
        End Property

        Public ReadOnly Property AvarezBuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarezBuyer
            End Get
        End Property

        Public ReadOnly Property HamlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlCode
            End Get
        End Property

        Public ReadOnly Property CompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCode
            End Get
        End Property

        Public ReadOnly Property PrintDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDesc
            End Get
        End Property

        Public ReadOnly Property FactorLazemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorLazem
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property TaghirStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaghirStatus
            End Get
        End Property

        Public ReadOnly Property VizTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizTotalID
            End Get
        End Property

        Public ReadOnly Property VizControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizControlID
            End Get
        End Property

        Public ReadOnly Property VizDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID1
            End Get
        End Property

        Public ReadOnly Property VizDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizDetailID2
            End Get
        End Property

        Public ReadOnly Property VizValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVizValue
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorRow
            Get
                Return CType(Me.Rows(index),AccSellFactorRow)
            End Get
        End Property

        Public Event AccSellFactorRowChanging As AccSellFactorRowChangeEventHandler

        Public Event AccSellFactorRowChanged As AccSellFactorRowChangeEventHandler

        Public Function NewAccSellFactorRow() As AccSellFactorRow
            Return CType(Me.NewRow,AccSellFactorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorRowChanged(Me, New AccSellFactorRowChangeEvent(CType(e.Row,AccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorRowChanging(Me, New AccSellFactorRowChangeEvent(CType(e.Row,AccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorRowDeleted(Me, New AccSellFactorRowChangeEvent(CType(e.Row,AccSellFactorRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorRowDeleting(Me, New AccSellFactorRowChangeEvent(CType(e.Row,AccSellFactorRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorRow(ByVal row As AccSellFactorRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactor As AccSellFactorDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactor = CType(Me.Table,AccSellFactorDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.NumberColumn) = value
            End Set
        End Property

        Public Property OrderDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.OrderDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.OrderDateColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.TypeColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.TypeColumn) = value
            End Set
        End Property

        Public Property Source() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.SourceColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.SourceColumn) = value
            End Set
        End Property

        Public Property BuyerTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerTotalIDColumn) = value
            End Set
        End Property

        Public Property BuyerControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerControlIDColumn) = value
            End Set
        End Property

        Public Property BuyerDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerDetailID1Column) = value
            End Set
        End Property

        Public Property BuyerDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerDetailID2Column) = value
            End Set
        End Property

        Public Property SellerTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerTotalIDColumn) = value
            End Set
        End Property

        Public Property SellerControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerControlIDColumn) = value
            End Set
        End Property

        Public Property SellerDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerDetailID1Column) = value
            End Set
        End Property

        Public Property SellerDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.RequestUnitColumn) = value
            End Set
        End Property

        Public Property RequestText() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.RequestTextColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.RequestTextColumn) = value
            End Set
        End Property

        Public Property SendDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.SendDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.SendDateColumn) = value
            End Set
        End Property

        Public Property ControlA() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.ControlAColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.ControlAColumn) = value
            End Set
        End Property

        Public Property ControlB() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.ControlBColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.ControlBColumn) = value
            End Set
        End Property

        Public Property ControlC() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.ControlCColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.ControlCColumn) = value
            End Set
        End Property

        Public Property ControlD() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.ControlDColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.ControlDColumn) = value
            End Set
        End Property

        Public Property SellType() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.SellTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellTypeColumn) = value
            End Set
        End Property

        Public Property SellTime() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.SellTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellTimeColumn) = value
            End Set
        End Property

        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.SellPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellPriceColumn) = value
            End Set
        End Property

        Public Property BuyType() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyTypeColumn) = value
            End Set
        End Property

        Public Property BuyTime() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyTimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyTimeColumn) = value
            End Set
        End Property

        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyPriceColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.CityColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.AddressColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.AddressColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property DocItemType() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.DocItemTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.DocItemTypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.UpdaterColumn) = value
            End Set
        End Property

        Public Property Trailer() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.TrailerColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.TrailerColumn) = value
            End Set
        End Property

        Public Property PrintCount() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.PrintCountColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.PrintCountColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.CancelDateColumn) = value
            End Set
        End Property

        Public Property ProfitType() As Short
            Get
                Return CType(Me(Me.tableAccSellFactor.ProfitTypeColumn),Short)
            End Get
            Set
                Me(Me.tableAccSellFactor.ProfitTypeColumn) = value
            End Set
        End Property

        Public Property AddDescriptionToDoc() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.AddDescriptionToDocColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.AddDescriptionToDocColumn) = value
            End Set
        End Property

        Public Property BuyerRef() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerRefColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerRefColumn) = value
            End Set
        End Property

        Public Property BuyerPaid() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerPaidColumn) = value
            End Set
        End Property

        Public Property SellerPaid() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerPaidColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerPaidColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.IsPermanentColumn) = value
            End Set
        End Property

        Public Property AddDestinitionToDoc() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.AddDestinitionToDocColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.AddDestinitionToDocColumn) = value
            End Set
        End Property

        Public Property MelliCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MelliCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MelliCodeColumn) = value
            End Set
        End Property

        Public Property BuyPrice2() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyPrice2Column) = value
            End Set
        End Property

        Public Property SellPrice2() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.SellPrice2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellPrice2Column) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.TelColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.TelColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.InserterColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BarbariColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.CancelerColumn) = value
            End Set
        End Property

        Public Property PermanentDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.PermanentDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.PermanentDateColumn) = value
            End Set
        End Property

        Public Property Permanenter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.PermanenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.PermanenterColumn) = value
            End Set
        End Property

        Public Property Sender() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SenderColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SenderColumn) = value
            End Set
        End Property

        Public Property WareOutID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.WareOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.WareOutIDColumn) = value
            End Set
        End Property

        Public Property WareInID() As ULong
            Get
                Return CType(Me(Me.tableAccSellFactor.WareInIDColumn),ULong)
            End Get
            Set
                Me(Me.tableAccSellFactor.WareInIDColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property WareOrderID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.WareOrderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.WareOrderIDColumn) = value
            End Set
        End Property

        Public Property AppData() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.AppDataColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.AppDataColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.FactorIDColumn) = value
            End Set
        End Property

        Public Property Sign1User() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.Sign1UserColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.Sign1UserColumn) = value
            End Set
        End Property

        Public Property Sign1Date() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.Sign1DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.Sign1DateColumn) = value
            End Set
        End Property

        Public Property Sign2User() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.Sign2UserColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.Sign2UserColumn) = value
            End Set
        End Property

        Public Property Sign2Date() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.Sign2DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.Sign2DateColumn) = value
            End Set
        End Property

        Public Property Flags() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.FlagsColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.FlagsColumn) = value
            End Set
        End Property

        Public Property IsFalsi() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.IsFalsiColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.IsFalsiColumn) = value
            End Set
        End Property

        Public Property Zir5Darsad() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.Zir5DarsadColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.Zir5DarsadColumn) = value
            End Set
        End Property

        Public Property HaghAmalKari() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.HaghAmalKariColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.HaghAmalKariColumn) = value
            End Set
        End Property

        Public Property Type1Code() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.Type1CodeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.Type1CodeColumn) = value
            End Set
        End Property

        Public Property CityCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.CityCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.CityCodeColumn) = value
            End Set
        End Property

        Public Property KalaTypeID() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.KalaTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.KalaTypeIDColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.DestCodeColumn) = value
            End Set
        End Property

        Public Property MoreStr0() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr0Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr0Column) = value
            End Set
        End Property

        Public Property MoreStr1() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr1Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr1Column) = value
            End Set
        End Property

        Public Property MoreStr2() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr2Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr2Column) = value
            End Set
        End Property

        Public Property MoreStr3() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr3Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr3Column) = value
            End Set
        End Property

        Public Property MoreStr4() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr4Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr4Column) = value
            End Set
        End Property

        Public Property MoreStr5() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr5Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr5Column) = value
            End Set
        End Property

        Public Property MoreStr6() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr6Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr6Column) = value
            End Set
        End Property

        Public Property MoreStr7() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr7Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr7Column) = value
            End Set
        End Property

        Public Property MoreStr8() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr8Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr8Column) = value
            End Set
        End Property

        Public Property MoreStr9() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreStr9Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreStr9Column) = value
            End Set
        End Property

        Public Property MoreNum0() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum0Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum0Column) = value
            End Set
        End Property

        Public Property MoreNum1() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum1Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum1Column) = value
            End Set
        End Property

        Public Property MoreNum2() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum2Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum2Column) = value
            End Set
        End Property

        Public Property MoreNum3() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum3Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum3Column) = value
            End Set
        End Property

        Public Property MoreNum4() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum4Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum4Column) = value
            End Set
        End Property

        Public Property MoreNum5() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum5Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum5Column) = value
            End Set
        End Property

        Public Property MoreNum6() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum6Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum6Column) = value
            End Set
        End Property

        Public Property MoreNum7() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum7Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum7Column) = value
            End Set
        End Property

        Public Property MoreNum8() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum8Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum8Column) = value
            End Set
        End Property

        Public Property MoreNum9() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreNum9Column),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreNum9Column) = value
            End Set
        End Property

        Public Property MoreDate0() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate0Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate0Column) = value
            End Set
        End Property

        Public Property MoreDate1() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate1Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate1Column) = value
            End Set
        End Property

        Public Property MoreDate2() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate2Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate2Column) = value
            End Set
        End Property

        Public Property MoreDate3() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate3Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate3Column) = value
            End Set
        End Property

        Public Property MoreDate4() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate4Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate4Column) = value
            End Set
        End Property

        Public Property MoreDate5() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate5Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate5Column) = value
            End Set
        End Property

        Public Property MoreDate6() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate6Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate6Column) = value
            End Set
        End Property

        Public Property MoreDate7() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate7Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate7Column) = value
            End Set
        End Property

        Public Property MoreDate8() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate8Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate8Column) = value
            End Set
        End Property

        Public Property MoreDate9() As Date
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreDate9Column),Date)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreDate9Column) = value
            End Set
        End Property

        Public Property MoreFlags() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.MoreFlagsColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.MoreFlagsColumn) = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.CottageColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.CottageColumn) = value
            End Set
        End Property

        Public Property BuyerCostCenter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerCostCenterColumn) = value
            End Set
        End Property

        Public Property BuyerProject() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.BuyerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.BuyerProjectColumn) = value
            End Set
        End Property

        Public Property SellerCostCenter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerCostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerCostCenterColumn) = value
            End Set
        End Property

        Public Property SellerProject() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.SellerProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.SellerProjectColumn) = value
            End Set
        End Property

        Public Property BPeygiri() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BPeygiriColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BPeygiriColumn) = value
            End Set
        End Property

        Public Property BOstan() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.BOstanColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.BOstanColumn) = value
            End Set
        End Property

        Public Property BShahr() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.BShahrColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.BShahrColumn) = value
            End Set
        End Property

        Public Property BPardakhti() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.BPardakhtiColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.BPardakhtiColumn) = value
            End Set
        End Property

        Public Property BKhShomHesab() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhShomHesabColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhShomHesabColumn) = value
            End Set
        End Property

        Public Property BShivPardakht() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BShivPardakhtColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BShivPardakhtColumn) = value
            End Set
        End Property

        Public Property BShenArzeh() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BShenArzehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BShenArzehColumn) = value
            End Set
        End Property

        Public Property BKhShenasMelli() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhShenasMelliColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhShenasMelliColumn) = value
            End Set
        End Property

        Public Property BKhCodePosti() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhCodePostiColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhCodePostiColumn) = value
            End Set
        End Property

        Public Property BKhAddress() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhAddressColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhAddressColumn) = value
            End Set
        End Property

        Public Property BShenVariz() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BShenVarizColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BShenVarizColumn) = value
            End Set
        End Property

        Public Property BKhMobile() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhMobileColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhMobileColumn) = value
            End Set
        End Property

        Public Property BKhYekta() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BKhYektaColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BKhYektaColumn) = value
            End Set
        End Property

        Public Property BTak() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.BTakColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.BTakColumn) = value
            End Set
        End Property

        Public Property BJoft() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactor.BJoftColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactor.BJoftColumn) = value
            End Set
        End Property

        Public Property BBarnamehNashodeh() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.BBarnamehNashodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.BBarnamehNashodehColumn) = value
            End Set
        End Property

        Public Property BTakhsis() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.BTakhsisColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.BTakhsisColumn) = value
            End Set
        End Property

        Public Property AvarezSeller() As Double
            Get
                Return CType(Me(Me.tableAccSellFactor.AvarezSellerColumn),Double)
            End Get
            Set
                Me(Me.tableAccSellFactor.AvarezSellerColumn) = value
            End Set
        End Property

        Public Property AvarezBuyer() As Double
            Get
                Return CType(Me(Me.tableAccSellFactor.AvarezBuyerColumn),Double)
            End Get
            Set
                Me(Me.tableAccSellFactor.AvarezBuyerColumn) = value
            End Set
        End Property

        Public Property HamlCode() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.HamlCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.HamlCodeColumn) = value
            End Set
        End Property

        Public Property CompanyCode() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.CompanyCodeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.CompanyCodeColumn) = value
            End Set
        End Property

        Public Property PrintDesc() As String
            Get
                Return CType(Me(Me.tableAccSellFactor.PrintDescColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactor.PrintDescColumn) = value
            End Set
        End Property

        Public Property FactorLazem() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.FactorLazemColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.FactorLazemColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.StatusColumn) = value
            End Set
        End Property

        Public Property TaghirStatus() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactor.TaghirStatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactor.TaghirStatusColumn) = value
            End Set
        End Property

        Public Property VizTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.VizTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.VizTotalIDColumn) = value
            End Set
        End Property

        Public Property VizControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.VizControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.VizControlIDColumn) = value
            End Set
        End Property

        Public Property VizDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.VizDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.VizDetailID1Column) = value
            End Set
        End Property

        Public Property VizDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactor.VizDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactor.VizDetailID2Column) = value
            End Set
        End Property

        Public Property VizValue() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactor.VizValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactor.VizValueColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccDocItem_AccSellFactor")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccDocItem_AccSellFactor"))
            End Set
        End Property

        Public Function GetAccSellFactorTrucksRows() As AccSellFactorTrucksRow()
            If (Me.Table.ChildRelations("AccSellFactorAccSellFactorTrucks") Is Nothing) Then
                Return New AccSellFactorTrucksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccSellFactorAccSellFactorTrucks")),AccSellFactorTrucksRow())
            End If
        End Function

        Public Function GetAccSellFactorTrucksViewRows() As AccSellFactorTrucksViewRow()
            If (Me.Table.ChildRelations("AccSellFactorAccSellFactorTrucksView") Is Nothing) Then
                Return New AccSellFactorTrucksViewRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccSellFactorAccSellFactorTrucksView")),AccSellFactorTrucksViewRow())
            End If
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.OrderTotalIDColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.TypeColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.RequestUnitColumn)
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.AddressColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccSellFactor.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.DocItemRelationIDColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccSellFactor.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.TelColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.FinancialCodeColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.FactorIDColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.FlagsColumn)
        End Function

        Public Function IsAvarezSellerNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.AvarezSellerColumn)
        End Function

        Public Function IsAvarezBuyerNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.AvarezBuyerColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactor.StatusColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorRow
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
    Partial Public Class AccSellFactorAddressDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorAddressRow)
        
        Private columnAddress As Global.System.Data.DataColumn

        Private columnNoSpace As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccSellFactorAddress"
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

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property NoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoSpace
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorAddressRow
            Get
                Return CType(Me.Rows(index),AccSellFactorAddressRow)
            End Get
        End Property

        Public Event AccSellFactorAddressRowChanging As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowChanged As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowDeleting As AccSellFactorAddressRowChangeEventHandler

        Public Event AccSellFactorAddressRowDeleted As AccSellFactorAddressRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorAddressRow(ByVal row As AccSellFactorAddressRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorAddressRow(ByVal Address As String, ByVal NoSpace As String, ByVal Selected As Boolean) As AccSellFactorAddressRow
            Dim rowAccSellFactorAddressRow As AccSellFactorAddressRow = CType(Me.NewRow,AccSellFactorAddressRow)
            Dim columnValuesArray() As Object = New Object() {Address, NoSpace, Selected}
            rowAccSellFactorAddressRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorAddressRow)
            Return rowAccSellFactorAddressRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorAddressDataTable = CType(MyBase.Clone,AccSellFactorAddressDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorAddressDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnNoSpace = MyBase.Columns("NoSpace")
            Me.columnSelected = MyBase.Columns("Selected")
        End Sub

        Private Sub InitClass()
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnNoSpace = New Global.System.Data.DataColumn("NoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoSpace)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
        End Sub

        Public Function NewAccSellFactorAddressRow() As AccSellFactorAddressRow
            Return CType(Me.NewRow,AccSellFactorAddressRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorAddressRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorAddressRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorAddressRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowChanged(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorAddressRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowChanging(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorAddressRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowDeleted(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorAddressRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorAddressRowDeleting(Me, New AccSellFactorAddressRowChangeEvent(CType(e.Row,AccSellFactorAddressRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorAddressRow(ByVal row As AccSellFactorAddressRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorAddressRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorAddress As AccSellFactorAddressDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorAddress = CType(Me.Table,AccSellFactorAddressDataTable)
        End Sub

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableAccSellFactorAddress.AddressColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorAddress.AddressColumn) = value
            End Set
        End Property

        Public Property NoSpace() As String
            Get
                Return CType(Me(Me.tableAccSellFactorAddress.NoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorAddress.NoSpaceColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorAddress.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorAddress.SelectedColumn) = value
            End Set
        End Property

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorAddress.AddressColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorAddress.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorAddressRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorAddressRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorAddressRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorAddressRow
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
    Partial Public Class AccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnWarehouseID As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnIsSaved As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnOtherTotalID As Global.System.Data.DataColumn

        Private columnOtherDetailID2 As Global.System.Data.DataColumn

        Private columnOtherDetailID1 As Global.System.Data.DataColumn

        Private columnOtherControlID As Global.System.Data.DataColumn

        Private columnValue2 As Global.System.Data.DataColumn

        Private columnUnit2 As Global.System.Data.DataColumn

        Private columnSerialFrom As Global.System.Data.DataColumn

        Private columnSerialTo As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnRoutobat As Global.System.Data.DataColumn

        Private columnOftPayeh As Global.System.Data.DataColumn

        Private columnRoutobatPayeh As Global.System.Data.DataColumn

        Private columnRequestPayeh As Global.System.Data.DataColumn

        Private columnTime As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnHaml As Global.System.Data.DataColumn

        Private columnTakhfif As Global.System.Data.DataColumn

        Private columnPrdDate As Global.System.Data.DataColumn

        Private columnExpDate As Global.System.Data.DataColumn

        Private columnWarehouseNo As Global.System.Data.DataColumn

        Private columnSFKeshti As Global.System.Data.DataColumn

        Private columnSFMojavez As Global.System.Data.DataColumn

        Private columnSFTonaj As Global.System.Data.DataColumn

        Private columnSFBarbari As Global.System.Data.DataColumn

        Private columnSFMabda As Global.System.Data.DataColumn

        Private columnSFCommision As Global.System.Data.DataColumn

        Private columnSFAnbarStart As Global.System.Data.DataColumn

        Private columnSFAnbarEnd1 As Global.System.Data.DataColumn

        Private columnSFAnbarEnd2 As Global.System.Data.DataColumn

        Private columnSFAfzayeshType As Global.System.Data.DataColumn

        Private columnSFAfzayesh1 As Global.System.Data.DataColumn

        Private columnSFAfzayesh2 As Global.System.Data.DataColumn

        Private columnSFSarak As Global.System.Data.DataColumn

        Private columnVRequest As Global.System.Data.DataColumn

        Private columnVDate As Global.System.Data.DataColumn

        Private columnVUpdater As Global.System.Data.DataColumn

        Private columnVDatePer As Global.System.Data.DataColumn

        Private columnVUpdaterName As Global.System.Data.DataColumn

        Private columnMaliat As Global.System.Data.DataColumn

        Private columnAvarez As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccWarehouseDetails"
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

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property IsSavedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSaved
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property OtherTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTotalID
            End Get
        End Property

        Public ReadOnly Property OtherDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID2
            End Get
        End Property

        Public ReadOnly Property OtherDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherDetailID1
            End Get
        End Property

        Public ReadOnly Property OtherControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherControlID
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property SerialFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialFrom
            End Get
        End Property

        Public ReadOnly Property SerialToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialTo
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RoutobatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobat
            End Get
        End Property

        Public ReadOnly Property OftPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOftPayeh
            End Get
        End Property

        Public ReadOnly Property RoutobatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobatPayeh
            End Get
        End Property

        Public ReadOnly Property RequestPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestPayeh
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property PrdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrdDate
            End Get
        End Property

        Public ReadOnly Property ExpDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpDate
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property SFKeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFKeshti
            End Get
        End Property

        Public ReadOnly Property SFMojavezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMojavez
            End Get
        End Property

        Public ReadOnly Property SFTonajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFTonaj
            End Get
        End Property

        Public ReadOnly Property SFBarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFBarbari
            End Get
        End Property

        Public ReadOnly Property SFMabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMabda
            End Get
        End Property

        Public ReadOnly Property SFCommisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFCommision
            End Get
        End Property

        Public ReadOnly Property SFAnbarStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarStart
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd1
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd2
            End Get
        End Property

        Public ReadOnly Property SFAfzayeshTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayeshType
            End Get
        End Property

        Public ReadOnly Property SFAfzayesh1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh1
            End Get
        End Property

        Public ReadOnly Property SFAfzayesh2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh2
            End Get
        End Property

        Public ReadOnly Property SFSarakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFSarak
            End Get
        End Property

        Public ReadOnly Property VRequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRequest
            End Get
        End Property

        Public ReadOnly Property VDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDate
            End Get
        End Property

        Public ReadOnly Property VUpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdater
            End Get
        End Property

        Public ReadOnly Property VDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDatePer
            End Get
        End Property

        Public ReadOnly Property VUpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdaterName
            End Get
        End Property

        Public ReadOnly Property MaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliat
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouseDetailsRow
            Get
                Return CType(Me.Rows(index),AccWarehouseDetailsRow)
            End Get
        End Property

        Public Event AccWarehouseDetailsRowChanging As AccWarehouseDetailsRowChangeEventHandler

        Public Event AccWarehouseDetailsRowChanged As AccWarehouseDetailsRowChangeEventHandler

        Public Event AccWarehouseDetailsRowDeleting As AccWarehouseDetailsRowChangeEventHandler

        Public Event AccWarehouseDetailsRowDeleted As AccWarehouseDetailsRowChangeEventHandler

        Public Sub AddAccWarehouseDetailsRow(ByVal row As AccWarehouseDetailsRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWarehouseDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouseDetails As AccWarehouseDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouseDetails = CType(Me.Table,AccWarehouseDetailsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.IDColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.RequestColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.RequestUnitColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.TotalPriceColumn) = value
            End Set
        End Property

        Public Property IsSaved() As Boolean
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.IsSavedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.IsSavedColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.StatusColumn) = value
            End Set
        End Property

        Public Property OtherTotalID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OtherTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OtherTotalIDColumn) = value
            End Set
        End Property

        Public Property OtherDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OtherDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OtherDetailID2Column) = value
            End Set
        End Property

        Public Property OtherDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OtherDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OtherDetailID1Column) = value
            End Set
        End Property

        Public Property OtherControlID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OtherControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OtherControlIDColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.Value2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.Unit2Column) = value
            End Set
        End Property

        Public Property SerialFrom() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SerialFromColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SerialFromColumn) = value
            End Set
        End Property

        Public Property SerialTo() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SerialToColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SerialToColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OftColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OftColumn) = value
            End Set
        End Property

        Public Property Routobat() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.RoutobatColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.RoutobatColumn) = value
            End Set
        End Property

        Public Property OftPayeh() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.OftPayehColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.OftPayehColumn) = value
            End Set
        End Property

        Public Property RoutobatPayeh() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.RoutobatPayehColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.RoutobatPayehColumn) = value
            End Set
        End Property

        Public Property RequestPayeh() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.RequestPayehColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.RequestPayehColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.TimeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.DescriptionColumn) = value
            End Set
        End Property

        Public Property UserNumber() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.UserNumberColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.UserNumberColumn) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.HamlColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.TakhfifColumn) = value
            End Set
        End Property

        Public Property PrdDate() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.PrdDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.PrdDateColumn) = value
            End Set
        End Property

        Public Property ExpDate() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.ExpDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.ExpDateColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property SFKeshti() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFKeshtiColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFKeshtiColumn) = value
            End Set
        End Property

        Public Property SFMojavez() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFMojavezColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFMojavezColumn) = value
            End Set
        End Property

        Public Property SFTonaj() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFTonajColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFTonajColumn) = value
            End Set
        End Property

        Public Property SFBarbari() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFBarbariColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFBarbariColumn) = value
            End Set
        End Property

        Public Property SFMabda() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFMabdaColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFMabdaColumn) = value
            End Set
        End Property

        Public Property SFCommision() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFCommisionColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFCommisionColumn) = value
            End Set
        End Property

        Public Property SFAnbarStart() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAnbarStartColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAnbarStartColumn) = value
            End Set
        End Property

        Public Property SFAnbarEnd1() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAnbarEnd1Column),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAnbarEnd1Column) = value
            End Set
        End Property

        Public Property SFAnbarEnd2() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAnbarEnd2Column),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAnbarEnd2Column) = value
            End Set
        End Property

        Public Property SFAfzayeshType() As Integer
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAfzayeshTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAfzayeshTypeColumn) = value
            End Set
        End Property

        Public Property SFAfzayesh1() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAfzayesh1Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAfzayesh1Column) = value
            End Set
        End Property

        Public Property SFAfzayesh2() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFAfzayesh2Column),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFAfzayesh2Column) = value
            End Set
        End Property

        Public Property SFSarak() As Double
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.SFSarakColumn),Double)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.SFSarakColumn) = value
            End Set
        End Property

        Public Property VRequest() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.VRequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.VRequestColumn) = value
            End Set
        End Property

        Public Property VDate() As Date
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.VDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.VDateColumn) = value
            End Set
        End Property

        Public Property VUpdater() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.VUpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.VUpdaterColumn) = value
            End Set
        End Property

        Public Property VDatePer() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.VDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.VDatePerColumn) = value
            End Set
        End Property

        Public Property VUpdaterName() As String
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.VUpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.VUpdaterNameColumn) = value
            End Set
        End Property

        Public Property Maliat() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.MaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.MaliatColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableAccWarehouseDetails.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccWarehouseDetails.AvarezColumn) = value
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccDocHeader_AccWarehouseDetails")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccDocHeader_AccWarehouseDetails"))
            End Set
        End Property

        Public Property AccWarehouseRow() As AccWarehouseRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccWarehouseAccWarehouseDetails")),AccWarehouseRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccWarehouseAccWarehouseDetails"))
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccWarehouseDetails")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccWarehouseDetails"))
            End Set
        End Property

        Public Property ViwAccWarehouseDetailsRow() As ViwAccWarehouseDetailsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_ViwAccWarehouseDetails_AccWarehouseDetails")),ViwAccWarehouseDetailsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_ViwAccWarehouseDetails_AccWarehouseDetails"))
            End Set
        End Property

        Public Function GetViwAccWarehouseDetailsRows() As ViwAccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("AccWarehouseDetailsViwAccWarehouseDetails") Is Nothing) Then
                Return New ViwAccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("AccWarehouseDetailsViwAccWarehouseDetails")),ViwAccWarehouseDetailsRow())
            End If
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccWarehouseDetails.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.StatusColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.Value2Column)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.OftColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccWarehouseDetails.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.HamlColumn)
        End Function

        Public Function IsPrdDateNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.PrdDateColumn)
        End Function

        Public Function IsExpDateNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.ExpDateColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.WarehouseNoColumn)
        End Function

        Public Function IsSFMojavezNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.SFMojavezColumn)
        End Function

        Public Function IsSFMabdaNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.SFMabdaColumn)
        End Function

        Public Function IsVUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.VUpdaterColumn)
        End Function

        Public Function IsMaliatNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.MaliatColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableAccWarehouseDetails.AvarezColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouseDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouseDetailsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouseDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouseDetailsRow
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
    Partial Public Class ViwAccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDetailsRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "ViwAccWarehouseDetails"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property WarehouseIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseID
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property UsedDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsedDocNumber
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property OtherTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherTitle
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

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        Public ReadOnly Property OtherCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherCode
            End Get
        End Property

        Public ReadOnly Property Value2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue2
            End Get
        End Property

        Public ReadOnly Property Unit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2
            End Get
        End Property

        Public ReadOnly Property Unit2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit2Name
            End Get
        End Property

        Public ReadOnly Property SerialFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialFrom
            End Get
        End Property

        Public ReadOnly Property SerialToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialTo
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property RoutobatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobat
            End Get
        End Property

        Public ReadOnly Property OftPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOftPayeh
            End Get
        End Property

        Public ReadOnly Property RoutobatPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoutobatPayeh
            End Get
        End Property

        Public ReadOnly Property RequestPayehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestPayeh
            End Get
        End Property

        Public ReadOnly Property TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property HamlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaml
            End Get
        End Property

        Public ReadOnly Property TakhfifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTakhfif
            End Get
        End Property

        Public ReadOnly Property PrdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrdDate
            End Get
        End Property

        Public ReadOnly Property ExpDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpDate
            End Get
        End Property

        Public ReadOnly Property WarehouseNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNo
            End Get
        End Property

        Public ReadOnly Property SFKeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFKeshti
            End Get
        End Property

        Public ReadOnly Property SFMojavezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMojavez
            End Get
        End Property

        Public ReadOnly Property SFTonajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFTonaj
            End Get
        End Property

        Public ReadOnly Property SFBarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFBarbari
            End Get
        End Property

        Public ReadOnly Property SFMabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFMabda
            End Get
        End Property

        Public ReadOnly Property SFCommisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFCommision
            End Get
        End Property

        Public ReadOnly Property SFAnbarStartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarStart
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd1
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd2
            End Get
        End Property

        Public ReadOnly Property SFAfzayeshTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayeshType
            End Get
        End Property

        Public ReadOnly Property SFAfzayesh1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh1
            End Get
        End Property

        Public ReadOnly Property SFAfzayesh2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayesh2
            End Get
        End Property

        Public ReadOnly Property SFAnbarStartPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarStartPer
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd1PerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd1Per
            End Get
        End Property

        Public ReadOnly Property SFAnbarEnd2PerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAnbarEnd2Per
            End Get
        End Property

        Public ReadOnly Property SFAfzayeshTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFAfzayeshTypeName
            End Get
        End Property

        Public ReadOnly Property SFSarakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSFSarak
            End Get
        End Property

        Public ReadOnly Property VRequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRequest
            End Get
        End Property

        Public ReadOnly Property VDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDate
            End Get
        End Property

        Public ReadOnly Property VUpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdater
            End Get
        End Property

        Public ReadOnly Property VDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDatePer
            End Get
        End Property

        Public ReadOnly Property VUpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVUpdaterName
            End Get
        End Property

        Public ReadOnly Property VRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRem
            End Get
        End Property

        Public ReadOnly Property MaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaliat
            End Get
        End Property

        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property

        Public ReadOnly Property SerialsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerials
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseDetailsRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseDetailsRow)
            End Get
        End Property

        Public Event ViwAccWarehouseDetailsRowChanging As ViwAccWarehouseDetailsRowChangeEventHandler

        Public Event ViwAccWarehouseDetailsRowChanged As ViwAccWarehouseDetailsRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwAccWarehouseDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwAccWarehouseDetails As ViwAccWarehouseDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwAccWarehouseDetails = CType(Me.Table,ViwAccWarehouseDetailsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.IDColumn) = value
            End Set
        End Property

        Public Property WarehouseID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.WarehouseIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.WarehouseIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TotalPriceColumn) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UnitNameColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderTitleColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.StatusColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SelectedColumn) = value
            End Set
        End Property

        Public Property UsedDocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UsedDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UsedDocNumberColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DocNumberColumn) = value
            End Set
        End Property

        Public Property OtherTitle() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OtherTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OtherTitleColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.ForeColorColumn) = value
            End Set
        End Property

        Public Property OrderCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OrderCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OrderCodeColumn) = value
            End Set
        End Property

        Public Property OtherCode() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OtherCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OtherCodeColumn) = value
            End Set
        End Property

        Public Property Value2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.Value2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.Value2Column) = value
            End Set
        End Property

        Public Property Unit2() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.Unit2Column),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.Unit2Column) = value
            End Set
        End Property

        Public Property Unit2Name() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.Unit2NameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.Unit2NameColumn) = value
            End Set
        End Property

        Public Property SerialFrom() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SerialFromColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SerialFromColumn) = value
            End Set
        End Property

        Public Property SerialTo() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SerialToColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SerialToColumn) = value
            End Set
        End Property

        Public Property Oft() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OftColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OftColumn) = value
            End Set
        End Property

        Public Property Routobat() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RoutobatColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RoutobatColumn) = value
            End Set
        End Property

        Public Property OftPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.OftPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.OftPayehColumn) = value
            End Set
        End Property

        Public Property RoutobatPayeh() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RoutobatPayehColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RoutobatPayehColumn) = value
            End Set
        End Property

        Public Property RequestPayeh() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.RequestPayehColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.RequestPayehColumn) = value
            End Set
        End Property

        Public Property Time() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TimeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TimeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.DescriptionColumn) = value
            End Set
        End Property

        Public Property UserNumber() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.UserNumberColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.UserNumberColumn) = value
            End Set
        End Property

        Public Property Haml() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.HamlColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.HamlColumn) = value
            End Set
        End Property

        Public Property Takhfif() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.TakhfifColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.TakhfifColumn) = value
            End Set
        End Property

        Public Property PrdDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.PrdDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.PrdDateColumn) = value
            End Set
        End Property

        Public Property ExpDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.ExpDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.ExpDateColumn) = value
            End Set
        End Property

        Public Property WarehouseNo() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.WarehouseNoColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.WarehouseNoColumn) = value
            End Set
        End Property

        Public Property SFKeshti() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFKeshtiColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFKeshtiColumn) = value
            End Set
        End Property

        Public Property SFMojavez() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFMojavezColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFMojavezColumn) = value
            End Set
        End Property

        Public Property SFTonaj() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFTonajColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFTonajColumn) = value
            End Set
        End Property

        Public Property SFBarbari() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFBarbariColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFBarbariColumn) = value
            End Set
        End Property

        Public Property SFMabda() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFMabdaColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFMabdaColumn) = value
            End Set
        End Property

        Public Property SFCommision() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFCommisionColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFCommisionColumn) = value
            End Set
        End Property

        Public Property SFAnbarStart() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarStartColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarStartColumn) = value
            End Set
        End Property

        Public Property SFAnbarEnd1() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd1Column),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd1Column) = value
            End Set
        End Property

        Public Property SFAnbarEnd2() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd2Column),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd2Column) = value
            End Set
        End Property

        Public Property SFAfzayeshType() As Integer
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAfzayeshTypeColumn),Integer)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAfzayeshTypeColumn) = value
            End Set
        End Property

        Public Property SFAfzayesh1() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAfzayesh1Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAfzayesh1Column) = value
            End Set
        End Property

        Public Property SFAfzayesh2() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAfzayesh2Column),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAfzayesh2Column) = value
            End Set
        End Property

        Public Property SFAnbarStartPer() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarStartPerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarStartPerColumn) = value
            End Set
        End Property

        Public Property SFAnbarEnd1Per() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd1PerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd1PerColumn) = value
            End Set
        End Property

        Public Property SFAnbarEnd2Per() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd2PerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAnbarEnd2PerColumn) = value
            End Set
        End Property

        Public Property SFAfzayeshTypeName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFAfzayeshTypeNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFAfzayeshTypeNameColumn) = value
            End Set
        End Property

        Public Property SFSarak() As Double
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SFSarakColumn),Double)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SFSarakColumn) = value
            End Set
        End Property

        Public Property VRequest() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VRequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VRequestColumn) = value
            End Set
        End Property

        Public Property VDate() As Date
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VDateColumn) = value
            End Set
        End Property

        Public Property VUpdater() As Long
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VUpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VUpdaterColumn) = value
            End Set
        End Property

        Public Property VDatePer() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VDatePerColumn) = value
            End Set
        End Property

        Public Property VUpdaterName() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VUpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VUpdaterNameColumn) = value
            End Set
        End Property

        Public Property VRem() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.VRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.VRemColumn) = value
            End Set
        End Property

        Public Property Maliat() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.MaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.MaliatColumn) = value
            End Set
        End Property

        Public Property Avarez() As Decimal
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.AvarezColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.AvarezColumn) = value
            End Set
        End Property

        Public Property Serials() As String
            Get
                Return CType(Me(Me.tableViwAccWarehouseDetails.SerialsColumn),String)
            End Get
            Set
                Me(Me.tableViwAccWarehouseDetails.SerialsColumn) = value
            End Set
        End Property

        Public Property AccWarehouseDetailsRow() As AccWarehouseDetailsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccWarehouseDetailsViwAccWarehouseDetails")),AccWarehouseDetailsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccWarehouseDetailsViwAccWarehouseDetails"))
            End Set
        End Property

        Public Property AccWarehouseRow() As AccWarehouseRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccWarehouse_ViwAccWarehouseDetails")),AccWarehouseRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccWarehouse_ViwAccWarehouseDetails"))
            End Set
        End Property

        Public Function GetAccWarehouseDetailsRows() As AccWarehouseDetailsRow()
            If (Me.Table.ChildRelations("FK_ViwAccWarehouseDetails_AccWarehouseDetails") Is Nothing) Then
                Return New AccWarehouseDetailsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ViwAccWarehouseDetails_AccWarehouseDetails")),AccWarehouseDetailsRow())
            End If
        End Function

        Public Function GetAccWarehouseDeliveryRows() As AccWarehouseDeliveryRow()
            If (Me.Table.ChildRelations("ViwAccWarehouseDetails_AccWarehouseDelivery") Is Nothing) Then
                Return New AccWarehouseDeliveryRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ViwAccWarehouseDetails_AccWarehouseDelivery")),AccWarehouseDeliveryRow())
            End If
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.TotalPriceColumn)
        End Function

        Public Function IsRequestUnitNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.RequestUnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.UnitNameColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViwAccWarehouseDetails.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViwAccWarehouseDetails.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.StatusColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.SelectedColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DocNumberColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwAccWarehouseDetails.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableViwAccWarehouseDetails.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.OrderCodeColumn)
        End Function

        Public Function IsValue2Null() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.Value2Column)
        End Function

        Public Function IsUnit2NameNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.Unit2NameColumn)
        End Function

        Public Function IsOftNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.OftColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwAccWarehouseDetails.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.HamlColumn)
        End Function

        Public Function IsPrdDateNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.PrdDateColumn)
        End Function

        Public Function IsExpDateNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.ExpDateColumn)
        End Function

        Public Function IsWarehouseNoNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.WarehouseNoColumn)
        End Function

        Public Function IsSFMojavezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.SFMojavezColumn)
        End Function

        Public Function IsSFMabdaNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.SFMabdaColumn)
        End Function

        Public Function IsVUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.VUpdaterColumn)
        End Function

        Public Function IsMaliatNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.MaliatColumn)
        End Function

        Public Function IsAvarezNull() As Boolean
            Return Me.IsNull(Me.tableViwAccWarehouseDetails.AvarezColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwAccWarehouseDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwAccWarehouseDetailsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwAccWarehouseDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwAccWarehouseDetailsRow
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
    
    Partial Public Class AccChequeFreeDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeFreeRow)
        
        Public Overloads Sub AddAccChequeFreeRow(ByVal row As AccChequeFreeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeFreeRow(ByVal ChequeNo As Long, ByVal ChequeDate As Date, ByVal Description As String, ByVal parentAccDocItemRowByAccDocItem_AccChequeFree As AccDocItemRow, ByVal UpdateDate As Date, ByVal Updater As Long) As AccChequeFreeRow
            Dim rowAccChequeFreeRow As AccChequeFreeRow = CType(Me.NewRow,AccChequeFreeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChequeNo, ChequeDate, Description, Nothing, UpdateDate, Updater}
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeFree) Is Nothing) Then
                columnValuesArray(4) = parentAccDocItemRowByAccDocItem_AccChequeFree("ID")
            End If
            rowAccChequeFreeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeFreeRow)
            Return rowAccChequeFreeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeFreeDataTable = CType(MyBase.Clone,AccChequeFreeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeFreeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccChequeFreeRow() As AccChequeFreeRow
            Return CType(Me.NewRow,AccChequeFreeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeFreeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeFreeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeFreeRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeFreeRowChanged(Me, New AccChequeFreeRowChangeEvent(CType(e.Row,AccChequeFreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeFreeRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeFreeRowChanging(Me, New AccChequeFreeRowChangeEvent(CType(e.Row,AccChequeFreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeFreeRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeFreeRowDeleted(Me, New AccChequeFreeRowChangeEvent(CType(e.Row,AccChequeFreeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeFreeRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeFreeRowDeleting(Me, New AccChequeFreeRowChangeEvent(CType(e.Row,AccChequeFreeRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeFreeRow(ByVal row As AccChequeFreeRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccChequeFreeDataTable"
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
    Partial Public Class AccChequeFreeRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeFree As AccChequeFreeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeFree = CType(Me.Table,AccChequeFreeDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeFree.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeFree.IDColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableAccChequeFree.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeFree.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeFree.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeFree.ChequeDateColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeFree.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeFree.DescriptionColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeFree.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeFree.DocItemIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeFree.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeFree.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeFree.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeFree.UpdaterColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccDocItem_AccChequeFree")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccDocItem_AccChequeFree"))
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeFree.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeFree.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeFree.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccChequeFree.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeFree.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeFreeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeFreeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeFreeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeFreeRow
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
        
        Private columnID As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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

        Public Overloads Function AddAccChequeInfoRow(ByVal Description As String) As AccChequeInfoRow
            Dim rowAccChequeInfoRow As AccChequeInfoRow = CType(Me.NewRow,AccChequeInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Description}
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
            Me.columnID = MyBase.Columns("ID")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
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

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeInfo.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeInfo.IDColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeInfo.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeInfo.DescriptionColumn) = value
            End Set
        End Property

        Public Function GetAccChequeOutItemInfoRows() As AccChequeOutItemInfoRow()
            If (Me.Table.ChildRelations("FK_AccChequeOutItemInfo_AccChequeInfo") Is Nothing) Then
                Return New AccChequeOutItemInfoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccChequeOutItemInfo_AccChequeInfo")),AccChequeOutItemInfoRow())
            End If
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeInfo.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeInfo.DescriptionColumn) = Global.System.Convert.DBNull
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
    Partial Public Class AccValuesInDocsCodesDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccValuesInDocsCodesRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccValuesInDocsCodes"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccValuesInDocsCodesRow
            Get
                Return CType(Me.Rows(index),AccValuesInDocsCodesRow)
            End Get
        End Property

        Public Event AccValuesInDocsCodesRowChanging As AccValuesInDocsCodesRowChangeEventHandler

        Public Event AccValuesInDocsCodesRowChanged As AccValuesInDocsCodesRowChangeEventHandler

        Public Event AccValuesInDocsCodesRowDeleting As AccValuesInDocsCodesRowChangeEventHandler

        Public Event AccValuesInDocsCodesRowDeleted As AccValuesInDocsCodesRowChangeEventHandler

        Public Overloads Sub AddAccValuesInDocsCodesRow(ByVal row As AccValuesInDocsCodesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccValuesInDocsCodesRow() As AccValuesInDocsCodesRow
            Dim rowAccValuesInDocsCodesRow As AccValuesInDocsCodesRow = CType(Me.NewRow,AccValuesInDocsCodesRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccValuesInDocsCodesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccValuesInDocsCodesRow)
            Return rowAccValuesInDocsCodesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccValuesInDocsCodesDataTable = CType(MyBase.Clone,AccValuesInDocsCodesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccValuesInDocsCodesDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccValuesInDocsCodesRow() As AccValuesInDocsCodesRow
            Return CType(Me.NewRow,AccValuesInDocsCodesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccValuesInDocsCodesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccValuesInDocsCodesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccValuesInDocsCodesRowChangedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsCodesRowChanged(Me, New AccValuesInDocsCodesRowChangeEvent(CType(e.Row,AccValuesInDocsCodesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccValuesInDocsCodesRowChangingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsCodesRowChanging(Me, New AccValuesInDocsCodesRowChangeEvent(CType(e.Row,AccValuesInDocsCodesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccValuesInDocsCodesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsCodesRowDeleted(Me, New AccValuesInDocsCodesRowChangeEvent(CType(e.Row,AccValuesInDocsCodesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccValuesInDocsCodesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsCodesRowDeleting(Me, New AccValuesInDocsCodesRowChangeEvent(CType(e.Row,AccValuesInDocsCodesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccValuesInDocsCodesRow(ByVal row As AccValuesInDocsCodesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccValuesInDocsCodesRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccValuesInDocsCodes As AccValuesInDocsCodesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccValuesInDocsCodes = CType(Me.Table,AccValuesInDocsCodesDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccValuesInDocsCodesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccValuesInDocsCodesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccValuesInDocsCodesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccValuesInDocsCodesRow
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
    Partial Public Class ViwWareCount2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwWareCount2Row)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "ViwWareCount2"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwWareCount2Row
            Get
                Return CType(Me.Rows(index),ViwWareCount2Row)
            End Get
        End Property

        Public Event ViwWareCount2RowChanging As ViwWareCount2RowChangeEventHandler

        Public Event ViwWareCount2RowChanged As ViwWareCount2RowChangeEventHandler

        Public Event ViwWareCount2RowDeleting As ViwWareCount2RowChangeEventHandler

        Public Event ViwWareCount2RowDeleted As ViwWareCount2RowChangeEventHandler

        Public Overloads Sub AddViwWareCount2Row(ByVal row As ViwWareCount2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwWareCount2Row() As ViwWareCount2Row
            Dim rowViwWareCount2Row As ViwWareCount2Row = CType(Me.NewRow,ViwWareCount2Row)
            Dim columnValuesArray() As Object = New Object() {}
            rowViwWareCount2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwWareCount2Row)
            Return rowViwWareCount2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwWareCount2DataTable = CType(MyBase.Clone,ViwWareCount2DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwWareCount2DataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewViwWareCount2Row() As ViwWareCount2Row
            Return CType(Me.NewRow,ViwWareCount2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwWareCount2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwWareCount2Row)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwWareCount2RowChangedEvent) Is Nothing) Then
                RaiseEvent ViwWareCount2RowChanged(Me, New ViwWareCount2RowChangeEvent(CType(e.Row,ViwWareCount2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwWareCount2RowChangingEvent) Is Nothing) Then
                RaiseEvent ViwWareCount2RowChanging(Me, New ViwWareCount2RowChangeEvent(CType(e.Row,ViwWareCount2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwWareCount2RowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwWareCount2RowDeleted(Me, New ViwWareCount2RowChangeEvent(CType(e.Row,ViwWareCount2Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwWareCount2RowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwWareCount2RowDeleting(Me, New ViwWareCount2RowChangeEvent(CType(e.Row,ViwWareCount2Row), e.Action))
            End If
        End Sub

        Public Sub RemoveViwWareCount2Row(ByVal row As ViwWareCount2Row)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwWareCount2Row
        Inherits Global.System.Data.DataRow
        
        Private tableViwWareCount2 As ViwWareCount2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwWareCount2 = CType(Me.Table,ViwWareCount2DataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwWareCount2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwWareCount2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwWareCount2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwWareCount2Row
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
    Partial Public Class AccSellFactorShipDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorShipRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnKeshti As Global.System.Data.DataColumn

        Private columnBarbari As Global.System.Data.DataColumn

        Private columnAnbar As Global.System.Data.DataColumn

        Private columnKalaTotalID As Global.System.Data.DataColumn

        Private columnKalaControlID As Global.System.Data.DataColumn

        Private columnKalaDetailID1 As Global.System.Data.DataColumn

        Private columnKalaDetailID2 As Global.System.Data.DataColumn

        Private columnShomareh As Global.System.Data.DataColumn

        Private columnTarikhShoro As Global.System.Data.DataColumn

        Private columnCommision As Global.System.Data.DataColumn

        Private columnParvaneh As Global.System.Data.DataColumn

        Private columnVazn As Global.System.Data.DataColumn

        Private columnOft As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnKalaName As Global.System.Data.DataColumn

        Private columnTarikhShoroPer As Global.System.Data.DataColumn

        Private columnTrucksWeigh As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnCottage As Global.System.Data.DataColumn

        Private columnCottageDate As Global.System.Data.DataColumn

        Private columnVaznCottage As Global.System.Data.DataColumn

        Private columnFroshandeh As Global.System.Data.DataColumn

        Private columnTarikhVorodKeshti As Global.System.Data.DataColumn

        Private columnTarikhParvaneh As Global.System.Data.DataColumn

        Private columnTarikhMojKhoroj As Global.System.Data.DataColumn

        Private columnTarikhDarkhastBazarghah As Global.System.Data.DataColumn

        Private columnTarkhisKar As Global.System.Data.DataColumn

        Private columntxtParvaneh As Global.System.Data.DataColumn

        Private columnPishForosh As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnShomarehDakheli As Global.System.Data.DataColumn

        Private columnShomSabtJahad As Global.System.Data.DataColumn

        Private columnShomarehNameJahad As Global.System.Data.DataColumn

        Private columnCottageDatePer As Global.System.Data.DataColumn

        Private columnTarikhVorodKeshtiPer As Global.System.Data.DataColumn

        Private columnTarikhParvanehPer As Global.System.Data.DataColumn

        Private columnTarikhMojKhorojPer As Global.System.Data.DataColumn

        Private columnTarikhDarkhastBazarghahPer As Global.System.Data.DataColumn

        Private columnTarkhisKarPer As Global.System.Data.DataColumn

        Private columnVaznRem As Global.System.Data.DataColumn

        Private columnCottageRem As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnCottageRemReq As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AccSellFactorShip"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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

        Public ReadOnly Property KeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeshti
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property AnbarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnbar
            End Get
        End Property

        Public ReadOnly Property KalaTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaTotalID
            End Get
        End Property

        Public ReadOnly Property KalaControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaControlID
            End Get
        End Property

        Public ReadOnly Property KalaDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaDetailID1
            End Get
        End Property

        Public ReadOnly Property KalaDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaDetailID2
            End Get
        End Property

        Public ReadOnly Property ShomarehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomareh
            End Get
        End Property

        Public ReadOnly Property TarikhShoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhShoro
            End Get
        End Property

        Public ReadOnly Property CommisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommision
            End Get
        End Property

        Public ReadOnly Property ParvanehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParvaneh
            End Get
        End Property

        Public ReadOnly Property VaznColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVazn
            End Get
        End Property

        Public ReadOnly Property OftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOft
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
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

        Public ReadOnly Property KalaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKalaName
            End Get
        End Property

        Public ReadOnly Property TarikhShoroPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhShoroPer
            End Get
        End Property

        Public ReadOnly Property TrucksWeighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrucksWeigh
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property CottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottage
            End Get
        End Property

        Public ReadOnly Property CottageDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageDate
            End Get
        End Property

        Public ReadOnly Property VaznCottageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVaznCottage
            End Get
        End Property

        Public ReadOnly Property FroshandehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFroshandeh
            End Get
        End Property

        Public ReadOnly Property TarikhVorodKeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhVorodKeshti
            End Get
        End Property

        Public ReadOnly Property TarikhParvanehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhParvaneh
            End Get
        End Property

        Public ReadOnly Property TarikhMojKhorojColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhMojKhoroj
            End Get
        End Property

        Public ReadOnly Property TarikhDarkhastBazarghahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhDarkhastBazarghah
            End Get
        End Property

        Public ReadOnly Property TarkhisKarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarkhisKar
            End Get
        End Property

        Public ReadOnly Property txtParvanehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxtParvaneh
            End Get
        End Property

        Public ReadOnly Property PishForoshColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPishForosh
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property ShomarehDakheliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomarehDakheli
            End Get
        End Property

        Public ReadOnly Property ShomSabtJahadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomSabtJahad
            End Get
        End Property

        Public ReadOnly Property ShomarehNameJahadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShomarehNameJahad
            End Get
        End Property

        Public ReadOnly Property CottageDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageDatePer
            End Get
        End Property

        Public ReadOnly Property TarikhVorodKeshtiPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhVorodKeshtiPer
            End Get
        End Property

        Public ReadOnly Property TarikhParvanehPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhParvanehPer
            End Get
        End Property

        Public ReadOnly Property TarikhMojKhorojPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhMojKhorojPer
            End Get
        End Property

        Public ReadOnly Property TarikhDarkhastBazarghahPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarikhDarkhastBazarghahPer
            End Get
        End Property

        Public ReadOnly Property TarkhisKarPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarkhisKarPer
            End Get
        End Property

        Public ReadOnly Property VaznRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVaznRem
            End Get
        End Property

        Public ReadOnly Property CottageRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageRem
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property CottageRemReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCottageRemReq
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorShipRow
            Get
                Return CType(Me.Rows(index),AccSellFactorShipRow)
            End Get
        End Property

        Public Event AccSellFactorShipRowChanging As AccSellFactorShipRowChangeEventHandler

        Public Event AccSellFactorShipRowChanged As AccSellFactorShipRowChangeEventHandler

        Public Event AccSellFactorShipRowDeleting As AccSellFactorShipRowChangeEventHandler

        Public Event AccSellFactorShipRowDeleted As AccSellFactorShipRowChangeEventHandler

        Public Overloads Sub AddAccSellFactorShipRow(ByVal row As AccSellFactorShipRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorShipRow(ByVal Keshti As String, ByVal Barbari As String, ByVal Anbar As String, ByVal KalaTotalID As Long, ByVal KalaControlID As Long, ByVal KalaDetailID1 As Long, ByVal KalaDetailID2 As Long, ByVal Shomareh As String, ByVal TarikhShoro As Date, ByVal Commision As Decimal, ByVal Parvaneh As String, ByVal Vazn As Decimal, ByVal Oft As Decimal, ByVal Description As String, ByVal InsertDate As Date, ByVal Inserter As Long, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal KalaName As String, ByVal TarikhShoroPer As String, ByVal TrucksWeigh As Decimal, ByVal Selected As Boolean, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal Cottage As String, ByVal CottageDate As Date, ByVal VaznCottage As Decimal, ByVal Froshandeh As String, ByVal TarikhVorodKeshti As Date, ByVal TarikhParvaneh As Date, ByVal TarikhMojKhoroj As Date, ByVal TarikhDarkhastBazarghah As Date, ByVal TarkhisKar As String, ByVal txtParvaneh As String, ByVal PishForosh As Boolean, ByVal Flags As Integer, ByVal ShomarehDakheli As String, ByVal ShomSabtJahad As String, ByVal ShomarehNameJahad As String, ByVal CottageDatePer As String, ByVal TarikhVorodKeshtiPer As String, ByVal TarikhParvanehPer As String, ByVal TarikhMojKhorojPer As String, ByVal TarikhDarkhastBazarghahPer As String, ByVal TarkhisKarPer As String, ByVal VaznRem As Decimal, ByVal Request As Decimal) As AccSellFactorShipRow
            Dim rowAccSellFactorShipRow As AccSellFactorShipRow = CType(Me.NewRow,AccSellFactorShipRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Keshti, Barbari, Anbar, KalaTotalID, KalaControlID, KalaDetailID1, KalaDetailID2, Shomareh, TarikhShoro, Commision, Parvaneh, Vazn, Oft, Description, InsertDate, Inserter, UpdateDate, Updater, KalaName, TarikhShoroPer, TrucksWeigh, Selected, ForeColor, BackColor, Cottage, CottageDate, VaznCottage, Froshandeh, TarikhVorodKeshti, TarikhParvaneh, TarikhMojKhoroj, TarikhDarkhastBazarghah, TarkhisKar, txtParvaneh, PishForosh, Flags, ShomarehDakheli, ShomSabtJahad, ShomarehNameJahad, CottageDatePer, TarikhVorodKeshtiPer, TarikhParvanehPer, TarikhMojKhorojPer, TarikhDarkhastBazarghahPer, TarkhisKarPer, VaznRem, Nothing, Request, Nothing}
            rowAccSellFactorShipRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorShipRow)
            Return rowAccSellFactorShipRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccSellFactorShipRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccSellFactorShipRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorShipDataTable = CType(MyBase.Clone,AccSellFactorShipDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorShipDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnKeshti = MyBase.Columns("Keshti")
            Me.columnBarbari = MyBase.Columns("Barbari")
            Me.columnAnbar = MyBase.Columns("Anbar")
            Me.columnKalaTotalID = MyBase.Columns("KalaTotalID")
            Me.columnKalaControlID = MyBase.Columns("KalaControlID")
            Me.columnKalaDetailID1 = MyBase.Columns("KalaDetailID1")
            Me.columnKalaDetailID2 = MyBase.Columns("KalaDetailID2")
            Me.columnShomareh = MyBase.Columns("Shomareh")
            Me.columnTarikhShoro = MyBase.Columns("TarikhShoro")
            Me.columnCommision = MyBase.Columns("Commision")
            Me.columnParvaneh = MyBase.Columns("Parvaneh")
            Me.columnVazn = MyBase.Columns("Vazn")
            Me.columnOft = MyBase.Columns("Oft")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnKalaName = MyBase.Columns("KalaName")
            Me.columnTarikhShoroPer = MyBase.Columns("TarikhShoroPer")
            Me.columnTrucksWeigh = MyBase.Columns("TrucksWeigh")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnCottage = MyBase.Columns("Cottage")
            Me.columnCottageDate = MyBase.Columns("CottageDate")
            Me.columnVaznCottage = MyBase.Columns("VaznCottage")
            Me.columnFroshandeh = MyBase.Columns("Froshandeh")
            Me.columnTarikhVorodKeshti = MyBase.Columns("TarikhVorodKeshti")
            Me.columnTarikhParvaneh = MyBase.Columns("TarikhParvaneh")
            Me.columnTarikhMojKhoroj = MyBase.Columns("TarikhMojKhoroj")
            Me.columnTarikhDarkhastBazarghah = MyBase.Columns("TarikhDarkhastBazarghah")
            Me.columnTarkhisKar = MyBase.Columns("TarkhisKar")
            Me.columntxtParvaneh = MyBase.Columns("txtParvaneh")
            Me.columnPishForosh = MyBase.Columns("PishForosh")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnShomarehDakheli = MyBase.Columns("ShomarehDakheli")
            Me.columnShomSabtJahad = MyBase.Columns("ShomSabtJahad")
            Me.columnShomarehNameJahad = MyBase.Columns("ShomarehNameJahad")
            Me.columnCottageDatePer = MyBase.Columns("CottageDatePer")
            Me.columnTarikhVorodKeshtiPer = MyBase.Columns("TarikhVorodKeshtiPer")
            Me.columnTarikhParvanehPer = MyBase.Columns("TarikhParvanehPer")
            Me.columnTarikhMojKhorojPer = MyBase.Columns("TarikhMojKhorojPer")
            Me.columnTarikhDarkhastBazarghahPer = MyBase.Columns("TarikhDarkhastBazarghahPer")
            Me.columnTarkhisKarPer = MyBase.Columns("TarkhisKarPer")
            Me.columnVaznRem = MyBase.Columns("VaznRem")
            Me.columnCottageRem = MyBase.Columns("CottageRem")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnCottageRemReq = MyBase.Columns("CottageRemReq")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccSellFactorShipRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorShip As AccSellFactorShipDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorShip = CType(Me.Table,AccSellFactorShipDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.IDColumn) = value
            End Set
        End Property

        Public Property Keshti() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KeshtiColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KeshtiColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.BarbariColumn) = value
            End Set
        End Property

        Public Property Anbar() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.AnbarColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.AnbarColumn) = value
            End Set
        End Property

        Public Property KalaTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KalaTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KalaTotalIDColumn) = value
            End Set
        End Property

        Public Property KalaControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KalaControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KalaControlIDColumn) = value
            End Set
        End Property

        Public Property KalaDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KalaDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KalaDetailID1Column) = value
            End Set
        End Property

        Public Property KalaDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KalaDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KalaDetailID2Column) = value
            End Set
        End Property

        Public Property Shomareh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ShomarehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ShomarehColumn) = value
            End Set
        End Property

        Public Property TarikhShoro() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhShoroColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhShoroColumn) = value
            End Set
        End Property

        Public Property Commision() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CommisionColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CommisionColumn) = value
            End Set
        End Property

        Public Property Parvaneh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ParvanehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ParvanehColumn) = value
            End Set
        End Property

        Public Property Vazn() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.VaznColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.VaznColumn) = value
            End Set
        End Property

        Public Property Oft() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.OftColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.OftColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.DescriptionColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.InserterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorShip.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.UpdaterColumn) = value
            End Set
        End Property

        Public Property KalaName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.KalaNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.KalaNameColumn) = value
            End Set
        End Property

        Public Property TarikhShoroPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhShoroPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhShoroPerColumn) = value
            End Set
        End Property

        Public Property TrucksWeigh() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TrucksWeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TrucksWeighColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorShip.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.SelectedColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ForeColorColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorShip.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.BackColorColumn) = value
            End Set
        End Property

        Public Property Cottage() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CottageColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CottageColumn) = value
            End Set
        End Property

        Public Property CottageDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CottageDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CottageDateColumn) = value
            End Set
        End Property

        Public Property VaznCottage() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.VaznCottageColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.VaznCottageColumn) = value
            End Set
        End Property

        Public Property Froshandeh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.FroshandehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.FroshandehColumn) = value
            End Set
        End Property

        Public Property TarikhVorodKeshti() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhVorodKeshtiColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhVorodKeshtiColumn) = value
            End Set
        End Property

        Public Property TarikhParvaneh() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhParvanehColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhParvanehColumn) = value
            End Set
        End Property

        Public Property TarikhMojKhoroj() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhMojKhorojColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhMojKhorojColumn) = value
            End Set
        End Property

        Public Property TarikhDarkhastBazarghah() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhDarkhastBazarghahColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhDarkhastBazarghahColumn) = value
            End Set
        End Property

        Public Property TarkhisKar() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarkhisKarColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarkhisKarColumn) = value
            End Set
        End Property

        Public Property txtParvaneh() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.txtParvanehColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.txtParvanehColumn) = value
            End Set
        End Property

        Public Property PishForosh() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorShip.PishForoshColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.PishForoshColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorShip.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.FlagsColumn) = value
            End Set
        End Property

        Public Property ShomarehDakheli() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ShomarehDakheliColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ShomarehDakheliColumn) = value
            End Set
        End Property

        Public Property ShomSabtJahad() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ShomSabtJahadColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ShomSabtJahadColumn) = value
            End Set
        End Property

        Public Property ShomarehNameJahad() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.ShomarehNameJahadColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.ShomarehNameJahadColumn) = value
            End Set
        End Property

        Public Property CottageDatePer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CottageDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CottageDatePerColumn) = value
            End Set
        End Property

        Public Property TarikhVorodKeshtiPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhVorodKeshtiPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhVorodKeshtiPerColumn) = value
            End Set
        End Property

        Public Property TarikhParvanehPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhParvanehPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhParvanehPerColumn) = value
            End Set
        End Property

        Public Property TarikhMojKhorojPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhMojKhorojPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhMojKhorojPerColumn) = value
            End Set
        End Property

        Public Property TarikhDarkhastBazarghahPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarikhDarkhastBazarghahPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarikhDarkhastBazarghahPerColumn) = value
            End Set
        End Property

        Public Property TarkhisKarPer() As String
            Get
                Return CType(Me(Me.tableAccSellFactorShip.TarkhisKarPerColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.TarkhisKarPerColumn) = value
            End Set
        End Property

        Public Property VaznRem() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.VaznRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.VaznRemColumn) = value
            End Set
        End Property

        Public Property CottageRem() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CottageRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CottageRemColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.RequestColumn) = value
            End Set
        End Property

        Public Property CottageRemReq() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorShip.CottageRemReqColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorShip.CottageRemReqColumn) = value
            End Set
        End Property

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.UpdaterColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.SelectedColumn)
        End Function

        Public Sub SetForeColorNull()
            Me(Me.tableAccSellFactorShip.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccSellFactorShip.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCottageDateNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.CottageDateColumn)
        End Function

        Public Function IsVaznCottageNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.VaznCottageColumn)
        End Function

        Public Function IsTarikhVorodKeshtiNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.TarikhVorodKeshtiColumn)
        End Function

        Public Function IsTarikhParvanehNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.TarikhParvanehColumn)
        End Function

        Public Function IsTarikhMojKhorojNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.TarikhMojKhorojColumn)
        End Function

        Public Function IsTarikhDarkhastBazarghahNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.TarikhDarkhastBazarghahColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.FlagsColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorShip.RequestColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorShipRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorShipRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorShipRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorShipRow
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
    
    Partial Public Class AccSellFactorTrucksViewDelDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewDelRow)
        
        Public ReadOnly Property TruckTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTruckTel
            End Get
        End Property

        Public ReadOnly Property HamlTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlTotalID
            End Get
        End Property

        Public ReadOnly Property HamlControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlControlID
            End Get
        End Property

        Public ReadOnly Property HamlDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID1
            End Get
        End Property

        Public ReadOnly Property HamlDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlDetailID2
            End Get
        End Property

        Public ReadOnly Property HamlPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHamlPrice
            End Get
        End Property

        Public ReadOnly Property ChaperTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperTotalID
            End Get
        End Property

        Public ReadOnly Property ChaperControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperControlID
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID1
            End Get
        End Property

        Public ReadOnly Property ChaperDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperDetailID2
            End Get
        End Property

        Public ReadOnly Property ChaperPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChaperPrice
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property ShipIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipID
            End Get
        End Property

        Public ReadOnly Property FUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property FInsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property FCancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCancelDate
            End Get
        End Property

        Public ReadOnly Property CancelerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanceler
            End Get
        End Property

        Public ReadOnly Property FReportDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFReportDate
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property CancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelDate
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property FactorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorID
            End Get
        End Property

        Public ReadOnly Property BSKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBSK
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorTrucksViewDelRow
            Get
                Return CType(Me.Rows(index),AccSellFactorTrucksViewDelRow)
            End Get
        End Property

        Public Overloads Sub AddAccSellFactorTrucksViewDelRow(ByVal row As AccSellFactorTrucksViewDelRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccSellFactorTrucksViewDelRow(ByVal SellFactorID As Long, ByVal _Date As Date, ByVal TruckNo As String, ByVal Weigh As Decimal, ByVal Unit As Long, ByVal FDate As String, ByVal UnitName As String, ByVal UsedDocNumber As Long, ByVal DocNumber As Long, ByVal Selected As Boolean, ByVal BarName As String, ByVal Description As String, ByVal ReportDate As Date, ByVal Pack As Integer, ByVal TruckTel As String, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal HamlPrice As Decimal, ByVal ChaperTotalID As Long, ByVal ChaperControlID As Long, ByVal ChaperDetailID1 As Long, ByVal ChaperDetailID2 As Long, ByVal ChaperPrice As Decimal, ByVal Status As Integer, ByVal Flags As Integer, ByVal ShipID As Long, ByVal FUpdateDate As String, ByVal Updater As Long, ByVal FInsertDate As String, ByVal Inserter As Long, ByVal FCancelDate As String, ByVal Canceler As Long, ByVal FReportDate As String, ByVal InsertDate As Date, ByVal CancelDate As Date, ByVal UpdateDate As Date, ByVal FactorID As Long, ByVal BSK As String) As AccSellFactorTrucksViewDelRow
            Dim rowAccSellFactorTrucksViewDelRow As AccSellFactorTrucksViewDelRow = CType(Me.NewRow,AccSellFactorTrucksViewDelRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SellFactorID, _Date, TruckNo, Weigh, Unit, FDate, UnitName, UsedDocNumber, DocNumber, Selected, BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, Status, Flags, ShipID, FUpdateDate, Updater, FInsertDate, Inserter, FCancelDate, Canceler, FReportDate, InsertDate, CancelDate, UpdateDate, FactorID, BSK}
            rowAccSellFactorTrucksViewDelRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksViewDelRow)
            Return rowAccSellFactorTrucksViewDelRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorTrucksViewDelDataTable = CType(MyBase.Clone,AccSellFactorTrucksViewDelDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorTrucksViewDelDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSellFactorID = MyBase.Columns("SellFactorID")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnWeigh = MyBase.Columns("Weigh")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnFDate = MyBase.Columns("FDate")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnUsedDocNumber = MyBase.Columns("UsedDocNumber")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnBarName = MyBase.Columns("BarName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnReportDate = MyBase.Columns("ReportDate")
            Me.columnPack = MyBase.Columns("Pack")
            Me.columnTruckTel = MyBase.Columns("TruckTel")
            Me.columnHamlTotalID = MyBase.Columns("HamlTotalID")
            Me.columnHamlControlID = MyBase.Columns("HamlControlID")
            Me.columnHamlDetailID1 = MyBase.Columns("HamlDetailID1")
            Me.columnHamlDetailID2 = MyBase.Columns("HamlDetailID2")
            Me.columnHamlPrice = MyBase.Columns("HamlPrice")
            Me.columnChaperTotalID = MyBase.Columns("ChaperTotalID")
            Me.columnChaperControlID = MyBase.Columns("ChaperControlID")
            Me.columnChaperDetailID1 = MyBase.Columns("ChaperDetailID1")
            Me.columnChaperDetailID2 = MyBase.Columns("ChaperDetailID2")
            Me.columnChaperPrice = MyBase.Columns("ChaperPrice")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnShipID = MyBase.Columns("ShipID")
            Me.columnFUpdateDate = MyBase.Columns("FUpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnFInsertDate = MyBase.Columns("FInsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnFCancelDate = MyBase.Columns("FCancelDate")
            Me.columnCanceler = MyBase.Columns("Canceler")
            Me.columnFReportDate = MyBase.Columns("FReportDate")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnBSK = MyBase.Columns("BSK")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnWeigh = New Global.System.Data.DataColumn("Weigh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeigh)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnFDate = New Global.System.Data.DataColumn("FDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDate)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnUsedDocNumber = New Global.System.Data.DataColumn("UsedDocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsedDocNumber)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnBarName = New Global.System.Data.DataColumn("BarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnReportDate = New Global.System.Data.DataColumn("ReportDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDate)
            Me.columnPack = New Global.System.Data.DataColumn("Pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPack)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
            Me.columnHamlTotalID = New Global.System.Data.DataColumn("HamlTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlTotalID)
            Me.columnHamlControlID = New Global.System.Data.DataColumn("HamlControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlControlID)
            Me.columnHamlDetailID1 = New Global.System.Data.DataColumn("HamlDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID1)
            Me.columnHamlDetailID2 = New Global.System.Data.DataColumn("HamlDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDetailID2)
            Me.columnHamlPrice = New Global.System.Data.DataColumn("HamlPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlPrice)
            Me.columnChaperTotalID = New Global.System.Data.DataColumn("ChaperTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperTotalID)
            Me.columnChaperControlID = New Global.System.Data.DataColumn("ChaperControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperControlID)
            Me.columnChaperDetailID1 = New Global.System.Data.DataColumn("ChaperDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID1)
            Me.columnChaperDetailID2 = New Global.System.Data.DataColumn("ChaperDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperDetailID2)
            Me.columnChaperPrice = New Global.System.Data.DataColumn("ChaperPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChaperPrice)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnShipID = New Global.System.Data.DataColumn("ShipID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipID)
            Me.columnFUpdateDate = New Global.System.Data.DataColumn("FUpdateDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnFInsertDate = New Global.System.Data.DataColumn("FInsertDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnFCancelDate = New Global.System.Data.DataColumn("FCancelDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFCancelDate)
            Me.columnCanceler = New Global.System.Data.DataColumn("Canceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceler)
            Me.columnFReportDate = New Global.System.Data.DataColumn("FReportDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFReportDate)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnFactorID = New Global.System.Data.DataColumn("FactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorID)
            Me.columnBSK = New Global.System.Data.DataColumn("BSK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSK)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccSellFactorTrucksViewDelRow() As AccSellFactorTrucksViewDelRow
            Return CType(Me.NewRow,AccSellFactorTrucksViewDelRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorTrucksViewDelRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorTrucksViewDelRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorTrucksViewDelRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDelRowChanged(Me, New AccSellFactorTrucksViewDelRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDelRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorTrucksViewDelRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDelRowChanging(Me, New AccSellFactorTrucksViewDelRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDelRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorTrucksViewDelRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDelRowDeleted(Me, New AccSellFactorTrucksViewDelRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDelRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorTrucksViewDelRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksViewDelRowDeleting(Me, New AccSellFactorTrucksViewDelRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewDelRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccSellFactorTrucksViewDelRow(ByVal row As AccSellFactorTrucksViewDelRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccSellFactorTrucksViewDelDataTable"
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
    Partial Public Class AccSellFactorTrucksViewDelRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccSellFactorTrucksViewDel As AccSellFactorTrucksViewDelDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccSellFactorTrucksViewDel = CType(Me.Table,AccSellFactorTrucksViewDelDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.IDColumn) = value
            End Set
        End Property

        Public Property SellFactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.SellFactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.SellFactorIDColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.DateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.DateColumn) = value
            End Set
        End Property

        Public Property TruckNo() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.TruckNoColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.TruckNoColumn) = value
            End Set
        End Property

        Public Property Weigh() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.WeighColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.WeighColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.UnitColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.UnitColumn) = value
            End Set
        End Property

        Public Property FDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FDateColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.UnitNameColumn) = value
            End Set
        End Property

        Public Property UsedDocNumber() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.UsedDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.UsedDocNumberColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.DocNumberColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.SelectedColumn) = value
            End Set
        End Property

        Public Property BarName() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.BarNameColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.BarNameColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.DescriptionColumn) = value
            End Set
        End Property

        Public Property ReportDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ReportDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ReportDateColumn) = value
            End Set
        End Property

        Public Property Pack() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.PackColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.PackColumn) = value
            End Set
        End Property

        Public Property TruckTel() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.TruckTelColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.TruckTelColumn) = value
            End Set
        End Property

        Public Property HamlTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.HamlTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.HamlTotalIDColumn) = value
            End Set
        End Property

        Public Property HamlControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.HamlControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.HamlControlIDColumn) = value
            End Set
        End Property

        Public Property HamlDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.HamlDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.HamlDetailID1Column) = value
            End Set
        End Property

        Public Property HamlDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.HamlDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.HamlDetailID2Column) = value
            End Set
        End Property

        Public Property HamlPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.HamlPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.HamlPriceColumn) = value
            End Set
        End Property

        Public Property ChaperTotalID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ChaperTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ChaperTotalIDColumn) = value
            End Set
        End Property

        Public Property ChaperControlID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ChaperControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ChaperControlIDColumn) = value
            End Set
        End Property

        Public Property ChaperDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ChaperDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ChaperDetailID1Column) = value
            End Set
        End Property

        Public Property ChaperDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ChaperDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ChaperDetailID2Column) = value
            End Set
        End Property

        Public Property ChaperPrice() As Decimal
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ChaperPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ChaperPriceColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.StatusColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FlagsColumn) = value
            End Set
        End Property

        Public Property ShipID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.ShipIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.ShipIDColumn) = value
            End Set
        End Property

        Public Property FUpdateDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FUpdateDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FUpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.UpdaterColumn) = value
            End Set
        End Property

        Public Property FInsertDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FInsertDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FInsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.InserterColumn) = value
            End Set
        End Property

        Public Property FCancelDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FCancelDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FCancelDateColumn) = value
            End Set
        End Property

        Public Property Canceler() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.CancelerColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.CancelerColumn) = value
            End Set
        End Property

        Public Property FReportDate() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FReportDateColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FReportDateColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.InsertDateColumn) = value
            End Set
        End Property

        Public Property CancelDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.CancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.CancelDateColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.UpdateDateColumn) = value
            End Set
        End Property

        Public Property FactorID() As Long
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.FactorIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.FactorIDColumn) = value
            End Set
        End Property

        Public Property BSK() As String
            Get
                Return CType(Me(Me.tableAccSellFactorTrucksViewDel.BSKColumn),String)
            End Get
            Set
                Me(Me.tableAccSellFactorTrucksViewDel.BSKColumn) = value
            End Set
        End Property

        Public Function IsTruckNoNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.TruckNoColumn)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.UnitColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.UnitNameColumn)
        End Function

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.DocNumberColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.SelectedColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccSellFactorTrucksViewDel.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHamlTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.HamlTotalIDColumn)
        End Function

        Public Function IsHamlPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.HamlPriceColumn)
        End Function

        Public Function IsChaperTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.ChaperTotalIDColumn)
        End Function

        Public Function IsChaperPriceNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.ChaperPriceColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.StatusColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.FlagsColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.UpdaterColumn)
        End Function

        Public Function IsFactorIDNull() As Boolean
            Return Me.IsNull(Me.tableAccSellFactorTrucksViewDel.FactorIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccSellFactorTrucksViewDelRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccSellFactorTrucksViewDelRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccSellFactorTrucksViewDelRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccSellFactorTrucksViewDelRow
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
    Partial Public Class viwCashInOutListDataTable
        Inherits Global.System.Data.TypedTableBase(Of viwCashInOutListRow)
        
        Private columnCostCenterTitle As Global.System.Data.DataColumn

        Private columnDocNumber As Global.System.Data.DataColumn

        Private columnFormDatePer As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnProjectTitle As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnTypeTitle As Global.System.Data.DataColumn

        Private columnDocDescription As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnacDebit As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnacCredit As Global.System.Data.DataColumn

        Private columnCashNumber As Global.System.Data.DataColumn

        Private columnFormDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "viwCashInOutList"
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

        Public ReadOnly Property CostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property FormDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormDatePer
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property ProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectTitle
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TypeTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeTitle
            End Get
        End Property

        Public ReadOnly Property DocDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDescription
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property acDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnacDebit
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property acCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnacCredit
            End Get
        End Property

        Public ReadOnly Property CashNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashNumber
            End Get
        End Property

        Public ReadOnly Property FormDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormDate
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As viwCashInOutListRow
            Get
                Return CType(Me.Rows(index),viwCashInOutListRow)
            End Get
        End Property

        Public Event viwCashInOutListRowChanging As viwCashInOutListRowChangeEventHandler

        Public Event viwCashInOutListRowChanged As viwCashInOutListRowChangeEventHandler

        Public Event viwCashInOutListRowDeleting As viwCashInOutListRowChangeEventHandler

        Public Event viwCashInOutListRowDeleted As viwCashInOutListRowChangeEventHandler

        Public Overloads Sub AddviwCashInOutListRow(ByVal row As viwCashInOutListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddviwCashInOutListRow(ByVal CostCenterTitle As String, ByVal DocNumber As Long, ByVal FormDatePer As String, ByVal UpdateDate As Date, ByVal ProjectTitle As String, ByVal Selected As Boolean, ByVal Description As String, ByVal TypeTitle As String, ByVal DocDescription As String, ByVal Type As Integer, ByVal acDebit As String, ByVal CostCenter As Long, ByVal Updater As Long, ByVal Value As Decimal, ByVal Project As Long, ByVal acCredit As String, ByVal CashNumber As String, ByVal FormDate As Date) As viwCashInOutListRow
            Dim rowviwCashInOutListRow As viwCashInOutListRow = CType(Me.NewRow,viwCashInOutListRow)
            Dim columnValuesArray() As Object = New Object() {CostCenterTitle, DocNumber, FormDatePer, UpdateDate, ProjectTitle, Selected, Description, TypeTitle, DocDescription, Type, acDebit, CostCenter, Updater, Value, Project, Nothing, acCredit, CashNumber, FormDate}
            rowviwCashInOutListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowviwCashInOutListRow)
            Return rowviwCashInOutListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As viwCashInOutListDataTable = CType(MyBase.Clone,viwCashInOutListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New viwCashInOutListDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCostCenterTitle = MyBase.Columns("CostCenterTitle")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnFormDatePer = MyBase.Columns("FormDatePer")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnProjectTitle = MyBase.Columns("ProjectTitle")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTypeTitle = MyBase.Columns("TypeTitle")
            Me.columnDocDescription = MyBase.Columns("DocDescription")
            Me.columnType = MyBase.Columns("Type")
            Me.columnacDebit = MyBase.Columns("acDebit")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnID = MyBase.Columns("ID")
            Me.columnacCredit = MyBase.Columns("acCredit")
            Me.columnCashNumber = MyBase.Columns("CashNumber")
            Me.columnFormDate = MyBase.Columns("FormDate")
        End Sub

        Private Sub InitClass()
            Me.columnCostCenterTitle = New Global.System.Data.DataColumn("CostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterTitle)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnFormDatePer = New Global.System.Data.DataColumn("FormDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormDatePer)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnProjectTitle = New Global.System.Data.DataColumn("ProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectTitle)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTypeTitle = New Global.System.Data.DataColumn("TypeTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeTitle)
            Me.columnDocDescription = New Global.System.Data.DataColumn("DocDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDescription)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnacDebit = New Global.System.Data.DataColumn("acDebit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnacDebit)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnacCredit = New Global.System.Data.DataColumn("acCredit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnacCredit)
            Me.columnCashNumber = New Global.System.Data.DataColumn("CashNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashNumber)
            Me.columnFormDate = New Global.System.Data.DataColumn("FormDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormDate)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewviwCashInOutListRow() As viwCashInOutListRow
            Return CType(Me.NewRow,viwCashInOutListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New viwCashInOutListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(viwCashInOutListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.viwCashInOutListRowChangedEvent) Is Nothing) Then
                RaiseEvent viwCashInOutListRowChanged(Me, New viwCashInOutListRowChangeEvent(CType(e.Row,viwCashInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.viwCashInOutListRowChangingEvent) Is Nothing) Then
                RaiseEvent viwCashInOutListRowChanging(Me, New viwCashInOutListRowChangeEvent(CType(e.Row,viwCashInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.viwCashInOutListRowDeletedEvent) Is Nothing) Then
                RaiseEvent viwCashInOutListRowDeleted(Me, New viwCashInOutListRowChangeEvent(CType(e.Row,viwCashInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.viwCashInOutListRowDeletingEvent) Is Nothing) Then
                RaiseEvent viwCashInOutListRowDeleting(Me, New viwCashInOutListRowChangeEvent(CType(e.Row,viwCashInOutListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveviwCashInOutListRow(ByVal row As viwCashInOutListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class viwCashInOutListRow
        Inherits Global.System.Data.DataRow
        
        Private tableviwCashInOutList As viwCashInOutListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableviwCashInOutList = CType(Me.Table,viwCashInOutListDataTable)
        End Sub

        Public Property CostCenterTitle() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.CostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.CostCenterTitleColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableviwCashInOutList.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableviwCashInOutList.DocNumberColumn) = value
            End Set
        End Property

        Public Property FormDatePer() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.FormDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.FormDatePerColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableviwCashInOutList.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwCashInOutList.UpdateDateColumn) = value
            End Set
        End Property

        Public Property ProjectTitle() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.ProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.ProjectTitleColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableviwCashInOutList.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwCashInOutList.SelectedColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.DescriptionColumn) = value
            End Set
        End Property

        Public Property TypeTitle() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.TypeTitleColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.TypeTitleColumn) = value
            End Set
        End Property

        Public Property DocDescription() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.DocDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.DocDescriptionColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableviwCashInOutList.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableviwCashInOutList.TypeColumn) = value
            End Set
        End Property

        Public Property acDebit() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.acDebitColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.acDebitColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableviwCashInOutList.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableviwCashInOutList.CostCenterColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableviwCashInOutList.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableviwCashInOutList.UpdaterColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableviwCashInOutList.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwCashInOutList.ValueColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableviwCashInOutList.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableviwCashInOutList.ProjectColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableviwCashInOutList.IDColumn),Long)
            End Get
            Set
                Me(Me.tableviwCashInOutList.IDColumn) = value
            End Set
        End Property

        Public Property acCredit() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.acCreditColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.acCreditColumn) = value
            End Set
        End Property

        Public Property CashNumber() As String
            Get
                Return CType(Me(Me.tableviwCashInOutList.CashNumberColumn),String)
            End Get
            Set
                Me(Me.tableviwCashInOutList.CashNumberColumn) = value
            End Set
        End Property

        Public Property FormDate() As Date
            Get
                Return CType(Me(Me.tableviwCashInOutList.FormDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwCashInOutList.FormDateColumn) = value
            End Set
        End Property

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableviwCashInOutList.DocNumberColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableviwCashInOutList.SelectedColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableviwCashInOutList.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableviwCashInOutList.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableviwCashInOutList.TypeColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableviwCashInOutList.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class viwCashInOutListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As viwCashInOutListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As viwCashInOutListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As viwCashInOutListRow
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
    Partial Public Class AccValuesInDocsProjectDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccValuesInDocsProjectRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccValuesInDocsProject"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccValuesInDocsProjectRow
            Get
                Return CType(Me.Rows(index),AccValuesInDocsProjectRow)
            End Get
        End Property

        Public Event AccValuesInDocsProjectRowChanging As AccValuesInDocsProjectRowChangeEventHandler

        Public Event AccValuesInDocsProjectRowChanged As AccValuesInDocsProjectRowChangeEventHandler

        Public Event AccValuesInDocsProjectRowDeleting As AccValuesInDocsProjectRowChangeEventHandler

        Public Event AccValuesInDocsProjectRowDeleted As AccValuesInDocsProjectRowChangeEventHandler

        Public Overloads Sub AddAccValuesInDocsProjectRow(ByVal row As AccValuesInDocsProjectRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccValuesInDocsProjectRow() As AccValuesInDocsProjectRow
            Dim rowAccValuesInDocsProjectRow As AccValuesInDocsProjectRow = CType(Me.NewRow,AccValuesInDocsProjectRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowAccValuesInDocsProjectRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccValuesInDocsProjectRow)
            Return rowAccValuesInDocsProjectRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccValuesInDocsProjectDataTable = CType(MyBase.Clone,AccValuesInDocsProjectDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccValuesInDocsProjectDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewAccValuesInDocsProjectRow() As AccValuesInDocsProjectRow
            Return CType(Me.NewRow,AccValuesInDocsProjectRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccValuesInDocsProjectRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccValuesInDocsProjectRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccValuesInDocsProjectRowChangedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsProjectRowChanged(Me, New AccValuesInDocsProjectRowChangeEvent(CType(e.Row,AccValuesInDocsProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccValuesInDocsProjectRowChangingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsProjectRowChanging(Me, New AccValuesInDocsProjectRowChangeEvent(CType(e.Row,AccValuesInDocsProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccValuesInDocsProjectRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsProjectRowDeleted(Me, New AccValuesInDocsProjectRowChangeEvent(CType(e.Row,AccValuesInDocsProjectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccValuesInDocsProjectRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccValuesInDocsProjectRowDeleting(Me, New AccValuesInDocsProjectRowChangeEvent(CType(e.Row,AccValuesInDocsProjectRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccValuesInDocsProjectRow(ByVal row As AccValuesInDocsProjectRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccValuesInDocsProjectRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccValuesInDocsProject As AccValuesInDocsProjectDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccValuesInDocsProject = CType(Me.Table,AccValuesInDocsProjectDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccValuesInDocsProjectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccValuesInDocsProjectRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccValuesInDocsProjectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccValuesInDocsProjectRow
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
    Partial Public Class viwPayaInOutListDataTable
        Inherits Global.System.Data.TypedTableBase(Of viwPayaInOutListRow)
        
        Private columnValue As Global.System.Data.DataColumn

        Private columnFormDatePer As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnCashNumber As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnAccFrom As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnacDebit As Global.System.Data.DataColumn

        Private columnCostCenterTitle As Global.System.Data.DataColumn

        Private columnDocNumber As Global.System.Data.DataColumn

        Private columnFormDate As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnProjectTitle As Global.System.Data.DataColumn

        Private columnacCredit As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDocDescription As Global.System.Data.DataColumn

        Private columnAccTo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "viwPayaInOutList"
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

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property FormDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property CashNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashNumber
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property ProjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject
            End Get
        End Property

        Public ReadOnly Property AccFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccFrom
            End Get
        End Property

        Public ReadOnly Property CostCenterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenter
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

        Public ReadOnly Property acDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnacDebit
            End Get
        End Property

        Public ReadOnly Property CostCenterTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCenterTitle
            End Get
        End Property

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
            End Get
        End Property

        Public ReadOnly Property FormDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormDate
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property ProjectTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectTitle
            End Get
        End Property

        Public ReadOnly Property acCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnacCredit
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property DocDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDescription
            End Get
        End Property

        Public ReadOnly Property AccToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccTo
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As viwPayaInOutListRow
            Get
                Return CType(Me.Rows(index),viwPayaInOutListRow)
            End Get
        End Property

        Public Event viwPayaInOutListRowChanging As viwPayaInOutListRowChangeEventHandler

        Public Event viwPayaInOutListRowChanged As viwPayaInOutListRowChangeEventHandler

        Public Event viwPayaInOutListRowDeleting As viwPayaInOutListRowChangeEventHandler

        Public Event viwPayaInOutListRowDeleted As viwPayaInOutListRowChangeEventHandler

        Public Overloads Sub AddviwPayaInOutListRow(ByVal row As viwPayaInOutListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddviwPayaInOutListRow(ByVal Value As Decimal, ByVal FormDatePer As String, ByVal Selected As Boolean, ByVal CashNumber As String, ByVal Project As Long, ByVal AccFrom As String, ByVal CostCenter As Long, ByVal Type As Integer, ByVal Description As String, ByVal acDebit As String, ByVal CostCenterTitle As String, ByVal DocNumber As Long, ByVal FormDate As Date, ByVal UpdateDate As Date, ByVal ProjectTitle As String, ByVal acCredit As String, ByVal Updater As Long, ByVal DocDescription As String, ByVal AccTo As String) As viwPayaInOutListRow
            Dim rowviwPayaInOutListRow As viwPayaInOutListRow = CType(Me.NewRow,viwPayaInOutListRow)
            Dim columnValuesArray() As Object = New Object() {Value, FormDatePer, Selected, CashNumber, Nothing, Project, AccFrom, CostCenter, Type, Description, acDebit, CostCenterTitle, DocNumber, FormDate, UpdateDate, ProjectTitle, acCredit, Updater, DocDescription, AccTo}
            rowviwPayaInOutListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowviwPayaInOutListRow)
            Return rowviwPayaInOutListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As viwPayaInOutListDataTable = CType(MyBase.Clone,viwPayaInOutListDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New viwPayaInOutListDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnValue = MyBase.Columns("Value")
            Me.columnFormDatePer = MyBase.Columns("FormDatePer")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnCashNumber = MyBase.Columns("CashNumber")
            Me.columnID = MyBase.Columns("ID")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnAccFrom = MyBase.Columns("AccFrom")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnType = MyBase.Columns("Type")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnacDebit = MyBase.Columns("acDebit")
            Me.columnCostCenterTitle = MyBase.Columns("CostCenterTitle")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnFormDate = MyBase.Columns("FormDate")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnProjectTitle = MyBase.Columns("ProjectTitle")
            Me.columnacCredit = MyBase.Columns("acCredit")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDocDescription = MyBase.Columns("DocDescription")
            Me.columnAccTo = MyBase.Columns("AccTo")
        End Sub

        Private Sub InitClass()
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnFormDatePer = New Global.System.Data.DataColumn("FormDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormDatePer)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnCashNumber = New Global.System.Data.DataColumn("CashNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashNumber)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnAccFrom = New Global.System.Data.DataColumn("AccFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccFrom)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnacDebit = New Global.System.Data.DataColumn("acDebit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnacDebit)
            Me.columnCostCenterTitle = New Global.System.Data.DataColumn("CostCenterTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenterTitle)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnFormDate = New Global.System.Data.DataColumn("FormDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormDate)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnProjectTitle = New Global.System.Data.DataColumn("ProjectTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectTitle)
            Me.columnacCredit = New Global.System.Data.DataColumn("acCredit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnacCredit)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDocDescription = New Global.System.Data.DataColumn("DocDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDescription)
            Me.columnAccTo = New Global.System.Data.DataColumn("AccTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccTo)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewviwPayaInOutListRow() As viwPayaInOutListRow
            Return CType(Me.NewRow,viwPayaInOutListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New viwPayaInOutListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(viwPayaInOutListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.viwPayaInOutListRowChangedEvent) Is Nothing) Then
                RaiseEvent viwPayaInOutListRowChanged(Me, New viwPayaInOutListRowChangeEvent(CType(e.Row,viwPayaInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.viwPayaInOutListRowChangingEvent) Is Nothing) Then
                RaiseEvent viwPayaInOutListRowChanging(Me, New viwPayaInOutListRowChangeEvent(CType(e.Row,viwPayaInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.viwPayaInOutListRowDeletedEvent) Is Nothing) Then
                RaiseEvent viwPayaInOutListRowDeleted(Me, New viwPayaInOutListRowChangeEvent(CType(e.Row,viwPayaInOutListRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.viwPayaInOutListRowDeletingEvent) Is Nothing) Then
                RaiseEvent viwPayaInOutListRowDeleting(Me, New viwPayaInOutListRowChangeEvent(CType(e.Row,viwPayaInOutListRow), e.Action))
            End If
        End Sub

        Public Sub RemoveviwPayaInOutListRow(ByVal row As viwPayaInOutListRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class viwPayaInOutListRow
        Inherits Global.System.Data.DataRow
        
        Private tableviwPayaInOutList As viwPayaInOutListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableviwPayaInOutList = CType(Me.Table,viwPayaInOutListDataTable)
        End Sub

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableviwPayaInOutList.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.ValueColumn) = value
            End Set
        End Property

        Public Property FormDatePer() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.FormDatePerColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.FormDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableviwPayaInOutList.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.SelectedColumn) = value
            End Set
        End Property

        Public Property CashNumber() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.CashNumberColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.CashNumberColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableviwPayaInOutList.IDColumn),Long)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.IDColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableviwPayaInOutList.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.ProjectColumn) = value
            End Set
        End Property

        Public Property AccFrom() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.AccFromColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.AccFromColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableviwPayaInOutList.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.CostCenterColumn) = value
            End Set
        End Property

        Public Property Type() As Integer
            Get
                Return CType(Me(Me.tableviwPayaInOutList.TypeColumn),Integer)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.TypeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.DescriptionColumn) = value
            End Set
        End Property

        Public Property acDebit() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.acDebitColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.acDebitColumn) = value
            End Set
        End Property

        Public Property CostCenterTitle() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.CostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.CostCenterTitleColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableviwPayaInOutList.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.DocNumberColumn) = value
            End Set
        End Property

        Public Property FormDate() As Date
            Get
                Return CType(Me(Me.tableviwPayaInOutList.FormDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.FormDateColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableviwPayaInOutList.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.UpdateDateColumn) = value
            End Set
        End Property

        Public Property ProjectTitle() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.ProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.ProjectTitleColumn) = value
            End Set
        End Property

        Public Property acCredit() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.acCreditColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.acCreditColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableviwPayaInOutList.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.UpdaterColumn) = value
            End Set
        End Property

        Public Property DocDescription() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.DocDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.DocDescriptionColumn) = value
            End Set
        End Property

        Public Property AccTo() As String
            Get
                Return CType(Me(Me.tableviwPayaInOutList.AccToColumn),String)
            End Get
            Set
                Me(Me.tableviwPayaInOutList.AccToColumn) = value
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableviwPayaInOutList.SelectedColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableviwPayaInOutList.TypeColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableviwPayaInOutList.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableviwPayaInOutList.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableviwPayaInOutList.DocNumberColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableviwPayaInOutList.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class viwPayaInOutListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As viwPayaInOutListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As viwPayaInOutListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As viwPayaInOutListRow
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
    Partial Public Class AccWarehouseDeliveryDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseDeliveryRow)
        
        Private columnWareDetailsID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccWarehouseDelivery"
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

        Public ReadOnly Property WareDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareDetailsID
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccWarehouseDeliveryRow
            Get
                Return CType(Me.Rows(index),AccWarehouseDeliveryRow)
            End Get
        End Property

        Public Event AccWarehouseDeliveryRowChanging As AccWarehouseDeliveryRowChangeEventHandler

        Public Event AccWarehouseDeliveryRowChanged As AccWarehouseDeliveryRowChangeEventHandler

        Public Event AccWarehouseDeliveryRowDeleting As AccWarehouseDeliveryRowChangeEventHandler

        Public Event AccWarehouseDeliveryRowDeleted As AccWarehouseDeliveryRowChangeEventHandler

        Public Overloads Sub AddAccWarehouseDeliveryRow(ByVal row As AccWarehouseDeliveryRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccWarehouseDeliveryRow(ByVal parentViwAccWarehouseDetailsRowByViwAccWarehouseDetails_AccWarehouseDelivery As ViwAccWarehouseDetailsRow) As AccWarehouseDeliveryRow
            Dim rowAccWarehouseDeliveryRow As AccWarehouseDeliveryRow = CType(Me.NewRow,AccWarehouseDeliveryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing}
            If (Not (parentViwAccWarehouseDetailsRowByViwAccWarehouseDetails_AccWarehouseDelivery) Is Nothing) Then
                columnValuesArray(0) = parentViwAccWarehouseDetailsRowByViwAccWarehouseDetails_AccWarehouseDelivery("ID")
            End If
            rowAccWarehouseDeliveryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouseDeliveryRow)
            Return rowAccWarehouseDeliveryRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouseDeliveryDataTable = CType(MyBase.Clone,AccWarehouseDeliveryDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouseDeliveryDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnWareDetailsID = MyBase.Columns("WareDetailsID")
            Me.columnID = MyBase.Columns("ID")
        End Sub

        Private Sub InitClass()
            Me.columnWareDetailsID = New Global.System.Data.DataColumn("WareDetailsID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareDetailsID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccWarehouseDeliveryRow() As AccWarehouseDeliveryRow
            Return CType(Me.NewRow,AccWarehouseDeliveryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouseDeliveryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouseDeliveryRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouseDeliveryRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDeliveryRowChanged(Me, New AccWarehouseDeliveryRowChangeEvent(CType(e.Row,AccWarehouseDeliveryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouseDeliveryRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDeliveryRowChanging(Me, New AccWarehouseDeliveryRowChangeEvent(CType(e.Row,AccWarehouseDeliveryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouseDeliveryRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDeliveryRowDeleted(Me, New AccWarehouseDeliveryRowChangeEvent(CType(e.Row,AccWarehouseDeliveryRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouseDeliveryRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseDeliveryRowDeleting(Me, New AccWarehouseDeliveryRowChangeEvent(CType(e.Row,AccWarehouseDeliveryRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccWarehouseDeliveryRow(ByVal row As AccWarehouseDeliveryRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccWarehouseDeliveryRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccWarehouseDelivery As AccWarehouseDeliveryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccWarehouseDelivery = CType(Me.Table,AccWarehouseDeliveryDataTable)
        End Sub

        Public Property WareDetailsID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDelivery.WareDetailsIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDelivery.WareDetailsIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccWarehouseDelivery.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccWarehouseDelivery.IDColumn) = value
            End Set
        End Property

        Public Property ViwAccWarehouseDetailsRow() As ViwAccWarehouseDetailsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ViwAccWarehouseDetails_AccWarehouseDelivery")),ViwAccWarehouseDetailsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ViwAccWarehouseDetails_AccWarehouseDelivery"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccWarehouseDeliveryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccWarehouseDeliveryRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccWarehouseDeliveryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccWarehouseDeliveryRow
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
    Partial Public Class AccChequeOutDebitDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeOutDebitRow)
        
        Private columnChequeOutID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeOutDebit"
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

        Public ReadOnly Property ChequeOutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOutID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeOutDebitRow
            Get
                Return CType(Me.Rows(index),AccChequeOutDebitRow)
            End Get
        End Property

        Public Event AccChequeOutDebitRowChanging As AccChequeOutDebitRowChangeEventHandler

        Public Event AccChequeOutDebitRowChanged As AccChequeOutDebitRowChangeEventHandler

        Public Event AccChequeOutDebitRowDeleting As AccChequeOutDebitRowChangeEventHandler

        Public Event AccChequeOutDebitRowDeleted As AccChequeOutDebitRowChangeEventHandler

        Public Overloads Sub AddAccChequeOutDebitRow(ByVal row As AccChequeOutDebitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeOutDebitRow(ByVal parentAccChequeOutRowByAccChequeOut_AccChequeOutDebit As AccChequeOutRow) As AccChequeOutDebitRow
            Dim rowAccChequeOutDebitRow As AccChequeOutDebitRow = CType(Me.NewRow,AccChequeOutDebitRow)
            Dim columnValuesArray() As Object = New Object() {Nothing}
            If (Not (parentAccChequeOutRowByAccChequeOut_AccChequeOutDebit) Is Nothing) Then
                columnValuesArray(0) = parentAccChequeOutRowByAccChequeOut_AccChequeOutDebit("ID")
            End If
            rowAccChequeOutDebitRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeOutDebitRow)
            Return rowAccChequeOutDebitRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeOutDebitDataTable = CType(MyBase.Clone,AccChequeOutDebitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeOutDebitDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnChequeOutID = MyBase.Columns("ChequeOutID")
        End Sub

        Private Sub InitClass()
            Me.columnChequeOutID = New Global.System.Data.DataColumn("ChequeOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOutID)
        End Sub

        Public Function NewAccChequeOutDebitRow() As AccChequeOutDebitRow
            Return CType(Me.NewRow,AccChequeOutDebitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeOutDebitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeOutDebitRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeOutDebitRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutDebitRowChanged(Me, New AccChequeOutDebitRowChangeEvent(CType(e.Row,AccChequeOutDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeOutDebitRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutDebitRowChanging(Me, New AccChequeOutDebitRowChangeEvent(CType(e.Row,AccChequeOutDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeOutDebitRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeOutDebitRowDeleted(Me, New AccChequeOutDebitRowChangeEvent(CType(e.Row,AccChequeOutDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeOutDebitRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeOutDebitRowDeleting(Me, New AccChequeOutDebitRowChangeEvent(CType(e.Row,AccChequeOutDebitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeOutDebitRow(ByVal row As AccChequeOutDebitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeOutDebitRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeOutDebit As AccChequeOutDebitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeOutDebit = CType(Me.Table,AccChequeOutDebitDataTable)
        End Sub

        Public Property ChequeOutID() As Long
            Get
                Return CType(Me(Me.tableAccChequeOutDebit.ChequeOutIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeOutDebit.ChequeOutIDColumn) = value
            End Set
        End Property

        Public Property AccChequeOutRow() As AccChequeOutRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccChequeOut_AccChequeOutDebit")),AccChequeOutRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccChequeOut_AccChequeOutDebit"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeOutDebitRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeOutDebitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeOutDebitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeOutDebitRow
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
