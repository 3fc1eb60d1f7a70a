Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAccounts"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsAccounts
    Inherits Global.System.Data.DataSet
    
    Private tableShahr As ShahrDataTable
    
    Private tableAccCommitteeList As AccCommitteeListDataTable
    
    Private tableAccTotalList As AccTotalListDataTable
    
    Private tableAccControlList As AccControlListDataTable
    
    Private tableAccControl As AccControlDataTable
    
    Private tableAccDetail As AccDetailDataTable
    
    Private tableAccDetailList As AccDetailListDataTable
    
    Private tableAccTotalControl As AccTotalControlDataTable
    
    Private tableAccControlDetail As AccControlDetailDataTable
    
    Private tableAccDetailDetail As AccDetailDetailDataTable
    
    Private tableAccList As AccListDataTable
    
    Private tableAccCommittee As AccCommitteeDataTable
    
    Private tableAccTotal As AccTotalDataTable
    
    Private tableAccChequeInfo As AccChequeInfoDataTable
    
    Private tableAccPersonInfoOld As AccPersonInfoOldDataTable
    
    Private tableAccListTemp As AccListTempDataTable
    
    Private tableAccPersonInfo As AccPersonInfoDataTable
    
    Private tableAccWarehouseInfo As AccWarehouseInfoDataTable
    
    Private relationAccTotalAccTotalControl As Global.System.Data.DataRelation
    
    Private relationAccControlAccTotalControl As Global.System.Data.DataRelation
    
    Private relationAccControlAccControlDetail As Global.System.Data.DataRelation
    
    Private relationAccDetailAccControlDetail As Global.System.Data.DataRelation
    
    Private relationAccDetailAccDetailDetail As Global.System.Data.DataRelation
    
    Private relationAccDetailAccDetailDetail1 As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Shahr")) Is Nothing) Then
                MyBase.Tables.Add(New ShahrDataTable(ds.Tables("Shahr")))
            End If
            If (Not (ds.Tables("AccCommitteeList")) Is Nothing) Then
                MyBase.Tables.Add(New AccCommitteeListDataTable(ds.Tables("AccCommitteeList")))
            End If
            If (Not (ds.Tables("AccTotalList")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalListDataTable(ds.Tables("AccTotalList")))
            End If
            If (Not (ds.Tables("AccControlList")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlListDataTable(ds.Tables("AccControlList")))
            End If
            If (Not (ds.Tables("AccControl")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlDataTable(ds.Tables("AccControl")))
            End If
            If (Not (ds.Tables("AccDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailDataTable(ds.Tables("AccDetail")))
            End If
            If (Not (ds.Tables("AccDetailList")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailListDataTable(ds.Tables("AccDetailList")))
            End If
            If (Not (ds.Tables("AccTotalControl")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalControlDataTable(ds.Tables("AccTotalControl")))
            End If
            If (Not (ds.Tables("AccControlDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlDetailDataTable(ds.Tables("AccControlDetail")))
            End If
            If (Not (ds.Tables("AccDetailDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailDetailDataTable(ds.Tables("AccDetailDetail")))
            End If
            If (Not (ds.Tables("AccList")) Is Nothing) Then
                MyBase.Tables.Add(New AccListDataTable(ds.Tables("AccList")))
            End If
            If (Not (ds.Tables("AccCommittee")) Is Nothing) Then
                MyBase.Tables.Add(New AccCommitteeDataTable(ds.Tables("AccCommittee")))
            End If
            If (Not (ds.Tables("AccTotal")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalDataTable(ds.Tables("AccTotal")))
            End If
            If (Not (ds.Tables("AccChequeInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInfoDataTable(ds.Tables("AccChequeInfo")))
            End If
            If (Not (ds.Tables("AccPersonInfoOld")) Is Nothing) Then
                MyBase.Tables.Add(New AccPersonInfoOldDataTable(ds.Tables("AccPersonInfoOld")))
            End If
            If (Not (ds.Tables("AccListTemp")) Is Nothing) Then
                MyBase.Tables.Add(New AccListTempDataTable(ds.Tables("AccListTemp")))
            End If
            If (Not (ds.Tables("AccPersonInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccPersonInfoDataTable(ds.Tables("AccPersonInfo")))
            End If
            If (Not (ds.Tables("AccWarehouseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseInfoDataTable(ds.Tables("AccWarehouseInfo")))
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
    Public ReadOnly Property Shahr() As ShahrDataTable
        Get
            Return Me.tableShahr
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccCommitteeList() As AccCommitteeListDataTable
        Get
            Return Me.tableAccCommitteeList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccTotalList() As AccTotalListDataTable
        Get
            Return Me.tableAccTotalList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccControlList() As AccControlListDataTable
        Get
            Return Me.tableAccControlList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccControl() As AccControlDataTable
        Get
            Return Me.tableAccControl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccDetail() As AccDetailDataTable
        Get
            Return Me.tableAccDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccDetailList() As AccDetailListDataTable
        Get
            Return Me.tableAccDetailList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccTotalControl() As AccTotalControlDataTable
        Get
            Return Me.tableAccTotalControl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccControlDetail() As AccControlDetailDataTable
        Get
            Return Me.tableAccControlDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccDetailDetail() As AccDetailDetailDataTable
        Get
            Return Me.tableAccDetailDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccList() As AccListDataTable
        Get
            Return Me.tableAccList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccCommittee() As AccCommitteeDataTable
        Get
            Return Me.tableAccCommittee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccTotal() As AccTotalDataTable
        Get
            Return Me.tableAccTotal
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccChequeInfo() As AccChequeInfoDataTable
        Get
            Return Me.tableAccChequeInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccPersonInfoOld() As AccPersonInfoOldDataTable
        Get
            Return Me.tableAccPersonInfoOld
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccListTemp() As AccListTempDataTable
        Get
            Return Me.tableAccListTemp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccPersonInfo() As AccPersonInfoDataTable
        Get
            Return Me.tableAccPersonInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccWarehouseInfo() As AccWarehouseInfoDataTable
        Get
            Return Me.tableAccWarehouseInfo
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
        Dim cln As dsAccounts = CType(MyBase.Clone,dsAccounts)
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
            If (Not (ds.Tables("Shahr")) Is Nothing) Then
                MyBase.Tables.Add(New ShahrDataTable(ds.Tables("Shahr")))
            End If
            If (Not (ds.Tables("AccCommitteeList")) Is Nothing) Then
                MyBase.Tables.Add(New AccCommitteeListDataTable(ds.Tables("AccCommitteeList")))
            End If
            If (Not (ds.Tables("AccTotalList")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalListDataTable(ds.Tables("AccTotalList")))
            End If
            If (Not (ds.Tables("AccControlList")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlListDataTable(ds.Tables("AccControlList")))
            End If
            If (Not (ds.Tables("AccControl")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlDataTable(ds.Tables("AccControl")))
            End If
            If (Not (ds.Tables("AccDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailDataTable(ds.Tables("AccDetail")))
            End If
            If (Not (ds.Tables("AccDetailList")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailListDataTable(ds.Tables("AccDetailList")))
            End If
            If (Not (ds.Tables("AccTotalControl")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalControlDataTable(ds.Tables("AccTotalControl")))
            End If
            If (Not (ds.Tables("AccControlDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccControlDetailDataTable(ds.Tables("AccControlDetail")))
            End If
            If (Not (ds.Tables("AccDetailDetail")) Is Nothing) Then
                MyBase.Tables.Add(New AccDetailDetailDataTable(ds.Tables("AccDetailDetail")))
            End If
            If (Not (ds.Tables("AccList")) Is Nothing) Then
                MyBase.Tables.Add(New AccListDataTable(ds.Tables("AccList")))
            End If
            If (Not (ds.Tables("AccCommittee")) Is Nothing) Then
                MyBase.Tables.Add(New AccCommitteeDataTable(ds.Tables("AccCommittee")))
            End If
            If (Not (ds.Tables("AccTotal")) Is Nothing) Then
                MyBase.Tables.Add(New AccTotalDataTable(ds.Tables("AccTotal")))
            End If
            If (Not (ds.Tables("AccChequeInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccChequeInfoDataTable(ds.Tables("AccChequeInfo")))
            End If
            If (Not (ds.Tables("AccPersonInfoOld")) Is Nothing) Then
                MyBase.Tables.Add(New AccPersonInfoOldDataTable(ds.Tables("AccPersonInfoOld")))
            End If
            If (Not (ds.Tables("AccListTemp")) Is Nothing) Then
                MyBase.Tables.Add(New AccListTempDataTable(ds.Tables("AccListTemp")))
            End If
            If (Not (ds.Tables("AccPersonInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccPersonInfoDataTable(ds.Tables("AccPersonInfo")))
            End If
            If (Not (ds.Tables("AccWarehouseInfo")) Is Nothing) Then
                MyBase.Tables.Add(New AccWarehouseInfoDataTable(ds.Tables("AccWarehouseInfo")))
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
        Me.tableShahr = CType(MyBase.Tables("Shahr"),ShahrDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShahr) Is Nothing) Then
                Me.tableShahr.InitVars
            End If
        End If
        Me.tableAccCommitteeList = CType(MyBase.Tables("AccCommitteeList"),AccCommitteeListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccCommitteeList) Is Nothing) Then
                Me.tableAccCommitteeList.InitVars
            End If
        End If
        Me.tableAccTotalList = CType(MyBase.Tables("AccTotalList"),AccTotalListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccTotalList) Is Nothing) Then
                Me.tableAccTotalList.InitVars
            End If
        End If
        Me.tableAccControlList = CType(MyBase.Tables("AccControlList"),AccControlListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccControlList) Is Nothing) Then
                Me.tableAccControlList.InitVars
            End If
        End If
        Me.tableAccControl = CType(MyBase.Tables("AccControl"),AccControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccControl) Is Nothing) Then
                Me.tableAccControl.InitVars
            End If
        End If
        Me.tableAccDetail = CType(MyBase.Tables("AccDetail"),AccDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDetail) Is Nothing) Then
                Me.tableAccDetail.InitVars
            End If
        End If
        Me.tableAccDetailList = CType(MyBase.Tables("AccDetailList"),AccDetailListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDetailList) Is Nothing) Then
                Me.tableAccDetailList.InitVars
            End If
        End If
        Me.tableAccTotalControl = CType(MyBase.Tables("AccTotalControl"),AccTotalControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccTotalControl) Is Nothing) Then
                Me.tableAccTotalControl.InitVars
            End If
        End If
        Me.tableAccControlDetail = CType(MyBase.Tables("AccControlDetail"),AccControlDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccControlDetail) Is Nothing) Then
                Me.tableAccControlDetail.InitVars
            End If
        End If
        Me.tableAccDetailDetail = CType(MyBase.Tables("AccDetailDetail"),AccDetailDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccDetailDetail) Is Nothing) Then
                Me.tableAccDetailDetail.InitVars
            End If
        End If
        Me.tableAccList = CType(MyBase.Tables("AccList"),AccListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccList) Is Nothing) Then
                Me.tableAccList.InitVars
            End If
        End If
        Me.tableAccCommittee = CType(MyBase.Tables("AccCommittee"),AccCommitteeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccCommittee) Is Nothing) Then
                Me.tableAccCommittee.InitVars
            End If
        End If
        Me.tableAccTotal = CType(MyBase.Tables("AccTotal"),AccTotalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccTotal) Is Nothing) Then
                Me.tableAccTotal.InitVars
            End If
        End If
        Me.tableAccChequeInfo = CType(MyBase.Tables("AccChequeInfo"),AccChequeInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccChequeInfo) Is Nothing) Then
                Me.tableAccChequeInfo.InitVars
            End If
        End If
        Me.tableAccPersonInfoOld = CType(MyBase.Tables("AccPersonInfoOld"),AccPersonInfoOldDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccPersonInfoOld) Is Nothing) Then
                Me.tableAccPersonInfoOld.InitVars
            End If
        End If
        Me.tableAccListTemp = CType(MyBase.Tables("AccListTemp"),AccListTempDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccListTemp) Is Nothing) Then
                Me.tableAccListTemp.InitVars
            End If
        End If
        Me.tableAccPersonInfo = CType(MyBase.Tables("AccPersonInfo"),AccPersonInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccPersonInfo) Is Nothing) Then
                Me.tableAccPersonInfo.InitVars
            End If
        End If
        Me.tableAccWarehouseInfo = CType(MyBase.Tables("AccWarehouseInfo"),AccWarehouseInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccWarehouseInfo) Is Nothing) Then
                Me.tableAccWarehouseInfo.InitVars
            End If
        End If
        Me.relationAccTotalAccTotalControl = Me.Relations("AccTotalAccTotalControl")
        Me.relationAccControlAccTotalControl = Me.Relations("AccControlAccTotalControl")
        Me.relationAccControlAccControlDetail = Me.Relations("AccControlAccControlDetail")
        Me.relationAccDetailAccControlDetail = Me.Relations("AccDetailAccControlDetail")
        Me.relationAccDetailAccDetailDetail = Me.Relations("AccDetailAccDetailDetail")
        Me.relationAccDetailAccDetailDetail1 = Me.Relations("AccDetailAccDetailDetail1")
    End Sub

End Class
