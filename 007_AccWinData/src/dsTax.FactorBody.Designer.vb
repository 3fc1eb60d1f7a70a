Option Strict Off
Option Explicit On

Partial Public Class dsTax
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FactorBodyDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorBodyRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SproColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BrosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBros
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TcpbsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTcpbs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BsrnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBsrn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TsstamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsstam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNw
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SsrvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSsrv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SscvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSscv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorBodyRow
            Get
                Return CType(Me.Rows(index),FactorBodyRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddFactorBodyRow(ByVal row As FactorBodyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddFactorBodyRow( _
                    ByVal Selected As Boolean,  _
                    ByVal parentFactorHeaderRowByFactorHeader_FactorBody As FactorHeaderRow,  _
                    ByVal Sstid As String,  _
                    ByVal Sstt As String,  _
                    ByVal Mu As String,  _
                    ByVal Am As Decimal,  _
                    ByVal Fee As Decimal,  _
                    ByVal Cfee As Decimal,  _
                    ByVal Cut As String,  _
                    ByVal Exr As Decimal,  _
                    ByVal Prdis As Decimal,  _
                    ByVal Dis As Decimal,  _
                    ByVal Adis As Decimal,  _
                    ByVal Vra As Decimal,  _
                    ByVal Vam As Decimal,  _
                    ByVal Odt As String,  _
                    ByVal Odr As Decimal,  _
                    ByVal Odam As Decimal,  _
                    ByVal Olt As String,  _
                    ByVal Olr As Decimal,  _
                    ByVal Olam As Decimal,  _
                    ByVal Consfee As Decimal,  _
                    ByVal Spro As Decimal,  _
                    ByVal Bros As Decimal,  _
                    ByVal Tcpbs As Decimal,  _
                    ByVal Cop As Decimal,  _
                    ByVal Vop As Decimal,  _
                    ByVal Bsrn As String,  _
                    ByVal Tsstam As Decimal,  _
                    ByVal Nw As Decimal,  _
                    ByVal Ssrv As Decimal,  _
                    ByVal Sscv As Decimal,  _
                    ByVal BackColor As Integer,  _
                    ByVal ForeColor As Integer) As FactorBodyRow
            Dim rowFactorBodyRow As FactorBodyRow = CType(Me.NewRow,FactorBodyRow)
            Dim columnValuesArray() As Object = New Object() {Selected, Nothing, Sstid, Sstt, Mu, Am, Fee, Cfee, Cut, Exr, Prdis, Dis, Adis, Vra, Vam, Odt, Odr, Odam, Olt, Olr, Olam, Consfee, Spro, Bros, Tcpbs, Cop, Vop, Bsrn, Tsstam, Nw, Ssrv, Sscv, BackColor, ForeColor}
            If (Not (parentFactorHeaderRowByFactorHeader_FactorBody) Is Nothing) Then
                columnValuesArray(1) = parentFactorHeaderRowByFactorHeader_FactorBody(0)
            End If
            rowFactorBodyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorBodyRow)
            Return rowFactorBodyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorBodyDataTable = CType(MyBase.Clone,FactorBodyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorBodyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnHeaderID = MyBase.Columns("HeaderID")
            Me.columnSstid = MyBase.Columns("Sstid")
            Me.columnSstt = MyBase.Columns("Sstt")
            Me.columnMu = MyBase.Columns("Mu")
            Me.columnAm = MyBase.Columns("Am")
            Me.columnFee = MyBase.Columns("Fee")
            Me.columnCfee = MyBase.Columns("Cfee")
            Me.columnCut = MyBase.Columns("Cut")
            Me.columnExr = MyBase.Columns("Exr")
            Me.columnPrdis = MyBase.Columns("Prdis")
            Me.columnDis = MyBase.Columns("Dis")
            Me.columnAdis = MyBase.Columns("Adis")
            Me.columnVra = MyBase.Columns("Vra")
            Me.columnVam = MyBase.Columns("Vam")
            Me.columnOdt = MyBase.Columns("Odt")
            Me.columnOdr = MyBase.Columns("Odr")
            Me.columnOdam = MyBase.Columns("Odam")
            Me.columnOlt = MyBase.Columns("Olt")
            Me.columnOlr = MyBase.Columns("Olr")
            Me.columnOlam = MyBase.Columns("Olam")
            Me.columnConsfee = MyBase.Columns("Consfee")
            Me.columnSpro = MyBase.Columns("Spro")
            Me.columnBros = MyBase.Columns("Bros")
            Me.columnTcpbs = MyBase.Columns("Tcpbs")
            Me.columnCop = MyBase.Columns("Cop")
            Me.columnVop = MyBase.Columns("Vop")
            Me.columnBsrn = MyBase.Columns("Bsrn")
            Me.columnTsstam = MyBase.Columns("Tsstam")
            Me.columnNw = MyBase.Columns("Nw")
            Me.columnSsrv = MyBase.Columns("Ssrv")
            Me.columnSscv = MyBase.Columns("Sscv")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnHeaderID = New Global.System.Data.DataColumn("HeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderID)
            Me.columnSstid = New Global.System.Data.DataColumn("Sstid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSstid)
            Me.columnSstt = New Global.System.Data.DataColumn("Sstt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSstt)
            Me.columnMu = New Global.System.Data.DataColumn("Mu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMu)
            Me.columnAm = New Global.System.Data.DataColumn("Am", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAm)
            Me.columnFee = New Global.System.Data.DataColumn("Fee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFee)
            Me.columnCfee = New Global.System.Data.DataColumn("Cfee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCfee)
            Me.columnCut = New Global.System.Data.DataColumn("Cut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCut)
            Me.columnExr = New Global.System.Data.DataColumn("Exr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExr)
            Me.columnPrdis = New Global.System.Data.DataColumn("Prdis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrdis)
            Me.columnDis = New Global.System.Data.DataColumn("Dis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDis)
            Me.columnAdis = New Global.System.Data.DataColumn("Adis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdis)
            Me.columnVra = New Global.System.Data.DataColumn("Vra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVra)
            Me.columnVam = New Global.System.Data.DataColumn("Vam", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVam)
            Me.columnOdt = New Global.System.Data.DataColumn("Odt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOdt)
            Me.columnOdr = New Global.System.Data.DataColumn("Odr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOdr)
            Me.columnOdam = New Global.System.Data.DataColumn("Odam", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOdam)
            Me.columnOlt = New Global.System.Data.DataColumn("Olt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOlt)
            Me.columnOlr = New Global.System.Data.DataColumn("Olr", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOlr)
            Me.columnOlam = New Global.System.Data.DataColumn("Olam", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOlam)
            Me.columnConsfee = New Global.System.Data.DataColumn("Consfee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsfee)
            Me.columnSpro = New Global.System.Data.DataColumn("Spro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpro)
            Me.columnBros = New Global.System.Data.DataColumn("Bros", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBros)
            Me.columnTcpbs = New Global.System.Data.DataColumn("Tcpbs", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTcpbs)
            Me.columnCop = New Global.System.Data.DataColumn("Cop", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCop)
            Me.columnVop = New Global.System.Data.DataColumn("Vop", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVop)
            Me.columnBsrn = New Global.System.Data.DataColumn("Bsrn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBsrn)
            Me.columnTsstam = New Global.System.Data.DataColumn("Tsstam", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsstam)
            Me.columnNw = New Global.System.Data.DataColumn("Nw", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNw)
            Me.columnSsrv = New Global.System.Data.DataColumn("Ssrv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSsrv)
            Me.columnSscv = New Global.System.Data.DataColumn("Sscv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSscv)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnHeaderID.AllowDBNull = false
            Me.columnSstid.Caption = " خدمت/کالا شناسه"
            Me.columnSstt.Caption = "شرح کالا/خدمت"
            Me.columnMu.Caption = "واحد اندازه گیزی"
            Me.columnAm.Caption = "تعداد/مقدار"
            Me.columnFee.Caption = "مبلغ واخد"
            Me.columnCfee.Caption = "میزان ارز"
            Me.columnCut.Caption = "نوع ارز"
            Me.columnExr.Caption = "نرخ برابری ارز با ریال"
            Me.columnPrdis.Caption = "مبلغ قبل از تخفیف"
            Me.columnDis.Caption = "مبلغ تخفیف"
            Me.columnAdis.Caption = "مبلغ بعد از تخفیف"
            Me.columnVra.Caption = "نرخ مالیات بر ارزش افزوده"
            Me.columnVam.Caption = "مبلغ مالیات بر ارزش افزوده"
            Me.columnOdt.Caption = "موضوع سایرمالیات و عوارض "
            Me.columnOdr.Caption = "رخ سایرمالیات و عوارض"
            Me.columnOdam.Caption = "مبلغ سایرمالیات و عوارض "
            Me.columnOlt.Caption = " موضوع سایر وجوه قانونی "
            Me.columnOlr.Caption = "نرخ سایر وجوه قانونی "
            Me.columnOlam.Caption = "مبلغ سایر وجوه قانونی "
            Me.columnConsfee.Caption = "اجرت ساخت"
            Me.columnSpro.Caption = "سود فروشنده"
            Me.columnBros.Caption = "حق العمل"
            Me.columnTcpbs.Caption = "جمع کل اجرت، حقالعمل و سود"
            Me.columnCop.Caption = "سهم نقدی از پرداخت"
            Me.columnVop.Caption = "سهم ارزش افزوده از پرداخت"
            Me.columnBsrn.Caption = "شناسه یکتای ثبت قرارداد حق العملکاری"
            Me.columnTsstam.Caption = "مبلغ کل کاال/خدمت"
            Me.columnNw.Caption = "وزن خالص"
            Me.columnSsrv.Caption = "ارزش ریالی کالا"
            Me.columnSscv.Caption = "ارزش ارزی کالا"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFactorBodyRow() As FactorBodyRow
            Return CType(Me.NewRow,FactorBodyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorBodyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorBodyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FactorBodyRowChanged(Me, New FactorBodyRowChangeEvent(CType(e.Row,FactorBodyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FactorBodyRowChanging(Me, New FactorBodyRowChangeEvent(CType(e.Row,FactorBodyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FactorBodyRowDeleted(Me, New FactorBodyRowChangeEvent(CType(e.Row,FactorBodyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FactorBodyRowDeleting(Me, New FactorBodyRowChangeEvent(CType(e.Row,FactorBodyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFactorBodyRow(ByVal row As FactorBodyRow)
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
            attribute2.FixedValue = "FactorBodyDataTable"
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
    
End Class
