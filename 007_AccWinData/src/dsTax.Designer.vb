Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsTax
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FactorHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorHeaderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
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
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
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
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnTaxStatus = New Global.System.Data.DataColumn("TaxStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxStatus)
            Me.columnTaxName = New Global.System.Data.DataColumn("TaxName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FactorHeaderKey1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnNumber.AllowDBNull = false
            Me.columnUserNumber.AllowDBNull = false
            Me.columnTaxid.Caption = "شماره منحصر به فرد مالیاتی"
            Me.columnDate.AllowDBNull = false
            Me.columnDatePer.AllowDBNull = false
            Me.columnDatePer.ReadOnly = true
            Me.columnDatePer.MaxLength = 12
            Me.columnIndatim.Caption = "تاریخ و زمان صدور"
            Me.columnCreateDate.AllowDBNull = false
            Me.columnCreateDate.Caption = "Date"
            Me.columnCreateDatePer.ReadOnly = true
            Me.columnCreateDatePer.Caption = "DatePer"
            Me.columnCreateDatePer.MaxLength = 12
            Me.columnIndati2m.Caption = "تاریخ و زمان ایجاد"
            Me.columnInty.Caption = "نوع صورتحساب"
            Me.columnInno.Caption = "سریال صورتحساب"
            Me.columnIrtaxid.Caption = "شماره منحصر به فرد مالیاتی صورتحساب مرجع"
            Me.columnInp.Caption = "الگوی صورتحساب"
            Me.columnIns.Caption = "موضوع صورتحساب"
            Me.columnTins.Caption = "شماره اقتصادی فروشنده"
            Me.columnDescription.MaxLength = 2000
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnTob.Caption = "نوع شخص خریدار"
            Me.columnBid.Caption = " شماره/شناسه ملی/شناسه مشارکت مدنی/کد فراگیر خریدار "
            Me.columnTinb.Caption = "شماره اقتصادی خریدار"
            Me.columnSbc.Caption = "کد شعبه فروشنده"
            Me.columnBpc.Caption = "کد پستی خریدار"
            Me.columnBbc.Caption = "کد شعبه خریدار"
            Me.columnFt.Caption = "نوع پرواز"
            Me.columnBpn.Caption = "شماره گذرنامه خریدار"
            Me.columnScln.Caption = "شماره پروانه گمرکی فروشنده"
            Me.columnScc.Caption = "کد گمرک محل اظهار"
            Me.columnCrn.Caption = "شناسه یکتای ثبت قرارداد فروشنده"
            Me.columnBillid.Caption = "شماره اشتراک/ شناسه قبض بهره بردار"
            Me.columnPersonTitle.ReadOnly = true
            Me.columnPersonTitle.MaxLength = 500
            Me.columnTprdisTotalPrice.Caption = "مجموع مبلغ قبل از کسر تخفیف"
            Me.columnSelected.DefaultValue = false
            Me.columnTdisDiscont.Caption = "مجموع تخفیفات"
            Me.columnTadis.Caption = "مجموع مبلغ پس از کسر تخفیف "
            Me.columnTvamMaliatAfzodeh.Caption = "مجموع مالیات بر ارزش افزوده"
            Me.columnTodamSayerMaliat.Caption = " مجموع سایر مالیات، عوارض و وجوه قانونی"
            Me.columnTbillPaid.Caption = "مجموع صورتحساب"
            Me.columnSetm.Caption = "روش تسویه"
            Me.columnCapNaghdi.Caption = "مبلغ پرداختی نقدی"
            Me.columnInspNesieh.Caption = " نسیه پرداختی مبلغ"
            Me.columnTvopPaiedTax.Caption = "مجموع سهم مالیات بر ارزش افزوده از پرداخت"
            Me.columnTax17.Caption = "مالیات موضوع ماده 17"
            Me.columnCdcn.Caption = " شماره کوتاژ اظهارنامه گمرکی"
            Me.columnCdcd.Caption = "تاریخ کوتاژ اظهارنامه گمرکی"
            Me.columnTonw.Caption = "مجموع وزن خالص"
            Me.columnTorv.Caption = "مجموع ارزش ریالی"
            Me.columnTocv.Caption = "مجموع ارزش ارزی"
            Me.columnReferenceNumber.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFactorHeaderRow() As FactorHeaderRow
            Return CType(Me.NewRow,FactorHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FactorHeaderRowChanged(Me, New FactorHeaderRowChangeEvent(CType(e.Row,FactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FactorHeaderRowChanging(Me, New FactorHeaderRowChangeEvent(CType(e.Row,FactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FactorHeaderRowDeleted(Me, New FactorHeaderRowChangeEvent(CType(e.Row,FactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FactorHeaderRowDeleting(Me, New FactorHeaderRowChangeEvent(CType(e.Row,FactorHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFactorHeaderRow(ByVal row As FactorHeaderRow)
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
            attribute2.FixedValue = "FactorHeaderDataTable"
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
        
        Private Sub FactorHeaderDataTable_ColumnChanging(ByVal sender As Global.System.Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.TaxidColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FactorBodyDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorBodyRow)
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnHeaderID As Global.System.Data.DataColumn
        
        Private columnSstid As Global.System.Data.DataColumn
        
        Private columnSstt As Global.System.Data.DataColumn
        
        Private columnMu As Global.System.Data.DataColumn
        
        Private columnAm As Global.System.Data.DataColumn
        
        Private columnFee As Global.System.Data.DataColumn
        
        Private columnCfee As Global.System.Data.DataColumn
        
        Private columnCut As Global.System.Data.DataColumn
        
        Private columnExr As Global.System.Data.DataColumn
        
        Private columnPrdis As Global.System.Data.DataColumn
        
        Private columnDis As Global.System.Data.DataColumn
        
        Private columnAdis As Global.System.Data.DataColumn
        
        Private columnVra As Global.System.Data.DataColumn
        
        Private columnVam As Global.System.Data.DataColumn
        
        Private columnOdt As Global.System.Data.DataColumn
        
        Private columnOdr As Global.System.Data.DataColumn
        
        Private columnOdam As Global.System.Data.DataColumn
        
        Private columnOlt As Global.System.Data.DataColumn
        
        Private columnOlr As Global.System.Data.DataColumn
        
        Private columnOlam As Global.System.Data.DataColumn
        
        Private columnConsfee As Global.System.Data.DataColumn
        
        Private columnSpro As Global.System.Data.DataColumn
        
        Private columnBros As Global.System.Data.DataColumn
        
        Private columnTcpbs As Global.System.Data.DataColumn
        
        Private columnCop As Global.System.Data.DataColumn
        
        Private columnVop As Global.System.Data.DataColumn
        
        Private columnBsrn As Global.System.Data.DataColumn
        
        Private columnTsstam As Global.System.Data.DataColumn
        
        Private columnNw As Global.System.Data.DataColumn
        
        Private columnSsrv As Global.System.Data.DataColumn
        
        Private columnSscv As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FactorBody"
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
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FactorBodyRowChanging As FactorBodyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FactorBodyRowChanged As FactorBodyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FactorBodyRowDeleting As FactorBodyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FactorBodyRowDeleted As FactorBodyRowChangeEventHandler
        
    End Class
    
End Class
