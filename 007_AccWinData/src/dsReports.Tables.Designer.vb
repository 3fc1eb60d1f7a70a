Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsReports"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsReports
    Inherits Global.System.Data.DataSet
    
    Private tableAccDocumentGoods As AccDocumentGoodsDataTable
    
    Private tableAccChequeReport As AccChequeReportDataTable
    
    Private tableAccDocumentGoodsPhase2 As AccDocumentGoodsPhase2DataTable
    
    Private tableViewChequeOutReport As ViewChequeOutReportDataTable
    
    Private tableLedger As LedgerDataTable
    
    Private tableAccChequeWeightedMean As AccChequeWeightedMeanDataTable
    
    Private tableAccBalanceReport As AccBalanceReportDataTable
    
    Private tableNumberDate As NumberDateDataTable
    
    Private tableViwDocument As ViwDocumentDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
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
            If (Not (ds.Tables("AccDocumentGoods")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocumentGoodsDataTable(ds.Tables("AccDocumentGoods")))
            End If
            If (Not (ds.Tables("AccChequeReport")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeReportDataTable(ds.Tables("AccChequeReport")))
            End If
            If (Not (ds.Tables("AccDocumentGoodsPhase2")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocumentGoodsPhase2DataTable(ds.Tables("AccDocumentGoodsPhase2")))
            End If
            If (Not (ds.Tables("ViewChequeOutReport")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChequeOutReportDataTable(ds.Tables("ViewChequeOutReport")))
            End If
            If (Not (ds.Tables("Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New LedgerDataTable(ds.Tables("Ledger")))
            End If
            If (Not (ds.Tables("AccChequeWeightedMean")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeWeightedMeanDataTable(ds.Tables("AccChequeWeightedMean")))
            End If
            If (Not (ds.Tables("AccBalanceReport")) Is Nothing) Then
                MyBase.Tables.Add(New AccBalanceReportDataTable(ds.Tables("AccBalanceReport")))
            End If
            If (Not (ds.Tables("NumberDate")) Is Nothing) Then
                MyBase.Tables.Add(New NumberDateDataTable(ds.Tables("NumberDate")))
            End If
            If (Not (ds.Tables("ViwDocument")) Is Nothing) Then
                MyBase.Tables.Add(New ViwDocumentDataTable(ds.Tables("ViwDocument")))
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
    
    Public ReadOnly Property AccDocumentGoods() As AccDocumentGoodsDataTable
        Get
            Return Me.tableAccDocumentGoods
        End Get
    End Property
    
    Public ReadOnly Property AccChequeReport() As AccChequeReportDataTable
        Get
            Return Me.tableAccChequeReport
        End Get
    End Property
    
    Public ReadOnly Property AccDocumentGoodsPhase2() As AccDocumentGoodsPhase2DataTable
        Get
            Return Me.tableAccDocumentGoodsPhase2
        End Get
    End Property
    
    Public ReadOnly Property ViewChequeOutReport() As ViewChequeOutReportDataTable
        Get
            Return Me.tableViewChequeOutReport
        End Get
    End Property
    
    Public ReadOnly Property Ledger() As LedgerDataTable
        Get
            Return Me.tableLedger
        End Get
    End Property
    
    Public ReadOnly Property AccChequeWeightedMean() As AccChequeWeightedMeanDataTable
        Get
            Return Me.tableAccChequeWeightedMean
        End Get
    End Property
    
    Public ReadOnly Property AccBalanceReport() As AccBalanceReportDataTable
        Get
            Return Me.tableAccBalanceReport
        End Get
    End Property
    
    Public ReadOnly Property NumberDate() As NumberDateDataTable
        Get
            Return Me.tableNumberDate
        End Get
    End Property
    
    Public ReadOnly Property ViwDocument() As ViwDocumentDataTable
        Get
            Return Me.tableViwDocument
        End Get
    End Property
    
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsReports = CType(MyBase.Clone,dsReports)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("AccDocumentGoods")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocumentGoodsDataTable(ds.Tables("AccDocumentGoods")))
            End If
            If (Not (ds.Tables("AccChequeReport")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeReportDataTable(ds.Tables("AccChequeReport")))
            End If
            If (Not (ds.Tables("AccDocumentGoodsPhase2")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocumentGoodsPhase2DataTable(ds.Tables("AccDocumentGoodsPhase2")))
            End If
            If (Not (ds.Tables("ViewChequeOutReport")) Is Nothing) Then
                MyBase.Tables.Add(New ViewChequeOutReportDataTable(ds.Tables("ViewChequeOutReport")))
            End If
            If (Not (ds.Tables("Ledger")) Is Nothing) Then
                MyBase.Tables.Add(New LedgerDataTable(ds.Tables("Ledger")))
            End If
            If (Not (ds.Tables("AccChequeWeightedMean")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeWeightedMeanDataTable(ds.Tables("AccChequeWeightedMean")))
            End If
            If (Not (ds.Tables("AccBalanceReport")) Is Nothing) Then
                MyBase.Tables.Add(New AccBalanceReportDataTable(ds.Tables("AccBalanceReport")))
            End If
            If (Not (ds.Tables("NumberDate")) Is Nothing) Then
                MyBase.Tables.Add(New NumberDateDataTable(ds.Tables("NumberDate")))
            End If
            If (Not (ds.Tables("ViwDocument")) Is Nothing) Then
                MyBase.Tables.Add(New ViwDocumentDataTable(ds.Tables("ViwDocument")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccDocumentGoods = CType(MyBase.Tables("AccDocumentGoods"),AccDocumentGoodsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocumentGoods) Is Nothing) Then
                Me.tableAccDocumentGoods.InitVars
            End If
        End If
        Me.tableAccChequeReport = CType(MyBase.Tables("AccChequeReport"),AccChequeReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeReport) Is Nothing) Then
                Me.tableAccChequeReport.InitVars
            End If
        End If
        Me.tableAccDocumentGoodsPhase2 = CType(MyBase.Tables("AccDocumentGoodsPhase2"),AccDocumentGoodsPhase2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocumentGoodsPhase2) Is Nothing) Then
                Me.tableAccDocumentGoodsPhase2.InitVars
            End If
        End If
        Me.tableViewChequeOutReport = CType(MyBase.Tables("ViewChequeOutReport"),ViewChequeOutReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewChequeOutReport) Is Nothing) Then
                Me.tableViewChequeOutReport.InitVars
            End If
        End If
        Me.tableLedger = CType(MyBase.Tables("Ledger"),LedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLedger) Is Nothing) Then
                Me.tableLedger.InitVars
            End If
        End If
        Me.tableAccChequeWeightedMean = CType(MyBase.Tables("AccChequeWeightedMean"),AccChequeWeightedMeanDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeWeightedMean) Is Nothing) Then
                Me.tableAccChequeWeightedMean.InitVars
            End If
        End If
        Me.tableAccBalanceReport = CType(MyBase.Tables("AccBalanceReport"),AccBalanceReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccBalanceReport) Is Nothing) Then
                Me.tableAccBalanceReport.InitVars
            End If
        End If
        Me.tableNumberDate = CType(MyBase.Tables("NumberDate"),NumberDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNumberDate) Is Nothing) Then
                Me.tableNumberDate.InitVars
            End If
        End If
        Me.tableViwDocument = CType(MyBase.Tables("ViwDocument"),ViwDocumentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwDocument) Is Nothing) Then
                Me.tableViwDocument.InitVars
            End If
        End If
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsReports"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsReports.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccDocumentGoods = New AccDocumentGoodsDataTable()
        MyBase.Tables.Add(Me.tableAccDocumentGoods)
        Me.tableAccChequeReport = New AccChequeReportDataTable()
        MyBase.Tables.Add(Me.tableAccChequeReport)
        Me.tableAccDocumentGoodsPhase2 = New AccDocumentGoodsPhase2DataTable()
        MyBase.Tables.Add(Me.tableAccDocumentGoodsPhase2)
        Me.tableViewChequeOutReport = New ViewChequeOutReportDataTable()
        MyBase.Tables.Add(Me.tableViewChequeOutReport)
        Me.tableLedger = New LedgerDataTable()
        MyBase.Tables.Add(Me.tableLedger)
        Me.tableAccChequeWeightedMean = New AccChequeWeightedMeanDataTable()
        MyBase.Tables.Add(Me.tableAccChequeWeightedMean)
        Me.tableAccBalanceReport = New AccBalanceReportDataTable()
        MyBase.Tables.Add(Me.tableAccBalanceReport)
        Me.tableNumberDate = New NumberDateDataTable()
        MyBase.Tables.Add(Me.tableNumberDate)
        Me.tableViwDocument = New ViwDocumentDataTable()
        MyBase.Tables.Add(Me.tableViwDocument)
    End Sub
    
    Private Function ShouldSerializeAccDocumentGoods() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeReport() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccDocumentGoodsPhase2() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViewChequeOutReport() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeLedger() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccChequeWeightedMean() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAccBalanceReport() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeNumberDate() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeViwDocument() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsReports = New dsReports()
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
    
    Public Delegate Sub AccDocumentGoodsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocumentGoodsRowChangeEvent)
    
    Public Delegate Sub AccChequeReportRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeReportRowChangeEvent)
    
    Public Delegate Sub AccDocumentGoodsPhase2RowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocumentGoodsPhase2RowChangeEvent)
    
    Public Delegate Sub ViewChequeOutReportRowChangeEventHandler(ByVal sender As Object, ByVal e As ViewChequeOutReportRowChangeEvent)
    
    Public Delegate Sub LedgerRowChangeEventHandler(ByVal sender As Object, ByVal e As LedgerRowChangeEvent)
    
    Public Delegate Sub AccChequeWeightedMeanRowChangeEventHandler(ByVal sender As Object, ByVal e As AccChequeWeightedMeanRowChangeEvent)
    
    Public Delegate Sub AccBalanceReportRowChangeEventHandler(ByVal sender As Object, ByVal e As AccBalanceReportRowChangeEvent)
    
    Public Delegate Sub NumberDateRowChangeEventHandler(ByVal sender As Object, ByVal e As NumberDateRowChangeEvent)
    
    Public Delegate Sub ViwDocumentRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwDocumentRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AccDocumentGoodsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocumentGoodsRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnItemID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnEndDate As Global.System.Data.DataColumn

        Private columnEndDatePer As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Private columnTotalCode As Global.System.Data.DataColumn

        Private columnControlCode As Global.System.Data.DataColumn

        Private columnDetailCode1 As Global.System.Data.DataColumn

        Private columnDetailCode2 As Global.System.Data.DataColumn

        Private columnAccTitle As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnRelationID As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnFactorNum As Global.System.Data.DataColumn

        Private columnConfirmed As Global.System.Data.DataColumn

        Private columnIsDebit As Global.System.Data.DataColumn

        Private columnSysName As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnCreditPrev As Global.System.Data.DataColumn

        Private columnDebitPrev As Global.System.Data.DataColumn

        Private columnCostCenter As Global.System.Data.DataColumn

        Private columnProject As Global.System.Data.DataColumn

        Private columnDetail2Title As Global.System.Data.DataColumn

        Private columnTempNumber As Global.System.Data.DataColumn

        Private columnTempDate As Global.System.Data.DataColumn

        Private columnDetail1Title As Global.System.Data.DataColumn

        Private columnControlTitle As Global.System.Data.DataColumn

        Private columnTotalTitle As Global.System.Data.DataColumn

        Private columnRemain As Global.System.Data.DataColumn

        Private columnItemIDs As Global.System.Data.DataColumn

        Private columnCreditMil As Global.System.Data.DataColumn

        Private columnDebitMil As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocumentGoods"
            Me.BeginInit
            Me.InitClass
            ' Sets the IsDebit, Code and Mil formulas, by which the ledgers sort and describe lines.
            Me.InitExpressions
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

        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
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

        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property

        Public ReadOnly Property EndDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDatePer
            End Get
        End Property

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property TotalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCode
            End Get
        End Property

        Public ReadOnly Property ControlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlCode
            End Get
        End Property

        Public ReadOnly Property DetailCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailCode1
            End Get
        End Property

        Public ReadOnly Property DetailCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailCode2
            End Get
        End Property

        Public ReadOnly Property AccTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccTitle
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

        Public ReadOnly Property RelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationID
            End Get
        End Property

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property FactorNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorNum
            End Get
        End Property

        Public ReadOnly Property ConfirmedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmed
            End Get
        End Property

        Public ReadOnly Property IsDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDebit
            End Get
        End Property

        Public ReadOnly Property SysNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSysName
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocumentGoodsRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocumentGoodsRowChanged(Me, New AccDocumentGoodsRowChangeEvent(CType(e.Row,AccDocumentGoodsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocumentGoodsRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocumentGoodsRowChanging(Me, New AccDocumentGoodsRowChangeEvent(CType(e.Row,AccDocumentGoodsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocumentGoodsRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocumentGoodsRowDeleted(Me, New AccDocumentGoodsRowChangeEvent(CType(e.Row,AccDocumentGoodsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocumentGoodsRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocumentGoodsRowDeleting(Me, New AccDocumentGoodsRowChangeEvent(CType(e.Row,AccDocumentGoodsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocumentGoodsRow(ByVal row As AccDocumentGoodsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocumentGoodsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocumentGoods As AccDocumentGoodsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocumentGoods = CType(Me.Table,AccDocumentGoodsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DocDateColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoods.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccDocumentGoods.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.IsPermanentColumn) = value
            End Set
        End Property

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ItemIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DescriptionColumn) = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return CType(Me(Me.tableAccDocumentGoods.EndDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.EndDateColumn) = value
            End Set
        End Property

        Public Property EndDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.EndDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.EndDatePerColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DocDatePerColumn) = value
            End Set
        End Property

        Public Property TotalCode() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.TotalCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.TotalCodeColumn) = value
            End Set
        End Property

        Public Property ControlCode() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ControlCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ControlCodeColumn) = value
            End Set
        End Property

        Public Property DetailCode1() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DetailCode1Column),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DetailCode1Column) = value
            End Set
        End Property

        Public Property DetailCode2() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DetailCode2Column),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DetailCode2Column) = value
            End Set
        End Property

        Public Property AccTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.AccTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.AccTitleColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoods.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ForeColorColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccDocumentGoods.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.SelectedColumn) = value
            End Set
        End Property

        Public Property RelationID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.RelationIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.RelationIDColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ShowOrderColumn) = value
            End Set
        End Property

        Public Property FactorNum() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoods.FactorNumColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.FactorNumColumn) = value
            End Set
        End Property

        Public Property Confirmed() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ConfirmedColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ConfirmedColumn) = value
            End Set
        End Property

        Public Property IsDebit() As Boolean
            Get
                Return CType(Me(Me.tableAccDocumentGoods.IsDebitColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.IsDebitColumn) = value
            End Set
        End Property

        Public Property SysName() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.SysNameColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.SysNameColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.CodeColumn) = value
            End Set
        End Property

        Public Property CreditPrev() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.CreditPrevColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.CreditPrevColumn) = value
            End Set
        End Property

        Public Property DebitPrev() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DebitPrevColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DebitPrevColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ProjectColumn) = value
            End Set
        End Property

        Public Property Detail2Title() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.Detail2TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.Detail2TitleColumn) = value
            End Set
        End Property

        Public Property TempNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoods.TempNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.TempNumberColumn) = value
            End Set
        End Property

        Public Property TempDate() As Date
            Get
                Return CType(Me(Me.tableAccDocumentGoods.TempDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.TempDateColumn) = value
            End Set
        End Property

        Public Property Detail1Title() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.Detail1TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.Detail1TitleColumn) = value
            End Set
        End Property

        Public Property ControlTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ControlTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ControlTitleColumn) = value
            End Set
        End Property

        Public Property TotalTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.TotalTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.TotalTitleColumn) = value
            End Set
        End Property

        Public Property Remain() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.RemainColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.RemainColumn) = value
            End Set
        End Property

        Public Property ItemIDs() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoods.ItemIDsColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.ItemIDsColumn) = value
            End Set
        End Property

        Public Property CreditMil() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.CreditMilColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.CreditMilColumn) = value
            End Set
        End Property

        Public Property DebitMil() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoods.DebitMilColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoods.DebitMilColumn) = value
            End Set
        End Property

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.FlagsColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccDocumentGoods.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccDocumentGoods.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDocumentGoods.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDocumentGoods.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocumentGoods.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.EndDateColumn)
        End Function

        Public Function IsTotalCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.TotalCodeColumn)
        End Function

        Public Function IsControlCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.ControlCodeColumn)
        End Function

        Public Function IsDetailCode1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DetailCode1Column)
        End Function

        Public Function IsDetailCode2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.DetailCode2Column)
        End Function

        Public Function IsAccTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.AccTitleColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccDocumentGoods.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccDocumentGoods.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.SelectedColumn)
        End Function

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.RelationIDColumn)
        End Function

        Public Function IsFactorNumNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.FactorNumColumn)
        End Function

        Public Function IsConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.ConfirmedColumn)
        End Function

        Public Function IsSysNameNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.SysNameColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoods.CodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocumentGoodsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocumentGoodsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocumentGoodsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocumentGoodsRow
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
    Partial Public Class AccChequeReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeReportRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeReport"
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

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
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

        Public ReadOnly Property CashDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocNumber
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

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ChequeDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDatePer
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

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property CashDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemID
            End Get
        End Property

        Public ReadOnly Property ItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemDescription
            End Get
        End Property

        Public ReadOnly Property CashItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashItemDescription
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

        Public ReadOnly Property TotalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCode
            End Get
        End Property

        Public ReadOnly Property ControlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlCode
            End Get
        End Property

        Public ReadOnly Property Detail1CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail1Code
            End Get
        End Property

        Public ReadOnly Property Detail2CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail2Code
            End Get
        End Property

        Public ReadOnly Property TotalTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTitle
            End Get
        End Property

        Public ReadOnly Property ControlTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlTitle
            End Get
        End Property

        Public ReadOnly Property Detail1TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail1Title
            End Get
        End Property

        Public ReadOnly Property Detail2TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail2Title
            End Get
        End Property

        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
            End Get
        End Property

        Public ReadOnly Property CreateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDatePer
            End Get
        End Property

        Public ReadOnly Property UpdateDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDatePer
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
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

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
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

        Public ReadOnly Property AccFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccFrom
            End Get
        End Property

        Public ReadOnly Property AccToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccTo
            End Get
        End Property

        Public ReadOnly Property ReturnDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDescription
            End Get
        End Property

        Public ReadOnly Property ReturnNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnNumber
            End Get
        End Property

        Public ReadOnly Property ReturnFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnFlags
            End Get
        End Property

        Public ReadOnly Property ReturnIsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnIsPermanent
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeReportRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeReport As AccChequeReportDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeReport = CType(Me.Table,AccChequeReportDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.IDColumn) = value
            End Set
        End Property

        Public Property DebitTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DebitTotalIDColumn) = value
            End Set
        End Property

        Public Property DebitControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DebitControlIDColumn) = value
            End Set
        End Property

        Public Property DebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DebitDetailID1Column) = value
            End Set
        End Property

        Public Property DebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DebitDetailID2Column) = value
            End Set
        End Property

        Public Property CreditTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreditTotalIDColumn) = value
            End Set
        End Property

        Public Property CreditControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreditControlIDColumn) = value
            End Set
        End Property

        Public Property CreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreditDetailID1Column) = value
            End Set
        End Property

        Public Property CreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreditDetailID2Column) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DocNumberColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReport.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReport.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.BankNameColumn) = value
            End Set
        End Property

        Public Property BankBranch() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.BankBranchColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.BankBranchColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReport.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReport.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeReport.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeReport.ChequeValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.DescriptionColumn) = value
            End Set
        End Property

        Public Property Status() As Short
            Get
                Return CType(Me(Me.tableAccChequeReport.StatusColumn),Short)
            End Get
            Set
                Me(Me.tableAccChequeReport.StatusColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReport.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashDateColumn) = value
            End Set
        End Property

        Public Property CashDocNumber() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CashDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashDocNumberColumn) = value
            End Set
        End Property

        Public Property CashItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReport.CashItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashItemRelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReport.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReport.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.UpdaterColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccChequeReport.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccChequeReport.SelectedColumn) = value
            End Set
        End Property

        Public Property ChequeDatePer() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ChequeDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ChequeDatePerColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReport.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReport.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReport.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReport.ForeColorColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DocItemIDColumn) = value
            End Set
        End Property

        Public Property CashDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CashDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashDocItemIDColumn) = value
            End Set
        End Property

        Public Property ItemDescription() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ItemDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ItemDescriptionColumn) = value
            End Set
        End Property

        Public Property CashItemDescription() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.CashItemDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashItemDescriptionColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ProjectColumn) = value
            End Set
        End Property

        Public Property TotalCode() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.TotalCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.TotalCodeColumn) = value
            End Set
        End Property

        Public Property ControlCode() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ControlCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ControlCodeColumn) = value
            End Set
        End Property

        Public Property Detail1Code() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.Detail1CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.Detail1CodeColumn) = value
            End Set
        End Property

        Public Property Detail2Code() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.Detail2CodeColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.Detail2CodeColumn) = value
            End Set
        End Property

        Public Property TotalTitle() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.TotalTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.TotalTitleColumn) = value
            End Set
        End Property

        Public Property ControlTitle() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ControlTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ControlTitleColumn) = value
            End Set
        End Property

        Public Property Detail1Title() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.Detail1TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.Detail1TitleColumn) = value
            End Set
        End Property

        Public Property Detail2Title() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.Detail2TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.Detail2TitleColumn) = value
            End Set
        End Property

        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeReport.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreateDateColumn) = value
            End Set
        End Property

        Public Property CreateDatePer() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.CreateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.CreateDatePerColumn) = value
            End Set
        End Property

        Public Property UpdateDatePer() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.UpdateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.UpdateDatePerColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Type() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.TypeColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.TypeColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DetailID2Column) = value
            End Set
        End Property

        Public Property AccFrom() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.AccFromColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.AccFromColumn) = value
            End Set
        End Property

        Public Property AccTo() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.AccToColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.AccToColumn) = value
            End Set
        End Property

        Public Property ReturnDescription() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnDescriptionColumn) = value
            End Set
        End Property

        Public Property ReturnNumber() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnNumberColumn) = value
            End Set
        End Property

        Public Property ReturnFlags() As Integer
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnFlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnFlagsColumn) = value
            End Set
        End Property

        Public Property ReturnIsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnIsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnIsPermanentColumn) = value
            End Set
        End Property

        Public Property ReturnDocItemID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnDocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property ReturnDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.ReturnDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.ReturnDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property CashDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableAccChequeReport.CashDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeReport.CashDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property CostCenterTitle() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.CostCenterTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.CostCenterTitleColumn) = value
            End Set
        End Property

        Public Property ProjectTitle() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.ProjectTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.ProjectTitleColumn) = value
            End Set
        End Property

        Public Property TypeText() As String
            Get
                Return CType(Me(Me.tableAccChequeReport.TypeTextColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeReport.TypeTextColumn) = value
            End Set
        End Property

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DocNumberColumn)
        End Function

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DocItemRelationIDColumn)
        End Function

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.ChequeValueColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccChequeReport.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.StatusColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.UpdaterColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.SelectedColumn)
        End Function

        Public Function IsChequeDatePerNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.ChequeDatePerColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccChequeReport.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccChequeReport.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableAccChequeReport.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCashDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.CashDocItemIDColumn)
        End Function

        Public Function IsTotalCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.TotalCodeColumn)
        End Function

        Public Function IsControlCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.ControlCodeColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.TypeColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccChequeReport.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccChequeReport.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccChequeReport.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccChequeReport.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReturnDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.ReturnDocItemIDColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeReport.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableAccChequeReport.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeReportRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeReportRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeReportRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeReportRow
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocumentGoodsPhase2Row
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocumentGoodsPhase2 As AccDocumentGoodsPhase2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocumentGoodsPhase2 = CType(Me.Table,AccDocumentGoodsPhase2DataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DocDateColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.IsPermanentColumn) = value
            End Set
        End Property

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ItemIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DescriptionColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.SelectedColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DocDatePerColumn) = value
            End Set
        End Property

        Public Property TotalCode() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.TotalCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.TotalCodeColumn) = value
            End Set
        End Property

        Public Property ControlCode() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ControlCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ControlCodeColumn) = value
            End Set
        End Property

        Public Property DetailCode1() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DetailCode1Column),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DetailCode1Column) = value
            End Set
        End Property

        Public Property DetailCode2() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.DetailCode2Column),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.DetailCode2Column) = value
            End Set
        End Property

        Public Property AccTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.AccTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.AccTitleColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.RelationIDColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ShowOrderColumn) = value
            End Set
        End Property

        Public Property CostCenter() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.CostCenterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.CostCenterColumn) = value
            End Set
        End Property

        Public Property Project() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ProjectColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ProjectColumn) = value
            End Set
        End Property

        Public Property Detail2Title() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.Detail2TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.Detail2TitleColumn) = value
            End Set
        End Property

        Public Property TempNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.TempNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.TempNumberColumn) = value
            End Set
        End Property

        Public Property TempDate() As Date
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.TempDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.TempDateColumn) = value
            End Set
        End Property

        Public Property Detail1Title() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.Detail1TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.Detail1TitleColumn) = value
            End Set
        End Property

        Public Property ControlTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.ControlTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.ControlTitleColumn) = value
            End Set
        End Property

        Public Property TotalTitle() As String
            Get
                Return CType(Me(Me.tableAccDocumentGoodsPhase2.TotalTitleColumn),String)
            End Get
            Set
                Me(Me.tableAccDocumentGoodsPhase2.TotalTitleColumn) = value
            End Set
        End Property

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.FlagsColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccDocumentGoodsPhase2.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccDocumentGoodsPhase2.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDocumentGoodsPhase2.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDocumentGoodsPhase2.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocumentGoodsPhase2.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.SelectedColumn)
        End Function

        Public Function IsTotalCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.TotalCodeColumn)
        End Function

        Public Function IsControlCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.ControlCodeColumn)
        End Function

        Public Function IsDetailCode1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DetailCode1Column)
        End Function

        Public Function IsDetailCode2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.DetailCode2Column)
        End Function

        Public Function IsAccTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.AccTitleColumn)
        End Function

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocumentGoodsPhase2.RelationIDColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocumentGoodsPhase2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocumentGoodsPhase2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocumentGoodsPhase2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocumentGoodsPhase2Row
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
    Partial Public Class ViewChequeOutReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViewChequeOutReportRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnDebitTotalID As Global.System.Data.DataColumn

        Private columnDebitControlID As Global.System.Data.DataColumn

        Private columnDebitDetailID1 As Global.System.Data.DataColumn

        Private columnDebitDetailID2 As Global.System.Data.DataColumn

        Private columnCreditTotalID As Global.System.Data.DataColumn

        Private columnCreditControlID As Global.System.Data.DataColumn

        Private columnCreditDetailID1 As Global.System.Data.DataColumn

        Private columnCreditDetailID2 As Global.System.Data.DataColumn

        Private columnDocNumber As Global.System.Data.DataColumn

        Private columnDocItemRelationID As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankBranch As Global.System.Data.DataColumn

        Private columnChequeNo As Global.System.Data.DataColumn

        Private columnChequeDate As Global.System.Data.DataColumn

        Private columnChequeValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnCashDate As Global.System.Data.DataColumn

        Private columnCashDocNumber As Global.System.Data.DataColumn

        Private columnCashDocItemRelationID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnChequeDatePer As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnCashFlag As Global.System.Data.DataColumn

        Private columnCashIsPermanent As Global.System.Data.DataColumn

        Private columnCashDocItemID As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnItemDescription As Global.System.Data.DataColumn

        Private columnCashItemDescription As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnReturnDescription As Global.System.Data.DataColumn

        Private columnReturnNumber As Global.System.Data.DataColumn

        Private columnReturnFlags As Global.System.Data.DataColumn

        Private columnReturnIsPermanent As Global.System.Data.DataColumn

        Private columnReturnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnReturnDocHeaderID As Global.System.Data.DataColumn

        Private columnCashDocHeaderID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViewChequeOutReport"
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

        Public ReadOnly Property DocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocNumber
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

        Public ReadOnly Property CashDocNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocNumber
            End Get
        End Property

        Public ReadOnly Property CashDocItemRelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemRelationID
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

        Public ReadOnly Property ChequeDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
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

        Public ReadOnly Property CashFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashFlag
            End Get
        End Property

        Public ReadOnly Property CashIsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashIsPermanent
            End Get
        End Property

        Public ReadOnly Property CashDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocItemID
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property ItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemDescription
            End Get
        End Property

        Public ReadOnly Property CashItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashItemDescription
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

        Public ReadOnly Property ReturnDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDescription
            End Get
        End Property

        Public ReadOnly Property ReturnNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnNumber
            End Get
        End Property

        Public ReadOnly Property ReturnFlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnFlags
            End Get
        End Property

        Public ReadOnly Property ReturnIsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnIsPermanent
            End Get
        End Property

        Public ReadOnly Property ReturnDocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property ReturnDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property CashDocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDocHeaderID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViewChequeOutReportRow
            Get
                Return CType(Me.Rows(index),ViewChequeOutReportRow)
            End Get
        End Property

        Public Event ViewChequeOutReportRowChanging As ViewChequeOutReportRowChangeEventHandler

        Public Event ViewChequeOutReportRowChanged As ViewChequeOutReportRowChangeEventHandler

        Public Event ViewChequeOutReportRowDeleting As ViewChequeOutReportRowChangeEventHandler

        Public Event ViewChequeOutReportRowDeleted As ViewChequeOutReportRowChangeEventHandler

        Public Overloads Sub AddViewChequeOutReportRow(ByVal row As ViewChequeOutReportRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViewChequeOutReportRow(ByVal ID As Long, ByVal DebitTotalID As Long, ByVal DebitControlID As Long, ByVal DebitDetailID1 As Long, ByVal DebitDetailID2 As Long, ByVal CreditTotalID As Long, ByVal CreditControlID As Long, ByVal CreditDetailID1 As Long, ByVal CreditDetailID2 As Long, ByVal DocNumber As Long, ByVal DocItemRelationID As Integer, ByVal BankName As String, ByVal BankBranch As String, ByVal ChequeNo As Long, ByVal ChequeDate As Date, ByVal ChequeValue As Decimal, ByVal Description As String, ByVal Status As Integer, ByVal CashDate As Date, ByVal CashDocNumber As Long, ByVal CashDocItemRelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal ChequeDatePer As String, ByVal Selected As Boolean, ByVal Flags As Integer, ByVal IsPermanent As Boolean, ByVal CashFlag As Integer, ByVal CashIsPermanent As Boolean, ByVal CashDocItemID As Long, ByVal DocItemID As Long, ByVal ItemDescription As String, ByVal CashItemDescription As String, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal ReturnDescription As String, ByVal ReturnNumber As Long, ByVal ReturnFlags As Integer, ByVal ReturnIsPermanent As Boolean, ByVal ReturnDocItemID As Long, ByVal DocHeaderID As Long, ByVal ReturnDocHeaderID As Long, ByVal CashDocHeaderID As Long) As ViewChequeOutReportRow
            Dim rowViewChequeOutReportRow As ViewChequeOutReportRow = CType(Me.NewRow,ViewChequeOutReportRow)
            Dim columnValuesArray() As Object = New Object() {ID, DebitTotalID, DebitControlID, DebitDetailID1, DebitDetailID2, CreditTotalID, CreditControlID, CreditDetailID1, CreditDetailID2, DocNumber, DocItemRelationID, BankName, BankBranch, ChequeNo, ChequeDate, ChequeValue, Description, Status, CashDate, CashDocNumber, CashDocItemRelationID, UpdateDate, Updater, ChequeDatePer, Selected, Flags, IsPermanent, CashFlag, CashIsPermanent, CashDocItemID, DocItemID, ItemDescription, CashItemDescription, TotalID, ControlID, DetailID1, DetailID2, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, ReturnDescription, ReturnNumber, ReturnFlags, ReturnIsPermanent, ReturnDocItemID, DocHeaderID, ReturnDocHeaderID, CashDocHeaderID}
            rowViewChequeOutReportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViewChequeOutReportRow)
            Return rowViewChequeOutReportRow
        End Function

        Public Function FindByID(ByVal ID As Long) As ViewChequeOutReportRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViewChequeOutReportRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViewChequeOutReportDataTable = CType(MyBase.Clone,ViewChequeOutReportDataTable)
            cln.InitVars
            Return cln
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViewChequeOutReportRow
        Inherits Global.System.Data.DataRow
        
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.IDColumn) = value
            End Set
        End Property

        Public Property DebitTotalID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DebitTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DebitTotalIDColumn) = value
            End Set
        End Property

        Public Property DebitControlID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DebitControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DebitControlIDColumn) = value
            End Set
        End Property

        Public Property DebitDetailID1() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DebitDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DebitDetailID1Column) = value
            End Set
        End Property

        Public Property DebitDetailID2() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DebitDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DebitDetailID2Column) = value
            End Set
        End Property

        Public Property CreditTotalID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CreditTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CreditTotalIDColumn) = value
            End Set
        End Property

        Public Property CreditControlID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CreditControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CreditControlIDColumn) = value
            End Set
        End Property

        Public Property CreditDetailID1() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CreditDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CreditDetailID1Column) = value
            End Set
        End Property

        Public Property CreditDetailID2() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CreditDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CreditDetailID2Column) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DocNumberColumn) = value
            End Set
        End Property

        Public Property DocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.BankNameColumn) = value
            End Set
        End Property

        Public Property BankBranch() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.BankBranchColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.BankBranchColumn) = value
            End Set
        End Property

        Public Property ChequeNo() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ChequeNoColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ChequeValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DescriptionColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.StatusColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashDateColumn) = value
            End Set
        End Property

        Public Property CashDocNumber() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashDocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashDocNumberColumn) = value
            End Set
        End Property

        Public Property CashDocItemRelationID() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashDocItemRelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashDocItemRelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViewChequeOutReport.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.UpdaterColumn) = value
            End Set
        End Property

        Public Property ChequeDatePer() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ChequeDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ChequeDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViewChequeOutReport.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.SelectedColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViewChequeOutReport.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.IsPermanentColumn) = value
            End Set
        End Property

        Public Property CashFlag() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashFlagColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashFlagColumn) = value
            End Set
        End Property

        Public Property CashIsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashIsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashIsPermanentColumn) = value
            End Set
        End Property

        Public Property CashDocItemID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashDocItemIDColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DocItemIDColumn) = value
            End Set
        End Property

        Public Property ItemDescription() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ItemDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ItemDescriptionColumn) = value
            End Set
        End Property

        Public Property CashItemDescription() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashItemDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashItemDescriptionColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DetailID2Column) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property ReturnDescription() As String
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnDescriptionColumn) = value
            End Set
        End Property

        Public Property ReturnNumber() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnNumberColumn) = value
            End Set
        End Property

        Public Property ReturnFlags() As Integer
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnFlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnFlagsColumn) = value
            End Set
        End Property

        Public Property ReturnIsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnIsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnIsPermanentColumn) = value
            End Set
        End Property

        Public Property ReturnDocItemID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnDocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnDocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property ReturnDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.ReturnDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.ReturnDocHeaderIDColumn) = value
            End Set
        End Property

        Public Property CashDocHeaderID() As Long
            Get
                Return CType(Me(Me.tableViewChequeOutReport.CashDocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViewChequeOutReport.CashDocHeaderIDColumn) = value
            End Set
        End Property

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DocNumberColumn)
        End Function

        Public Function IsDocItemRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DocItemRelationIDColumn)
        End Function

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.ChequeValueColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViewChequeOutReport.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.StatusColumn)
        End Function

        Public Function IsChequeDatePerNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.ChequeDatePerColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.SelectedColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.FlagsColumn)
        End Function

        Public Function IsCashDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.CashDocItemIDColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tableViewChequeOutReport.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableViewChequeOutReport.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableViewChequeOutReport.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableViewChequeOutReport.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableViewChequeOutReport.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsReturnDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.ReturnDocItemIDColumn)
        End Function

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tableViewChequeOutReport.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tableViewChequeOutReport.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViewChequeOutReportRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViewChequeOutReportRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViewChequeOutReportRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViewChequeOutReportRow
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
    
    Partial Public Class LedgerDataTable
        Inherits Global.System.Data.TypedTableBase(Of LedgerRow)
        
        Public Event LedgerRowChanged As LedgerRowChangeEventHandler

        Public Event LedgerRowDeleting As LedgerRowChangeEventHandler

        Public Event LedgerRowDeleted As LedgerRowChangeEventHandler

        Public Overloads Sub AddLedgerRow(ByVal row As LedgerRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddLedgerRow(ByVal DocID As Long, ByVal ItemID As Long, ByVal DocNumber As Long, ByVal DocDate As Date, ByVal DocDatePer As String, ByVal Description As String, ByVal Debit As Decimal, ByVal Credit As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal AccTitle As String) As LedgerRow
            Dim rowLedgerRow As LedgerRow = CType(Me.NewRow,LedgerRow)
            Dim columnValuesArray() As Object = New Object() {DocID, ItemID, DocNumber, DocDate, DocDatePer, Description, Debit, Credit, TotalID, ControlID, DetailID1, DetailID2, AccTitle}
            rowLedgerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLedgerRow)
            Return rowLedgerRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LedgerDataTable = CType(MyBase.Clone,LedgerDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LedgerDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDocID = MyBase.Columns("DocID")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnDocNumber = MyBase.Columns("DocNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnAccTitle = MyBase.Columns("AccTitle")
        End Sub

        Private Sub InitClass()
            Me.columnDocID = New Global.System.Data.DataColumn("DocID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocID)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnDocNumber = New Global.System.Data.DataColumn("DocNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnAccTitle = New Global.System.Data.DataColumn("AccTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccTitle)
        End Sub

        Public Function NewLedgerRow() As LedgerRow
            Return CType(Me.NewRow,LedgerRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LedgerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LedgerRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LedgerRowChangedEvent) Is Nothing) Then
                RaiseEvent LedgerRowChanged(Me, New LedgerRowChangeEvent(CType(e.Row,LedgerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LedgerRowChangingEvent) Is Nothing) Then
                RaiseEvent LedgerRowChanging(Me, New LedgerRowChangeEvent(CType(e.Row,LedgerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LedgerRowDeletedEvent) Is Nothing) Then
                RaiseEvent LedgerRowDeleted(Me, New LedgerRowChangeEvent(CType(e.Row,LedgerRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LedgerRowDeletingEvent) Is Nothing) Then
                RaiseEvent LedgerRowDeleting(Me, New LedgerRowChangeEvent(CType(e.Row,LedgerRow), e.Action))
            End If
        End Sub

        Public Sub RemoveLedgerRow(ByVal row As LedgerRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports = New dsReports()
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
            attribute2.FixedValue = "LedgerDataTable"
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
    Partial Public Class LedgerRow
        Inherits Global.System.Data.DataRow
        
        Private tableLedger As LedgerDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLedger = CType(Me.Table,LedgerDataTable)
        End Sub

        Public Property DocID() As Long
            Get
                Return CType(Me(Me.tableLedger.DocIDColumn),Long)
            End Get
            Set
                Me(Me.tableLedger.DocIDColumn) = value
            End Set
        End Property

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableLedger.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableLedger.ItemIDColumn) = value
            End Set
        End Property

        Public Property DocNumber() As Long
            Get
                Return CType(Me(Me.tableLedger.DocNumberColumn),Long)
            End Get
            Set
                Me(Me.tableLedger.DocNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableLedger.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableLedger.DocDateColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableLedger.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableLedger.DocDatePerColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableLedger.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableLedger.DescriptionColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableLedger.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableLedger.DebitColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableLedger.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableLedger.CreditColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableLedger.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableLedger.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableLedger.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableLedger.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableLedger.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableLedger.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableLedger.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableLedger.DetailID2Column) = value
            End Set
        End Property

        Public Property AccTitle() As String
            Get
                Return CType(Me(Me.tableLedger.AccTitleColumn),String)
            End Get
            Set
                Me(Me.tableLedger.AccTitleColumn) = value
            End Set
        End Property

        Public Function IsDocNumberNull() As Boolean
            Return Me.IsNull(Me.tableLedger.DocNumberColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableLedger.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableLedger.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableLedger.DebitColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableLedger.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableLedger.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableLedger.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableLedger.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableLedger.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableLedger.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableLedger.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableLedger.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAccTitleNull() As Boolean
            Return Me.IsNull(Me.tableLedger.AccTitleColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class LedgerRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LedgerRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As LedgerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As LedgerRow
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
    Partial Public Class AccChequeWeightedMeanDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeWeightedMeanRow)
        
        Private columnChequeNo As Global.System.Data.DataColumn

        Private columnChequeDate As Global.System.Data.DataColumn

        Private columnChequeValue As Global.System.Data.DataColumn

        Private columnItemDescription As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnChequeDatePer As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnDayToBase As Global.System.Data.DataColumn

        Private columnWeightedValue As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeWeightedMean"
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

        Public ReadOnly Property ItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemDescription
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ChequeDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeDatePer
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

        Public ReadOnly Property DayToBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayToBase
            End Get
        End Property

        Public ReadOnly Property WeightedValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightedValue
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccChequeWeightedMeanRow
            Get
                Return CType(Me.Rows(index),AccChequeWeightedMeanRow)
            End Get
        End Property

        Public Event AccChequeWeightedMeanRowChanging As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowChanged As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowDeleting As AccChequeWeightedMeanRowChangeEventHandler

        Public Event AccChequeWeightedMeanRowDeleted As AccChequeWeightedMeanRowChangeEventHandler

        Public Overloads Sub AddAccChequeWeightedMeanRow(ByVal row As AccChequeWeightedMeanRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccChequeWeightedMeanRow(ByVal ChequeNo As String, ByVal ChequeDate As Date, ByVal ChequeValue As Decimal, ByVal ItemDescription As String, ByVal Selected As Boolean, ByVal ChequeDatePer As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal DayToBase As Short, ByVal WeightedValue As Decimal) As AccChequeWeightedMeanRow
            Dim rowAccChequeWeightedMeanRow As AccChequeWeightedMeanRow = CType(Me.NewRow,AccChequeWeightedMeanRow)
            Dim columnValuesArray() As Object = New Object() {ChequeNo, ChequeDate, ChequeValue, ItemDescription, Selected, ChequeDatePer, BackColor, ForeColor, DayToBase, WeightedValue, Nothing}
            rowAccChequeWeightedMeanRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeWeightedMeanRow)
            Return rowAccChequeWeightedMeanRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeWeightedMeanDataTable = CType(MyBase.Clone,AccChequeWeightedMeanDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeWeightedMeanDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnItemDescription = MyBase.Columns("ItemDescription")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnChequeDatePer = MyBase.Columns("ChequeDatePer")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnDayToBase = MyBase.Columns("DayToBase")
            Me.columnWeightedValue = MyBase.Columns("WeightedValue")
            Me.columnID = MyBase.Columns("ID")
        End Sub

        Private Sub InitClass()
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnItemDescription = New Global.System.Data.DataColumn("ItemDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemDescription)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnChequeDatePer = New Global.System.Data.DataColumn("ChequeDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDatePer)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnDayToBase = New Global.System.Data.DataColumn("DayToBase", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayToBase)
            Me.columnWeightedValue = New Global.System.Data.DataColumn("WeightedValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeightedValue)
            Me.columnWeightedValue.Expression = "DayToBase*ChequeValue"
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccChequeWeightedMeanRow() As AccChequeWeightedMeanRow
            Return CType(Me.NewRow,AccChequeWeightedMeanRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeWeightedMeanRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeWeightedMeanRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccChequeWeightedMeanRowChangedEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowChanged(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccChequeWeightedMeanRowChangingEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowChanging(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccChequeWeightedMeanRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowDeleted(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccChequeWeightedMeanRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccChequeWeightedMeanRowDeleting(Me, New AccChequeWeightedMeanRowChangeEvent(CType(e.Row,AccChequeWeightedMeanRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccChequeWeightedMeanRow(ByVal row As AccChequeWeightedMeanRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccChequeWeightedMeanRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccChequeWeightedMean As AccChequeWeightedMeanDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccChequeWeightedMean = CType(Me.Table,AccChequeWeightedMeanDataTable)
        End Sub

        Public Property ChequeNo() As String
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ChequeNoColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ChequeNoColumn) = value
            End Set
        End Property

        Public Property ChequeDate() As Date
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ChequeDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ChequeDateColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ChequeValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ChequeValueColumn) = value
            End Set
        End Property

        Public Property ItemDescription() As String
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ItemDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ItemDescriptionColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.SelectedColumn) = value
            End Set
        End Property

        Public Property ChequeDatePer() As String
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ChequeDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ChequeDatePerColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.ForeColorColumn) = value
            End Set
        End Property

        Public Property DayToBase() As Short
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.DayToBaseColumn),Short)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.DayToBaseColumn) = value
            End Set
        End Property

        Public Property WeightedValue() As Decimal
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.WeightedValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.WeightedValueColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccChequeWeightedMean.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccChequeWeightedMean.IDColumn) = value
            End Set
        End Property

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeWeightedMean.ChequeValueColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeWeightedMean.SelectedColumn)
        End Function

        Public Function IsChequeDatePerNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeWeightedMean.ChequeDatePerColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccChequeWeightedMean.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccChequeWeightedMean.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccChequeWeightedMean.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccChequeWeightedMeanRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccChequeWeightedMeanRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccChequeWeightedMeanRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccChequeWeightedMeanRow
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
    Partial Public Class AccBalanceReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccBalanceReportRow)
        
        Private columnDebit As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnRemDebit As Global.System.Data.DataColumn

        Private columnRemCredit As Global.System.Data.DataColumn

        Private columnAccID As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnAccCode As Global.System.Data.DataColumn

        Private columnReportCount As Global.System.Data.DataColumn

        Private columnLevel As Global.System.Data.DataColumn

        Private columnFirstDebit As Global.System.Data.DataColumn

        Private columnFirstCredit As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccBalanceReport"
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

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property RemDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemDebit
            End Get
        End Property

        Public ReadOnly Property RemCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemCredit
            End Get
        End Property

        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property AccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCode
            End Get
        End Property

        Public ReadOnly Property ReportCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportCount
            End Get
        End Property

        Public ReadOnly Property LevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevel
            End Get
        End Property

        Public ReadOnly Property FirstDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstDebit
            End Get
        End Property

        Public ReadOnly Property FirstCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstCredit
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccBalanceReportRow
            Get
                Return CType(Me.Rows(index),AccBalanceReportRow)
            End Get
        End Property

        Public Event AccBalanceReportRowChanging As AccBalanceReportRowChangeEventHandler

        Public Event AccBalanceReportRowChanged As AccBalanceReportRowChangeEventHandler

        Public Event AccBalanceReportRowDeleting As AccBalanceReportRowChangeEventHandler

        Public Event AccBalanceReportRowDeleted As AccBalanceReportRowChangeEventHandler

        Public Overloads Sub AddAccBalanceReportRow(ByVal row As AccBalanceReportRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccBalanceReportRow(ByVal Debit As Decimal, ByVal Credit As Decimal, ByVal RemDebit As Decimal, ByVal RemCredit As Decimal, ByVal AccID As Long, ByVal Title As String, ByVal Selected As Boolean, ByVal AccCode As String, ByVal ReportCount As Integer, ByVal Level As Short, ByVal FirstDebit As Decimal, ByVal FirstCredit As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer) As AccBalanceReportRow
            Dim rowAccBalanceReportRow As AccBalanceReportRow = CType(Me.NewRow,AccBalanceReportRow)
            Dim columnValuesArray() As Object = New Object() {Debit, Credit, RemDebit, RemCredit, AccID, Title, Selected, AccCode, ReportCount, Level, FirstDebit, FirstCredit, BackColor, ForeColor}
            rowAccBalanceReportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccBalanceReportRow)
            Return rowAccBalanceReportRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccBalanceReportDataTable = CType(MyBase.Clone,AccBalanceReportDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccBalanceReportDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnRemDebit = MyBase.Columns("RemDebit")
            Me.columnRemCredit = MyBase.Columns("RemCredit")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnAccCode = MyBase.Columns("AccCode")
            Me.columnReportCount = MyBase.Columns("ReportCount")
            Me.columnLevel = MyBase.Columns("Level")
            Me.columnFirstDebit = MyBase.Columns("FirstDebit")
            Me.columnFirstCredit = MyBase.Columns("FirstCredit")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
        End Sub

        Private Sub InitClass()
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnRemDebit = New Global.System.Data.DataColumn("RemDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemDebit)
            Me.columnRemCredit = New Global.System.Data.DataColumn("RemCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemCredit)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnAccCode = New Global.System.Data.DataColumn("AccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCode)
            Me.columnReportCount = New Global.System.Data.DataColumn("ReportCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportCount)
            Me.columnLevel = New Global.System.Data.DataColumn("Level", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevel)
            Me.columnFirstDebit = New Global.System.Data.DataColumn("FirstDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstDebit)
            Me.columnFirstCredit = New Global.System.Data.DataColumn("FirstCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstCredit)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
        End Sub

        Public Function NewAccBalanceReportRow() As AccBalanceReportRow
            Return CType(Me.NewRow,AccBalanceReportRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccBalanceReportRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccBalanceReportRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccBalanceReportRowChangedEvent) Is Nothing) Then
                RaiseEvent AccBalanceReportRowChanged(Me, New AccBalanceReportRowChangeEvent(CType(e.Row,AccBalanceReportRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccBalanceReportRowChangingEvent) Is Nothing) Then
                RaiseEvent AccBalanceReportRowChanging(Me, New AccBalanceReportRowChangeEvent(CType(e.Row,AccBalanceReportRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccBalanceReportRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccBalanceReportRowDeleted(Me, New AccBalanceReportRowChangeEvent(CType(e.Row,AccBalanceReportRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccBalanceReportRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccBalanceReportRowDeleting(Me, New AccBalanceReportRowChangeEvent(CType(e.Row,AccBalanceReportRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccBalanceReportRow(ByVal row As AccBalanceReportRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccBalanceReportRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccBalanceReport As AccBalanceReportDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccBalanceReport = CType(Me.Table,AccBalanceReportDataTable)
        End Sub

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.DebitColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.CreditColumn) = value
            End Set
        End Property

        Public Property RemDebit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.RemDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.RemDebitColumn) = value
            End Set
        End Property

        Public Property RemCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.RemCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.RemCreditColumn) = value
            End Set
        End Property

        Public Property AccID() As Long
            Get
                Return CType(Me(Me.tableAccBalanceReport.AccIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccBalanceReport.AccIDColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableAccBalanceReport.TitleColumn),String)
            End Get
            Set
                Me(Me.tableAccBalanceReport.TitleColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAccBalanceReport.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccBalanceReport.SelectedColumn) = value
            End Set
        End Property

        Public Property AccCode() As String
            Get
                Return CType(Me(Me.tableAccBalanceReport.AccCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccBalanceReport.AccCodeColumn) = value
            End Set
        End Property

        Public Property ReportCount() As Integer
            Get
                Return CType(Me(Me.tableAccBalanceReport.ReportCountColumn),Integer)
            End Get
            Set
                Me(Me.tableAccBalanceReport.ReportCountColumn) = value
            End Set
        End Property

        Public Property Level() As Short
            Get
                Return CType(Me(Me.tableAccBalanceReport.LevelColumn),Short)
            End Get
            Set
                Me(Me.tableAccBalanceReport.LevelColumn) = value
            End Set
        End Property

        Public Property FirstDebit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.FirstDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.FirstDebitColumn) = value
            End Set
        End Property

        Public Property FirstCredit() As Decimal
            Get
                Return CType(Me(Me.tableAccBalanceReport.FirstCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccBalanceReport.FirstCreditColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAccBalanceReport.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccBalanceReport.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAccBalanceReport.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAccBalanceReport.ForeColorColumn) = value
            End Set
        End Property

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccBalanceReport.DebitColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableAccBalanceReport.TitleColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAccBalanceReport.SelectedColumn)
        End Function

        Public Function IsAccCodeNull() As Boolean
            Return Me.IsNull(Me.tableAccBalanceReport.AccCodeColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAccBalanceReport.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAccBalanceReport.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAccBalanceReport.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccBalanceReportRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccBalanceReportRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccBalanceReportRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccBalanceReportRow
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
    Partial Public Class NumberDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of NumberDateRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "NumberDate"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As NumberDateRow
            Get
                Return CType(Me.Rows(index),NumberDateRow)
            End Get
        End Property

        Public Event NumberDateRowChanging As NumberDateRowChangeEventHandler

        Public Event NumberDateRowChanged As NumberDateRowChangeEventHandler

        Public Event NumberDateRowDeleting As NumberDateRowChangeEventHandler

        Public Event NumberDateRowDeleted As NumberDateRowChangeEventHandler

        Public Overloads Sub AddNumberDateRow(ByVal row As NumberDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddNumberDateRow() As NumberDateRow
            Dim rowNumberDateRow As NumberDateRow = CType(Me.NewRow,NumberDateRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowNumberDateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNumberDateRow)
            Return rowNumberDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NumberDateDataTable = CType(MyBase.Clone,NumberDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NumberDateDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewNumberDateRow() As NumberDateRow
            Return CType(Me.NewRow,NumberDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NumberDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NumberDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NumberDateRowChangedEvent) Is Nothing) Then
                RaiseEvent NumberDateRowChanged(Me, New NumberDateRowChangeEvent(CType(e.Row,NumberDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NumberDateRowChangingEvent) Is Nothing) Then
                RaiseEvent NumberDateRowChanging(Me, New NumberDateRowChangeEvent(CType(e.Row,NumberDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NumberDateRowDeletedEvent) Is Nothing) Then
                RaiseEvent NumberDateRowDeleted(Me, New NumberDateRowChangeEvent(CType(e.Row,NumberDateRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NumberDateRowDeletingEvent) Is Nothing) Then
                RaiseEvent NumberDateRowDeleting(Me, New NumberDateRowChangeEvent(CType(e.Row,NumberDateRow), e.Action))
            End If
        End Sub

        Public Sub RemoveNumberDateRow(ByVal row As NumberDateRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class NumberDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableNumberDate As NumberDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNumberDate = CType(Me.Table,NumberDateDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class NumberDateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NumberDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As NumberDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As NumberDateRow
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
    Partial Public Class ViwDocumentDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwDocumentRow)
        
        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnDocValue As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnHeaderID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnItemID As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnAccountCode As Global.System.Data.DataColumn

        Private columnAccountName As Global.System.Data.DataColumn

        Private columnDocDescription As Global.System.Data.DataColumn

        Private columnIsLast As Global.System.Data.DataColumn

        Private columnIsDebit As Global.System.Data.DataColumn

        Private columnUpdaterPerson As Global.System.Data.DataColumn

        Private columnPrinterPerson As Global.System.Data.DataColumn

        Private columnIsTotal As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwDocument"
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

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property AccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCode
            End Get
        End Property

        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property

        Public ReadOnly Property DocDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDescription
            End Get
        End Property

        Public ReadOnly Property IsLastColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsLast
            End Get
        End Property

        Public ReadOnly Property IsDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDebit
            End Get
        End Property

        Public ReadOnly Property UpdaterPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterPerson
            End Get
        End Property

        Public ReadOnly Property PrinterPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrinterPerson
            End Get
        End Property

        Public ReadOnly Property IsTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsTotal
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwDocumentRow
            Get
                Return CType(Me.Rows(index),ViwDocumentRow)
            End Get
        End Property

        Public Event ViwDocumentRowChanging As ViwDocumentRowChangeEventHandler

        Public Event ViwDocumentRowChanged As ViwDocumentRowChangeEventHandler

        Public Event ViwDocumentRowDeleting As ViwDocumentRowChangeEventHandler

        Public Event ViwDocumentRowDeleted As ViwDocumentRowChangeEventHandler

        Public Overloads Sub AddViwDocumentRow(ByVal row As ViwDocumentRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwDocumentRow(ByVal Number As Long, ByVal UserNumber As Long, ByVal DocDate As Date, ByVal DocValue As Decimal, ByVal Flags As Integer, ByVal IsPermanent As Boolean, ByVal HeaderID As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal Updater As Long, ByVal UpdateDate As Date, ByVal ItemID As Long, ByVal DocDatePer As String, ByVal Selected As Boolean, ByVal AccountCode As String, ByVal AccountName As String, ByVal DocDescription As String, ByVal IsTotal As Boolean, ByVal IsDebit As Boolean, ByVal UpdaterPerson As String, ByVal PrinterPerson As String, ByVal IsLast As Boolean) As ViwDocumentRow
            Dim rowViwDocumentRow As ViwDocumentRow = CType(Me.NewRow,ViwDocumentRow)
            Dim columnValuesArray() As Object = New Object() {Number, UserNumber, DocDate, DocValue, Flags, IsPermanent, HeaderID, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, Updater, UpdateDate, ItemID, DocDatePer, Selected, AccountCode, AccountName, DocDescription, IsTotal, IsDebit, UpdaterPerson, PrinterPerson, IsLast}
            rowViwDocumentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwDocumentRow)
            Return rowViwDocumentRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwDocumentDataTable = CType(MyBase.Clone,ViwDocumentDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwDocumentDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocValue = MyBase.Columns("DocValue")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnHeaderID = MyBase.Columns("HeaderID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnAccountCode = MyBase.Columns("AccountCode")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnDocDescription = MyBase.Columns("DocDescription")
            Me.columnIsLast = MyBase.Columns("IsLast")
            Me.columnIsDebit = MyBase.Columns("IsDebit")
            Me.columnUpdaterPerson = MyBase.Columns("UpdaterPerson")
            Me.columnPrinterPerson = MyBase.Columns("PrinterPerson")
            Me.columnIsTotal = MyBase.Columns("IsTotal")
        End Sub

        Private Sub InitClass()
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocValue = New Global.System.Data.DataColumn("DocValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocValue)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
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
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnAccountCode = New Global.System.Data.DataColumn("AccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountCode)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnDocDescription = New Global.System.Data.DataColumn("DocDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDescription)
            Me.columnIsTotal = New Global.System.Data.DataColumn("IsTotal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsTotal)
            Me.columnIsDebit = New Global.System.Data.DataColumn("IsDebit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDebit)
            Me.columnUpdaterPerson = New Global.System.Data.DataColumn("UpdaterPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterPerson)
            Me.columnPrinterPerson = New Global.System.Data.DataColumn("PrinterPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrinterPerson)
            Me.columnIsLast = New Global.System.Data.DataColumn("IsLast", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsLast)
            ' The view's voucher ID, line ID and relation, which DocPrintPanel's adapter maps.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Expr", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("RelationID", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Public Function NewViwDocumentRow() As ViwDocumentRow
            Return CType(Me.NewRow,ViwDocumentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwDocumentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwDocumentRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwDocumentRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwDocumentRowChanged(Me, New ViwDocumentRowChangeEvent(CType(e.Row,ViwDocumentRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwDocumentRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwDocumentRowChanging(Me, New ViwDocumentRowChangeEvent(CType(e.Row,ViwDocumentRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwDocumentRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwDocumentRowDeleted(Me, New ViwDocumentRowChangeEvent(CType(e.Row,ViwDocumentRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwDocumentRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwDocumentRowDeleting(Me, New ViwDocumentRowChangeEvent(CType(e.Row,ViwDocumentRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwDocumentRow(ByVal row As ViwDocumentRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwDocumentRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwDocument As ViwDocumentDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwDocument = CType(Me.Table,ViwDocumentDataTable)
        End Sub

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableViwDocument.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableViwDocument.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableViwDocument.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwDocument.DocDateColumn) = value
            End Set
        End Property

        Public Property DocValue() As Decimal
            Get
                Return CType(Me(Me.tableViwDocument.DocValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwDocument.DocValueColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableViwDocument.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableViwDocument.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableViwDocument.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwDocument.IsPermanentColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableViwDocument.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.HeaderIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableViwDocument.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableViwDocument.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableViwDocument.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwDocument.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableViwDocument.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwDocument.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableViwDocument.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwDocument.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableViwDocument.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwDocument.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableViwDocument.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.DescriptionColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableViwDocument.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableViwDocument.ShowOrderColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableViwDocument.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.UpdaterColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableViwDocument.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableViwDocument.UpdateDateColumn) = value
            End Set
        End Property

        Public Property ItemID() As Long
            Get
                Return CType(Me(Me.tableViwDocument.ItemIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwDocument.ItemIDColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableViwDocument.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.DocDatePerColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwDocument.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwDocument.SelectedColumn) = value
            End Set
        End Property

        Public Property AccountCode() As String
            Get
                Return CType(Me(Me.tableViwDocument.AccountCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.AccountCodeColumn) = value
            End Set
        End Property

        Public Property AccountName() As String
            Get
                Return CType(Me(Me.tableViwDocument.AccountNameColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.AccountNameColumn) = value
            End Set
        End Property

        Public Property DocDescription() As String
            Get
                Return CType(Me(Me.tableViwDocument.DocDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.DocDescriptionColumn) = value
            End Set
        End Property

        Public Property IsLast() As Boolean
            Get
                Return CType(Me(Me.tableViwDocument.IsLastColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwDocument.IsLastColumn) = value
            End Set
        End Property

        Public Property IsDebit() As Boolean
            Get
                Return CType(Me(Me.tableViwDocument.IsDebitColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwDocument.IsDebitColumn) = value
            End Set
        End Property

        Public Property UpdaterPerson() As String
            Get
                Return CType(Me(Me.tableViwDocument.UpdaterPersonColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.UpdaterPersonColumn) = value
            End Set
        End Property

        Public Property PrinterPerson() As String
            Get
                Return CType(Me(Me.tableViwDocument.PrinterPersonColumn),String)
            End Get
            Set
                Me(Me.tableViwDocument.PrinterPersonColumn) = value
            End Set
        End Property

        Public Property IsTotal() As Boolean
            Get
                Return CType(Me(Me.tableViwDocument.IsTotalColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwDocument.IsTotalColumn) = value
            End Set
        End Property

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.FlagsColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableViwDocument.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableViwDocument.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableViwDocument.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableViwDocument.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableViwDocument.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableViwDocument.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableViwDocument.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.UpdaterColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.SelectedColumn)
        End Function

        Public Function IsIsTotalNull() As Boolean
            Return Me.IsNull(Me.tableViwDocument.IsTotalColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwDocumentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwDocumentRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwDocumentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwDocumentRow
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
