Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsTax
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TaxFactorHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaxFactorHeaderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMyID = New Global.System.Data.DataColumn("MyID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnTaxid = New Global.System.Data.DataColumn("Taxid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxid)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnIndatim = New Global.System.Data.DataColumn("Indatim", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndatim)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnCreateDatePer = New Global.System.Data.DataColumn("CreateDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDatePer)
            Me.columnIndati2m = New Global.System.Data.DataColumn("Indati2m", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndati2m)
            Me.columnInty = New Global.System.Data.DataColumn("Inty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInty)
            Me.columnInno = New Global.System.Data.DataColumn("Inno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInno)
            Me.columnIrtaxid = New Global.System.Data.DataColumn("Irtaxid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIrtaxid)
            Me.columnInp = New Global.System.Data.DataColumn("Inp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInp)
            Me.columnIns = New Global.System.Data.DataColumn("Ins", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIns)
            Me.columnTins = New Global.System.Data.DataColumn("Tins", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTins)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnTob = New Global.System.Data.DataColumn("Tob", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTob)
            Me.columnBid = New Global.System.Data.DataColumn("Bid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBid)
            Me.columnTinb = New Global.System.Data.DataColumn("Tinb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTinb)
            Me.columnSbc = New Global.System.Data.DataColumn("Sbc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSbc)
            Me.columnBpc = New Global.System.Data.DataColumn("Bpc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBpc)
            Me.columnBbc = New Global.System.Data.DataColumn("Bbc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBbc)
            Me.columnFt = New Global.System.Data.DataColumn("Ft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFt)
            Me.columnBpn = New Global.System.Data.DataColumn("Bpn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBpn)
            Me.columnScln = New Global.System.Data.DataColumn("Scln", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScln)
            Me.columnScc = New Global.System.Data.DataColumn("Scc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScc)
            Me.columnCrn = New Global.System.Data.DataColumn("Crn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrn)
            Me.columnBillid = New Global.System.Data.DataColumn("Billid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillid)
            Me.columnPersonTitle = New Global.System.Data.DataColumn("PersonTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTitle)
            Me.columnTprdisTotalPrice = New Global.System.Data.DataColumn("TprdisTotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTprdisTotalPrice)
            Me.columnTdisDiscont = New Global.System.Data.DataColumn("TdisDiscont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTdisDiscont)
            Me.columnTadis = New Global.System.Data.DataColumn("Tadis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTadis)
            Me.columnTvamMaliatAfzodeh = New Global.System.Data.DataColumn("TvamMaliatAfzodeh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTvamMaliatAfzodeh)
            Me.columnTodamSayerMaliat = New Global.System.Data.DataColumn("TodamSayerMaliat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodamSayerMaliat)
            Me.columnTbillPaid = New Global.System.Data.DataColumn("TbillPaid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTbillPaid)
            Me.columnSetm = New Global.System.Data.DataColumn("Setm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSetm)
            Me.columnCapNaghdi = New Global.System.Data.DataColumn("CapNaghdi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapNaghdi)
            Me.columnInspNesieh = New Global.System.Data.DataColumn("InspNesieh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInspNesieh)
            Me.columnTvopPaiedTax = New Global.System.Data.DataColumn("TvopPaiedTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTvopPaiedTax)
            Me.columnTax17 = New Global.System.Data.DataColumn("Tax17", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax17)
            Me.columnCdcn = New Global.System.Data.DataColumn("Cdcn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCdcn)
            Me.columnCdcd = New Global.System.Data.DataColumn("Cdcd", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCdcd)
            Me.columnTonw = New Global.System.Data.DataColumn("Tonw", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTonw)
            Me.columnTorv = New Global.System.Data.DataColumn("Torv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTorv)
            Me.columnTocv = New Global.System.Data.DataColumn("Tocv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTocv)
            Me.columnUID = New Global.System.Data.DataColumn("UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUID)
            Me.columnReferenceNumber = New Global.System.Data.DataColumn("ReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenceNumber)
            Me.columnInsertDate = New Global.System.Data.DataColumn("InsertDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsertDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMyID}, true))
            Me.columnMyID.AutoIncrement = true
            Me.columnMyID.AutoIncrementSeed = -1
            Me.columnMyID.AutoIncrementStep = -1
            Me.columnMyID.AllowDBNull = false
            Me.columnMyID.Unique = true
            Me.columnID.AllowDBNull = false
            Me.columnNumber.AllowDBNull = false
            Me.columnUserNumber.AllowDBNull = false
            Me.columnTaxid.AllowDBNull = false
            Me.columnTaxid.MaxLength = 22
            Me.columnDate.AllowDBNull = false
            Me.columnDatePer.AllowDBNull = false
            Me.columnDatePer.MaxLength = 12
            Me.columnIndatim.AllowDBNull = false
            Me.columnCreateDate.AllowDBNull = false
            Me.columnCreateDatePer.AllowDBNull = false
            Me.columnCreateDatePer.MaxLength = 12
            Me.columnIndati2m.AllowDBNull = false
            Me.columnInty.AllowDBNull = false
            Me.columnInno.AllowDBNull = false
            Me.columnInno.MaxLength = 10
            Me.columnIrtaxid.AllowDBNull = false
            Me.columnIrtaxid.MaxLength = 22
            Me.columnInp.AllowDBNull = false
            Me.columnIns.AllowDBNull = false
            Me.columnTins.AllowDBNull = false
            Me.columnTins.MaxLength = 10
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 2000
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnTob.AllowDBNull = false
            Me.columnBid.AllowDBNull = false
            Me.columnBid.MaxLength = 22
            Me.columnTinb.AllowDBNull = false
            Me.columnTinb.MaxLength = 22
            Me.columnSbc.AllowDBNull = false
            Me.columnSbc.MaxLength = 22
            Me.columnBpc.AllowDBNull = false
            Me.columnBpc.MaxLength = 12
            Me.columnBbc.AllowDBNull = false
            Me.columnBbc.MaxLength = 22
            Me.columnFt.AllowDBNull = false
            Me.columnBpn.AllowDBNull = false
            Me.columnBpn.MaxLength = 50
            Me.columnScln.AllowDBNull = false
            Me.columnScln.MaxLength = 12
            Me.columnScc.AllowDBNull = false
            Me.columnScc.MaxLength = 12
            Me.columnCrn.AllowDBNull = false
            Me.columnCrn.MaxLength = 12
            Me.columnBillid.AllowDBNull = false
            Me.columnBillid.MaxLength = 12
            Me.columnPersonTitle.AllowDBNull = false
            Me.columnPersonTitle.MaxLength = 500
            Me.columnTprdisTotalPrice.AllowDBNull = false
            Me.columnTdisDiscont.AllowDBNull = false
            Me.columnTadis.AllowDBNull = false
            Me.columnTvamMaliatAfzodeh.AllowDBNull = false
            Me.columnTodamSayerMaliat.AllowDBNull = false
            Me.columnTbillPaid.AllowDBNull = false
            Me.columnSetm.AllowDBNull = false
            Me.columnCapNaghdi.AllowDBNull = false
            Me.columnInspNesieh.AllowDBNull = false
            Me.columnTvopPaiedTax.AllowDBNull = false
            Me.columnTax17.AllowDBNull = false
            Me.columnCdcn.AllowDBNull = false
            Me.columnCdcn.MaxLength = 22
            Me.columnCdcd.AllowDBNull = false
            Me.columnTonw.AllowDBNull = false
            Me.columnTorv.AllowDBNull = false
            Me.columnTocv.AllowDBNull = false
            Me.columnUID.AllowDBNull = false
            Me.columnReferenceNumber.AllowDBNull = false
            Me.columnReferenceNumber.MaxLength = 100
            Me.columnInsertDate.AllowDBNull = false
            Me.columnInserter.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTaxFactorHeaderRow() As TaxFactorHeaderRow
            Return CType(Me.NewRow,TaxFactorHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TaxFactorHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TaxFactorHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TaxFactorHeaderRowChanged(Me, New TaxFactorHeaderRowChangeEvent(CType(e.Row,TaxFactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TaxFactorHeaderRowChanging(Me, New TaxFactorHeaderRowChangeEvent(CType(e.Row,TaxFactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TaxFactorHeaderRowDeleted(Me, New TaxFactorHeaderRowChangeEvent(CType(e.Row,TaxFactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TaxFactorHeaderRowDeleting(Me, New TaxFactorHeaderRowChangeEvent(CType(e.Row,TaxFactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTaxFactorHeaderRow(ByVal row As TaxFactorHeaderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTax = New dsTax()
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
            attribute2.FixedValue = "TaxFactorHeaderDataTable"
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
    Partial Public Class TaxFactorBodyDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaxFactorBodyRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TaxFactorBody"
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
        Public ReadOnly Property HeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SstidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSstid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SsttColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSstt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CfeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCfee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ExrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PrdisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrdis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AdisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OdtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOdt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OdrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOdr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OdamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOdam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OlrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOlr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OlamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOlam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ConsfeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsfee
            End Get
        End Property
        
    End Class
    
End Class
