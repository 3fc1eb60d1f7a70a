'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsExchange"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    Private tableOrder As OrderDataTable
    
    Private tableOrderToTalrovio As OrderToTalrovioDataTable
    
    Private tableXML2 As XML2DataTable
    
    Private tableOutputTrucks As OutputTrucksDataTable
    
    Private tableOutputFromTalrovio As OutputFromTalrovioDataTable
    
    Private tableXML2Trucks As XML2TrucksDataTable
    
    Private tableTruck As TruckDataTable
    
    Private tableXML3Trucks As XML3TrucksDataTable
    
    Private tableTruck2 As Truck2DataTable
    
    Private tableBandarPardis As BandarPardisDataTable
    
    Private tableBandarDic As BandarDicDataTable
    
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
            If (Not (ds.Tables("Order")) Is Nothing) Then
                MyBase.Tables.Add(New OrderDataTable(ds.Tables("Order")))
            End If
            If (Not (ds.Tables("OrderToTalrovio")) Is Nothing) Then
                MyBase.Tables.Add(New OrderToTalrovioDataTable(ds.Tables("OrderToTalrovio")))
            End If
            If (Not (ds.Tables("XML2")) Is Nothing) Then
                MyBase.Tables.Add(New XML2DataTable(ds.Tables("XML2")))
            End If
            If (Not (ds.Tables("OutputTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New OutputTrucksDataTable(ds.Tables("OutputTrucks")))
            End If
            If (Not (ds.Tables("OutputFromTalrovio")) Is Nothing) Then
                MyBase.Tables.Add(New OutputFromTalrovioDataTable(ds.Tables("OutputFromTalrovio")))
            End If
            If (Not (ds.Tables("XML2Trucks")) Is Nothing) Then
                MyBase.Tables.Add(New XML2TrucksDataTable(ds.Tables("XML2Trucks")))
            End If
            If (Not (ds.Tables("Truck")) Is Nothing) Then
                MyBase.Tables.Add(New TruckDataTable(ds.Tables("Truck")))
            End If
            If (Not (ds.Tables("XML3Trucks")) Is Nothing) Then
                MyBase.Tables.Add(New XML3TrucksDataTable(ds.Tables("XML3Trucks")))
            End If
            If (Not (ds.Tables("Truck2")) Is Nothing) Then
                MyBase.Tables.Add(New Truck2DataTable(ds.Tables("Truck2")))
            End If
            If (Not (ds.Tables("BandarPardis")) Is Nothing) Then
                MyBase.Tables.Add(New BandarPardisDataTable(ds.Tables("BandarPardis")))
            End If
            If (Not (ds.Tables("BandarDic")) Is Nothing) Then
                MyBase.Tables.Add(New BandarDicDataTable(ds.Tables("BandarDic")))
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
    Public ReadOnly Property Order() As OrderDataTable
        Get
            Return Me.tableOrder
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OrderToTalrovio() As OrderToTalrovioDataTable
        Get
            Return Me.tableOrderToTalrovio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property XML2() As XML2DataTable
        Get
            Return Me.tableXML2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OutputTrucks() As OutputTrucksDataTable
        Get
            Return Me.tableOutputTrucks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OutputFromTalrovio() As OutputFromTalrovioDataTable
        Get
            Return Me.tableOutputFromTalrovio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property XML2Trucks() As XML2TrucksDataTable
        Get
            Return Me.tableXML2Trucks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Truck() As TruckDataTable
        Get
            Return Me.tableTruck
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property XML3Trucks() As XML3TrucksDataTable
        Get
            Return Me.tableXML3Trucks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Truck2() As Truck2DataTable
        Get
            Return Me.tableTruck2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BandarPardis() As BandarPardisDataTable
        Get
            Return Me.tableBandarPardis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BandarDic() As BandarDicDataTable
        Get
            Return Me.tableBandarDic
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
        Dim cln As dsExchange = CType(MyBase.Clone,dsExchange)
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
            If (Not (ds.Tables("Order")) Is Nothing) Then
                MyBase.Tables.Add(New OrderDataTable(ds.Tables("Order")))
            End If
            If (Not (ds.Tables("OrderToTalrovio")) Is Nothing) Then
                MyBase.Tables.Add(New OrderToTalrovioDataTable(ds.Tables("OrderToTalrovio")))
            End If
            If (Not (ds.Tables("XML2")) Is Nothing) Then
                MyBase.Tables.Add(New XML2DataTable(ds.Tables("XML2")))
            End If
            If (Not (ds.Tables("OutputTrucks")) Is Nothing) Then
                MyBase.Tables.Add(New OutputTrucksDataTable(ds.Tables("OutputTrucks")))
            End If
            If (Not (ds.Tables("OutputFromTalrovio")) Is Nothing) Then
                MyBase.Tables.Add(New OutputFromTalrovioDataTable(ds.Tables("OutputFromTalrovio")))
            End If
            If (Not (ds.Tables("XML2Trucks")) Is Nothing) Then
                MyBase.Tables.Add(New XML2TrucksDataTable(ds.Tables("XML2Trucks")))
            End If
            If (Not (ds.Tables("Truck")) Is Nothing) Then
                MyBase.Tables.Add(New TruckDataTable(ds.Tables("Truck")))
            End If
            If (Not (ds.Tables("XML3Trucks")) Is Nothing) Then
                MyBase.Tables.Add(New XML3TrucksDataTable(ds.Tables("XML3Trucks")))
            End If
            If (Not (ds.Tables("Truck2")) Is Nothing) Then
                MyBase.Tables.Add(New Truck2DataTable(ds.Tables("Truck2")))
            End If
            If (Not (ds.Tables("BandarPardis")) Is Nothing) Then
                MyBase.Tables.Add(New BandarPardisDataTable(ds.Tables("BandarPardis")))
            End If
            If (Not (ds.Tables("BandarDic")) Is Nothing) Then
                MyBase.Tables.Add(New BandarDicDataTable(ds.Tables("BandarDic")))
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
        Me.tableOrder = CType(MyBase.Tables("Order"),OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrder) Is Nothing) Then
                Me.tableOrder.InitVars
            End If
        End If
        Me.tableOrderToTalrovio = CType(MyBase.Tables("OrderToTalrovio"),OrderToTalrovioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrderToTalrovio) Is Nothing) Then
                Me.tableOrderToTalrovio.InitVars
            End If
        End If
        Me.tableXML2 = CType(MyBase.Tables("XML2"),XML2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableXML2) Is Nothing) Then
                Me.tableXML2.InitVars
            End If
        End If
        Me.tableOutputTrucks = CType(MyBase.Tables("OutputTrucks"),OutputTrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutputTrucks) Is Nothing) Then
                Me.tableOutputTrucks.InitVars
            End If
        End If
        Me.tableOutputFromTalrovio = CType(MyBase.Tables("OutputFromTalrovio"),OutputFromTalrovioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOutputFromTalrovio) Is Nothing) Then
                Me.tableOutputFromTalrovio.InitVars
            End If
        End If
        Me.tableXML2Trucks = CType(MyBase.Tables("XML2Trucks"),XML2TrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableXML2Trucks) Is Nothing) Then
                Me.tableXML2Trucks.InitVars
            End If
        End If
        Me.tableTruck = CType(MyBase.Tables("Truck"),TruckDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTruck) Is Nothing) Then
                Me.tableTruck.InitVars
            End If
        End If
        Me.tableXML3Trucks = CType(MyBase.Tables("XML3Trucks"),XML3TrucksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableXML3Trucks) Is Nothing) Then
                Me.tableXML3Trucks.InitVars
            End If
        End If
        Me.tableTruck2 = CType(MyBase.Tables("Truck2"),Truck2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTruck2) Is Nothing) Then
                Me.tableTruck2.InitVars
            End If
        End If
        Me.tableBandarPardis = CType(MyBase.Tables("BandarPardis"),BandarPardisDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBandarPardis) Is Nothing) Then
                Me.tableBandarPardis.InitVars
            End If
        End If
        Me.tableBandarDic = CType(MyBase.Tables("BandarDic"),BandarDicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBandarDic) Is Nothing) Then
                Me.tableBandarDic.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsExchange"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsExchange.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableOrder = New OrderDataTable()
        MyBase.Tables.Add(Me.tableOrder)
        Me.tableOrderToTalrovio = New OrderToTalrovioDataTable()
        MyBase.Tables.Add(Me.tableOrderToTalrovio)
        Me.tableXML2 = New XML2DataTable()
        MyBase.Tables.Add(Me.tableXML2)
        Me.tableOutputTrucks = New OutputTrucksDataTable()
        MyBase.Tables.Add(Me.tableOutputTrucks)
        Me.tableOutputFromTalrovio = New OutputFromTalrovioDataTable()
        MyBase.Tables.Add(Me.tableOutputFromTalrovio)
        Me.tableXML2Trucks = New XML2TrucksDataTable()
        MyBase.Tables.Add(Me.tableXML2Trucks)
        Me.tableTruck = New TruckDataTable()
        MyBase.Tables.Add(Me.tableTruck)
        Me.tableXML3Trucks = New XML3TrucksDataTable()
        MyBase.Tables.Add(Me.tableXML3Trucks)
        Me.tableTruck2 = New Truck2DataTable()
        MyBase.Tables.Add(Me.tableTruck2)
        Me.tableBandarPardis = New BandarPardisDataTable()
        MyBase.Tables.Add(Me.tableBandarPardis)
        Me.tableBandarDic = New BandarDicDataTable()
        MyBase.Tables.Add(Me.tableBandarDic)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOrder() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOrderToTalrovio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeXML2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOutputTrucks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOutputFromTalrovio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeXML2Trucks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTruck() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeXML3Trucks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTruck2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBandarPardis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBandarDic() As Boolean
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
        Dim ds As dsExchange = New dsExchange()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of OrderRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnOrderDate As Global.System.Data.DataColumn
        
        Private columnOrderTotalID As Global.System.Data.DataColumn
        
        Private columnOrderControlID As Global.System.Data.DataColumn
        
        Private columnOrderDetailID1 As Global.System.Data.DataColumn
        
        Private columnOrderDetailID2 As Global.System.Data.DataColumn
        
        Private columnOrderName As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnBuyerName As Global.System.Data.DataColumn
        
        Private columnSellerName As Global.System.Data.DataColumn
        
        Private columnRequest As Global.System.Data.DataColumn
        
        Private columnRequestText As Global.System.Data.DataColumn
        
        Private columnSendDate As Global.System.Data.DataColumn
        
        Private columnBuyTypeStr As Global.System.Data.DataColumn
        
        Private columnBuyType As Global.System.Data.DataColumn
        
        Private columnBuyTime As Global.System.Data.DataColumn
        
        Private columnSellPrice As Global.System.Data.DataColumn
        
        Private columnBuyPrice As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDestination As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnTrailer As Global.System.Data.DataColumn
        
        Private columnBuyerRef As Global.System.Data.DataColumn
        
        Private columnPerOrderDate As Global.System.Data.DataColumn
        
        Private columnAdd1 As Global.System.Data.DataColumn
        
        Private columnAdd2 As Global.System.Data.DataColumn
        
        Private columnPeriod As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnMGoodNo As Global.System.Data.DataColumn
        
        Private columnMOrderNo As Global.System.Data.DataColumn
        
        Private columnMOrderRow As Global.System.Data.DataColumn
        
        Private columnMsin As Global.System.Data.DataColumn
        
        Private columnMdob As Global.System.Data.DataColumn
        
        Private columnMCustCode As Global.System.Data.DataColumn
        
        Private columnTrl As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnHAMLcode As Global.System.Data.DataColumn
        
        Private columnCompanyCode As Global.System.Data.DataColumn
        
        Private columnCustCode As Global.System.Data.DataColumn
        
        Private columnMeli As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnBaseID As Global.System.Data.DataColumn
        
        Private columnPostalCode As Global.System.Data.DataColumn
        
        Private columnFinancialCode As Global.System.Data.DataColumn
        
        Private columnAddressBandar As Global.System.Data.DataColumn
        
        Private columnDestination50 As Global.System.Data.DataColumn
        
        Private columnDestinationBandar As Global.System.Data.DataColumn
        
        Private columnDestCode As Global.System.Data.DataColumn
        
        Private columnAddressOrig As Global.System.Data.DataColumn
        
        Private columnCottage As Global.System.Data.DataColumn
        
        Private columnBPeygiri As Global.System.Data.DataColumn
        
        Private columnBOstan As Global.System.Data.DataColumn
        
        Private columnBShahr As Global.System.Data.DataColumn
        
        Private columnBPardakhti As Global.System.Data.DataColumn
        
        Private columnBKhShomHesab As Global.System.Data.DataColumn
        
        Private columnBShivPardakht As Global.System.Data.DataColumn
        
        Private columnBShenArzeh As Global.System.Data.DataColumn
        
        Private columnBKhShenasMelli As Global.System.Data.DataColumn
        
        Private columnBKhCodePosti As Global.System.Data.DataColumn
        
        Private columnBKhAddress As Global.System.Data.DataColumn
        
        Private columnBShenVariz As Global.System.Data.DataColumn
        
        Private columnBKhMobile As Global.System.Data.DataColumn
        
        Private columnBKhYekta As Global.System.Data.DataColumn
        
        Private columnBTak As Global.System.Data.DataColumn
        
        Private columnBJoft As Global.System.Data.DataColumn
        
        Private columnBBarnamehNashodeh As Global.System.Data.DataColumn
        
        Private columnBTakhsis As Global.System.Data.DataColumn
        
        Private columnBKharidId As Global.System.Data.DataColumn
        
        Public Event OrderRowChanging As OrderRowChangeEventHandler
        
        Public Event OrderRowChanged As OrderRowChangeEventHandler
        
        Public Event OrderRowDeleting As OrderRowChangeEventHandler
        
        Public Event OrderRowDeleted As OrderRowChangeEventHandler
        
    End Class
    
End Class
