Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorTrucksViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccSellFactorTrucksViewRow(ByVal parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView As AccSellFactorRow, ByVal _Date As Date, ByVal TruckNo As String, ByVal Weigh As Decimal, ByVal Unit As Long, ByVal FDate As String, ByVal UnitName As String, ByVal UsedDocNumber As Long, ByVal DocNumber As Long, ByVal Selected As Boolean, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal BarName As String, ByVal Description As String, ByVal ReportDate As Date, ByVal Pack As Integer, ByVal TruckTel As String, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal HamlPrice As Decimal, ByVal ChaperTotalID As Long, ByVal ChaperControlID As Long, ByVal ChaperDetailID1 As Long, ByVal ChaperDetailID2 As Long, ByVal ChaperPrice As Decimal, ByVal Status As Integer, ByVal Flags As Integer, ByVal ShipID As Long, ByVal FUpdateDate As String, ByVal Updater As Long, ByVal FInsertDate As String, ByVal Inserter As Long, ByVal FCancelDate As String, ByVal Canceler As Long, ByVal FReportDate As String, ByVal Edited As Boolean, ByVal Cancled As Boolean, ByVal CancelerName As String, ByVal InserterName As String, ByVal UpdaterName As String, ByVal Keshti As String, ByVal _Haml_Driver As String, ByVal InsertDate As Date, ByVal CancelDate As Date, ByVal UpdateDate As Date, ByVal FactorID As Long, ByVal BSK As String, ByVal WareOutID As Long, ByVal WareInID As ULong, ByVal TruckName As String, ByVal BarnameSerial As String, ByVal TaghirMaghsad As Boolean, ByVal BarnameAvval As String, ByVal BarnameSerialAvval As String, ByVal DestinationAvval As String, ByVal CottageAvval As String, ByVal NumberAvval As Long, ByVal BKharidId As Long, ByVal BTakhsisId As Long, ByVal FactorNum As Long, ByVal WareInNum As String, ByVal WareOutNum As String, ByVal ShomNameh As String, ByVal TarikhNameh As Date, ByVal FTarikhNameh As String, ByVal FactorStatus As String) As AccSellFactorTrucksViewRow
            Dim rowAccSellFactorTrucksViewRow As AccSellFactorTrucksViewRow = CType(Me.NewRow,AccSellFactorTrucksViewRow)
            Dim columnValuesArray() As Object = New Object() {Nothing,Nothing,_Date,TruckNo,Weigh,Unit,FDate,UnitName,UsedDocNumber,DocNumber,Selected,ForeColor,BackColor,BarName,Description,ReportDate,Pack,TruckTel,HamlTotalID,HamlControlID,HamlDetailID1,HamlDetailID2,HamlPrice,ChaperTotalID,ChaperControlID,ChaperDetailID1,ChaperDetailID2,ChaperPrice,Status,Flags,ShipID,FUpdateDate,Updater,FInsertDate,Inserter,FCancelDate,Canceler,FReportDate,Edited,Cancled,CancelerName,InserterName,UpdaterName,Keshti,_Haml_Driver,InsertDate,CancelDate,UpdateDate,FactorID,BSK,WareOutID,WareInID,TruckName,BarnameSerial,TaghirMaghsad,BarnameAvval,BarnameSerialAvval,DestinationAvval,CottageAvval,NumberAvval,BKharidId,BTakhsisId,FactorNum,WareInNum,WareOutNum,ShomNameh,TarikhNameh,FTarikhNameh,FactorStatus}
            If (Not (parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView) Is Nothing) Then
                columnValuesArray(1) = parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView(0)
            End If
            rowAccSellFactorTrucksViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksViewRow)
            Return rowAccSellFactorTrucksViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccSellFactorTrucksViewRow(ByVal parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView As AccSellFactorRow, ByVal _Date As Date, ByVal TruckNo As String, ByVal Weigh As Decimal, ByVal Unit As Long, ByVal FDate As String, ByVal UnitName As String, ByVal UsedDocNumber As Long, ByVal DocNumber As Long, ByVal Selected As Boolean, ByVal ForeColor As Integer, ByVal BackColor As Integer, ByVal BarName As String, ByVal Description As String, ByVal ReportDate As Date, ByVal Pack As Integer, ByVal TruckTel As String, ByVal HamlTotalID As Long, ByVal HamlControlID As Long, ByVal HamlDetailID1 As Long, ByVal HamlDetailID2 As Long, ByVal HamlPrice As Decimal, ByVal ChaperTotalID As Long, ByVal ChaperControlID As Long, ByVal ChaperDetailID1 As Long, ByVal ChaperDetailID2 As Long, ByVal ChaperPrice As Decimal, ByVal Status As Integer, ByVal Flags As Integer, ByVal ShipID As Long, ByVal FUpdateDate As String, ByVal Updater As Long, ByVal FInsertDate As String, ByVal Inserter As Long, ByVal FCancelDate As String, ByVal Canceler As Long, ByVal FReportDate As String, ByVal CancelerName As String, ByVal InserterName As String, ByVal UpdaterName As String, ByVal Keshti As String, ByVal _Haml_Driver As String, ByVal InsertDate As Date, ByVal CancelDate As Date, ByVal UpdateDate As Date, ByVal FactorID As Long, ByVal BSK As String, ByVal WareOutID As Long, ByVal WareInID As ULong, ByVal TruckName As String, ByVal BarnameSerial As String, ByVal TaghirMaghsad As Boolean, ByVal BarnameAvval As String, ByVal BarnameSerialAvval As String, ByVal DestinationAvval As String, ByVal CottageAvval As String, ByVal NumberAvval As Long, ByVal BKharidId As Long, ByVal BTakhsisId As Long, ByVal FactorNum As Long, ByVal WareInNum As String, ByVal WareOutNum As String, ByVal ShomNameh As String, ByVal TarikhNameh As Date, ByVal FTarikhNameh As String, ByVal FactorStatus As String) As AccSellFactorTrucksViewRow
            Dim rowAccSellFactorTrucksViewRow As AccSellFactorTrucksViewRow = CType(Me.NewRow,AccSellFactorTrucksViewRow)
            Dim columnValuesArray() As Object = New Object() {Nothing,Nothing,_Date,TruckNo,Weigh,Unit,FDate,UnitName,UsedDocNumber,DocNumber,Selected,ForeColor,BackColor,BarName,Description,ReportDate,Pack,TruckTel,HamlTotalID,HamlControlID,HamlDetailID1,HamlDetailID2,HamlPrice,ChaperTotalID,ChaperControlID,ChaperDetailID1,ChaperDetailID2,ChaperPrice,Status,Flags,ShipID,FUpdateDate,Updater,FInsertDate,Inserter,FCancelDate,Canceler,FReportDate,Nothing,Nothing,CancelerName,InserterName,UpdaterName,Keshti,_Haml_Driver,InsertDate,CancelDate,UpdateDate,FactorID,BSK,WareOutID,WareInID,TruckName,BarnameSerial,TaghirMaghsad,BarnameAvval,BarnameSerialAvval,DestinationAvval,CottageAvval,NumberAvval,BKharidId,BTakhsisId,FactorNum,WareInNum,WareOutNum,ShomNameh,TarikhNameh,FTarikhNameh,FactorStatus}
            If (Not (parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView) Is Nothing) Then
                columnValuesArray(1) = parentAccSellFactorRowByAccSellFactorAccSellFactorTrucksView(0)
            End If
            rowAccSellFactorTrucksViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorTrucksViewRow)
            Return rowAccSellFactorTrucksViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccSellFactorTrucksViewRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccSellFactorTrucksViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorTrucksViewDataTable = CType(MyBase.Clone,AccSellFactorTrucksViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorTrucksViewDataTable()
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
            Me.columnFDate = MyBase.Columns("FDate")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnUsedDocNumber = MyBase.Columns("UsedDocNumber")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnBackColor = MyBase.Columns("BackColor")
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
            Me.columnEdited = MyBase.Columns("Edited")
            Me.columnCancled = MyBase.Columns("Cancled")
            Me.columnCancelerName = MyBase.Columns("CancelerName")
            Me.columnInserterName = MyBase.Columns("InserterName")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnKeshti = MyBase.Columns("Keshti")
            Me._columnHaml_Driver = MyBase.Columns("Haml-Driver")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnCancelDate = MyBase.Columns("CancelDate")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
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
            Me.columnFactorNum = MyBase.Columns("FactorNum")
            Me.columnWareInNum = MyBase.Columns("WareInNum")
            Me.columnWareOutNum = MyBase.Columns("WareOutNum")
            Me.columnShomNameh = MyBase.Columns("ShomNameh")
            Me.columnTarikhNameh = MyBase.Columns("TarikhNameh")
            Me.columnFTarikhNameh = MyBase.Columns("FTarikhNameh")
            Me.columnFactorStatus = MyBase.Columns("FactorStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSellFactorID = New Global.System.Data.DataColumn("SellFactorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellFactorID)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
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
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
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
            Me.columnEdited = New Global.System.Data.DataColumn("Edited", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEdited)
            Me.columnCancled = New Global.System.Data.DataColumn("Cancled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancled)
            Me.columnCancelerName = New Global.System.Data.DataColumn("CancelerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelerName)
            Me.columnInserterName = New Global.System.Data.DataColumn("InserterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserterName)
            Me.columnUpdaterName = New Global.System.Data.DataColumn("UpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterName)
            Me.columnKeshti = New Global.System.Data.DataColumn("Keshti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeshti)
            Me._columnHaml_Driver = New Global.System.Data.DataColumn("Haml-Driver", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnHaml_Driver.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnHaml_Driver")
            Me._columnHaml_Driver.ExtendedProperties.Add("Generator_UserColumnName", "Haml-Driver")
            MyBase.Columns.Add(Me._columnHaml_Driver)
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
            Me.columnWareOutID = New Global.System.Data.DataColumn("WareOutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutID)
            Me.columnWareInID = New Global.System.Data.DataColumn("WareInID", GetType(ULong), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInID)
            Me.columnTruckName = New Global.System.Data.DataColumn("TruckName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckName)
            Me.columnBarnameSerial = New Global.System.Data.DataColumn("BarnameSerial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameSerial)
            Me.columnTaghirMaghsad = New Global.System.Data.DataColumn("TaghirMaghsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaghirMaghsad)
            Me.columnBarnameAvval = New Global.System.Data.DataColumn("BarnameAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameAvval)
            Me.columnBarnameSerialAvval = New Global.System.Data.DataColumn("BarnameSerialAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarnameSerialAvval)
            Me.columnDestinationAvval = New Global.System.Data.DataColumn("DestinationAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestinationAvval)
            Me.columnCottageAvval = New Global.System.Data.DataColumn("CottageAvval", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCottageAvval)
            Me.columnNumberAvval = New Global.System.Data.DataColumn("NumberAvval", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberAvval)
            Me.columnBKharidId = New Global.System.Data.DataColumn("BKharidId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKharidId)
            Me.columnBTakhsisId = New Global.System.Data.DataColumn("BTakhsisId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsisId)
            Me.columnFactorNum = New Global.System.Data.DataColumn("FactorNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorNum)
            Me.columnWareInNum = New Global.System.Data.DataColumn("WareInNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareInNum)
            Me.columnWareOutNum = New Global.System.Data.DataColumn("WareOutNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOutNum)
            Me.columnShomNameh = New Global.System.Data.DataColumn("ShomNameh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomNameh)
            Me.columnTarikhNameh = New Global.System.Data.DataColumn("TarikhNameh", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhNameh)
            Me.columnFTarikhNameh = New Global.System.Data.DataColumn("FTarikhNameh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTarikhNameh)
            Me.columnFactorStatus = New Global.System.Data.DataColumn("FactorStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorStatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsDocKey8", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnSellFactorID.AllowDBNull = false
            Me.columnTruckNo.AllowDBNull = false
            Me.columnSelected.DefaultValue = false
            Me.columnBarName.MaxLength = 25
            Me.columnDescription.MaxLength = 100
            Me.columnTruckTel.MaxLength = 200
            Me.columnFlags.DefaultValue = 0
            Me.columnFUpdateDate.MaxLength = 12
            Me.columnFInsertDate.MaxLength = 12
            Me.columnFCancelDate.MaxLength = 12
            Me.columnFReportDate.MaxLength = 12
            Me.columnEdited.ReadOnly = true
            Me.columnCancled.ReadOnly = true
            Me.columnFactorID.DefaultValue = CType(0,Long)
            Me.columnBSK.MaxLength = 20
            Me.columnWareOutID.DefaultValue = CType(0,Long)
            Me.columnWareInID.DefaultValue = CType(0,ULong)
            Me.columnTruckName.MaxLength = 100
            Me.columnBarnameSerial.MaxLength = 25
            Me.columnBarnameAvval.MaxLength = 25
            Me.columnBarnameSerialAvval.MaxLength = 25
            Me.columnDestinationAvval.MaxLength = 100
            Me.columnCottageAvval.MaxLength = 10
            Me.columnBKharidId.DefaultValue = CType(0,Long)
            Me.columnFactorNum.DefaultValue = CType(0,Long)
            Me.columnWareInNum.DefaultValue = CType("",String)
            Me.columnWareOutNum.DefaultValue = CType("",String)
            Me.columnShomNameh.DefaultValue = CType(" ",String)
            Me.columnShomNameh.MaxLength = 50
            Me.columnFTarikhNameh.DefaultValue = CType("",String)
            Me.columnFactorStatus.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccSellFactorTrucksViewRow() As AccSellFactorTrucksViewRow
            Return CType(Me.NewRow,AccSellFactorTrucksViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorTrucksViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorTrucksViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.EditedColumn.Expression = "UpdateDate>InsertDate"
            Me.CancledColumn.Expression = "FCancelDate>''"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AccSellFactorTrucksViewRowChanged(Me, New AccSellFactorTrucksViewRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AccSellFactorTrucksViewRowChanging(Me, New AccSellFactorTrucksViewRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AccSellFactorTrucksViewRowDeleted(Me, New AccSellFactorTrucksViewRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AccSellFactorTrucksViewRowDeleting(Me, New AccSellFactorTrucksViewRowChangeEvent(CType(e.Row,AccSellFactorTrucksViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccSellFactorTrucksViewRow(ByVal row As AccSellFactorTrucksViewRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
