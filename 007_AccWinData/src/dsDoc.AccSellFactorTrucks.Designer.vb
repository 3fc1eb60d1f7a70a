Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSellFactorID As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnWeigh As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnDocItemRelationID As Global.System.Data.DataColumn
        
        Private columnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnIsSaved As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnBarName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnReportDate As Global.System.Data.DataColumn
        
        Private columnPack As Global.System.Data.DataColumn
        
        Private columnTruckTel As Global.System.Data.DataColumn
        
        Private columnHamlTotalID As Global.System.Data.DataColumn
        
        Private columnHamlControlID As Global.System.Data.DataColumn
        
        Private columnHamlDetailID1 As Global.System.Data.DataColumn
        
        Private columnHamlDetailID2 As Global.System.Data.DataColumn
        
        Private columnHamlPrice As Global.System.Data.DataColumn
        
        Private columnChaperTotalID As Global.System.Data.DataColumn
        
        Private columnChaperControlID As Global.System.Data.DataColumn
        
        Private columnChaperDetailID1 As Global.System.Data.DataColumn
        
        Private columnChaperDetailID2 As Global.System.Data.DataColumn
        
        Private columnChaperPrice As Global.System.Data.DataColumn
        
        Private columnShipID As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnInsertDate As Global.System.Data.DataColumn
        
        Private columnInserter As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnCanceler As Global.System.Data.DataColumn
        
        Private columnFactorID As Global.System.Data.DataColumn
        
        Private columnBSK As Global.System.Data.DataColumn
        
        Private columnWareOutID As Global.System.Data.DataColumn
        
        Private columnWareInID As Global.System.Data.DataColumn
        
        Private columnTruckName As Global.System.Data.DataColumn
        
        Private columnBarnameSerial As Global.System.Data.DataColumn
        
        Private columnTaghirMaghsad As Global.System.Data.DataColumn
        
        Private columnBarnameAvval As Global.System.Data.DataColumn
        
        Private columnBarnameSerialAvval As Global.System.Data.DataColumn
        
        Private columnDestinationAvval As Global.System.Data.DataColumn
        
        Private columnCottageAvval As Global.System.Data.DataColumn
        
        Private columnNumberAvval As Global.System.Data.DataColumn
        
        Private columnBKharidId As Global.System.Data.DataColumn
        
        Private columnBTakhsisId As Global.System.Data.DataColumn
        
        Private columnShomNameh As Global.System.Data.DataColumn
        
        Private columnTarikhNameh As Global.System.Data.DataColumn
        
        Private columncompanyCode As Global.System.Data.DataColumn
        
        Private columnwH1 As Global.System.Data.DataColumn
        
        Private columnwH2 As Global.System.Data.DataColumn
        
        Private columnKra1 As Global.System.Data.DataColumn
        
        Private columnKra2 As Global.System.Data.DataColumn
        
        Private columnka_E_Code As Global.System.Data.DataColumn
        
        Private columntarGetName As Global.System.Data.DataColumn
        
        Private columnbarExp As Global.System.Data.DataColumn
        
        Private columnmbkhaal As Global.System.Data.DataColumn
        
        Private columnghErtebat As Global.System.Data.DataColumn
        
        Private columnkaGrp As Global.System.Data.DataColumn
        
        Private columnreceiverShKharid As Global.System.Data.DataColumn
        
        Private columnreceiverShTakhsis As Global.System.Data.DataColumn
        
        Private columnn52 As Global.System.Data.DataColumn
        
        Private columnbillofLadingCoutageCode As Global.System.Data.DataColumn
        
        Private columnbillLadingPlaceCode As Global.System.Data.DataColumn
        
        Private columnbillLadingPlaceName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccSellFactorTrucksRow
            Get
                Return CType(Me.Rows(index),AccSellFactorTrucksRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksRowChanging As AccSellFactorTrucksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksRowChanged As AccSellFactorTrucksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksRowDeleting As AccSellFactorTrucksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksRowDeleted As AccSellFactorTrucksRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccSellFactorTrucksRow(ByVal row As AccSellFactorTrucksRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccSellFactorTrucksRow( _
                    ByVal parentAccSellFactorRowByAccSellFactorAccSellFactorTrucks As AccSellFactorRow,  _
                    ByVal _Date As Date,  _
                    ByVal TruckNo As String,  _
                    ByVal Weigh As Decimal,  _
                    ByVal Unit As Long,  _
                    ByVal parentAccDocItemRowByAccDocItemAccSellFactorTruck As AccDocItemRow,  _
                    ByVal DocItemRelationID As Integer,  _
                    ByVal parentAccDocHeaderRowByAccDocHeader_AccSellFactorTrucks As AccDocHeaderRow,  _
                    ByVal Status As Short,  _
                    ByVal IsSaved As Boolean,  _
                    ByVal Flags As Integer,  _
                    ByVal BarName As String,  _
                    ByVal Description As String,  _
                    ByVal ReportDate As Date,  _
                    ByVal Pack As Integer,  _
                    ByVal TruckTel As String,  _
                    ByVal HamlTotalID As Long,  _
                    ByVal HamlControlID As Long,  _
                    ByVal HamlDetailID1 As Long,  _
                    ByVal HamlDetailID2 As Long,  _
                    ByVal HamlPrice As Decimal,  _
                    ByVal ChaperTotalID As Long,  _
                    ByVal ChaperControlID As Long,  _
                    ByVal ChaperDetailID1 As Long,  _
                    ByVal ChaperDetailID2 As Long,  _
                    ByVal ChaperPrice As Decimal,  _
                    ByVal ShipID As Long,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal InsertDate As Date,  _
                    ByVal Inserter As Long,  _
                    ByVal CancelDate As Date,  _
                    ByVal Canceler As Long,  _
                    ByVal FactorID As Long,  _
                    ByVal BSK As String,  _
                    ByVal WareOutID As Long,  _
                    ByVal WareInID As ULong,  _
                    ByVal TruckName As String,  _
                    ByVal BarnameSerial As String,  _
                    ByVal TaghirMaghsad As Boolean,  _
                    ByVal BarnameAvval As String,  _
                    ByVal BarnameSerialAvval As String,  _
                    ByVal DestinationAvval As String,  _
                    ByVal CottageAvval As String,  _
                    ByVal NumberAvval As Long,  _
                    ByVal BKharidId As Long,  _
                    ByVal BTakhsisId As Long,  _
                    ByVal ShomNameh As String,  _
                    ByVal TarikhNameh As Date,  _
                    ByVal companyCode As String,  _
                    ByVal wH1 As Decimal,  _
                    ByVal wH2 As Decimal,  _
                    ByVal Kra1 As String,  _
                    ByVal Kra2 As String,  _
                    ByVal ka_E_Code As String,  _
                    ByVal tarGetName As String,  _
                    ByVal barExp As String,  _
                    ByVal mbkhaal As String,  _
                    ByVal ghErtebat As String,  _
                    ByVal kaGrp As String,  _
                    ByVal receiverShKharid As String,  _
                    ByVal receiverShTakhsis As String,  _
                    ByVal n52 As String,  _
                    ByVal billofLadingCoutageCode As String,  _
                    ByVal billLadingPlaceCode As String,  _
                    ByVal billLadingPlaceName As String) As AccSellFactorTrucksRow
            Dim rowAccSellFactorTrucksRow As AccSellFactorTrucksRow = CType(Me.NewRow,AccSellFactorTrucksRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, _Date, TruckNo, Weigh, Unit, Nothing, DocItemRelationID, Nothing, Status, IsSaved, Flags, BarName, Description, ReportDate, Pack, TruckTel, HamlTotalID, HamlControlID, HamlDetailID1, HamlDetailID2, HamlPrice, ChaperTotalID, ChaperControlID, ChaperDetailID1, ChaperDetailID2, ChaperPrice, ShipID, UpdateDate, Updater, InsertDate, Inserter, CancelDate, Canceler, FactorID, BSK, WareOutID, WareInID, TruckName, BarnameSerial, TaghirMaghsad, BarnameAvval, BarnameSerialAvval, DestinationAvval, CottageAvval, NumberAvval, BKharidId, BTakhsisId, ShomNameh, TarikhNameh, companyCode, wH1, wH2, Kra1, Kra2, ka_E_Code, tarGetName, barExp, mbkhaal, ghErtebat, kaGrp, receiverShKharid, receiverShTakhsis, n52, billofLadingCoutageCode, billLadingPlaceCode, billLadingPlaceName}
            If (Not (parentAccSellFactorRowByAccSellFactorAccSellFactorTrucks) Is Nothing) Then
                columnValuesArray(1) = parentAccSellFactorRowByAccSellFactorAccSellFactorTrucks(0)
            End If
            If (Not (parentAccDocItemRowByAccDocItemAccSellFactorTruck) Is Nothing) Then
                columnValuesArray(6) = parentAccDocItemRowByAccDocItemAccSellFactorTruck(0)
            End If
            If (Not (parentAccDocHeaderRowByAccDocHeader_AccSellFactorTrucks) Is Nothing) Then
                columnValuesArray(8) = parentAccDocHeaderRowByAccDocHeader_AccSellFactorTrucks(0)
            End If
            rowAccSellFactorTrucksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksRow)
            Return rowAccSellFactorTrucksRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccSellFactorTrucksRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccSellFactorTrucksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorTrucksDataTable = CType(MyBase.Clone,AccSellFactorTrucksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorTrucksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSellFactorID = MyBase.Columns("SellFactorID")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnTruckNo = MyBase.Columns("TruckNo")
            Me.columnWeigh = MyBase.Columns("Weigh")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnIsSaved = MyBase.Columns("IsSaved")
            Me.columnFlags = MyBase.Columns("Flags")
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
            Me.columnShipID = MyBase.Columns("ShipID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnCanceler = MyBase.Columns("Canceler")
            Me.columnFactorID = MyBase.Columns("FactorID")
            Me.columnBSK = MyBase.Columns("BSK")
            Me.columnWareOutID = MyBase.Columns("WareOutID")
            Me.columnWareInID = MyBase.Columns("WareInID")
            Me.columnTruckName = MyBase.Columns("TruckName")
            Me.columnBarnameSerial = MyBase.Columns("BarnameSerial")
            Me.columnTaghirMaghsad = MyBase.Columns("TaghirMaghsad")
            Me.columnBarnameAvval = MyBase.Columns("BarnameAvval")
            Me.columnBarnameSerialAvval = MyBase.Columns("BarnameSerialAvval")
            Me.columnDestinationAvval = MyBase.Columns("DestinationAvval")
            Me.columnCottageAvval = MyBase.Columns("CottageAvval")
            Me.columnNumberAvval = MyBase.Columns("NumberAvval")
            Me.columnBKharidId = MyBase.Columns("BKharidId")
            Me.columnBTakhsisId = MyBase.Columns("BTakhsisId")
            Me.columnShomNameh = MyBase.Columns("ShomNameh")
            Me.columnTarikhNameh = MyBase.Columns("TarikhNameh")
            Me.columncompanyCode = MyBase.Columns("companyCode")
            Me.columnwH1 = MyBase.Columns("wH1")
            Me.columnwH2 = MyBase.Columns("wH2")
            Me.columnKra1 = MyBase.Columns("Kra1")
            Me.columnKra2 = MyBase.Columns("Kra2")
            Me.columnka_E_Code = MyBase.Columns("ka_E_Code")
            Me.columntarGetName = MyBase.Columns("tarGetName")
            Me.columnbarExp = MyBase.Columns("barExp")
            Me.columnmbkhaal = MyBase.Columns("mbkhaal")
            Me.columnghErtebat = MyBase.Columns("ghErtebat")
            Me.columnkaGrp = MyBase.Columns("kaGrp")
            Me.columnreceiverShKharid = MyBase.Columns("receiverShKharid")
            Me.columnreceiverShTakhsis = MyBase.Columns("receiverShTakhsis")
            Me.columnn52 = MyBase.Columns("n52")
            Me.columnbillofLadingCoutageCode = MyBase.Columns("billofLadingCoutageCode")
            Me.columnbillLadingPlaceCode = MyBase.Columns("billLadingPlaceCode")
            Me.columnbillLadingPlaceName = MyBase.Columns("billLadingPlaceName")
        End Sub
        
    End Class
    
End Class
