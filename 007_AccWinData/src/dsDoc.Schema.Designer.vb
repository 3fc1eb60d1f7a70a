Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsDoc"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsDoc.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccSellFactorTrucksViewDelete = New AccSellFactorTrucksViewDeleteDataTable
        MyBase.Tables.Add(Me.tableAccSellFactorTrucksViewDelete)
        Me.tableAccPaiedFor = New AccPaiedForDataTable
        MyBase.Tables.Add(Me.tableAccPaiedFor)
        Me.tableAccChequeReceipt = New AccChequeReceiptDataTable
        MyBase.Tables.Add(Me.tableAccChequeReceipt)
        Me.tableAccChequeReceiptItem = New AccChequeReceiptItemDataTable
        MyBase.Tables.Add(Me.tableAccChequeReceiptItem)
        Me.tableAccDocHeader = New AccDocHeaderDataTable
        MyBase.Tables.Add(Me.tableAccDocHeader)
        Me.tableAccValuesInDocs = New AccValuesInDocsDataTable
        MyBase.Tables.Add(Me.tableAccValuesInDocs)
        Me.tableAccValuesInDocsByDate = New AccValuesInDocsByDateDataTable
        MyBase.Tables.Add(Me.tableAccValuesInDocsByDate)
        Me.tableAccSelAndBuyForm1 = New AccSelAndBuyForm1DataTable
        MyBase.Tables.Add(Me.tableAccSelAndBuyForm1)
        Me.tableAccSellFactorTrucks = New AccSellFactorTrucksDataTable
        MyBase.Tables.Add(Me.tableAccSellFactorTrucks)
        Me.tableAccSellFactorTrucksView = New AccSellFactorTrucksViewDataTable(false)
        MyBase.Tables.Add(Me.tableAccSellFactorTrucksView)
        Me.tableAccDocItem = New AccDocItemDataTable
        MyBase.Tables.Add(Me.tableAccDocItem)
        Me.tableChequeList = New ChequeListDataTable
        MyBase.Tables.Add(Me.tableChequeList)
        Me.tableAccWarehouse = New AccWarehouseDataTable
        MyBase.Tables.Add(Me.tableAccWarehouse)
        Me.tableAccDocAttach = New AccDocAttachDataTable
        MyBase.Tables.Add(Me.tableAccDocAttach)
        Me.tableAccChequeInCredit = New AccChequeInCreditDataTable
        MyBase.Tables.Add(Me.tableAccChequeInCredit)
        Me.tableAccChequeInOwner = New AccChequeInOwnerDataTable
        MyBase.Tables.Add(Me.tableAccChequeInOwner)
        Me.tableAccChequeAccounts = New AccChequeAccountsDataTable
        MyBase.Tables.Add(Me.tableAccChequeAccounts)
        Me.tableAccChequeOut = New AccChequeOutDataTable
        MyBase.Tables.Add(Me.tableAccChequeOut)
        Me.tableAccChequeIn = New AccChequeInDataTable
        MyBase.Tables.Add(Me.tableAccChequeIn)
        Me.tableAccChequeOutItemInfo = New AccChequeOutItemInfoDataTable
        MyBase.Tables.Add(Me.tableAccChequeOutItemInfo)
        Me.tableAccSellFactor = New AccSellFactorDataTable
        MyBase.Tables.Add(Me.tableAccSellFactor)
        Me.tableAccSellFactorAddress = New AccSellFactorAddressDataTable
        MyBase.Tables.Add(Me.tableAccSellFactorAddress)
        Me.tableAccWarehouseDetails = New AccWarehouseDetailsDataTable
        MyBase.Tables.Add(Me.tableAccWarehouseDetails)
        Me.tableViwAccWarehouseDetails = New ViwAccWarehouseDetailsDataTable(false)
        MyBase.Tables.Add(Me.tableViwAccWarehouseDetails)
        Me.tableAccChequeFree = New AccChequeFreeDataTable
        MyBase.Tables.Add(Me.tableAccChequeFree)
        Me.tableAccChequeInfo = New AccChequeInfoDataTable
        MyBase.Tables.Add(Me.tableAccChequeInfo)
        Me.tableAccValuesInDocsCodes = New AccValuesInDocsCodesDataTable
        MyBase.Tables.Add(Me.tableAccValuesInDocsCodes)
        Me.tableViwWareCount2 = New ViwWareCount2DataTable(false)
        MyBase.Tables.Add(Me.tableViwWareCount2)
        Me.tableAccSellFactorShip = New AccSellFactorShipDataTable(false)
        MyBase.Tables.Add(Me.tableAccSellFactorShip)
        Me.tableAccSellFactorTrucksViewDel = New AccSellFactorTrucksViewDelDataTable
        MyBase.Tables.Add(Me.tableAccSellFactorTrucksViewDel)
        Me.tableviwCashInOutList = New viwCashInOutListDataTable
        MyBase.Tables.Add(Me.tableviwCashInOutList)
        Me.tableAccValuesInDocsProject = New AccValuesInDocsProjectDataTable
        MyBase.Tables.Add(Me.tableAccValuesInDocsProject)
        Me.tableviwPayaInOutList = New viwPayaInOutListDataTable
        MyBase.Tables.Add(Me.tableviwPayaInOutList)
        Me.tableAccWarehouseDelivery = New AccWarehouseDeliveryDataTable
        MyBase.Tables.Add(Me.tableAccWarehouseDelivery)
        Me.tableAccChequeOutDebit = New AccChequeOutDebitDataTable
        MyBase.Tables.Add(Me.tableAccChequeOutDebit)
        Dim fkc As System.Data.ForeignKeyConstraint
        fkc = New System.Data.ForeignKeyConstraint("AccChequeReceipt_AccChequeReceiptItem", New System.Data.DataColumn() {Me.tableAccChequeReceipt.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeReceiptItem.ReceiptIDColumn})
        Me.tableAccChequeReceiptItem.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeaderAccSelAndBuyForm1", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSelAndBuyForm1.DocItemIDColumn})
        Me.tableAccSelAndBuyForm1.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccSellFactorAccSellFactorTrucks", New System.Data.DataColumn() {Me.tableAccSellFactor.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.SellFactorIDColumn})
        Me.tableAccSellFactorTrucks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeader_AccSellFactorTrucks", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.DocHeaderIDColumn})
        Me.tableAccSellFactorTrucks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItemAccSellFactorTruck", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.DocItemIDColumn})
        Me.tableAccSellFactorTrucks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccSellFactorAccSellFactorTrucksView", New System.Data.DataColumn() {Me.tableAccSellFactor.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucksView.SellFactorIDColumn})
        Me.tableAccSellFactorTrucksView.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccSellFactorTrucksAccSellFactorTrucksView", New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucksView.IDColumn})
        Me.tableAccSellFactorTrucksView.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeaderAccDocItem", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccDocItem.HeaderIDColumn})
        Me.tableAccDocItem.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeaderAccWarehouseHaml", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.HamlDocHeaderIDColumn})
        Me.tableAccWarehouse.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItemAccWarehouseTakhfif", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.TakhfifDocItemIDColumn})
        Me.tableAccWarehouse.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItemAccWarehouse1Haml", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.HamlDocItemIDColumn})
        Me.tableAccWarehouse.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeaderAccWarehouseTakhfif", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.TakhfifDocHeaderIDColumn})
        Me.tableAccWarehouse.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocHeader_AccDocAttach", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccDocAttach.DocHeaderIDColumn})
        Me.tableAccDocAttach.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccChequeIn_AccChequeInCredit", New System.Data.DataColumn() {Me.tableAccChequeIn.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeInCredit.ChequeInIDColumn})
        Me.tableAccChequeInCredit.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccChequeIn_AccChequeInOwner", New System.Data.DataColumn() {Me.tableAccChequeIn.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeInOwner.ChequeInIDColumn})
        Me.tableAccChequeInOwner.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeOut", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOut.DocItemIDColumn})
        Me.tableAccChequeOut.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccSellFactor1_AccChequeIn", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.ReturnDocItemIDColumn})
        Me.tableAccChequeIn.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeIn1", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.CashDocItemIDColumn})
        Me.tableAccChequeIn.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeIn", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.DocItemIDColumn})
        Me.tableAccChequeIn.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccChequeOutItemInfo_AccChequeInfo", New System.Data.DataColumn() {Me.tableAccChequeInfo.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ChequeInfoIDColumn})
        Me.tableAccChequeOutItemInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccChequeItemInfo_AccChequeOut", New System.Data.DataColumn() {Me.tableAccChequeOut.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ChequeOutIDColumn})
        Me.tableAccChequeOutItemInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeOutItemInfo_Return", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ReturnDocItemIDColumn})
        Me.tableAccChequeOutItemInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeOutItemInfo_Cash", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.CashDocItemIDColumn})
        Me.tableAccChequeOutItemInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccDocItem_AccSellFactor", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactor.DocItemIDColumn})
        Me.tableAccSellFactor.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccDocHeader_AccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.DocHeaderIDColumn})
        Me.tableAccWarehouseDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccWarehouseAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouse.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.WarehouseIDColumn})
        Me.tableAccWarehouseDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.DocItemIDColumn})
        Me.tableAccWarehouseDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccWarehouseDetailsViwAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouseDetails.IDColumn}, New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.IDColumn})
        Me.tableViwAccWarehouseDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("FK_AccWarehouse_ViwAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouse.IDColumn}, New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.WarehouseIDColumn})
        Me.tableViwAccWarehouseDetails.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccDocItem_AccChequeFree", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeFree.DocItemIDColumn})
        Me.tableAccChequeFree.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.SetDefault
        fkc.UpdateRule = System.Data.Rule.Cascade
        fkc = New System.Data.ForeignKeyConstraint("AccChequeOut_AccChequeOutDebit", New System.Data.DataColumn() {Me.tableAccChequeOut.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutDebit.ChequeOutIDColumn})
        Me.tableAccChequeOutDebit.Constraints.Add(fkc)
        fkc.AcceptRejectRule = System.Data.AcceptRejectRule.None
        fkc.DeleteRule = System.Data.Rule.Cascade
        fkc.UpdateRule = System.Data.Rule.Cascade
        Me.relationAccDocHeaderAccSelAndBuyForm1 = New System.Data.DataRelation("AccDocHeaderAccSelAndBuyForm1", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSelAndBuyForm1.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeaderAccSelAndBuyForm1)
        Me.relationAccSellFactorAccSellFactorTrucks = New System.Data.DataRelation("AccSellFactorAccSellFactorTrucks", New System.Data.DataColumn() {Me.tableAccSellFactor.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.SellFactorIDColumn}, False)
        Me.Relations.Add(Me.relationAccSellFactorAccSellFactorTrucks)
        Me.relationAccDocHeader_AccSellFactorTrucks = New System.Data.DataRelation("AccDocHeader_AccSellFactorTrucks", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.DocHeaderIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeader_AccSellFactorTrucks)
        Me.relationAccDocItemAccSellFactorTruck = New System.Data.DataRelation("AccDocItemAccSellFactorTruck", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItemAccSellFactorTruck)
        Me.relationAccSellFactorAccSellFactorTrucksView = New System.Data.DataRelation("AccSellFactorAccSellFactorTrucksView", New System.Data.DataColumn() {Me.tableAccSellFactor.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucksView.SellFactorIDColumn}, False)
        Me.Relations.Add(Me.relationAccSellFactorAccSellFactorTrucksView)
        Me.relationAccSellFactorTrucksAccSellFactorTrucksView = New System.Data.DataRelation("AccSellFactorTrucksAccSellFactorTrucksView", New System.Data.DataColumn() {Me.tableAccSellFactorTrucks.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactorTrucksView.IDColumn}, False)
        Me.Relations.Add(Me.relationAccSellFactorTrucksAccSellFactorTrucksView)
        Me.relationAccDocHeaderAccDocItem = New System.Data.DataRelation("AccDocHeaderAccDocItem", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccDocItem.HeaderIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeaderAccDocItem)
        Me.relationAccDocHeaderAccWarehouseHaml = New System.Data.DataRelation("AccDocHeaderAccWarehouseHaml", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.HamlDocHeaderIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeaderAccWarehouseHaml)
        Me.relationAccDocItemAccWarehouseTakhfif = New System.Data.DataRelation("AccDocItemAccWarehouseTakhfif", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.TakhfifDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItemAccWarehouseTakhfif)
        Me.relationAccDocItemAccWarehouse1Haml = New System.Data.DataRelation("AccDocItemAccWarehouse1Haml", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.HamlDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItemAccWarehouse1Haml)
        Me.relationAccDocHeaderAccWarehouseTakhfif = New System.Data.DataRelation("AccDocHeaderAccWarehouseTakhfif", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouse.TakhfifDocHeaderIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeaderAccWarehouseTakhfif)
        Me.relationAccDocHeader_AccDocAttach = New System.Data.DataRelation("AccDocHeader_AccDocAttach", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccDocAttach.DocHeaderIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocHeader_AccDocAttach)
        Me.relationAccChequeIn_AccChequeInCredit = New System.Data.DataRelation("AccChequeIn_AccChequeInCredit", New System.Data.DataColumn() {Me.tableAccChequeIn.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeInCredit.ChequeInIDColumn}, False)
        Me.Relations.Add(Me.relationAccChequeIn_AccChequeInCredit)
        Me.relationAccChequeIn_AccChequeInOwner = New System.Data.DataRelation("AccChequeIn_AccChequeInOwner", New System.Data.DataColumn() {Me.tableAccChequeIn.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeInOwner.ChequeInIDColumn}, False)
        Me.Relations.Add(Me.relationAccChequeIn_AccChequeInOwner)
        Me.relationAccDocItem_AccChequeOut = New System.Data.DataRelation("AccDocItem_AccChequeOut", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOut.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeOut)
        Me.relationFK_AccSellFactor1_AccChequeIn = New System.Data.DataRelation("FK_AccSellFactor1_AccChequeIn", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.ReturnDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccSellFactor1_AccChequeIn)
        Me.relationAccDocItem_AccChequeIn1 = New System.Data.DataRelation("AccDocItem_AccChequeIn1", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.CashDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeIn1)
        Me.relationAccDocItem_AccChequeIn = New System.Data.DataRelation("AccDocItem_AccChequeIn", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeIn.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeIn)
        Me.relationFK_AccChequeOutItemInfo_AccChequeInfo = New System.Data.DataRelation("FK_AccChequeOutItemInfo_AccChequeInfo", New System.Data.DataColumn() {Me.tableAccChequeInfo.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ChequeInfoIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccChequeOutItemInfo_AccChequeInfo)
        Me.relationFK_AccChequeItemInfo_AccChequeOut = New System.Data.DataRelation("FK_AccChequeItemInfo_AccChequeOut", New System.Data.DataColumn() {Me.tableAccChequeOut.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ChequeOutIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccChequeItemInfo_AccChequeOut)
        Me.relationAccDocItem_AccChequeOutItemInfo_Return = New System.Data.DataRelation("AccDocItem_AccChequeOutItemInfo_Return", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.ReturnDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeOutItemInfo_Return)
        Me.relationAccDocItem_AccChequeOutItemInfo_Cash = New System.Data.DataRelation("AccDocItem_AccChequeOutItemInfo_Cash", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutItemInfo.CashDocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeOutItemInfo_Cash)
        Me.relationFK_AccDocItem_AccSellFactor = New System.Data.DataRelation("FK_AccDocItem_AccSellFactor", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccSellFactor.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccDocItem_AccSellFactor)
        Me.relationFK_AccDocHeader_AccWarehouseDetails = New System.Data.DataRelation("FK_AccDocHeader_AccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.DocHeaderIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccDocHeader_AccWarehouseDetails)
        Me.relationAccWarehouseAccWarehouseDetails = New System.Data.DataRelation("AccWarehouseAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouse.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.WarehouseIDColumn}, False)
        Me.Relations.Add(Me.relationAccWarehouseAccWarehouseDetails)
        Me.relationAccDocItem_AccWarehouseDetails = New System.Data.DataRelation("AccDocItem_AccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccWarehouseDetails)
        Me.relationAccWarehouseDetailsViwAccWarehouseDetails = New System.Data.DataRelation("AccWarehouseDetailsViwAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouseDetails.IDColumn}, New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.IDColumn}, False)
        Me.Relations.Add(Me.relationAccWarehouseDetailsViwAccWarehouseDetails)
        Me.relationFK_AccWarehouse_ViwAccWarehouseDetails = New System.Data.DataRelation("FK_AccWarehouse_ViwAccWarehouseDetails", New System.Data.DataColumn() {Me.tableAccWarehouse.IDColumn}, New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.WarehouseIDColumn}, False)
        Me.Relations.Add(Me.relationFK_AccWarehouse_ViwAccWarehouseDetails)
        Me.relationAccDocItem_AccChequeFree = New System.Data.DataRelation("AccDocItem_AccChequeFree", New System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeFree.DocItemIDColumn}, False)
        Me.Relations.Add(Me.relationAccDocItem_AccChequeFree)
        Me.relationAccChequeReceipt_AccChequeReceiptItem = New System.Data.DataRelation("AccChequeReceipt_AccChequeReceiptItem", New System.Data.DataColumn() {Me.tableAccChequeReceipt.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeReceiptItem.ReceiptIDColumn}, False)
        Me.Relations.Add(Me.relationAccChequeReceipt_AccChequeReceiptItem)
        Me.relationAccChequeOut_AccChequeOutDebit = New System.Data.DataRelation("AccChequeOut_AccChequeOutDebit", New System.Data.DataColumn() {Me.tableAccChequeOut.IDColumn}, New System.Data.DataColumn() {Me.tableAccChequeOutDebit.ChequeOutIDColumn}, False)
        Me.Relations.Add(Me.relationAccChequeOut_AccChequeOutDebit)
        Me.relationFK_ViwAccWarehouseDetails_AccWarehouseDetails = New System.Data.DataRelation("FK_ViwAccWarehouseDetails_AccWarehouseDetails", New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDetails.IDColumn}, False)
        Me.Relations.Add(Me.relationFK_ViwAccWarehouseDetails_AccWarehouseDetails)
        Me.relationViwAccWarehouseDetails_AccWarehouseDelivery = New System.Data.DataRelation("ViwAccWarehouseDetails_AccWarehouseDelivery", New System.Data.DataColumn() {Me.tableViwAccWarehouseDetails.IDColumn}, New System.Data.DataColumn() {Me.tableAccWarehouseDelivery.WareDetailsIDColumn}, False)
        Me.Relations.Add(Me.relationViwAccWarehouseDetails_AccWarehouseDelivery)
    End Sub
    
End Class
