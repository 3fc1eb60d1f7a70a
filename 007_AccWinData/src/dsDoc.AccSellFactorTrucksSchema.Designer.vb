Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksRow)
        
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
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnIsSaved = New Global.System.Data.DataColumn("IsSaved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSaved)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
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
            Me.columnShipID = New Global.System.Data.DataColumn("ShipID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnCancelDate = New Global.System.Data.DataColumn("CancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelDate)
            Me.columnCanceler = New Global.System.Data.DataColumn("Canceler", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanceler)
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
            Me.columnShomNameh = New Global.System.Data.DataColumn("ShomNameh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomNameh)
            Me.columnTarikhNameh = New Global.System.Data.DataColumn("TarikhNameh", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhNameh)
            Me.columncompanyCode = New Global.System.Data.DataColumn("companyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompanyCode)
            Me.columnwH1 = New Global.System.Data.DataColumn("wH1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwH1)
            Me.columnwH2 = New Global.System.Data.DataColumn("wH2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwH2)
            Me.columnKra1 = New Global.System.Data.DataColumn("Kra1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKra1)
            Me.columnKra2 = New Global.System.Data.DataColumn("Kra2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKra2)
            Me.columnka_E_Code = New Global.System.Data.DataColumn("ka_E_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnka_E_Code)
            Me.columntarGetName = New Global.System.Data.DataColumn("tarGetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntarGetName)
            Me.columnbarExp = New Global.System.Data.DataColumn("barExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarExp)
            Me.columnmbkhaal = New Global.System.Data.DataColumn("mbkhaal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmbkhaal)
            Me.columnghErtebat = New Global.System.Data.DataColumn("ghErtebat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnghErtebat)
            Me.columnkaGrp = New Global.System.Data.DataColumn("kaGrp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkaGrp)
            Me.columnreceiverShKharid = New Global.System.Data.DataColumn("receiverShKharid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceiverShKharid)
            Me.columnreceiverShTakhsis = New Global.System.Data.DataColumn("receiverShTakhsis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceiverShTakhsis)
            Me.columnn52 = New Global.System.Data.DataColumn("n52", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn52)
            Me.columnbillofLadingCoutageCode = New Global.System.Data.DataColumn("billofLadingCoutageCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillofLadingCoutageCode)
            Me.columnbillLadingPlaceCode = New Global.System.Data.DataColumn("billLadingPlaceCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillLadingPlaceCode)
            Me.columnbillLadingPlaceName = New Global.System.Data.DataColumn("billLadingPlaceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbillLadingPlaceName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsDocKey6", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnSellFactorID.AllowDBNull = false
            Me.columnSellFactorID.DefaultValue = CType(0Ui,Long)
            Me.columnTruckNo.AllowDBNull = false
            Me.columnTruckNo.DefaultValue = CType("",String)
            Me.columnWeigh.DefaultValue = CType(0,Decimal)
            Me.columnStatus.DefaultValue = CType(0,Short)
            Me.columnIsSaved.DefaultValue = CType(false,Boolean)
            Me.columnFlags.DefaultValue = CType(0,Integer)
            Me.columnBarName.DefaultValue = CType("",String)
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnPack.DefaultValue = CType(0,Integer)
            Me.columnTruckTel.DefaultValue = CType("",String)
            Me.columnHamlTotalID.DefaultValue = CType(0Ui,Long)
            Me.columnHamlControlID.DefaultValue = CType(0Ui,Long)
            Me.columnHamlDetailID1.DefaultValue = CType(0Ui,Long)
            Me.columnHamlDetailID2.DefaultValue = CType(0Ui,Long)
            Me.columnHamlPrice.DefaultValue = CType(0,Decimal)
            Me.columnChaperTotalID.DefaultValue = CType(0Ui,Long)
            Me.columnChaperControlID.DefaultValue = CType(0Ui,Long)
            Me.columnChaperDetailID1.DefaultValue = CType(0Ui,Long)
            Me.columnChaperDetailID2.DefaultValue = CType(0Ui,Long)
            Me.columnChaperPrice.DefaultValue = CType(0,Decimal)
            Me.columnShipID.DefaultValue = CType(0Ui,Long)
            Me.columnUpdateDate.DefaultValue = CType(columnUpdateDate_defaultValue,Date)
            Me.columnUpdater.DefaultValue = CType(0Ui,Long)
            Me.columnInsertDate.DefaultValue = CType(columnInsertDate_defaultValue,Date)
            Me.columnInserter.DefaultValue = CType(0Ui,Long)
            Me.columnCanceler.DefaultValue = CType(0Ui,Long)
            Me.columnFactorID.DefaultValue = CType(0Ui,Long)
            Me.columnBSK.DefaultValue = CType("",String)
            Me.columnBSK.MaxLength = 20
            Me.columnWareOutID.DefaultValue = CType(0Ui,Long)
            Me.columnWareInID.DefaultValue = CType(0Ui,ULong)
            Me.columnTruckName.DefaultValue = CType("",String)
            Me.columnTruckName.MaxLength = 100
            Me.columnBarnameSerial.DefaultValue = CType("",String)
            Me.columnBarnameSerial.MaxLength = 25
            Me.columnTaghirMaghsad.DefaultValue = CType(false,Boolean)
            Me.columnBarnameAvval.DefaultValue = CType("",String)
            Me.columnBarnameAvval.MaxLength = 25
            Me.columnBarnameSerialAvval.DefaultValue = CType("",String)
            Me.columnBarnameSerialAvval.MaxLength = 25
            Me.columnDestinationAvval.DefaultValue = CType("",String)
            Me.columnDestinationAvval.MaxLength = 100
            Me.columnCottageAvval.DefaultValue = CType("",String)
            Me.columnCottageAvval.MaxLength = 10
            Me.columnNumberAvval.DefaultValue = CType(0Ui,Long)
            Me.columnBKharidId.DefaultValue = CType(0Ui,Long)
            Me.columnBTakhsisId.DefaultValue = CType(0Ui,Long)
            Me.columnShomNameh.DefaultValue = CType(" ",String)
            Me.columnShomNameh.MaxLength = 50
            Me.columncompanyCode.DefaultValue = CType("",String)
            Me.columncompanyCode.MaxLength = 50
            Me.columnwH1.DefaultValue = CType(0,Decimal)
            Me.columnwH2.DefaultValue = CType(0,Decimal)
            Me.columnKra1.DefaultValue = CType("",String)
            Me.columnKra1.MaxLength = 50
            Me.columnKra2.DefaultValue = CType("",String)
            Me.columnKra2.MaxLength = 50
            Me.columnka_E_Code.DefaultValue = CType("",String)
            Me.columnka_E_Code.MaxLength = 50
            Me.columntarGetName.DefaultValue = CType("",String)
            Me.columntarGetName.MaxLength = 50
            Me.columnbarExp.DefaultValue = CType("",String)
            Me.columnbarExp.MaxLength = 50
            Me.columnmbkhaal.DefaultValue = CType("",String)
            Me.columnmbkhaal.MaxLength = 50
            Me.columnghErtebat.DefaultValue = CType("",String)
            Me.columnghErtebat.MaxLength = 50
            Me.columnkaGrp.DefaultValue = CType("",String)
            Me.columnkaGrp.MaxLength = 50
            Me.columnreceiverShKharid.DefaultValue = CType("",String)
            Me.columnreceiverShKharid.MaxLength = 50
            Me.columnreceiverShTakhsis.DefaultValue = CType("",String)
            Me.columnreceiverShTakhsis.MaxLength = 50
            Me.columnn52.DefaultValue = CType("",String)
            Me.columnn52.MaxLength = 50
            Me.columnbillofLadingCoutageCode.DefaultValue = CType("",String)
            Me.columnbillofLadingCoutageCode.MaxLength = 50
            Me.columnbillLadingPlaceCode.DefaultValue = CType("",String)
            Me.columnbillLadingPlaceCode.MaxLength = 50
            Me.columnbillLadingPlaceName.DefaultValue = CType("",String)
            Me.columnbillLadingPlaceName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccSellFactorTrucksRow() As AccSellFactorTrucksRow
            Return CType(Me.NewRow,AccSellFactorTrucksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorTrucksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorTrucksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorTrucksRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksRowChanged(Me, New AccSellFactorTrucksRowChangeEvent(CType(e.Row,AccSellFactorTrucksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorTrucksRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksRowChanging(Me, New AccSellFactorTrucksRowChangeEvent(CType(e.Row,AccSellFactorTrucksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorTrucksRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksRowDeleted(Me, New AccSellFactorTrucksRowChangeEvent(CType(e.Row,AccSellFactorTrucksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorTrucksRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorTrucksRowDeleting(Me, New AccSellFactorTrucksRowChangeEvent(CType(e.Row,AccSellFactorTrucksRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccSellFactorTrucksRow(ByVal row As AccSellFactorTrucksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
            attribute2.FixedValue = "AccSellFactorTrucksDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccSellFactorTrucksViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorTrucksViewRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSellFactorID As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnTruckNo As Global.System.Data.DataColumn
        
        Private columnWeigh As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnFDate As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnUsedDocNumber As Global.System.Data.DataColumn
        
        Private columnDocNumber As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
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
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnShipID As Global.System.Data.DataColumn
        
        Private columnFUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnFInsertDate As Global.System.Data.DataColumn
        
        Private columnInserter As Global.System.Data.DataColumn
        
        Private columnFCancelDate As Global.System.Data.DataColumn
        
        Private columnCanceler As Global.System.Data.DataColumn
        
        Private columnFReportDate As Global.System.Data.DataColumn
        
        Private columnEdited As Global.System.Data.DataColumn
        
        Private columnCancled As Global.System.Data.DataColumn
        
        Private columnCancelerName As Global.System.Data.DataColumn
        
        Private columnInserterName As Global.System.Data.DataColumn
        
        Private columnUpdaterName As Global.System.Data.DataColumn
        
        Private columnKeshti As Global.System.Data.DataColumn
        
        Private _columnHaml_Driver As Global.System.Data.DataColumn
        
        Private columnInsertDate As Global.System.Data.DataColumn
        
        Private columnCancelDate As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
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
        
        Private columnFactorNum As Global.System.Data.DataColumn
        
        Private columnWareInNum As Global.System.Data.DataColumn
        
        Private columnWareOutNum As Global.System.Data.DataColumn
        
        Private columnShomNameh As Global.System.Data.DataColumn
        
        Private columnTarikhNameh As Global.System.Data.DataColumn
        
        Private columnFTarikhNameh As Global.System.Data.DataColumn
        
        Private columnFactorStatus As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewRowChanging As AccSellFactorTrucksViewRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewRowChanged As AccSellFactorTrucksViewRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewRowDeleting As AccSellFactorTrucksViewRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorTrucksViewRowDeleted As AccSellFactorTrucksViewRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyClass.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AccSellFactorTrucksView"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
        
    End Class
    
End Class
