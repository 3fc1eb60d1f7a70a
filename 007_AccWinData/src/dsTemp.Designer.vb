'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTemp"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    Private tableDebitCreditPersons As DebitCreditPersonsDataTable
    
    Private tableChequeInValues As ChequeInValuesDataTable
    
    Private tableChequeOutValues As ChequeOutValuesDataTable
    
    Private tableSellFactorSellValues As SellFactorSellValuesDataTable
    
    Private tableSellFactorBuyValues As SellFactorBuyValuesDataTable
    
    Private tableWareTotalBenefit As WareTotalBenefitDataTable
    
    Private tableWareInValues As WareInValuesDataTable
    
    Private tableWareOutValues As WareOutValuesDataTable
    
    Private tableDailyCredit As DailyCreditDataTable
    
    Private tableFactorValues As FactorValuesDataTable
    
    Private tableDailyCreditDebit As DailyCreditDebitDataTable
    
    Private tableDailyInOut As DailyInOutDataTable
    
    Private tableTitleValue As TitleValueDataTable
    
    Private tableFactorSelect As FactorSelectDataTable
    
    Private tableAnbarSelect As AnbarSelectDataTable
    
    Private tableForChequeSelect As ForChequeSelectDataTable
    
    Private tableMandehHesabVaznpool As MandehHesabVaznpoolDataTable
    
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
        Me.InitExpressions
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
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DebitCreditPersons")) Is Nothing) Then
                MyBase.Tables.Add(New DebitCreditPersonsDataTable(ds.Tables("DebitCreditPersons")))
            End If
            If (Not (ds.Tables("ChequeInValues")) Is Nothing) Then
                MyBase.Tables.Add(New ChequeInValuesDataTable(ds.Tables("ChequeInValues")))
            End If
            If (Not (ds.Tables("ChequeOutValues")) Is Nothing) Then
                MyBase.Tables.Add(New ChequeOutValuesDataTable(ds.Tables("ChequeOutValues")))
            End If
            If (Not (ds.Tables("SellFactorSellValues")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorSellValuesDataTable(ds.Tables("SellFactorSellValues")))
            End If
            If (Not (ds.Tables("SellFactorBuyValues")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorBuyValuesDataTable(ds.Tables("SellFactorBuyValues")))
            End If
            If (Not (ds.Tables("WareTotalBenefit")) Is Nothing) Then
                MyBase.Tables.Add(New WareTotalBenefitDataTable(ds.Tables("WareTotalBenefit")))
            End If
            If (Not (ds.Tables("WareInValues")) Is Nothing) Then
                MyBase.Tables.Add(New WareInValuesDataTable(ds.Tables("WareInValues")))
            End If
            If (Not (ds.Tables("WareOutValues")) Is Nothing) Then
                MyBase.Tables.Add(New WareOutValuesDataTable(ds.Tables("WareOutValues")))
            End If
            If (Not (ds.Tables("DailyCredit")) Is Nothing) Then
                MyBase.Tables.Add(New DailyCreditDataTable(ds.Tables("DailyCredit")))
            End If
            If (Not (ds.Tables("FactorValues")) Is Nothing) Then
                MyBase.Tables.Add(New FactorValuesDataTable(ds.Tables("FactorValues")))
            End If
            If (Not (ds.Tables("DailyCreditDebit")) Is Nothing) Then
                MyBase.Tables.Add(New DailyCreditDebitDataTable(ds.Tables("DailyCreditDebit")))
            End If
            If (Not (ds.Tables("DailyInOut")) Is Nothing) Then
                MyBase.Tables.Add(New DailyInOutDataTable(ds.Tables("DailyInOut")))
            End If
            If (Not (ds.Tables("TitleValue")) Is Nothing) Then
                MyBase.Tables.Add(New TitleValueDataTable(ds.Tables("TitleValue")))
            End If
            If (Not (ds.Tables("FactorSelect")) Is Nothing) Then
                MyBase.Tables.Add(New FactorSelectDataTable(ds.Tables("FactorSelect")))
            End If
            If (Not (ds.Tables("AnbarSelect")) Is Nothing) Then
                MyBase.Tables.Add(New AnbarSelectDataTable(ds.Tables("AnbarSelect")))
            End If
            If (Not (ds.Tables("ForChequeSelect")) Is Nothing) Then
                MyBase.Tables.Add(New ForChequeSelectDataTable(ds.Tables("ForChequeSelect")))
            End If
            If (Not (ds.Tables("MandehHesabVaznpool")) Is Nothing) Then
                MyBase.Tables.Add(New MandehHesabVaznpoolDataTable(ds.Tables("MandehHesabVaznpool")))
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
            Me.InitExpressions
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
    Public ReadOnly Property DebitCreditPersons() As DebitCreditPersonsDataTable
        Get
            Return Me.tableDebitCreditPersons
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChequeInValues() As ChequeInValuesDataTable
        Get
            Return Me.tableChequeInValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ChequeOutValues() As ChequeOutValuesDataTable
        Get
            Return Me.tableChequeOutValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SellFactorSellValues() As SellFactorSellValuesDataTable
        Get
            Return Me.tableSellFactorSellValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SellFactorBuyValues() As SellFactorBuyValuesDataTable
        Get
            Return Me.tableSellFactorBuyValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WareTotalBenefit() As WareTotalBenefitDataTable
        Get
            Return Me.tableWareTotalBenefit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WareInValues() As WareInValuesDataTable
        Get
            Return Me.tableWareInValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WareOutValues() As WareOutValuesDataTable
        Get
            Return Me.tableWareOutValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyCredit() As DailyCreditDataTable
        Get
            Return Me.tableDailyCredit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FactorValues() As FactorValuesDataTable
        Get
            Return Me.tableFactorValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyCreditDebit() As DailyCreditDebitDataTable
        Get
            Return Me.tableDailyCreditDebit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DailyInOut() As DailyInOutDataTable
        Get
            Return Me.tableDailyInOut
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TitleValue() As TitleValueDataTable
        Get
            Return Me.tableTitleValue
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FactorSelect() As FactorSelectDataTable
        Get
            Return Me.tableFactorSelect
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AnbarSelect() As AnbarSelectDataTable
        Get
            Return Me.tableAnbarSelect
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ForChequeSelect() As ForChequeSelectDataTable
        Get
            Return Me.tableForChequeSelect
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MandehHesabVaznpool() As MandehHesabVaznpoolDataTable
        Get
            Return Me.tableMandehHesabVaznpool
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
        Dim cln As dsTemp = CType(MyBase.Clone,dsTemp)
        cln.InitVars
        cln.InitExpressions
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
            If (Not (ds.Tables("DebitCreditPersons")) Is Nothing) Then
                MyBase.Tables.Add(New DebitCreditPersonsDataTable(ds.Tables("DebitCreditPersons")))
            End If
            If (Not (ds.Tables("ChequeInValues")) Is Nothing) Then
                MyBase.Tables.Add(New ChequeInValuesDataTable(ds.Tables("ChequeInValues")))
            End If
            If (Not (ds.Tables("ChequeOutValues")) Is Nothing) Then
                MyBase.Tables.Add(New ChequeOutValuesDataTable(ds.Tables("ChequeOutValues")))
            End If
            If (Not (ds.Tables("SellFactorSellValues")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorSellValuesDataTable(ds.Tables("SellFactorSellValues")))
            End If
            If (Not (ds.Tables("SellFactorBuyValues")) Is Nothing) Then
                MyBase.Tables.Add(New SellFactorBuyValuesDataTable(ds.Tables("SellFactorBuyValues")))
            End If
            If (Not (ds.Tables("WareTotalBenefit")) Is Nothing) Then
                MyBase.Tables.Add(New WareTotalBenefitDataTable(ds.Tables("WareTotalBenefit")))
            End If
            If (Not (ds.Tables("WareInValues")) Is Nothing) Then
                MyBase.Tables.Add(New WareInValuesDataTable(ds.Tables("WareInValues")))
            End If
            If (Not (ds.Tables("WareOutValues")) Is Nothing) Then
                MyBase.Tables.Add(New WareOutValuesDataTable(ds.Tables("WareOutValues")))
            End If
            If (Not (ds.Tables("DailyCredit")) Is Nothing) Then
                MyBase.Tables.Add(New DailyCreditDataTable(ds.Tables("DailyCredit")))
            End If
            If (Not (ds.Tables("FactorValues")) Is Nothing) Then
                MyBase.Tables.Add(New FactorValuesDataTable(ds.Tables("FactorValues")))
            End If
            If (Not (ds.Tables("DailyCreditDebit")) Is Nothing) Then
                MyBase.Tables.Add(New DailyCreditDebitDataTable(ds.Tables("DailyCreditDebit")))
            End If
            If (Not (ds.Tables("DailyInOut")) Is Nothing) Then
                MyBase.Tables.Add(New DailyInOutDataTable(ds.Tables("DailyInOut")))
            End If
            If (Not (ds.Tables("TitleValue")) Is Nothing) Then
                MyBase.Tables.Add(New TitleValueDataTable(ds.Tables("TitleValue")))
            End If
            If (Not (ds.Tables("FactorSelect")) Is Nothing) Then
                MyBase.Tables.Add(New FactorSelectDataTable(ds.Tables("FactorSelect")))
            End If
            If (Not (ds.Tables("AnbarSelect")) Is Nothing) Then
                MyBase.Tables.Add(New AnbarSelectDataTable(ds.Tables("AnbarSelect")))
            End If
            If (Not (ds.Tables("ForChequeSelect")) Is Nothing) Then
                MyBase.Tables.Add(New ForChequeSelectDataTable(ds.Tables("ForChequeSelect")))
            End If
            If (Not (ds.Tables("MandehHesabVaznpool")) Is Nothing) Then
                MyBase.Tables.Add(New MandehHesabVaznpoolDataTable(ds.Tables("MandehHesabVaznpool")))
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
        Me.tableDebitCreditPersons = CType(MyBase.Tables("DebitCreditPersons"),DebitCreditPersonsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDebitCreditPersons) Is Nothing) Then
                Me.tableDebitCreditPersons.InitVars
            End If
        End If
        Me.tableChequeInValues = CType(MyBase.Tables("ChequeInValues"),ChequeInValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChequeInValues) Is Nothing) Then
                Me.tableChequeInValues.InitVars
            End If
        End If
        Me.tableChequeOutValues = CType(MyBase.Tables("ChequeOutValues"),ChequeOutValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChequeOutValues) Is Nothing) Then
                Me.tableChequeOutValues.InitVars
            End If
        End If
        Me.tableSellFactorSellValues = CType(MyBase.Tables("SellFactorSellValues"),SellFactorSellValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSellFactorSellValues) Is Nothing) Then
                Me.tableSellFactorSellValues.InitVars
            End If
        End If
        Me.tableSellFactorBuyValues = CType(MyBase.Tables("SellFactorBuyValues"),SellFactorBuyValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSellFactorBuyValues) Is Nothing) Then
                Me.tableSellFactorBuyValues.InitVars
            End If
        End If
        Me.tableWareTotalBenefit = CType(MyBase.Tables("WareTotalBenefit"),WareTotalBenefitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWareTotalBenefit) Is Nothing) Then
                Me.tableWareTotalBenefit.InitVars
            End If
        End If
        Me.tableWareInValues = CType(MyBase.Tables("WareInValues"),WareInValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWareInValues) Is Nothing) Then
                Me.tableWareInValues.InitVars
            End If
        End If
        Me.tableWareOutValues = CType(MyBase.Tables("WareOutValues"),WareOutValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWareOutValues) Is Nothing) Then
                Me.tableWareOutValues.InitVars
            End If
        End If
        Me.tableDailyCredit = CType(MyBase.Tables("DailyCredit"),DailyCreditDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyCredit) Is Nothing) Then
                Me.tableDailyCredit.InitVars
            End If
        End If
        Me.tableFactorValues = CType(MyBase.Tables("FactorValues"),FactorValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactorValues) Is Nothing) Then
                Me.tableFactorValues.InitVars
            End If
        End If
        Me.tableDailyCreditDebit = CType(MyBase.Tables("DailyCreditDebit"),DailyCreditDebitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyCreditDebit) Is Nothing) Then
                Me.tableDailyCreditDebit.InitVars
            End If
        End If
        Me.tableDailyInOut = CType(MyBase.Tables("DailyInOut"),DailyInOutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDailyInOut) Is Nothing) Then
                Me.tableDailyInOut.InitVars
            End If
        End If
        Me.tableTitleValue = CType(MyBase.Tables("TitleValue"),TitleValueDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTitleValue) Is Nothing) Then
                Me.tableTitleValue.InitVars
            End If
        End If
        Me.tableFactorSelect = CType(MyBase.Tables("FactorSelect"),FactorSelectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactorSelect) Is Nothing) Then
                Me.tableFactorSelect.InitVars
            End If
        End If
        Me.tableAnbarSelect = CType(MyBase.Tables("AnbarSelect"),AnbarSelectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAnbarSelect) Is Nothing) Then
                Me.tableAnbarSelect.InitVars
            End If
        End If
        Me.tableForChequeSelect = CType(MyBase.Tables("ForChequeSelect"),ForChequeSelectDataTable)
        If (initTable = true) Then
            If (Not (Me.tableForChequeSelect) Is Nothing) Then
                Me.tableForChequeSelect.InitVars
            End If
        End If
        Me.tableMandehHesabVaznpool = CType(MyBase.Tables("MandehHesabVaznpool"),MandehHesabVaznpoolDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMandehHesabVaznpool) Is Nothing) Then
                Me.tableMandehHesabVaznpool.InitVars
            End If
        End If
        Me.tableUsance = CType(MyBase.Tables("Usance"),UsanceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsance) Is Nothing) Then
                Me.tableUsance.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTemp"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTemp.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDebitCreditPersons = New DebitCreditPersonsDataTable(false)
        MyBase.Tables.Add(Me.tableDebitCreditPersons)
        Me.tableChequeInValues = New ChequeInValuesDataTable()
        MyBase.Tables.Add(Me.tableChequeInValues)
        Me.tableChequeOutValues = New ChequeOutValuesDataTable()
        MyBase.Tables.Add(Me.tableChequeOutValues)
        Me.tableSellFactorSellValues = New SellFactorSellValuesDataTable()
        MyBase.Tables.Add(Me.tableSellFactorSellValues)
        Me.tableSellFactorBuyValues = New SellFactorBuyValuesDataTable()
        MyBase.Tables.Add(Me.tableSellFactorBuyValues)
        Me.tableWareTotalBenefit = New WareTotalBenefitDataTable(false)
        MyBase.Tables.Add(Me.tableWareTotalBenefit)
        Me.tableWareInValues = New WareInValuesDataTable()
        MyBase.Tables.Add(Me.tableWareInValues)
        Me.tableWareOutValues = New WareOutValuesDataTable()
        MyBase.Tables.Add(Me.tableWareOutValues)
        Me.tableDailyCredit = New DailyCreditDataTable(false)
        MyBase.Tables.Add(Me.tableDailyCredit)
        Me.tableFactorValues = New FactorValuesDataTable()
        MyBase.Tables.Add(Me.tableFactorValues)
        Me.tableDailyCreditDebit = New DailyCreditDebitDataTable(false)
        MyBase.Tables.Add(Me.tableDailyCreditDebit)
        Me.tableDailyInOut = New DailyInOutDataTable()
        MyBase.Tables.Add(Me.tableDailyInOut)
        Me.tableTitleValue = New TitleValueDataTable()
        MyBase.Tables.Add(Me.tableTitleValue)
        Me.tableFactorSelect = New FactorSelectDataTable()
        MyBase.Tables.Add(Me.tableFactorSelect)
        Me.tableAnbarSelect = New AnbarSelectDataTable(false)
        MyBase.Tables.Add(Me.tableAnbarSelect)
        Me.tableForChequeSelect = New ForChequeSelectDataTable()
        MyBase.Tables.Add(Me.tableForChequeSelect)
        Me.tableMandehHesabVaznpool = New MandehHesabVaznpoolDataTable(false)
        MyBase.Tables.Add(Me.tableMandehHesabVaznpool)
        Me.tableUsance = New UsanceDataTable()
        MyBase.Tables.Add(Me.tableUsance)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDebitCreditPersons() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeChequeInValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeChequeOutValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSellFactorSellValues() As Boolean
        Return false
    End Function
    
End Class
