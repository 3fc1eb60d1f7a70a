Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPOS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsPOS
    Inherits Global.System.Data.DataSet
    
    Private tablePOSMain As POSMainDataTable
    
    Private tablePOSDetail As POSDetailDataTable
    
    Private tableViwPOSDetail As ViwPOSDetailDataTable
    
    Private tableAccDocItem As AccDocItemDataTable
    
    Private tableAccDocHeader As AccDocHeaderDataTable
    
    Private tablePOSCash As POSCashDataTable
    
    Private relationFK_POSCash_POSMainPay As Global.System.Data.DataRelation
    
    Private relationFK_POSCash_POSMainPos As Global.System.Data.DataRelation
    
    Private relationFK_POSCash_POSMainCredit As Global.System.Data.DataRelation
    
    Private relationPOSMain_AccDocHeader As Global.System.Data.DataRelation
    
    Private relationFK_POSMain_AccDocItem As Global.System.Data.DataRelation
    
    Private relationPOSMain_POSDetail As Global.System.Data.DataRelation
    
    Private relationPOSMain_ViwPOSDetail As Global.System.Data.DataRelation
    
    Private relationPOSMain_ViwPOSDetail1 As Global.System.Data.DataRelation
    
    Private relationFK_AccDocItem_AccDocHeader As Global.System.Data.DataRelation
    
    Private relationFK_POSCash_AccDocItem As Global.System.Data.DataRelation
    
    Private relationPOSCash_FK_POSCash_AccDocHeader As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
            If (Not (ds.Tables("POSMain")) Is Nothing) Then
                MyBase.Tables.Add(New POSMainDataTable(ds.Tables("POSMain")))
            End If
            If (Not (ds.Tables("POSDetail")) Is Nothing) Then
                MyBase.Tables.Add(New POSDetailDataTable(ds.Tables("POSDetail")))
            End If
            If (Not (ds.Tables("ViwPOSDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwPOSDetailDataTable(ds.Tables("ViwPOSDetail")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("POSCash")) Is Nothing) Then
                MyBase.Tables.Add(New POSCashDataTable(ds.Tables("POSCash")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POSMain() As POSMainDataTable
        Get
            Return Me.tablePOSMain
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POSDetail() As POSDetailDataTable
        Get
            Return Me.tablePOSDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViwPOSDetail() As ViwPOSDetailDataTable
        Get
            Return Me.tableViwPOSDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccDocItem() As AccDocItemDataTable
        Get
            Return Me.tableAccDocItem
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccDocHeader() As AccDocHeaderDataTable
        Get
            Return Me.tableAccDocHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property POSCash() As POSCashDataTable
        Get
            Return Me.tablePOSCash
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsPOS = CType(MyBase.Clone,dsPOS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("POSMain")) Is Nothing) Then
                MyBase.Tables.Add(New POSMainDataTable(ds.Tables("POSMain")))
            End If
            If (Not (ds.Tables("POSDetail")) Is Nothing) Then
                MyBase.Tables.Add(New POSDetailDataTable(ds.Tables("POSDetail")))
            End If
            If (Not (ds.Tables("ViwPOSDetail")) Is Nothing) Then
                MyBase.Tables.Add(New ViwPOSDetailDataTable(ds.Tables("ViwPOSDetail")))
            End If
            If (Not (ds.Tables("AccDocItem")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocItemDataTable(ds.Tables("AccDocItem")))
            End If
            If (Not (ds.Tables("AccDocHeader")) Is Nothing) Then
                MyBase.Tables.Add(New AccDocHeaderDataTable(ds.Tables("AccDocHeader")))
            End If
            If (Not (ds.Tables("POSCash")) Is Nothing) Then
                MyBase.Tables.Add(New POSCashDataTable(ds.Tables("POSCash")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePOSMain = CType(MyBase.Tables("POSMain"),POSMainDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePOSMain) Is Nothing) Then
                Me.tablePOSMain.InitVars
            End If
        End If
        Me.tablePOSDetail = CType(MyBase.Tables("POSDetail"),POSDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePOSDetail) Is Nothing) Then
                Me.tablePOSDetail.InitVars
            End If
        End If
        Me.tableViwPOSDetail = CType(MyBase.Tables("ViwPOSDetail"),ViwPOSDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViwPOSDetail) Is Nothing) Then
                Me.tableViwPOSDetail.InitVars
            End If
        End If
        Me.tableAccDocItem = CType(MyBase.Tables("AccDocItem"),AccDocItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocItem) Is Nothing) Then
                Me.tableAccDocItem.InitVars
            End If
        End If
        Me.tableAccDocHeader = CType(MyBase.Tables("AccDocHeader"),AccDocHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDocHeader) Is Nothing) Then
                Me.tableAccDocHeader.InitVars
            End If
        End If
        Me.tablePOSCash = CType(MyBase.Tables("POSCash"),POSCashDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePOSCash) Is Nothing) Then
                Me.tablePOSCash.InitVars
            End If
        End If
        Me.relationFK_POSCash_POSMainPay = Me.Relations("FK_POSCash_POSMainPay")
        Me.relationFK_POSCash_POSMainPos = Me.Relations("FK_POSCash_POSMainPos")
        Me.relationFK_POSCash_POSMainCredit = Me.Relations("FK_POSCash_POSMainCredit")
        Me.relationPOSMain_AccDocHeader = Me.Relations("POSMain_AccDocHeader")
        Me.relationFK_POSMain_AccDocItem = Me.Relations("FK_POSMain_AccDocItem")
        Me.relationPOSMain_POSDetail = Me.Relations("POSMain_POSDetail")
        Me.relationPOSMain_ViwPOSDetail = Me.Relations("POSMain_ViwPOSDetail")
        Me.relationPOSMain_ViwPOSDetail1 = Me.Relations("POSMain_ViwPOSDetail1")
        Me.relationFK_AccDocItem_AccDocHeader = Me.Relations("FK_AccDocItem_AccDocHeader")
        Me.relationFK_POSCash_AccDocItem = Me.Relations("FK_POSCash_AccDocItem")
        Me.relationPOSCash_FK_POSCash_AccDocHeader = Me.Relations("POSCash_FK_POSCash_AccDocHeader")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPOS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPOS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePOSMain = New POSMainDataTable()
        MyBase.Tables.Add(Me.tablePOSMain)
        Me.tablePOSDetail = New POSDetailDataTable()
        MyBase.Tables.Add(Me.tablePOSDetail)
        Me.tableViwPOSDetail = New ViwPOSDetailDataTable()
        MyBase.Tables.Add(Me.tableViwPOSDetail)
        Me.tableAccDocItem = New AccDocItemDataTable()
        MyBase.Tables.Add(Me.tableAccDocItem)
        Me.tableAccDocHeader = New AccDocHeaderDataTable()
        MyBase.Tables.Add(Me.tableAccDocHeader)
        Me.tablePOSCash = New POSCashDataTable()
        MyBase.Tables.Add(Me.tablePOSCash)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_POSMainPay", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDPayColumn})
        Me.tablePOSMain.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_POSMainPos", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDPosColumn})
        Me.tablePOSMain.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_POSMainCredit", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDCreditColumn})
        Me.tablePOSMain.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("POSMain_AccDocHeader", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.DocHeaderIDColumn})
        Me.tablePOSMain.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSMain_AccDocItem", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.DocItemIDColumn})
        Me.tablePOSMain.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("POSMain_POSDetail", New Global.System.Data.DataColumn() {Me.tablePOSMain.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSDetail.MainIDColumn})
        Me.tablePOSDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("POSMain_ViwPOSDetail", New Global.System.Data.DataColumn() {Me.tablePOSDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwPOSDetail.IDColumn})
        Me.tableViwPOSDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("POSMain_ViwPOSDetail1", New Global.System.Data.DataColumn() {Me.tablePOSMain.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwPOSDetail.MainIDColumn})
        Me.tableViwPOSDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_AccDocHeader", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDocItem.HeaderIDColumn})
        Me.tableAccDocItem.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_AccDocItem", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSCash.DocItemIDColumn})
        Me.tablePOSCash.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_POSCash_AccDocHeader1", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSCash.DocHeaderIDColumn})
        Me.tablePOSCash.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_POSCash_POSMainPay = New Global.System.Data.DataRelation("FK_POSCash_POSMainPay", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDPayColumn}, false)
        Me.Relations.Add(Me.relationFK_POSCash_POSMainPay)
        Me.relationFK_POSCash_POSMainPos = New Global.System.Data.DataRelation("FK_POSCash_POSMainPos", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDPosColumn}, false)
        Me.Relations.Add(Me.relationFK_POSCash_POSMainPos)
        Me.relationFK_POSCash_POSMainCredit = New Global.System.Data.DataRelation("FK_POSCash_POSMainCredit", New Global.System.Data.DataColumn() {Me.tablePOSCash.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.CashIDCreditColumn}, false)
        Me.Relations.Add(Me.relationFK_POSCash_POSMainCredit)
        Me.relationPOSMain_AccDocHeader = New Global.System.Data.DataRelation("POSMain_AccDocHeader", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.DocHeaderIDColumn}, false)
        Me.Relations.Add(Me.relationPOSMain_AccDocHeader)
        Me.relationFK_POSMain_AccDocItem = New Global.System.Data.DataRelation("FK_POSMain_AccDocItem", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSMain.DocItemIDColumn}, false)
        Me.Relations.Add(Me.relationFK_POSMain_AccDocItem)
        Me.relationPOSMain_POSDetail = New Global.System.Data.DataRelation("POSMain_POSDetail", New Global.System.Data.DataColumn() {Me.tablePOSMain.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSDetail.MainIDColumn}, false)
        Me.relationPOSMain_POSDetail.Nested = true
        Me.Relations.Add(Me.relationPOSMain_POSDetail)
        Me.relationPOSMain_ViwPOSDetail = New Global.System.Data.DataRelation("POSMain_ViwPOSDetail", New Global.System.Data.DataColumn() {Me.tablePOSDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwPOSDetail.IDColumn}, false)
        Me.relationPOSMain_ViwPOSDetail.Nested = true
        Me.Relations.Add(Me.relationPOSMain_ViwPOSDetail)
        Me.relationPOSMain_ViwPOSDetail1 = New Global.System.Data.DataRelation("POSMain_ViwPOSDetail1", New Global.System.Data.DataColumn() {Me.tablePOSMain.IDColumn}, New Global.System.Data.DataColumn() {Me.tableViwPOSDetail.MainIDColumn}, false)
        Me.Relations.Add(Me.relationPOSMain_ViwPOSDetail1)
        Me.relationFK_AccDocItem_AccDocHeader = New Global.System.Data.DataRelation("FK_AccDocItem_AccDocHeader", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDocItem.HeaderIDColumn}, false)
        Me.Relations.Add(Me.relationFK_AccDocItem_AccDocHeader)
        Me.relationFK_POSCash_AccDocItem = New Global.System.Data.DataRelation("FK_POSCash_AccDocItem", New Global.System.Data.DataColumn() {Me.tableAccDocItem.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSCash.DocItemIDColumn}, false)
        Me.Relations.Add(Me.relationFK_POSCash_AccDocItem)
        Me.relationPOSCash_FK_POSCash_AccDocHeader = New Global.System.Data.DataRelation("POSCash_FK_POSCash_AccDocHeader", New Global.System.Data.DataColumn() {Me.tableAccDocHeader.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePOSCash.DocHeaderIDColumn}, false)
        Me.Relations.Add(Me.relationPOSCash_FK_POSCash_AccDocHeader)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePOSMain() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePOSDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeViwPOSDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDocItem() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDocHeader() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePOSCash() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsPOS = New dsPOS()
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
End Class
