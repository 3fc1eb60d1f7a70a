Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsAccounts
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAccounts"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAccounts.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableShahr = New ShahrDataTable()
        MyBase.Tables.Add(Me.tableShahr)
        Me.tableAccCommitteeList = New AccCommitteeListDataTable()
        MyBase.Tables.Add(Me.tableAccCommitteeList)
        Me.tableAccTotalList = New AccTotalListDataTable()
        MyBase.Tables.Add(Me.tableAccTotalList)
        Me.tableAccControlList = New AccControlListDataTable()
        MyBase.Tables.Add(Me.tableAccControlList)
        Me.tableAccControl = New AccControlDataTable()
        MyBase.Tables.Add(Me.tableAccControl)
        Me.tableAccDetail = New AccDetailDataTable()
        MyBase.Tables.Add(Me.tableAccDetail)
        Me.tableAccDetailList = New AccDetailListDataTable()
        MyBase.Tables.Add(Me.tableAccDetailList)
        Me.tableAccTotalControl = New AccTotalControlDataTable()
        MyBase.Tables.Add(Me.tableAccTotalControl)
        Me.tableAccControlDetail = New AccControlDetailDataTable()
        MyBase.Tables.Add(Me.tableAccControlDetail)
        Me.tableAccDetailDetail = New AccDetailDetailDataTable()
        MyBase.Tables.Add(Me.tableAccDetailDetail)
        Me.tableAccList = New AccListDataTable()
        MyBase.Tables.Add(Me.tableAccList)
        Me.tableAccCommittee = New AccCommitteeDataTable()
        MyBase.Tables.Add(Me.tableAccCommittee)
        Me.tableAccTotal = New AccTotalDataTable()
        MyBase.Tables.Add(Me.tableAccTotal)
        Me.tableAccChequeInfo = New AccChequeInfoDataTable()
        MyBase.Tables.Add(Me.tableAccChequeInfo)
        Me.tableAccPersonInfoOld = New AccPersonInfoOldDataTable()
        MyBase.Tables.Add(Me.tableAccPersonInfoOld)
        Me.tableAccListTemp = New AccListTempDataTable()
        MyBase.Tables.Add(Me.tableAccListTemp)
        Me.tableAccPersonInfo = New AccPersonInfoDataTable()
        MyBase.Tables.Add(Me.tableAccPersonInfo)
        Me.tableAccWarehouseInfo = New AccWarehouseInfoDataTable()
        MyBase.Tables.Add(Me.tableAccWarehouseInfo)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("AccTotalAccTotalControl", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccTotalControl.TotalIDColumn})
        Me.tableAccTotalControl.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccControlAccTotalControl", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccTotalControl.ControlIDColumn})
        Me.tableAccTotalControl.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccControlAccControlDetail", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccControlDetail.ControlIDColumn})
        Me.tableAccControlDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccDetailAccControlDetail", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccControlDetail.DetailIDColumn})
        Me.tableAccControlDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccDetailAccDetailDetail", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDetailDetail.DetailID1Column})
        Me.tableAccDetailDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccDetailAccDetailDetail1", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDetailDetail.DetailID2Column})
        Me.tableAccDetailDetail.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_Detail2", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.DetailID2Column})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_DetailV2", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.VizitorDetailID2Column})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_DetailV1", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.VizitorDetailID1Column})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_DetailID1", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.DetailID1Column})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_Total", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.TotalIDColumn})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_ControlV", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.VizitorControlIDColumn})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccPersonInfo_TotalV", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccPersonInfo.VizitorTotalIDColumn})
        Me.tableAccPersonInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_ControlID", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.ControlIDColumn})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Detail2", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.DetailID2Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_TotalID", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.TotalIDColumn})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Detail1", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.DetailID1Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Control1", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.ControlID1Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Detail11", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.DetailID11Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Detail21", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.DetailID21Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("AccWarehouseInfo_Total1", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccWarehouseInfo.TotalID1Column})
        Me.tableAccWarehouseInfo.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.SetNull
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationAccTotalAccTotalControl = New Global.System.Data.DataRelation("AccTotalAccTotalControl", New Global.System.Data.DataColumn() {Me.tableAccTotal.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccTotalControl.TotalIDColumn}, false)
        Me.Relations.Add(Me.relationAccTotalAccTotalControl)
        Me.relationAccControlAccTotalControl = New Global.System.Data.DataRelation("AccControlAccTotalControl", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccTotalControl.ControlIDColumn}, false)
        Me.Relations.Add(Me.relationAccControlAccTotalControl)
        Me.relationAccControlAccControlDetail = New Global.System.Data.DataRelation("AccControlAccControlDetail", New Global.System.Data.DataColumn() {Me.tableAccControl.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccControlDetail.ControlIDColumn}, false)
        Me.Relations.Add(Me.relationAccControlAccControlDetail)
        Me.relationAccDetailAccControlDetail = New Global.System.Data.DataRelation("AccDetailAccControlDetail", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccControlDetail.DetailIDColumn}, false)
        Me.Relations.Add(Me.relationAccDetailAccControlDetail)
        Me.relationAccDetailAccDetailDetail = New Global.System.Data.DataRelation("AccDetailAccDetailDetail", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDetailDetail.DetailID1Column}, false)
        Me.Relations.Add(Me.relationAccDetailAccDetailDetail)
        Me.relationAccDetailAccDetailDetail1 = New Global.System.Data.DataRelation("AccDetailAccDetailDetail1", New Global.System.Data.DataColumn() {Me.tableAccDetail.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAccDetailDetail.DetailID2Column}, false)
        Me.Relations.Add(Me.relationAccDetailAccDetailDetail1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeShahr() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccCommitteeList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccTotalList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccControlList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccControl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDetailList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccTotalControl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccControlDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccDetailDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccCommittee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccTotal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccChequeInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccPersonInfoOld() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccListTemp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccPersonInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccWarehouseInfo() As Boolean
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
        Dim ds As dsAccounts = New dsAccounts()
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
    Partial Public Class ShahrDataTable
        Inherits Global.System.Data.TypedTableBase(Of ShahrRow)
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnFullName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Shahr"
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
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ShahrRow
            Get
                Return CType(Me.Rows(index),ShahrRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ShahrRowChanging As ShahrRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ShahrRowChanged As ShahrRowChangeEventHandler
        
    End Class
    
End Class
