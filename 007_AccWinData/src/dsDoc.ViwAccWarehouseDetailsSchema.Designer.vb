Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccWarehouseDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnUsedDocNumber = New Global.System.Data.DataColumn("UsedDocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsedDocNumber)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnOtherTitle = New Global.System.Data.DataColumn("OtherTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherTitle)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnOtherCode = New Global.System.Data.DataColumn("OtherCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherCode)
            Me.columnValue2 = New Global.System.Data.DataColumn("Value2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue2)
            Me.columnUnit2 = New Global.System.Data.DataColumn("Unit2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2)
            Me.columnUnit2Name = New Global.System.Data.DataColumn("Unit2Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit2Name)
            Me.columnSerialFrom = New Global.System.Data.DataColumn("SerialFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialFrom)
            Me.columnSerialTo = New Global.System.Data.DataColumn("SerialTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialTo)
            Me.columnOft = New Global.System.Data.DataColumn("Oft", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOft)
            Me.columnRoutobat = New Global.System.Data.DataColumn("Routobat", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoutobat)
            Me.columnOftPayeh = New Global.System.Data.DataColumn("OftPayeh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOftPayeh)
            Me.columnRoutobatPayeh = New Global.System.Data.DataColumn("RoutobatPayeh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoutobatPayeh)
            Me.columnRequestPayeh = New Global.System.Data.DataColumn("RequestPayeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestPayeh)
            Me.columnTime = New Global.System.Data.DataColumn("Time", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnHaml = New Global.System.Data.DataColumn("Haml", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaml)
            Me.columnTakhfif = New Global.System.Data.DataColumn("Takhfif", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTakhfif)
            Me.columnPrdDate = New Global.System.Data.DataColumn("PrdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrdDate)
            Me.columnExpDate = New Global.System.Data.DataColumn("ExpDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpDate)
            Me.columnWarehouseNo = New Global.System.Data.DataColumn("WarehouseNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNo)
            Me.columnSFKeshti = New Global.System.Data.DataColumn("SFKeshti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFKeshti)
            Me.columnSFMojavez = New Global.System.Data.DataColumn("SFMojavez", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFMojavez)
            Me.columnSFTonaj = New Global.System.Data.DataColumn("SFTonaj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFTonaj)
            Me.columnSFBarbari = New Global.System.Data.DataColumn("SFBarbari", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFBarbari)
            Me.columnSFMabda = New Global.System.Data.DataColumn("SFMabda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFMabda)
            Me.columnSFCommision = New Global.System.Data.DataColumn("SFCommision", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFCommision)
            Me.columnSFAnbarStart = New Global.System.Data.DataColumn("SFAnbarStart", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarStart)
            Me.columnSFAnbarEnd1 = New Global.System.Data.DataColumn("SFAnbarEnd1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd1)
            Me.columnSFAnbarEnd2 = New Global.System.Data.DataColumn("SFAnbarEnd2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd2)
            Me.columnSFAfzayeshType = New Global.System.Data.DataColumn("SFAfzayeshType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayeshType)
            Me.columnSFAfzayesh1 = New Global.System.Data.DataColumn("SFAfzayesh1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayesh1)
            Me.columnSFAfzayesh2 = New Global.System.Data.DataColumn("SFAfzayesh2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayesh2)
            Me.columnSFAnbarStartPer = New Global.System.Data.DataColumn("SFAnbarStartPer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarStartPer)
            Me.columnSFAnbarEnd1Per = New Global.System.Data.DataColumn("SFAnbarEnd1Per", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd1Per)
            Me.columnSFAnbarEnd2Per = New Global.System.Data.DataColumn("SFAnbarEnd2Per", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAnbarEnd2Per)
            Me.columnSFAfzayeshTypeName = New Global.System.Data.DataColumn("SFAfzayeshTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFAfzayeshTypeName)
            Me.columnSFSarak = New Global.System.Data.DataColumn("SFSarak", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSFSarak)
            Me.columnVRequest = New Global.System.Data.DataColumn("VRequest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRequest)
            Me.columnVDate = New Global.System.Data.DataColumn("VDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDate)
            Me.columnVUpdater = New Global.System.Data.DataColumn("VUpdater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVUpdater)
            Me.columnVDatePer = New Global.System.Data.DataColumn("VDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDatePer)
            Me.columnVUpdaterName = New Global.System.Data.DataColumn("VUpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVUpdaterName)
            Me.columnVRem = New Global.System.Data.DataColumn("VRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRem)
            Me.columnMaliat = New Global.System.Data.DataColumn("Maliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaliat)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnSerials = New Global.System.Data.DataColumn("Serials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerials)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnID.DefaultValue = CType(0,Long)
            Me.columnWarehouseID.DefaultValue = CType(0,Long)
            Me.columnRequest.DefaultValue = CType(0,Decimal)
            Me.columnNetPrice.DefaultValue = CType(0,Decimal)
            Me.columnTotalPrice.DefaultValue = CType(0,Decimal)
            Me.columnRequestUnit.DefaultValue = CType(0,Long)
            Me.columnUnitName.DefaultValue = CType(" ",String)
            Me.columnOrderTitle.DefaultValue = CType(" ",String)
            Me.columnDocItemID.DefaultValue = CType(0,Long)
            Me.columnDocHeaderID.DefaultValue = CType(0,Long)
            Me.columnStatus.DefaultValue = CType(0,Integer)
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnUsedDocNumber.DefaultValue = CType(0,Long)
            Me.columnDocNumber.DefaultValue = CType(0,Long)
            Me.columnOtherTitle.Caption = "OrderTitle"
            Me.columnOtherTitle.DefaultValue = CType(" ",String)
            Me.columnOrderCode.DefaultValue = CType(" ",String)
            Me.columnOtherCode.DefaultValue = CType(" ",String)
            Me.columnValue2.DefaultValue = CType(0,Decimal)
            Me.columnUnit2.DefaultValue = CType(1,Long)
            Me.columnUnit2Name.Caption = "UnitName"
            Me.columnUnit2Name.DefaultValue = CType(" ",String)
            Me.columnSerialFrom.DefaultValue = CType("",String)
            Me.columnSerialFrom.MaxLength = 20
            Me.columnSerialTo.DefaultValue = CType("",String)
            Me.columnSerialTo.MaxLength = 20
            Me.columnOft.DefaultValue = CType(0.0R,Double)
            Me.columnRoutobat.DefaultValue = CType(0.0R,Double)
            Me.columnOftPayeh.DefaultValue = CType(0.0R,Double)
            Me.columnRoutobatPayeh.DefaultValue = CType(0.0R,Double)
            Me.columnRequestPayeh.DefaultValue = CType(0,Decimal)
            Me.columnTime.DefaultValue = CType(0,Integer)
            Me.columnDescription.DefaultValue = CType(" ",String)
            Me.columnDescription.MaxLength = 1000
            Me.columnUserNumber.DefaultValue = CType(" ",String)
            Me.columnHaml.DefaultValue = CType(0,Decimal)
            Me.columnTakhfif.DefaultValue = CType(0,Decimal)
            Me.columnWarehouseNo.DefaultValue = CType(0,Long)
            Me.columnSFKeshti.DefaultValue = CType(" ",String)
            Me.columnSFKeshti.MaxLength = 100
            Me.columnSFMojavez.DefaultValue = CType(" ",String)
            Me.columnSFMojavez.MaxLength = 30
            Me.columnSFTonaj.DefaultValue = CType(" ",String)
            Me.columnSFTonaj.MaxLength = 100
            Me.columnSFBarbari.DefaultValue = CType(" ",String)
            Me.columnSFBarbari.MaxLength = 100
            Me.columnSFMabda.DefaultValue = CType(" ",String)
            Me.columnSFMabda.MaxLength = 100
            Me.columnSFCommision.DefaultValue = CType(0.0R,Double)
            Me.columnSFAfzayeshType.DefaultValue = CType(2,Integer)
            Me.columnSFAfzayesh1.DefaultValue = CType(0,Decimal)
            Me.columnSFAfzayesh2.DefaultValue = CType(0,Decimal)
            Me.columnSFAnbarStartPer.Caption = "SFAnbarStart"
            Me.columnSFAnbarStartPer.DefaultValue = CType("",String)
            Me.columnSFAnbarEnd1Per.Caption = "SFAnbarEnd1"
            Me.columnSFAnbarEnd1Per.DefaultValue = CType("",String)
            Me.columnSFAnbarEnd2Per.Caption = "SFAnbarEnd2"
            Me.columnSFAnbarEnd2Per.DefaultValue = CType("",String)
            Me.columnSFAfzayeshTypeName.Caption = "SFAfzayeshType"
            Me.columnSFAfzayeshTypeName.DefaultValue = CType("",String)
            Me.columnSFSarak.Caption = "SFCommision"
            Me.columnSFSarak.DefaultValue = CType(0.0R,Double)
            Me.columnVRequest.DefaultValue = CType(0,Decimal)
            Me.columnVDatePer.DefaultValue = CType("",String)
            Me.columnVRem.ReadOnly = true
            Me.columnVRem.DefaultValue = CType(0,Decimal)
            Me.columnSerials.DefaultValue = CType(" ",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViwAccWarehouseDetailsRow() As ViwAccWarehouseDetailsRow
            Return CType(Me.NewRow,ViwAccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.VRemColumn.Expression = "Request-VRequest"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ViwAccWarehouseDetailsRowChanged(Me, New ViwAccWarehouseDetailsRowChangeEvent(CType(e.Row,ViwAccWarehouseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ViwAccWarehouseDetailsRowChanging(Me, New ViwAccWarehouseDetailsRowChangeEvent(CType(e.Row,ViwAccWarehouseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ViwAccWarehouseDetailsRowDeleted(Me, New ViwAccWarehouseDetailsRowChangeEvent(CType(e.Row,ViwAccWarehouseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ViwAccWarehouseDetailsRowDeleting(Me, New ViwAccWarehouseDetailsRowChangeEvent(CType(e.Row,ViwAccWarehouseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViwAccWarehouseDetailsRow(ByVal row As ViwAccWarehouseDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsDoc = New dsDoc
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ViwAccWarehouseDetailsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class AccChequeFreeDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeFreeRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChequeNo As Global.System.Data.DataColumn
        
        Private columnChequeDate As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDocItemID As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeFree"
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
        Public ReadOnly Property ChequeNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ChequeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeFreeRow
            Get
                Return CType(Me.Rows(index),AccChequeFreeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeFreeRowChanging As AccChequeFreeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeFreeRowChanged As AccChequeFreeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeFreeRowDeleting As AccChequeFreeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeFreeRowDeleted As AccChequeFreeRowChangeEventHandler
        
    End Class
    
End Class
