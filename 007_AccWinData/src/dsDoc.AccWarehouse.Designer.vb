Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccWarehouseDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnInOROut = New Global.System.Data.DataColumn("InOROut", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInOROut)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnWarehouseIDTo = New Global.System.Data.DataColumn("WarehouseIDTo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseIDTo)
            Me.columnFormID = New Global.System.Data.DataColumn("FormID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormID)
            Me.columnFromForm = New Global.System.Data.DataColumn("FromForm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromForm)
            Me.columnOutID = New Global.System.Data.DataColumn("OutID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutID)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnPersonName = New Global.System.Data.DataColumn("PersonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonName)
            Me.columnTakhfif = New Global.System.Data.DataColumn("Takhfif", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTakhfif)
            Me.columnHamlAndOther = New Global.System.Data.DataColumn("HamlAndOther", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlAndOther)
            Me.columnTakhfifDocItemID = New Global.System.Data.DataColumn("TakhfifDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTakhfifDocItemID)
            Me.columnTakhfifDocHeaderID = New Global.System.Data.DataColumn("TakhfifDocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTakhfifDocHeaderID)
            Me.columnHamlDocItemID = New Global.System.Data.DataColumn("HamlDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocItemID)
            Me.columnHamlDocHeaderID = New Global.System.Data.DataColumn("HamlDocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocHeaderID)
            Me.columnWarehouseName = New Global.System.Data.DataColumn("WarehouseName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseName)
            Me.columnWarehouseNameTo = New Global.System.Data.DataColumn("WarehouseNameTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNameTo)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnHamlDocDebitTotalID = New Global.System.Data.DataColumn("HamlDocDebitTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocDebitTotalID)
            Me.columnHamlDocDebitControlID = New Global.System.Data.DataColumn("HamlDocDebitControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocDebitControlID)
            Me.columnHamlDocDebitDetailID1 = New Global.System.Data.DataColumn("HamlDocDebitDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocDebitDetailID1)
            Me.columnHamlDocDebitDetailID2 = New Global.System.Data.DataColumn("HamlDocDebitDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocDebitDetailID2)
            Me.columnHamlDocCreditTotalID = New Global.System.Data.DataColumn("HamlDocCreditTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocCreditTotalID)
            Me.columnHamlDocCreditControlID = New Global.System.Data.DataColumn("HamlDocCreditControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocCreditControlID)
            Me.columnHamlDocCreditDetailID1 = New Global.System.Data.DataColumn("HamlDocCreditDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocCreditDetailID1)
            Me.columnHamlDocCreditDetailID2 = New Global.System.Data.DataColumn("HamlDocCreditDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHamlDocCreditDetailID2)
            Me.columnIsFalsi = New Global.System.Data.DataColumn("IsFalsi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFalsi)
            Me.columnZir5Darsad = New Global.System.Data.DataColumn("Zir5Darsad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZir5Darsad)
            Me.columnHaghAmalKari = New Global.System.Data.DataColumn("HaghAmalKari", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaghAmalKari)
            Me.columnType1Code = New Global.System.Data.DataColumn("Type1Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType1Code)
            Me.columnCityCode = New Global.System.Data.DataColumn("CityCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCityCode)
            Me.columnKalaTypeID = New Global.System.Data.DataColumn("KalaTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKalaTypeID)
            Me.columnPrintDesc = New Global.System.Data.DataColumn("PrintDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintDesc)
            Me.columnNoteDesc = New Global.System.Data.DataColumn("NoteDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteDesc)
            Me.columnMaliatDocItemID = New Global.System.Data.DataColumn("MaliatDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocItemID)
            Me.columnMaliatDocHeaderID = New Global.System.Data.DataColumn("MaliatDocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocHeaderID)
            Me.columnAvarezDocItemID = New Global.System.Data.DataColumn("AvarezDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocItemID)
            Me.columnAvarezDocHeaderID = New Global.System.Data.DataColumn("AvarezDocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocHeaderID)
            Me.columnMaliatDocDebitTotalID = New Global.System.Data.DataColumn("MaliatDocDebitTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocDebitTotalID)
            Me.columnMaliatDocDebitControlID = New Global.System.Data.DataColumn("MaliatDocDebitControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocDebitControlID)
            Me.columnMaliatDocDebitDetailID1 = New Global.System.Data.DataColumn("MaliatDocDebitDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocDebitDetailID1)
            Me.columnMaliatDocDebitDetailID2 = New Global.System.Data.DataColumn("MaliatDocDebitDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocDebitDetailID2)
            Me.columnMaliatDocCreditTotalID = New Global.System.Data.DataColumn("MaliatDocCreditTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocCreditTotalID)
            Me.columnMaliatDocCreditControlID = New Global.System.Data.DataColumn("MaliatDocCreditControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocCreditControlID)
            Me.columnMaliatDocCreditDetailID1 = New Global.System.Data.DataColumn("MaliatDocCreditDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocCreditDetailID1)
            Me.columnMaliatDocCreditDetailID2 = New Global.System.Data.DataColumn("MaliatDocCreditDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliatDocCreditDetailID2)
            Me.columnAvarezDocDebitTotalID = New Global.System.Data.DataColumn("AvarezDocDebitTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocDebitTotalID)
            Me.columnAvarezDocDebitControlID = New Global.System.Data.DataColumn("AvarezDocDebitControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocDebitControlID)
            Me.columnAvarezDocDebitDetailID1 = New Global.System.Data.DataColumn("AvarezDocDebitDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocDebitDetailID1)
            Me.columnAvarezDocDebitDetailID2 = New Global.System.Data.DataColumn("AvarezDocDebitDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocDebitDetailID2)
            Me.columnAvarezDocCreditTotalID = New Global.System.Data.DataColumn("AvarezDocCreditTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocCreditTotalID)
            Me.columnAvarezDocCreditControlID = New Global.System.Data.DataColumn("AvarezDocCreditControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocCreditControlID)
            Me.columnAvarezDocCreditDetailID1 = New Global.System.Data.DataColumn("AvarezDocCreditDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocCreditDetailID1)
            Me.columnAvarezDocCreditDetailID2 = New Global.System.Data.DataColumn("AvarezDocCreditDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarezDocCreditDetailID2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsDocKey14", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnInOROut.AllowDBNull = false
            Me.columnInOROut.DefaultValue = CType(0,Short)
            Me.columnNumber.AllowDBNull = false
            Me.columnNumber.DefaultValue = CType(1,Long)
            Me.columnUserNumber.AllowDBNull = false
            Me.columnUserNumber.DefaultValue = CType(1,Long)
            Me.columnDate.AllowDBNull = false
            Me.columnWarehouseID.AllowDBNull = false
            Me.columnPersonTotalID.AllowDBNull = false
            Me.columnPersonControlID.AllowDBNull = false
            Me.columnPersonDetailID1.AllowDBNull = false
            Me.columnPersonDetailID2.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType(" ",String)
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnUpdater.DefaultValue = CType(0,Long)
            Me.columnWarehouseIDTo.DefaultValue = CType(0,Long)
            Me.columnFromForm.Caption = "تولید از"
            Me.columnFromForm.DefaultValue = CType(0,Integer)
            Me.columnDatePer.DefaultValue = CType("",String)
            Me.columnPersonName.DefaultValue = CType("",String)
            Me.columnTakhfif.DefaultValue = CType(0,Decimal)
            Me.columnHamlAndOther.DefaultValue = CType(0,Decimal)
            Me.columnTakhfifDocItemID.DefaultValue = CType(0,Long)
            Me.columnTakhfifDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnHamlDocItemID.DefaultValue = CType(0,Long)
            Me.columnHamlDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnFlags.DefaultValue = CType(0,Long)
            Me.columnHamlDocDebitTotalID.Caption = "DataColumn1"
            Me.columnHamlDocDebitTotalID.DefaultValue = CType(0,Long)
            Me.columnHamlDocDebitControlID.Caption = "DataColumn1"
            Me.columnHamlDocDebitControlID.DefaultValue = CType(0,Long)
            Me.columnHamlDocDebitDetailID1.Caption = "DataColumn1"
            Me.columnHamlDocDebitDetailID1.DefaultValue = CType(0,Long)
            Me.columnHamlDocDebitDetailID2.DefaultValue = CType(0,Long)
            Me.columnHamlDocCreditTotalID.Caption = "DataColumn1"
            Me.columnHamlDocCreditTotalID.DefaultValue = CType(0,Long)
            Me.columnHamlDocCreditControlID.Caption = "DataColumn1"
            Me.columnHamlDocCreditControlID.DefaultValue = CType(0,Long)
            Me.columnHamlDocCreditDetailID1.Caption = "DataColumn1"
            Me.columnHamlDocCreditDetailID1.DefaultValue = CType(0,Long)
            Me.columnHamlDocCreditDetailID2.Caption = "DataColumnDetailID2"
            Me.columnHamlDocCreditDetailID2.DefaultValue = CType(0,Long)
            Me.columnIsFalsi.AllowDBNull = false
            Me.columnZir5Darsad.AllowDBNull = false
            Me.columnHaghAmalKari.AllowDBNull = false
            Me.columnCityCode.MaxLength = 7
            Me.columnMaliatDocItemID.Caption = "HamlDocItemID"
            Me.columnMaliatDocItemID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocHeaderID.Caption = "HamlDocHeaderID"
            Me.columnMaliatDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocItemID.Caption = "HamlDocItemID"
            Me.columnAvarezDocItemID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocHeaderID.Caption = "HamlDocHeaderID"
            Me.columnAvarezDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocDebitTotalID.Caption = "DataColumn1"
            Me.columnMaliatDocDebitTotalID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocDebitControlID.Caption = "DataColumn1"
            Me.columnMaliatDocDebitControlID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocDebitDetailID1.Caption = "DataColumn1"
            Me.columnMaliatDocDebitDetailID1.DefaultValue = CType(0,Long)
            Me.columnMaliatDocDebitDetailID2.Caption = "HamlDocDebitDetailID2"
            Me.columnMaliatDocDebitDetailID2.DefaultValue = CType(0,Long)
            Me.columnMaliatDocCreditTotalID.Caption = "DataColumn1"
            Me.columnMaliatDocCreditTotalID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocCreditControlID.Caption = "DataColumn1"
            Me.columnMaliatDocCreditControlID.DefaultValue = CType(0,Long)
            Me.columnMaliatDocCreditDetailID1.Caption = "DataColumn1"
            Me.columnMaliatDocCreditDetailID1.DefaultValue = CType(0,Long)
            Me.columnMaliatDocCreditDetailID2.Caption = "DataColumnDetailID2"
            Me.columnMaliatDocCreditDetailID2.DefaultValue = CType(0,Long)
            Me.columnAvarezDocDebitTotalID.Caption = "DataColumn1"
            Me.columnAvarezDocDebitTotalID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocDebitControlID.Caption = "DataColumn1"
            Me.columnAvarezDocDebitControlID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocDebitDetailID1.Caption = "DataColumn1"
            Me.columnAvarezDocDebitDetailID1.DefaultValue = CType(0,Long)
            Me.columnAvarezDocDebitDetailID2.Caption = "HamlDocDebitDetailID2"
            Me.columnAvarezDocDebitDetailID2.DefaultValue = CType(0,Long)
            Me.columnAvarezDocCreditTotalID.Caption = "DataColumn1"
            Me.columnAvarezDocCreditTotalID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocCreditControlID.Caption = "DataColumn1"
            Me.columnAvarezDocCreditControlID.DefaultValue = CType(0,Long)
            Me.columnAvarezDocCreditDetailID1.Caption = "DataColumn1"
            Me.columnAvarezDocCreditDetailID1.DefaultValue = CType(0,Long)
            Me.columnAvarezDocCreditDetailID2.Caption = "DataColumnDetailID2"
            Me.columnAvarezDocCreditDetailID2.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccWarehouseRow() As AccWarehouseRow
            Return CType(Me.NewRow,AccWarehouseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouseRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouseRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseRowChanged(Me, New AccWarehouseRowChangeEvent(CType(e.Row,AccWarehouseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouseRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseRowChanging(Me, New AccWarehouseRowChangeEvent(CType(e.Row,AccWarehouseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouseRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouseRowDeleted(Me, New AccWarehouseRowChangeEvent(CType(e.Row,AccWarehouseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouseRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouseRowDeleting(Me, New AccWarehouseRowChangeEvent(CType(e.Row,AccWarehouseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccWarehouseRow(ByVal row As AccWarehouseRow)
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
            attribute2.FixedValue = "AccWarehouseDataTable"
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
    Partial Public Class AccDocAttachDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocAttachRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDocHeaderID As Global.System.Data.DataColumn
        
        Private columnFilePath As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnPath As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocAttach"
            Me.BeginInit
            Me.InitClass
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FilePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilePath
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocAttachRowChanging As AccDocAttachRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocAttachRowChanged As AccDocAttachRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocAttachRowDeleting As AccDocAttachRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccDocAttachRowDeleted As AccDocAttachRowChangeEventHandler
        
    End Class
    
End Class
