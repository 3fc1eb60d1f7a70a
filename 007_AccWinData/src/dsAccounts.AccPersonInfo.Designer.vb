Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsAccounts
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccPersonInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccPersonInfoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccPersonInfoRowDeleted As AccPersonInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccPersonInfoRow(ByVal row As AccPersonInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccPersonInfoRow( _
                    ByVal Type As Byte,  _
                    ByVal AccID As Long,  _
                    ByVal Address As String,  _
                    ByVal Tel1 As String,  _
                    ByVal Tel2 As String,  _
                    ByVal Mobile As String,  _
                    ByVal Fax As String,  _
                    ByVal Email As String,  _
                    ByVal MaxCredit As Decimal,  _
                    ByVal Description As String,  _
                    ByVal FinancialCode As String,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal Web As String,  _
                    ByVal MelliID As String,  _
                    ByVal Name As String,  _
                    ByVal Code As String,  _
                    ByVal Country As Long,  _
                    ByVal City As Long,  _
                    ByVal InIran As Boolean,  _
                    ByVal RealOrCompany As Boolean,  _
                    ByVal CompanyType As Integer,  _
                    ByVal GroupType As Integer,  _
                    ByVal OtherGroupType As Long,  _
                    ByVal VizitorTotalID As Long,  _
                    ByVal VizitorControlID As Long,  _
                    ByVal VizitorDetailID1 As Long,  _
                    ByVal VizitorDetailID2 As Long,  _
                    ByVal CodePosti As String,  _
                    ByVal CodeSabt As String,  _
                    ByVal VizitorPercent As Double,  _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal DiscontPercent As Double,  _
                    ByVal Branch As String) As AccPersonInfoRow
            Dim rowAccPersonInfoRow As AccPersonInfoRow = CType(Me.NewRow,AccPersonInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Type, AccID, Address, Tel1, Tel2, Mobile, Fax, Email, MaxCredit, Description, FinancialCode, UpdateDate, Updater, Web, MelliID, Name, Code, Country, City, InIran, RealOrCompany, CompanyType, GroupType, OtherGroupType, VizitorTotalID, VizitorControlID, VizitorDetailID1, VizitorDetailID2, CodePosti, CodeSabt, VizitorPercent, TotalID, ControlID, DetailID1, DetailID2, DiscontPercent, Branch}
            rowAccPersonInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccPersonInfoRow)
            Return rowAccPersonInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccPersonInfoRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccPersonInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccPersonInfoDataTable = CType(MyBase.Clone,AccPersonInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccPersonInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnTel1 = MyBase.Columns("Tel1")
            Me.columnTel2 = MyBase.Columns("Tel2")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnMaxCredit = MyBase.Columns("MaxCredit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnWeb = MyBase.Columns("Web")
            Me.columnMelliID = MyBase.Columns("MelliID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnCity = MyBase.Columns("City")
            Me.columnInIran = MyBase.Columns("InIran")
            Me.columnRealOrCompany = MyBase.Columns("RealOrCompany")
            Me.columnCompanyType = MyBase.Columns("CompanyType")
            Me.columnGroupType = MyBase.Columns("GroupType")
            Me.columnOtherGroupType = MyBase.Columns("OtherGroupType")
            Me.columnVizitorTotalID = MyBase.Columns("VizitorTotalID")
            Me.columnVizitorControlID = MyBase.Columns("VizitorControlID")
            Me.columnVizitorDetailID1 = MyBase.Columns("VizitorDetailID1")
            Me.columnVizitorDetailID2 = MyBase.Columns("VizitorDetailID2")
            Me.columnCodePosti = MyBase.Columns("CodePosti")
            Me.columnCodeSabt = MyBase.Columns("CodeSabt")
            Me.columnVizitorPercent = MyBase.Columns("VizitorPercent")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnDiscontPercent = MyBase.Columns("DiscontPercent")
            Me.columnBranch = MyBase.Columns("Branch")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnTel1 = New Global.System.Data.DataColumn("Tel1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel1)
            Me.columnTel2 = New Global.System.Data.DataColumn("Tel2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel2)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnMaxCredit = New Global.System.Data.DataColumn("MaxCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxCredit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnWeb = New Global.System.Data.DataColumn("Web", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeb)
            Me.columnMelliID = New Global.System.Data.DataColumn("MelliID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelliID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnInIran = New Global.System.Data.DataColumn("InIran", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInIran)
            Me.columnRealOrCompany = New Global.System.Data.DataColumn("RealOrCompany", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealOrCompany)
            Me.columnCompanyType = New Global.System.Data.DataColumn("CompanyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyType)
            Me.columnGroupType = New Global.System.Data.DataColumn("GroupType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupType)
            Me.columnOtherGroupType = New Global.System.Data.DataColumn("OtherGroupType", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherGroupType)
            Me.columnVizitorTotalID = New Global.System.Data.DataColumn("VizitorTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorTotalID)
            Me.columnVizitorControlID = New Global.System.Data.DataColumn("VizitorControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorControlID)
            Me.columnVizitorDetailID1 = New Global.System.Data.DataColumn("VizitorDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID1)
            Me.columnVizitorDetailID2 = New Global.System.Data.DataColumn("VizitorDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorDetailID2)
            Me.columnCodePosti = New Global.System.Data.DataColumn("CodePosti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodePosti)
            Me.columnCodeSabt = New Global.System.Data.DataColumn("CodeSabt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodeSabt)
            Me.columnVizitorPercent = New Global.System.Data.DataColumn("VizitorPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVizitorPercent)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnDiscontPercent = New Global.System.Data.DataColumn("DiscontPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontPercent)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnType.AllowDBNull = false
            Me.columnType.DefaultValue = CType(0,Byte)
            Me.columnAccID.AllowDBNull = false
            Me.columnAccID.DefaultValue = CType(0,Long)
            Me.columnAddress.DefaultValue = ""
            Me.columnAddress.MaxLength = 250
            Me.columnTel1.DefaultValue = ""
            Me.columnTel1.MaxLength = 250
            Me.columnTel2.DefaultValue = ""
            Me.columnTel2.MaxLength = 250
            Me.columnMobile.DefaultValue = ""
            Me.columnMobile.MaxLength = 250
            Me.columnFax.DefaultValue = ""
            Me.columnFax.MaxLength = 250
            Me.columnEmail.DefaultValue = ""
            Me.columnEmail.MaxLength = 250
            Me.columnDescription.DefaultValue = ""
            Me.columnDescription.MaxLength = 2000
            Me.columnFinancialCode.DefaultValue = ""
            Me.columnFinancialCode.MaxLength = 20
            Me.columnWeb.DefaultValue = ""
            Me.columnWeb.MaxLength = 100
            Me.columnMelliID.MaxLength = 20
            Me.columnName.DefaultValue = ""
            Me.columnName.MaxLength = 50
            Me.columnCode.DefaultValue = ""
            Me.columnCode.MaxLength = 20
            Me.columnCodePosti.DefaultValue = ""
            Me.columnCodePosti.MaxLength = 10
            Me.columnCodeSabt.DefaultValue = ""
            Me.columnCodeSabt.MaxLength = 20
            Me.columnVizitorPercent.DefaultValue = CType(0,Double)
            Me.columnDiscontPercent.DefaultValue = CType(0,Double)
            Me.columnBranch.DefaultValue = "0000"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccPersonInfoRow() As AccPersonInfoRow
            Return CType(Me.NewRow,AccPersonInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccPersonInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccPersonInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccPersonInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoRowChanged(Me, New AccPersonInfoRowChangeEvent(CType(e.Row,AccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccPersonInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoRowChanging(Me, New AccPersonInfoRowChangeEvent(CType(e.Row,AccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccPersonInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoRowDeleted(Me, New AccPersonInfoRowChangeEvent(CType(e.Row,AccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccPersonInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccPersonInfoRowDeleting(Me, New AccPersonInfoRowChangeEvent(CType(e.Row,AccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccPersonInfoRow(ByVal row As AccPersonInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAccounts = New dsAccounts()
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
            attribute2.FixedValue = "AccPersonInfoDataTable"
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
        
        Private Sub AccPersonInfoDataTable_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs)
            If e.Column.ColumnName = Me.MelliIDColumn.ColumnName Then
            End If

        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccWarehouseInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouseInfoRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnMinimumIn As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnOrderPoint As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnPriceSell As Global.System.Data.DataColumn
        
        Private columnIranCode As Global.System.Data.DataColumn
        
        Private columnBarCode As Global.System.Data.DataColumn
        
        Private columnStandardCode As Global.System.Data.DataColumn
        
        Private columnAvarez As Global.System.Data.DataColumn
        
        Private columnWareAddress As Global.System.Data.DataColumn
        
        Private columnOft As Global.System.Data.DataColumn
        
        Private columnRotubatPayeh As Global.System.Data.DataColumn
        
        Private columnRotubatFasli As Global.System.Data.DataColumn
        
        Private columnStandardFormula As Global.System.Data.DataColumn
        
        Private columnUseLocallRotubatSetting As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnBase As Global.System.Data.DataColumn
        
        Private columnPakaging As Global.System.Data.DataColumn
        
        Private columnProdType As Global.System.Data.DataColumn
        
        Private columnPhisics As Global.System.Data.DataColumn
        
        Private columnUnitSecondary As Global.System.Data.DataColumn
        
        Private columnTotalID1 As Global.System.Data.DataColumn
        
        Private columnControlID1 As Global.System.Data.DataColumn
        
        Private columnDetailID11 As Global.System.Data.DataColumn
        
        Private columnDetailID21 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccWarehouseInfo"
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
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AccIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MinimumInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinimumIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OrderPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccWarehouseInfoRowChanging As AccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccWarehouseInfoRowChanged As AccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccWarehouseInfoRowDeleting As AccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccWarehouseInfoRowDeleted As AccWarehouseInfoRowChangeEventHandler
        
    End Class
    
End Class
