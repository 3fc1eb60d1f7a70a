Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTax"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsTax
    Inherits Global.System.Data.DataSet
    
    Private tableTaxFactorBody As TaxFactorBodyDataTable
    
    Private tableFactorBody As FactorBodyDataTable
    
    Private tableTaxFactorHeader As TaxFactorHeaderDataTable
    
    Private tableFactorHeader As FactorHeaderDataTable
    
    Private tableResults As ResultsDataTable
    
    Private tableTaxResults As TaxResultsDataTable
    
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
            If (Not (ds.Tables("TaxFactorBody")) Is Nothing) Then
                MyBase.Tables.Add(New TaxFactorBodyDataTable(ds.Tables("TaxFactorBody")))
            End If
            If (Not (ds.Tables("FactorBody")) Is Nothing) Then
                MyBase.Tables.Add(New FactorBodyDataTable(ds.Tables("FactorBody")))
            End If
            If (Not (ds.Tables("TaxFactorHeader")) Is Nothing) Then
                MyBase.Tables.Add(New TaxFactorHeaderDataTable(ds.Tables("TaxFactorHeader")))
            End If
            If (Not (ds.Tables("FactorHeader")) Is Nothing) Then
                MyBase.Tables.Add(New FactorHeaderDataTable(ds.Tables("FactorHeader")))
            End If
            If (Not (ds.Tables("Results")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsDataTable(ds.Tables("Results")))
            End If
            If (Not (ds.Tables("TaxResults")) Is Nothing) Then
                MyBase.Tables.Add(New TaxResultsDataTable(ds.Tables("TaxResults")))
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
    
    Public ReadOnly Property TaxFactorBody() As TaxFactorBodyDataTable
        Get
            Return Me.tableTaxFactorBody
        End Get
    End Property
    
    Public ReadOnly Property FactorBody() As FactorBodyDataTable
        Get
            Return Me.tableFactorBody
        End Get
    End Property
    
    Public ReadOnly Property TaxFactorHeader() As TaxFactorHeaderDataTable
        Get
            Return Me.tableTaxFactorHeader
        End Get
    End Property
    
    Public ReadOnly Property FactorHeader() As FactorHeaderDataTable
        Get
            Return Me.tableFactorHeader
        End Get
    End Property
    
    Public ReadOnly Property Results() As ResultsDataTable
        Get
            Return Me.tableResults
        End Get
    End Property
    
    Public ReadOnly Property TaxResults() As TaxResultsDataTable
        Get
            Return Me.tableTaxResults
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
        Dim cln As dsTax = CType(MyBase.Clone,dsTax)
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
            If (Not (ds.Tables("TaxFactorBody")) Is Nothing) Then
                MyBase.Tables.Add(New TaxFactorBodyDataTable(ds.Tables("TaxFactorBody")))
            End If
            If (Not (ds.Tables("FactorBody")) Is Nothing) Then
                MyBase.Tables.Add(New FactorBodyDataTable(ds.Tables("FactorBody")))
            End If
            If (Not (ds.Tables("TaxFactorHeader")) Is Nothing) Then
                MyBase.Tables.Add(New TaxFactorHeaderDataTable(ds.Tables("TaxFactorHeader")))
            End If
            If (Not (ds.Tables("FactorHeader")) Is Nothing) Then
                MyBase.Tables.Add(New FactorHeaderDataTable(ds.Tables("FactorHeader")))
            End If
            If (Not (ds.Tables("Results")) Is Nothing) Then
                MyBase.Tables.Add(New ResultsDataTable(ds.Tables("Results")))
            End If
            If (Not (ds.Tables("TaxResults")) Is Nothing) Then
                MyBase.Tables.Add(New TaxResultsDataTable(ds.Tables("TaxResults")))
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
    
    Private relationFactorHeaderFactorBody As Global.System.Data.DataRelation
    
    Private relationTaxFactorHeaderTaxFactorBody As Global.System.Data.DataRelation
    
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTaxFactorBody = CType(MyBase.Tables("TaxFactorBody"),TaxFactorBodyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTaxFactorBody) Is Nothing) Then
                Me.tableTaxFactorBody.InitVars
            End If
        End If
        Me.tableFactorBody = CType(MyBase.Tables("FactorBody"),FactorBodyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactorBody) Is Nothing) Then
                Me.tableFactorBody.InitVars
            End If
        End If
        Me.tableTaxFactorHeader = CType(MyBase.Tables("TaxFactorHeader"),TaxFactorHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTaxFactorHeader) Is Nothing) Then
                Me.tableTaxFactorHeader.InitVars
            End If
        End If
        Me.tableFactorHeader = CType(MyBase.Tables("FactorHeader"),FactorHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactorHeader) Is Nothing) Then
                Me.tableFactorHeader.InitVars
            End If
        End If
        Me.tableResults = CType(MyBase.Tables("Results"),ResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResults) Is Nothing) Then
                Me.tableResults.InitVars
            End If
        End If
        Me.tableTaxResults = CType(MyBase.Tables("TaxResults"),TaxResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTaxResults) Is Nothing) Then
                Me.tableTaxResults.InitVars
            End If
        End If
        Me.relationFactorHeaderFactorBody = Me.Relations("FactorHeaderFactorBody")
        Me.relationTaxFactorHeaderTaxFactorBody = Me.Relations("TaxFactorHeaderTaxFactorBody")
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsTax"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTax.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTaxFactorBody = New TaxFactorBodyDataTable()
        MyBase.Tables.Add(Me.tableTaxFactorBody)
        Me.tableFactorBody = New FactorBodyDataTable()
        MyBase.Tables.Add(Me.tableFactorBody)
        Me.tableTaxFactorHeader = New TaxFactorHeaderDataTable()
        MyBase.Tables.Add(Me.tableTaxFactorHeader)
        Me.tableFactorHeader = New FactorHeaderDataTable()
        MyBase.Tables.Add(Me.tableFactorHeader)
        Me.tableResults = New ResultsDataTable()
        MyBase.Tables.Add(Me.tableResults)
        Me.tableTaxResults = New TaxResultsDataTable()
        MyBase.Tables.Add(Me.tableTaxResults)
        Me.relationFactorHeaderFactorBody = New Global.System.Data.DataRelation("FactorHeaderFactorBody", New Global.System.Data.DataColumn() {Me.tableFactorHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tableFactorBody.HeaderIDColumn}, false)
        Me.Relations.Add(Me.relationFactorHeaderFactorBody)
        Me.relationTaxFactorHeaderTaxFactorBody = New Global.System.Data.DataRelation("TaxFactorHeaderTaxFactorBody", New Global.System.Data.DataColumn() {Me.tableTaxFactorHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tableTaxFactorBody.HeaderIDColumn}, false)
        Me.Relations.Add(Me.relationTaxFactorHeaderTaxFactorBody)
    End Sub
    
    Private Function ShouldSerializeTaxFactorBody() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFactorBody() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeTaxFactorHeader() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFactorHeader() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeResults() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeTaxResults() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTax = New dsTax()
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
    
    Public Delegate Sub TaxFactorBodyRowChangeEventHandler(ByVal sender As Object, ByVal e As TaxFactorBodyRowChangeEvent)
    
    Public Delegate Sub FactorBodyRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorBodyRowChangeEvent)
    
    Public Delegate Sub TaxFactorHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As TaxFactorHeaderRowChangeEvent)
    
    Public Delegate Sub FactorHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorHeaderRowChangeEvent)
    
    Public Delegate Sub ResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As ResultsRowChangeEvent)
    
    Public Delegate Sub TaxResultsRowChangeEventHandler(ByVal sender As Object, ByVal e As TaxResultsRowChangeEvent)
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaxFactorBodyRow
        Inherits Global.System.Data.DataRow
        
        Private tableTaxFactorBody As TaxFactorBodyDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTaxFactorBody = CType(Me.Table,TaxFactorBodyDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableTaxFactorBody.IDColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorBody.IDColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableTaxFactorBody.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorBody.HeaderIDColumn) = value
            End Set
        End Property

        Public Property Sstid() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.SstidColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.SstidColumn) = value
            End Set
        End Property

        Public Property Sstt() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.SsttColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.SsttColumn) = value
            End Set
        End Property

        Public Property Mu() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.MuColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.MuColumn) = value
            End Set
        End Property

        Public Property Am() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.AmColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.AmColumn) = value
            End Set
        End Property

        Public Property Fee() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.FeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.FeeColumn) = value
            End Set
        End Property

        Public Property Cfee() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.CfeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.CfeeColumn) = value
            End Set
        End Property

        Public Property Cut() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.CutColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.CutColumn) = value
            End Set
        End Property

        Public Property Exr() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.ExrColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.ExrColumn) = value
            End Set
        End Property

        Public Property Prdis() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.PrdisColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.PrdisColumn) = value
            End Set
        End Property

        Public Property Dis() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.DisColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.DisColumn) = value
            End Set
        End Property

        Public Property Adis() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.AdisColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.AdisColumn) = value
            End Set
        End Property

        Public Property Vra() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.VraColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.VraColumn) = value
            End Set
        End Property

        Public Property Vam() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.VamColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.VamColumn) = value
            End Set
        End Property

        Public Property Odt() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.OdtColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OdtColumn) = value
            End Set
        End Property

        Public Property Odr() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.OdrColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OdrColumn) = value
            End Set
        End Property

        Public Property Odam() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.OdamColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OdamColumn) = value
            End Set
        End Property

        Public Property Olt() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.OltColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OltColumn) = value
            End Set
        End Property

        Public Property Olr() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.OlrColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OlrColumn) = value
            End Set
        End Property

        Public Property Olam() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.OlamColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.OlamColumn) = value
            End Set
        End Property

        Public Property Consfee() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.ConsfeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.ConsfeeColumn) = value
            End Set
        End Property

        Public Property Spro() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.SproColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.SproColumn) = value
            End Set
        End Property

        Public Property Bros() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.BrosColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.BrosColumn) = value
            End Set
        End Property

        Public Property Tcpbs() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.TcpbsColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.TcpbsColumn) = value
            End Set
        End Property

        Public Property Cop() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.CopColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.CopColumn) = value
            End Set
        End Property

        Public Property Vop() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.VopColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.VopColumn) = value
            End Set
        End Property

        Public Property Bsrn() As String
            Get
                Return CType(Me(Me.tableTaxFactorBody.BsrnColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorBody.BsrnColumn) = value
            End Set
        End Property

        Public Property Tsstam() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.TsstamColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.TsstamColumn) = value
            End Set
        End Property

        Public Property Nw() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.NwColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.NwColumn) = value
            End Set
        End Property

        Public Property Ssrv() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.SsrvColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.SsrvColumn) = value
            End Set
        End Property

        Public Property Sscv() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorBody.SscvColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorBody.SscvColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableTaxFactorBody.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableTaxFactorBody.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableTaxFactorBody.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorBody.InserterColumn) = value
            End Set
        End Property

        Public Property TaxFactorHeaderRow() As TaxFactorHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("TaxFactorHeaderTaxFactorBody")),TaxFactorHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("TaxFactorHeaderTaxFactorBody"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class TaxFactorBodyRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TaxFactorBodyRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TaxFactorBodyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TaxFactorBodyRow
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
    Partial Public Class FactorBodyRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactorBody As FactorBodyDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactorBody = CType(Me.Table,FactorBodyDataTable)
        End Sub

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableFactorBody.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableFactorBody.SelectedColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableFactorBody.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorBody.HeaderIDColumn) = value
            End Set
        End Property

        Public Property Sstid() As String
            Get
                Return CType(Me(Me.tableFactorBody.SstidColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.SstidColumn) = value
            End Set
        End Property

        Public Property Sstt() As String
            Get
                Return CType(Me(Me.tableFactorBody.SsttColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.SsttColumn) = value
            End Set
        End Property

        Public Property Mu() As String
            Get
                Return CType(Me(Me.tableFactorBody.MuColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.MuColumn) = value
            End Set
        End Property

        Public Property Am() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.AmColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.AmColumn) = value
            End Set
        End Property

        Public Property Fee() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.FeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.FeeColumn) = value
            End Set
        End Property

        Public Property Cfee() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.CfeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.CfeeColumn) = value
            End Set
        End Property

        Public Property Cut() As String
            Get
                Return CType(Me(Me.tableFactorBody.CutColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.CutColumn) = value
            End Set
        End Property

        Public Property Exr() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.ExrColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.ExrColumn) = value
            End Set
        End Property

        Public Property Prdis() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.PrdisColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.PrdisColumn) = value
            End Set
        End Property

        Public Property Dis() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.DisColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.DisColumn) = value
            End Set
        End Property

        Public Property Adis() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.AdisColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.AdisColumn) = value
            End Set
        End Property

        Public Property Vra() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.VraColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.VraColumn) = value
            End Set
        End Property

        Public Property Vam() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.VamColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.VamColumn) = value
            End Set
        End Property

        Public Property Odt() As String
            Get
                Return CType(Me(Me.tableFactorBody.OdtColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.OdtColumn) = value
            End Set
        End Property

        Public Property Odr() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.OdrColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.OdrColumn) = value
            End Set
        End Property

        Public Property Odam() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.OdamColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.OdamColumn) = value
            End Set
        End Property

        Public Property Olt() As String
            Get
                Return CType(Me(Me.tableFactorBody.OltColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.OltColumn) = value
            End Set
        End Property

        Public Property Olr() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.OlrColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.OlrColumn) = value
            End Set
        End Property

        Public Property Olam() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.OlamColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.OlamColumn) = value
            End Set
        End Property

        Public Property Consfee() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.ConsfeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.ConsfeeColumn) = value
            End Set
        End Property

        Public Property Spro() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.SproColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.SproColumn) = value
            End Set
        End Property

        Public Property Bros() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.BrosColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.BrosColumn) = value
            End Set
        End Property

        Public Property Tcpbs() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.TcpbsColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.TcpbsColumn) = value
            End Set
        End Property

        Public Property Cop() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.CopColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.CopColumn) = value
            End Set
        End Property

        Public Property Vop() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.VopColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.VopColumn) = value
            End Set
        End Property

        Public Property Bsrn() As String
            Get
                Return CType(Me(Me.tableFactorBody.BsrnColumn),String)
            End Get
            Set
                Me(Me.tableFactorBody.BsrnColumn) = value
            End Set
        End Property

        Public Property Tsstam() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.TsstamColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.TsstamColumn) = value
            End Set
        End Property

        Public Property Nw() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.NwColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.NwColumn) = value
            End Set
        End Property

        Public Property Ssrv() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.SsrvColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.SsrvColumn) = value
            End Set
        End Property

        Public Property Sscv() As Decimal
            Get
                Return CType(Me(Me.tableFactorBody.SscvColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorBody.SscvColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableFactorBody.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorBody.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableFactorBody.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorBody.ForeColorColumn) = value
            End Set
        End Property

        Public Property FactorHeaderRow() As FactorHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FactorHeaderFactorBody")),FactorHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FactorHeaderFactorBody"))
            End Set
        End Property

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableFactorBody.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableFactorBody.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableFactorBody.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableFactorBody.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorBodyRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorBodyRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorBodyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorBodyRow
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
    Partial Public Class TaxFactorHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaxFactorHeaderRow)
        
        Private columnMyID As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnTaxid As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnIndatim As Global.System.Data.DataColumn

        Private columnCreateDate As Global.System.Data.DataColumn

        Private columnCreateDatePer As Global.System.Data.DataColumn

        Private columnIndati2m As Global.System.Data.DataColumn

        Private columnInty As Global.System.Data.DataColumn

        Private columnInno As Global.System.Data.DataColumn

        Private columnIrtaxid As Global.System.Data.DataColumn

        Private columnInp As Global.System.Data.DataColumn

        Private columnIns As Global.System.Data.DataColumn

        Private columnTins As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnTob As Global.System.Data.DataColumn

        Private columnBid As Global.System.Data.DataColumn

        Private columnTinb As Global.System.Data.DataColumn

        Private columnSbc As Global.System.Data.DataColumn

        Private columnBpc As Global.System.Data.DataColumn

        Private columnBbc As Global.System.Data.DataColumn

        Private columnFt As Global.System.Data.DataColumn

        Private columnBpn As Global.System.Data.DataColumn

        Private columnScln As Global.System.Data.DataColumn

        Private columnScc As Global.System.Data.DataColumn

        Private columnCrn As Global.System.Data.DataColumn

        Private columnBillid As Global.System.Data.DataColumn

        Private columnPersonTitle As Global.System.Data.DataColumn

        Private columnTprdisTotalPrice As Global.System.Data.DataColumn

        Private columnTdisDiscont As Global.System.Data.DataColumn

        Private columnTadis As Global.System.Data.DataColumn

        Private columnTvamMaliatAfzodeh As Global.System.Data.DataColumn

        Private columnTodamSayerMaliat As Global.System.Data.DataColumn

        Private columnTbillPaid As Global.System.Data.DataColumn

        Private columnSetm As Global.System.Data.DataColumn

        Private columnCapNaghdi As Global.System.Data.DataColumn

        Private columnInspNesieh As Global.System.Data.DataColumn

        Private columnTvopPaiedTax As Global.System.Data.DataColumn

        Private columnTax17 As Global.System.Data.DataColumn

        Private columnCdcn As Global.System.Data.DataColumn

        Private columnCdcd As Global.System.Data.DataColumn

        Private columnTonw As Global.System.Data.DataColumn

        Private columnTorv As Global.System.Data.DataColumn

        Private columnTocv As Global.System.Data.DataColumn

        Private columnUID As Global.System.Data.DataColumn

        Private columnReferenceNumber As Global.System.Data.DataColumn

        Private columnInsertDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TaxFactorHeader"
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

        Public ReadOnly Property MyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyID
            End Get
        End Property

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

        Public ReadOnly Property TaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxid
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property IndatimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndatim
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

        Public ReadOnly Property Indati2mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndati2m
            End Get
        End Property

        Public ReadOnly Property IntyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInty
            End Get
        End Property

        Public ReadOnly Property InnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInno
            End Get
        End Property

        Public ReadOnly Property IrtaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIrtaxid
            End Get
        End Property

        Public ReadOnly Property InpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInp
            End Get
        End Property

        Public ReadOnly Property InsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIns
            End Get
        End Property

        Public ReadOnly Property TinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTins
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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

        Public ReadOnly Property TobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTob
            End Get
        End Property

        Public ReadOnly Property BidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBid
            End Get
        End Property

        Public ReadOnly Property TinbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTinb
            End Get
        End Property

        Public ReadOnly Property SbcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSbc
            End Get
        End Property

        Public ReadOnly Property BpcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBpc
            End Get
        End Property

        Public ReadOnly Property BbcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBbc
            End Get
        End Property

        Public ReadOnly Property FtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFt
            End Get
        End Property

        Public ReadOnly Property BpnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBpn
            End Get
        End Property

        Public ReadOnly Property SclnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScln
            End Get
        End Property

        Public ReadOnly Property SccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScc
            End Get
        End Property

        Public ReadOnly Property CrnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrn
            End Get
        End Property

        Public ReadOnly Property BillidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillid
            End Get
        End Property

        Public ReadOnly Property PersonTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTitle
            End Get
        End Property

        Public ReadOnly Property TprdisTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTprdisTotalPrice
            End Get
        End Property

        Public ReadOnly Property TdisDiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTdisDiscont
            End Get
        End Property

        Public ReadOnly Property TadisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTadis
            End Get
        End Property

        Public ReadOnly Property TvamMaliatAfzodehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTvamMaliatAfzodeh
            End Get
        End Property

        Public ReadOnly Property TodamSayerMaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodamSayerMaliat
            End Get
        End Property

        Public ReadOnly Property TbillPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTbillPaid
            End Get
        End Property

        Public ReadOnly Property SetmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetm
            End Get
        End Property

        Public ReadOnly Property CapNaghdiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapNaghdi
            End Get
        End Property

        Public ReadOnly Property InspNesiehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInspNesieh
            End Get
        End Property

        Public ReadOnly Property TvopPaiedTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTvopPaiedTax
            End Get
        End Property

        Public ReadOnly Property Tax17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax17
            End Get
        End Property

        Public ReadOnly Property CdcnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCdcn
            End Get
        End Property

        Public ReadOnly Property CdcdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCdcd
            End Get
        End Property

        Public ReadOnly Property TonwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTonw
            End Get
        End Property

        Public ReadOnly Property TorvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTorv
            End Get
        End Property

        Public ReadOnly Property TocvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTocv
            End Get
        End Property

        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property

        Public ReadOnly Property ReferenceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceNumber
            End Get
        End Property

        Public ReadOnly Property InsertDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsertDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TaxFactorHeaderRow
            Get
                Return CType(Me.Rows(index),TaxFactorHeaderRow)
            End Get
        End Property

        Public Event TaxFactorHeaderRowChanging As TaxFactorHeaderRowChangeEventHandler

        Public Event TaxFactorHeaderRowChanged As TaxFactorHeaderRowChangeEventHandler

        Public Event TaxFactorHeaderRowDeleting As TaxFactorHeaderRowChangeEventHandler

        Public Event TaxFactorHeaderRowDeleted As TaxFactorHeaderRowChangeEventHandler

        Public Overloads Sub AddTaxFactorHeaderRow(ByVal row As TaxFactorHeaderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddTaxFactorHeaderRow(ByVal ID As Long, ByVal Number As Long, ByVal UserNumber As Long, ByVal Taxid As String, ByVal _Date As Date, ByVal DatePer As String, ByVal Indatim As Long, ByVal CreateDate As Date, ByVal CreateDatePer As String, ByVal Indati2m As Long, ByVal Inty As Integer, ByVal Inno As String, ByVal Irtaxid As String, ByVal Inp As Integer, ByVal Ins As Integer, ByVal Tins As String, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Tob As Integer, ByVal Bid As String, ByVal Tinb As String, ByVal Sbc As String, ByVal Bpc As String, ByVal Bbc As String, ByVal Ft As Integer, ByVal Bpn As String, ByVal Scln As String, ByVal Scc As String, ByVal Crn As String, ByVal Billid As String, ByVal PersonTitle As String, ByVal TprdisTotalPrice As Decimal, ByVal TdisDiscont As Decimal, ByVal Tadis As Decimal, ByVal TvamMaliatAfzodeh As Decimal, ByVal TodamSayerMaliat As Decimal, ByVal TbillPaid As Decimal, ByVal Setm As Integer, ByVal CapNaghdi As Decimal, ByVal InspNesieh As Decimal, ByVal TvopPaiedTax As Decimal, ByVal Tax17 As Decimal, ByVal Cdcn As String, ByVal Cdcd As Integer, ByVal Tonw As Decimal, ByVal Torv As Decimal, ByVal Tocv As Decimal, ByVal UID As Global.System.Guid, ByVal ReferenceNumber As String, ByVal InsertDate As Date, ByVal Inserter As Long) As TaxFactorHeaderRow
            Dim rowTaxFactorHeaderRow As TaxFactorHeaderRow = CType(Me.NewRow,TaxFactorHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ID, Number, UserNumber, Taxid, _Date, DatePer, Indatim, CreateDate, CreateDatePer, Indati2m, Inty, Inno, Irtaxid, Inp, Ins, Tins, Description, UpdateDate, Updater, Tob, Bid, Tinb, Sbc, Bpc, Bbc, Ft, Bpn, Scln, Scc, Crn, Billid, PersonTitle, TprdisTotalPrice, TdisDiscont, Tadis, TvamMaliatAfzodeh, TodamSayerMaliat, TbillPaid, Setm, CapNaghdi, InspNesieh, TvopPaiedTax, Tax17, Cdcn, Cdcd, Tonw, Torv, Tocv, UID, ReferenceNumber, InsertDate, Inserter}
            rowTaxFactorHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTaxFactorHeaderRow)
            Return rowTaxFactorHeaderRow
        End Function

        Public Function FindByMyID(ByVal MyID As Long) As TaxFactorHeaderRow
            Return CType(Me.Rows.Find(New Object() {MyID}),TaxFactorHeaderRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TaxFactorHeaderDataTable = CType(MyBase.Clone,TaxFactorHeaderDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TaxFactorHeaderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnMyID = MyBase.Columns("MyID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnTaxid = MyBase.Columns("Taxid")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnIndatim = MyBase.Columns("Indatim")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnCreateDatePer = MyBase.Columns("CreateDatePer")
            Me.columnIndati2m = MyBase.Columns("Indati2m")
            Me.columnInty = MyBase.Columns("Inty")
            Me.columnInno = MyBase.Columns("Inno")
            Me.columnIrtaxid = MyBase.Columns("Irtaxid")
            Me.columnInp = MyBase.Columns("Inp")
            Me.columnIns = MyBase.Columns("Ins")
            Me.columnTins = MyBase.Columns("Tins")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnTob = MyBase.Columns("Tob")
            Me.columnBid = MyBase.Columns("Bid")
            Me.columnTinb = MyBase.Columns("Tinb")
            Me.columnSbc = MyBase.Columns("Sbc")
            Me.columnBpc = MyBase.Columns("Bpc")
            Me.columnBbc = MyBase.Columns("Bbc")
            Me.columnFt = MyBase.Columns("Ft")
            Me.columnBpn = MyBase.Columns("Bpn")
            Me.columnScln = MyBase.Columns("Scln")
            Me.columnScc = MyBase.Columns("Scc")
            Me.columnCrn = MyBase.Columns("Crn")
            Me.columnBillid = MyBase.Columns("Billid")
            Me.columnPersonTitle = MyBase.Columns("PersonTitle")
            Me.columnTprdisTotalPrice = MyBase.Columns("TprdisTotalPrice")
            Me.columnTdisDiscont = MyBase.Columns("TdisDiscont")
            Me.columnTadis = MyBase.Columns("Tadis")
            Me.columnTvamMaliatAfzodeh = MyBase.Columns("TvamMaliatAfzodeh")
            Me.columnTodamSayerMaliat = MyBase.Columns("TodamSayerMaliat")
            Me.columnTbillPaid = MyBase.Columns("TbillPaid")
            Me.columnSetm = MyBase.Columns("Setm")
            Me.columnCapNaghdi = MyBase.Columns("CapNaghdi")
            Me.columnInspNesieh = MyBase.Columns("InspNesieh")
            Me.columnTvopPaiedTax = MyBase.Columns("TvopPaiedTax")
            Me.columnTax17 = MyBase.Columns("Tax17")
            Me.columnCdcn = MyBase.Columns("Cdcn")
            Me.columnCdcd = MyBase.Columns("Cdcd")
            Me.columnTonw = MyBase.Columns("Tonw")
            Me.columnTorv = MyBase.Columns("Torv")
            Me.columnTocv = MyBase.Columns("Tocv")
            Me.columnUID = MyBase.Columns("UID")
            Me.columnReferenceNumber = MyBase.Columns("ReferenceNumber")
            Me.columnInsertDate = MyBase.Columns("InsertDate")
            Me.columnInserter = MyBase.Columns("Inserter")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaxFactorHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableTaxFactorHeader As TaxFactorHeaderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTaxFactorHeader = CType(Me.Table,TaxFactorHeaderDataTable)
        End Sub

        Public Property MyID() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.MyIDColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.MyIDColumn) = value
            End Set
        End Property

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.IDColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.UserNumberColumn) = value
            End Set
        End Property

        Public Property Taxid() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TaxidColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TaxidColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableTaxFactorHeader.DateColumn),Date)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.DateColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.DatePerColumn) = value
            End Set
        End Property

        Public Property Indatim() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.IndatimColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.IndatimColumn) = value
            End Set
        End Property

        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CreateDateColumn) = value
            End Set
        End Property

        Public Property CreateDatePer() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CreateDatePerColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CreateDatePerColumn) = value
            End Set
        End Property

        Public Property Indati2m() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.Indati2mColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.Indati2mColumn) = value
            End Set
        End Property

        Public Property Inty() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.IntyColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.IntyColumn) = value
            End Set
        End Property

        Public Property Inno() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InnoColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InnoColumn) = value
            End Set
        End Property

        Public Property Irtaxid() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.IrtaxidColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.IrtaxidColumn) = value
            End Set
        End Property

        Public Property Inp() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InpColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InpColumn) = value
            End Set
        End Property

        Public Property Ins() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InsColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InsColumn) = value
            End Set
        End Property

        Public Property Tins() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TinsColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TinsColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.DescriptionColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableTaxFactorHeader.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.UpdaterColumn) = value
            End Set
        End Property

        Public Property Tob() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TobColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TobColumn) = value
            End Set
        End Property

        Public Property Bid() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.BidColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.BidColumn) = value
            End Set
        End Property

        Public Property Tinb() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TinbColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TinbColumn) = value
            End Set
        End Property

        Public Property Sbc() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.SbcColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.SbcColumn) = value
            End Set
        End Property

        Public Property Bpc() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.BpcColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.BpcColumn) = value
            End Set
        End Property

        Public Property Bbc() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.BbcColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.BbcColumn) = value
            End Set
        End Property

        Public Property Ft() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.FtColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.FtColumn) = value
            End Set
        End Property

        Public Property Bpn() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.BpnColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.BpnColumn) = value
            End Set
        End Property

        Public Property Scln() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.SclnColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.SclnColumn) = value
            End Set
        End Property

        Public Property Scc() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.SccColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.SccColumn) = value
            End Set
        End Property

        Public Property Crn() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CrnColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CrnColumn) = value
            End Set
        End Property

        Public Property Billid() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.BillidColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.BillidColumn) = value
            End Set
        End Property

        Public Property PersonTitle() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.PersonTitleColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.PersonTitleColumn) = value
            End Set
        End Property

        Public Property TprdisTotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TprdisTotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TprdisTotalPriceColumn) = value
            End Set
        End Property

        Public Property TdisDiscont() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TdisDiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TdisDiscontColumn) = value
            End Set
        End Property

        Public Property Tadis() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TadisColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TadisColumn) = value
            End Set
        End Property

        Public Property TvamMaliatAfzodeh() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TvamMaliatAfzodehColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TvamMaliatAfzodehColumn) = value
            End Set
        End Property

        Public Property TodamSayerMaliat() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TodamSayerMaliatColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TodamSayerMaliatColumn) = value
            End Set
        End Property

        Public Property TbillPaid() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TbillPaidColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TbillPaidColumn) = value
            End Set
        End Property

        Public Property Setm() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.SetmColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.SetmColumn) = value
            End Set
        End Property

        Public Property CapNaghdi() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CapNaghdiColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CapNaghdiColumn) = value
            End Set
        End Property

        Public Property InspNesieh() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InspNesiehColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InspNesiehColumn) = value
            End Set
        End Property

        Public Property TvopPaiedTax() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TvopPaiedTaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TvopPaiedTaxColumn) = value
            End Set
        End Property

        Public Property Tax17() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.Tax17Column),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.Tax17Column) = value
            End Set
        End Property

        Public Property Cdcn() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CdcnColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CdcnColumn) = value
            End Set
        End Property

        Public Property Cdcd() As Integer
            Get
                Return CType(Me(Me.tableTaxFactorHeader.CdcdColumn),Integer)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.CdcdColumn) = value
            End Set
        End Property

        Public Property Tonw() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TonwColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TonwColumn) = value
            End Set
        End Property

        Public Property Torv() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TorvColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TorvColumn) = value
            End Set
        End Property

        Public Property Tocv() As Decimal
            Get
                Return CType(Me(Me.tableTaxFactorHeader.TocvColumn),Decimal)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.TocvColumn) = value
            End Set
        End Property

        Public Property UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableTaxFactorHeader.UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.UIDColumn) = value
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return CType(Me(Me.tableTaxFactorHeader.ReferenceNumberColumn),String)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.ReferenceNumberColumn) = value
            End Set
        End Property

        Public Property InsertDate() As Date
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InsertDateColumn),Date)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InsertDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tableTaxFactorHeader.InserterColumn),Long)
            End Get
            Set
                Me(Me.tableTaxFactorHeader.InserterColumn) = value
            End Set
        End Property

        Public Function GetTaxFactorBodyRows() As TaxFactorBodyRow()
            If (Me.Table.ChildRelations("TaxFactorHeaderTaxFactorBody") Is Nothing) Then
                Return New TaxFactorBodyRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("TaxFactorHeaderTaxFactorBody")),TaxFactorBodyRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class TaxFactorHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TaxFactorHeaderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TaxFactorHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TaxFactorHeaderRow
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
    Partial Public Class FactorHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorHeaderRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnTaxid As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnDatePer As Global.System.Data.DataColumn

        Private columnIndatim As Global.System.Data.DataColumn

        Private columnCreateDate As Global.System.Data.DataColumn

        Private columnCreateDatePer As Global.System.Data.DataColumn

        Private columnIndati2m As Global.System.Data.DataColumn

        Private columnInty As Global.System.Data.DataColumn

        Private columnInno As Global.System.Data.DataColumn

        Private columnIrtaxid As Global.System.Data.DataColumn

        Private columnInp As Global.System.Data.DataColumn

        Private columnIns As Global.System.Data.DataColumn

        Private columnTins As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnTob As Global.System.Data.DataColumn

        Private columnBid As Global.System.Data.DataColumn

        Private columnTinb As Global.System.Data.DataColumn

        Private columnSbc As Global.System.Data.DataColumn

        Private columnBpc As Global.System.Data.DataColumn

        Private columnBbc As Global.System.Data.DataColumn

        Private columnFt As Global.System.Data.DataColumn

        Private columnBpn As Global.System.Data.DataColumn

        Private columnScln As Global.System.Data.DataColumn

        Private columnScc As Global.System.Data.DataColumn

        Private columnCrn As Global.System.Data.DataColumn

        Private columnBillid As Global.System.Data.DataColumn

        Private columnPersonTitle As Global.System.Data.DataColumn

        Private columnTprdisTotalPrice As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnTdisDiscont As Global.System.Data.DataColumn

        Private columnTadis As Global.System.Data.DataColumn

        Private columnTvamMaliatAfzodeh As Global.System.Data.DataColumn

        Private columnTodamSayerMaliat As Global.System.Data.DataColumn

        Private columnTbillPaid As Global.System.Data.DataColumn

        Private columnSetm As Global.System.Data.DataColumn

        Private columnCapNaghdi As Global.System.Data.DataColumn

        Private columnInspNesieh As Global.System.Data.DataColumn

        Private columnTvopPaiedTax As Global.System.Data.DataColumn

        Private columnTax17 As Global.System.Data.DataColumn

        Private columnCdcn As Global.System.Data.DataColumn

        Private columnCdcd As Global.System.Data.DataColumn

        Private columnTonw As Global.System.Data.DataColumn

        Private columnTorv As Global.System.Data.DataColumn

        Private columnTocv As Global.System.Data.DataColumn

        Private columnUID As Global.System.Data.DataColumn

        Private columnReferenceNumber As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnTaxStatus As Global.System.Data.DataColumn

        Private columnTaxName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FactorHeader"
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

        Public ReadOnly Property TaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxid
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property DatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePer
            End Get
        End Property

        Public ReadOnly Property IndatimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndatim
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

        Public ReadOnly Property Indati2mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndati2m
            End Get
        End Property

        Public ReadOnly Property IntyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInty
            End Get
        End Property

        Public ReadOnly Property InnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInno
            End Get
        End Property

        Public ReadOnly Property IrtaxidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIrtaxid
            End Get
        End Property

        Public ReadOnly Property InpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInp
            End Get
        End Property

        Public ReadOnly Property InsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIns
            End Get
        End Property

        Public ReadOnly Property TinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTins
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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

        Public ReadOnly Property TobColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTob
            End Get
        End Property

        Public ReadOnly Property BidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBid
            End Get
        End Property

        Public ReadOnly Property TinbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTinb
            End Get
        End Property

        Public ReadOnly Property SbcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSbc
            End Get
        End Property

        Public ReadOnly Property BpcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBpc
            End Get
        End Property

        Public ReadOnly Property BbcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBbc
            End Get
        End Property

        Public ReadOnly Property FtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFt
            End Get
        End Property

        Public ReadOnly Property BpnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBpn
            End Get
        End Property

        Public ReadOnly Property SclnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScln
            End Get
        End Property

        Public ReadOnly Property SccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScc
            End Get
        End Property

        Public ReadOnly Property CrnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCrn
            End Get
        End Property

        Public ReadOnly Property BillidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillid
            End Get
        End Property

        Public ReadOnly Property PersonTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTitle
            End Get
        End Property

        Public ReadOnly Property TprdisTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTprdisTotalPrice
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TdisDiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTdisDiscont
            End Get
        End Property

        Public ReadOnly Property TadisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTadis
            End Get
        End Property

        Public ReadOnly Property TvamMaliatAfzodehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTvamMaliatAfzodeh
            End Get
        End Property

        Public ReadOnly Property TodamSayerMaliatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodamSayerMaliat
            End Get
        End Property

        Public ReadOnly Property TbillPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTbillPaid
            End Get
        End Property

        Public ReadOnly Property SetmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetm
            End Get
        End Property

        Public ReadOnly Property CapNaghdiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapNaghdi
            End Get
        End Property

        Public ReadOnly Property InspNesiehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInspNesieh
            End Get
        End Property

        Public ReadOnly Property TvopPaiedTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTvopPaiedTax
            End Get
        End Property

        Public ReadOnly Property Tax17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax17
            End Get
        End Property

        Public ReadOnly Property CdcnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCdcn
            End Get
        End Property

        Public ReadOnly Property CdcdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCdcd
            End Get
        End Property

        Public ReadOnly Property TonwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTonw
            End Get
        End Property

        Public ReadOnly Property TorvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTorv
            End Get
        End Property

        Public ReadOnly Property TocvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTocv
            End Get
        End Property

        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property

        Public ReadOnly Property ReferenceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceNumber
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

        Public ReadOnly Property TaxStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxStatus
            End Get
        End Property

        Public ReadOnly Property TaxNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorHeaderRow
            Get
                Return CType(Me.Rows(index),FactorHeaderRow)
            End Get
        End Property

        Public Event FactorHeaderRowChanging As FactorHeaderRowChangeEventHandler

        Public Event FactorHeaderRowChanged As FactorHeaderRowChangeEventHandler

        Public Event FactorHeaderRowDeleting As FactorHeaderRowChangeEventHandler

        Public Event FactorHeaderRowDeleted As FactorHeaderRowChangeEventHandler

        Public Overloads Sub AddFactorHeaderRow(ByVal row As FactorHeaderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFactorHeaderRow(ByVal ID As Long, ByVal Number As Long, ByVal UserNumber As Long, ByVal Taxid As String, ByVal _Date As Date, ByVal DatePer As String, ByVal Indatim As Long, ByVal CreateDate As Date, ByVal CreateDatePer As String, ByVal Indati2m As Long, ByVal Inty As Integer, ByVal Inno As String, ByVal Irtaxid As String, ByVal Inp As Integer, ByVal Ins As Integer, ByVal Tins As String, ByVal Description As String, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Tob As Integer, ByVal Bid As String, ByVal Tinb As String, ByVal Sbc As String, ByVal Bpc As String, ByVal Bbc As String, ByVal Ft As Integer, ByVal Bpn As String, ByVal Scln As String, ByVal Scc As String, ByVal Crn As String, ByVal Billid As String, ByVal PersonTitle As String, ByVal TprdisTotalPrice As Decimal, ByVal Selected As Boolean, ByVal TdisDiscont As Decimal, ByVal Tadis As Decimal, ByVal TvamMaliatAfzodeh As Decimal, ByVal TodamSayerMaliat As Decimal, ByVal TbillPaid As Decimal, ByVal Setm As Integer, ByVal CapNaghdi As Decimal, ByVal InspNesieh As Decimal, ByVal TvopPaiedTax As Decimal, ByVal Tax17 As Decimal, ByVal Cdcn As String, ByVal Cdcd As Integer, ByVal Tonw As Decimal, ByVal Torv As Decimal, ByVal Tocv As Decimal, ByVal UID As Global.System.Guid, ByVal ReferenceNumber As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal TaxStatus As String, ByVal TaxName As String) As FactorHeaderRow
            Dim rowFactorHeaderRow As FactorHeaderRow = CType(Me.NewRow,FactorHeaderRow)
            Dim columnValuesArray() As Object = New Object() {ID, Number, UserNumber, Taxid, _Date, DatePer, Indatim, CreateDate, CreateDatePer, Indati2m, Inty, Inno, Irtaxid, Inp, Ins, Tins, Description, UpdateDate, Updater, Tob, Bid, Tinb, Sbc, Bpc, Bbc, Ft, Bpn, Scln, Scc, Crn, Billid, PersonTitle, TprdisTotalPrice, Selected, TdisDiscont, Tadis, TvamMaliatAfzodeh, TodamSayerMaliat, TbillPaid, Setm, CapNaghdi, InspNesieh, TvopPaiedTax, Tax17, Cdcn, Cdcd, Tonw, Torv, Tocv, UID, ReferenceNumber, BackColor, ForeColor, TaxStatus, TaxName}
            rowFactorHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorHeaderRow)
            Return rowFactorHeaderRow
        End Function

        Public Function FindByID(ByVal ID As Long) As FactorHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),FactorHeaderRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorHeaderDataTable = CType(MyBase.Clone,FactorHeaderDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorHeaderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnTaxid = MyBase.Columns("Taxid")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnIndatim = MyBase.Columns("Indatim")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnCreateDatePer = MyBase.Columns("CreateDatePer")
            Me.columnIndati2m = MyBase.Columns("Indati2m")
            Me.columnInty = MyBase.Columns("Inty")
            Me.columnInno = MyBase.Columns("Inno")
            Me.columnIrtaxid = MyBase.Columns("Irtaxid")
            Me.columnInp = MyBase.Columns("Inp")
            Me.columnIns = MyBase.Columns("Ins")
            Me.columnTins = MyBase.Columns("Tins")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnTob = MyBase.Columns("Tob")
            Me.columnBid = MyBase.Columns("Bid")
            Me.columnTinb = MyBase.Columns("Tinb")
            Me.columnSbc = MyBase.Columns("Sbc")
            Me.columnBpc = MyBase.Columns("Bpc")
            Me.columnBbc = MyBase.Columns("Bbc")
            Me.columnFt = MyBase.Columns("Ft")
            Me.columnBpn = MyBase.Columns("Bpn")
            Me.columnScln = MyBase.Columns("Scln")
            Me.columnScc = MyBase.Columns("Scc")
            Me.columnCrn = MyBase.Columns("Crn")
            Me.columnBillid = MyBase.Columns("Billid")
            Me.columnPersonTitle = MyBase.Columns("PersonTitle")
            Me.columnTprdisTotalPrice = MyBase.Columns("TprdisTotalPrice")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnTdisDiscont = MyBase.Columns("TdisDiscont")
            Me.columnTadis = MyBase.Columns("Tadis")
            Me.columnTvamMaliatAfzodeh = MyBase.Columns("TvamMaliatAfzodeh")
            Me.columnTodamSayerMaliat = MyBase.Columns("TodamSayerMaliat")
            Me.columnTbillPaid = MyBase.Columns("TbillPaid")
            Me.columnSetm = MyBase.Columns("Setm")
            Me.columnCapNaghdi = MyBase.Columns("CapNaghdi")
            Me.columnInspNesieh = MyBase.Columns("InspNesieh")
            Me.columnTvopPaiedTax = MyBase.Columns("TvopPaiedTax")
            Me.columnTax17 = MyBase.Columns("Tax17")
            Me.columnCdcn = MyBase.Columns("Cdcn")
            Me.columnCdcd = MyBase.Columns("Cdcd")
            Me.columnTonw = MyBase.Columns("Tonw")
            Me.columnTorv = MyBase.Columns("Torv")
            Me.columnTocv = MyBase.Columns("Tocv")
            Me.columnUID = MyBase.Columns("UID")
            Me.columnReferenceNumber = MyBase.Columns("ReferenceNumber")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnTaxStatus = MyBase.Columns("TaxStatus")
            Me.columnTaxName = MyBase.Columns("TaxName")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FactorHeaderRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactorHeader = CType(Me.Table,FactorHeaderDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableFactorHeader.IDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorHeader.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableFactorHeader.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableFactorHeader.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableFactorHeader.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableFactorHeader.UserNumberColumn) = value
            End Set
        End Property

        Public Property Taxid() As String
            Get
                Return CType(Me(Me.tableFactorHeader.TaxidColumn),String)
            End Get
            Set
                Me(Me.tableFactorHeader.TaxidColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableFactorHeader.DateColumn),Date)
            End Get
            Set
                Me(Me.tableFactorHeader.DateColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableFactorHeader.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableFactorHeader.DatePerColumn) = value
            End Set
        End Property

        Public Property Tonw() As Decimal
            Get
                Return CType(Me(Me.tableFactorHeader.TonwColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorHeader.TonwColumn) = value
            End Set
        End Property

        Public Property Torv() As Decimal
            Get
                Return CType(Me(Me.tableFactorHeader.TorvColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorHeader.TorvColumn) = value
            End Set
        End Property

        Public Property Tocv() As Decimal
            Get
                Return CType(Me(Me.tableFactorHeader.TocvColumn),Decimal)
            End Get
            Set
                Me(Me.tableFactorHeader.TocvColumn) = value
            End Set
        End Property

        Public Property UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableFactorHeader.UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableFactorHeader.UIDColumn) = value
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return CType(Me(Me.tableFactorHeader.ReferenceNumberColumn),String)
            End Get
            Set
                Me(Me.tableFactorHeader.ReferenceNumberColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableFactorHeader.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorHeader.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableFactorHeader.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorHeader.ForeColorColumn) = value
            End Set
        End Property

        Public Property TaxStatus() As String
            Get
                Return CType(Me(Me.tableFactorHeader.TaxStatusColumn),String)
            End Get
            Set
                Me(Me.tableFactorHeader.TaxStatusColumn) = value
            End Set
        End Property

        Public Property TaxName() As String
            Get
                Return CType(Me(Me.tableFactorHeader.TaxNameColumn),String)
            End Get
            Set
                Me(Me.tableFactorHeader.TaxNameColumn) = value
            End Set
        End Property

        Public Function GetFactorBodyRows() As FactorBodyRow()
            If (Me.Table.ChildRelations("FactorHeaderFactorBody") Is Nothing) Then
                Return New FactorBodyRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FactorHeaderFactorBody")),FactorBodyRow())
            End If
        End Function

        Public Function IsTaxidNull() As Boolean
            Return Me.IsNull(Me.tableFactorHeader.TaxidColumn)
        End Function

        Public Function IsIrtaxidNull() As Boolean
            Return Me.IsNull(Me.tableFactorHeader.IrtaxidColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableFactorHeader.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableFactorHeader.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableFactorHeader.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableFactorHeader.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableFactorHeader.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableFactorHeader.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorHeaderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorHeaderRow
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
    Partial Public Class ResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResultsRow)
        
        Private columnStatus As Global.System.Data.DataColumn

        Private columncode As Global.System.Data.DataColumn

        Private columnConfirmationReferenceId As Global.System.Data.DataColumn

        Private columnmsg As Global.System.Data.DataColumn

        Private columnDetail As Global.System.Data.DataColumn

        Private columnFAILED As Global.System.Data.DataColumn

        Private columnUID As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnReferenceNumber As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Results"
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

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncode
            End Get
        End Property

        Public ReadOnly Property ConfirmationReferenceIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmationReferenceId
            End Get
        End Property

        Public ReadOnly Property msgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsg
            End Get
        End Property

        Public ReadOnly Property DetailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetail
            End Get
        End Property

        Public ReadOnly Property FAILEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAILED
            End Get
        End Property

        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property ReferenceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceNumber
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ResultsRow
            Get
                Return CType(Me.Rows(index),ResultsRow)
            End Get
        End Property

        Public Event ResultsRowChanging As ResultsRowChangeEventHandler

        Public Event ResultsRowChanged As ResultsRowChangeEventHandler

        Public Event ResultsRowDeleting As ResultsRowChangeEventHandler

        Public Event ResultsRowDeleted As ResultsRowChangeEventHandler

        Public Overloads Sub AddResultsRow(ByVal row As ResultsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddResultsRow(ByVal Status As String, ByVal code As String, ByVal ConfirmationReferenceId As String, ByVal msg As String, ByVal Detail As String, ByVal FAILED As String, ByVal UID As Global.System.Guid, ByVal Type As String, ByVal ReferenceNumber As String) As ResultsRow
            Dim rowResultsRow As ResultsRow = CType(Me.NewRow,ResultsRow)
            Dim columnValuesArray() As Object = New Object() {Status, code, ConfirmationReferenceId, msg, Detail, FAILED, UID, Type, ReferenceNumber}
            rowResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResultsRow)
            Return rowResultsRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResultsDataTable = CType(MyBase.Clone,ResultsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResultsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnStatus = MyBase.Columns("Status")
            Me.columncode = MyBase.Columns("code")
            Me.columnConfirmationReferenceId = MyBase.Columns("ConfirmationReferenceId")
            Me.columnmsg = MyBase.Columns("msg")
            Me.columnDetail = MyBase.Columns("Detail")
            Me.columnFAILED = MyBase.Columns("FAILED")
            Me.columnUID = MyBase.Columns("UID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnReferenceNumber = MyBase.Columns("ReferenceNumber")
        End Sub

        Private Sub InitClass()
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columnConfirmationReferenceId = New Global.System.Data.DataColumn("ConfirmationReferenceId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmationReferenceId)
            Me.columnmsg = New Global.System.Data.DataColumn("msg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsg)
            Me.columnDetail = New Global.System.Data.DataColumn("Detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetail)
            Me.columnFAILED = New Global.System.Data.DataColumn("FAILED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAILED)
            Me.columnUID = New Global.System.Data.DataColumn("UID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnReferenceNumber = New Global.System.Data.DataColumn("ReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenceNumber)
        End Sub

        Public Function NewResultsRow() As ResultsRow
            Return CType(Me.NewRow,ResultsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResultsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResultsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResultsRowChangedEvent) Is Nothing) Then
                RaiseEvent ResultsRowChanged(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResultsRowChangingEvent) Is Nothing) Then
                RaiseEvent ResultsRowChanging(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResultsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResultsRowDeleted(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResultsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResultsRowDeleting(Me, New ResultsRowChangeEvent(CType(e.Row,ResultsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveResultsRow(ByVal row As ResultsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableResults As ResultsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResults = CType(Me.Table,ResultsDataTable)
        End Sub

        Public Property Status() As String
            Get
                Return CType(Me(Me.tableResults.StatusColumn),String)
            End Get
            Set
                Me(Me.tableResults.StatusColumn) = value
            End Set
        End Property

        Public Property code() As String
            Get
                Return CType(Me(Me.tableResults.codeColumn),String)
            End Get
            Set
                Me(Me.tableResults.codeColumn) = value
            End Set
        End Property

        Public Property ConfirmationReferenceId() As String
            Get
                Return CType(Me(Me.tableResults.ConfirmationReferenceIdColumn),String)
            End Get
            Set
                Me(Me.tableResults.ConfirmationReferenceIdColumn) = value
            End Set
        End Property

        Public Property msg() As String
            Get
                Return CType(Me(Me.tableResults.msgColumn),String)
            End Get
            Set
                Me(Me.tableResults.msgColumn) = value
            End Set
        End Property

        Public Property Detail() As String
            Get
                Return CType(Me(Me.tableResults.DetailColumn),String)
            End Get
            Set
                Me(Me.tableResults.DetailColumn) = value
            End Set
        End Property

        Public Property FAILED() As String
            Get
                Return CType(Me(Me.tableResults.FAILEDColumn),String)
            End Get
            Set
                Me(Me.tableResults.FAILEDColumn) = value
            End Set
        End Property

        Public Property UID() As Global.System.Guid
            Get
                Return CType(Me(Me.tableResults.UIDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableResults.UIDColumn) = value
            End Set
        End Property

        Public Property Type() As String
            Get
                Return CType(Me(Me.tableResults.TypeColumn),String)
            End Get
            Set
                Me(Me.tableResults.TypeColumn) = value
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return CType(Me(Me.tableResults.ReferenceNumberColumn),String)
            End Get
            Set
                Me(Me.tableResults.ReferenceNumberColumn) = value
            End Set
        End Property

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableResults.StatusColumn)
        End Function

        Public Function IscodeNull() As Boolean
            Return Me.IsNull(Me.tableResults.codeColumn)
        End Function

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableResults.TypeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ResultsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ResultsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ResultsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ResultsRow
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
    Partial Public Class TaxResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaxResultsRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TaxResults"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As TaxResultsRow
            Get
                Return CType(Me.Rows(index),TaxResultsRow)
            End Get
        End Property

        Public Event TaxResultsRowChanging As TaxResultsRowChangeEventHandler

        Public Event TaxResultsRowChanged As TaxResultsRowChangeEventHandler

        Public Event TaxResultsRowDeleting As TaxResultsRowChangeEventHandler

        Public Event TaxResultsRowDeleted As TaxResultsRowChangeEventHandler

        Public Overloads Sub AddTaxResultsRow(ByVal row As TaxResultsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddTaxResultsRow() As TaxResultsRow
            Dim rowTaxResultsRow As TaxResultsRow = CType(Me.NewRow,TaxResultsRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowTaxResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTaxResultsRow)
            Return rowTaxResultsRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TaxResultsDataTable = CType(MyBase.Clone,TaxResultsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TaxResultsDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewTaxResultsRow() As TaxResultsRow
            Return CType(Me.NewRow,TaxResultsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TaxResultsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TaxResultsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TaxResultsRowChangedEvent) Is Nothing) Then
                RaiseEvent TaxResultsRowChanged(Me, New TaxResultsRowChangeEvent(CType(e.Row,TaxResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TaxResultsRowChangingEvent) Is Nothing) Then
                RaiseEvent TaxResultsRowChanging(Me, New TaxResultsRowChangeEvent(CType(e.Row,TaxResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TaxResultsRowDeletedEvent) Is Nothing) Then
                RaiseEvent TaxResultsRowDeleted(Me, New TaxResultsRowChangeEvent(CType(e.Row,TaxResultsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TaxResultsRowDeletingEvent) Is Nothing) Then
                RaiseEvent TaxResultsRowDeleting(Me, New TaxResultsRowChangeEvent(CType(e.Row,TaxResultsRow), e.Action))
            End If
        End Sub

        Public Sub RemoveTaxResultsRow(ByVal row As TaxResultsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TaxResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTaxResults As TaxResultsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTaxResults = CType(Me.Table,TaxResultsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class TaxResultsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TaxResultsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TaxResultsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TaxResultsRow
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
