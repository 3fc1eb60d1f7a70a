Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccPersonInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccPersonInfoRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnTel1 As Global.System.Data.DataColumn
        
        Private columnTel2 As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnFinancialCode As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnAccCode As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnMaxCredit As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnWeb As Global.System.Data.DataColumn
        
        Private columnMelliID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnInIran As Global.System.Data.DataColumn
        
        Private columnRealOrCompany As Global.System.Data.DataColumn
        
        Private columnCompanyType As Global.System.Data.DataColumn
        
        Private columnGroupType As Global.System.Data.DataColumn
        
        Private columnOtherGroupType As Global.System.Data.DataColumn
        
        Private columnVizitorTotalID As Global.System.Data.DataColumn
        
        Private columnVizitorControlID As Global.System.Data.DataColumn
        
        Private columnVizitorDetailID1 As Global.System.Data.DataColumn
        
        Private columnVizitorDetailID2 As Global.System.Data.DataColumn
        
        Private columnCodePosti As Global.System.Data.DataColumn
        
        Private columnCodeSabt As Global.System.Data.DataColumn
        
        Private columnVizitorPercent As Global.System.Data.DataColumn
        
        Private columnDiscontPercent As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccPersonInfoRow
            Get
                Return CType(Me.Rows(index),ViwAccPersonInfoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccPersonInfoRowChanging As ViwAccPersonInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccPersonInfoRowChanged As ViwAccPersonInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccPersonInfoRowDeleting As ViwAccPersonInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccPersonInfoRowDeleted As ViwAccPersonInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwAccPersonInfoRow(ByVal row As ViwAccPersonInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccPersonInfoRow( _
                    ByVal ID As Long,  _
                    ByVal Address As String,  _
                    ByVal Tel1 As String,  _
                    ByVal Tel2 As String,  _
                    ByVal Mobile As String,  _
                    ByVal Fax As String,  _
                    ByVal Email As String,  _
                    ByVal Description As String,  _
                    ByVal FinancialCode As String,  _
                    ByVal Title As String,  _
                    ByVal AccCode As String,  _
                    ByVal Type As Byte,  _
                    ByVal AccID As Long,  _
                    ByVal MaxCredit As Decimal,  _
                    ByVal Updater As Long,  _
                    ByVal UpdateDate As Date,  _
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
                    ByVal DiscontPercent As Double) As ViwAccPersonInfoRow
            Dim rowViwAccPersonInfoRow As ViwAccPersonInfoRow = CType(Me.NewRow,ViwAccPersonInfoRow)
            Dim columnValuesArray() As Object = New Object() {ID, Address, Tel1, Tel2, Mobile, Fax, Email, Description, FinancialCode, Title, AccCode, Type, AccID, MaxCredit, Updater, UpdateDate, Web, MelliID, Name, Code, Country, City, InIran, RealOrCompany, CompanyType, GroupType, OtherGroupType, VizitorTotalID, VizitorControlID, VizitorDetailID1, VizitorDetailID2, CodePosti, CodeSabt, VizitorPercent, DiscontPercent}
            rowViwAccPersonInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccPersonInfoRow)
            Return rowViwAccPersonInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccPersonInfoDataTable = CType(MyBase.Clone,ViwAccPersonInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccPersonInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnTel1 = MyBase.Columns("Tel1")
            Me.columnTel2 = MyBase.Columns("Tel2")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnAccCode = MyBase.Columns("AccCode")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnMaxCredit = MyBase.Columns("MaxCredit")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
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
            Me.columnDiscontPercent = MyBase.Columns("DiscontPercent")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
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
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnAccCode = New Global.System.Data.DataColumn("AccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCode)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnMaxCredit = New Global.System.Data.DataColumn("MaxCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxCredit)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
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
            Me.columnDiscontPercent = New Global.System.Data.DataColumn("DiscontPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontPercent)
            Me.columnID.AllowDBNull = false
            Me.columnAddress.MaxLength = 250
            Me.columnTel1.ReadOnly = true
            Me.columnTel1.MaxLength = 250
            Me.columnTel2.ReadOnly = true
            Me.columnTel2.MaxLength = 250
            Me.columnMobile.ReadOnly = true
            Me.columnMobile.MaxLength = 250
            Me.columnFax.ReadOnly = true
            Me.columnFax.MaxLength = 250
            Me.columnEmail.ReadOnly = true
            Me.columnEmail.MaxLength = 250
            Me.columnDescription.MaxLength = 2000
            Me.columnFinancialCode.MaxLength = 20
            Me.columnTitle.MaxLength = 1000
            Me.columnAccCode.ReadOnly = true
            Me.columnAccCode.MaxLength = 20
            Me.columnWeb.ReadOnly = true
            Me.columnWeb.MaxLength = 100
            Me.columnMelliID.ReadOnly = true
            Me.columnMelliID.MaxLength = 20
            Me.columnName.ReadOnly = true
            Me.columnName.MaxLength = 50
            Me.columnCode.ReadOnly = true
            Me.columnCode.MaxLength = 20
            Me.columnCodePosti.ReadOnly = true
            Me.columnCodePosti.MaxLength = 10
            Me.columnCodeSabt.ReadOnly = true
            Me.columnCodeSabt.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViwAccPersonInfoRow() As ViwAccPersonInfoRow
            Return CType(Me.NewRow,ViwAccPersonInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccPersonInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccPersonInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwAccPersonInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwAccPersonInfoRowChanged(Me, New ViwAccPersonInfoRowChangeEvent(CType(e.Row,ViwAccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwAccPersonInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwAccPersonInfoRowChanging(Me, New ViwAccPersonInfoRowChangeEvent(CType(e.Row,ViwAccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwAccPersonInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwAccPersonInfoRowDeleted(Me, New ViwAccPersonInfoRowChangeEvent(CType(e.Row,ViwAccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwAccPersonInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwAccPersonInfoRowDeleting(Me, New ViwAccPersonInfoRowChangeEvent(CType(e.Row,ViwAccPersonInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViwAccPersonInfoRow(ByVal row As ViwAccPersonInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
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
            attribute2.FixedValue = "ViwAccPersonInfoDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccDocsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocsRow)
        
        Private columnDocDate As Global.System.Data.DataColumn
        
        Private columnDocDatePer As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnUserNumber As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDocType As Global.System.Data.DataColumn
        
        Private columnCode1 As Global.System.Data.DataColumn
        
        Private columnCode2 As Global.System.Data.DataColumn
        
        Private columngCode As Global.System.Data.DataColumn
        
        Private columngTitle As Global.System.Data.DataColumn
        
        Private columntCode As Global.System.Data.DataColumn
        
        Private columntTitle As Global.System.Data.DataColumn
        
        Private columncCode As Global.System.Data.DataColumn
        
        Private columncTitle As Global.System.Data.DataColumn
        
        Private columnd1Code As Global.System.Data.DataColumn
        
        Private columnd1Title As Global.System.Data.DataColumn
        
        Private columnd2Code As Global.System.Data.DataColumn
        
        Private columnd2Title As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDebit As Global.System.Data.DataColumn
        
        Private columnCredit As Global.System.Data.DataColumn
        
        Private columnRem As Global.System.Data.DataColumn
        
        Private columnItemID As Global.System.Data.DataColumn
        
        Private columnRelationID As Global.System.Data.DataColumn
        
        Private columnCostCenter As Global.System.Data.DataColumn
        
        Private columnccCode As Global.System.Data.DataColumn
        
        Private columnccTitle As Global.System.Data.DataColumn
        
        Private columnProject As Global.System.Data.DataColumn
        
        Private columnprCode As Global.System.Data.DataColumn
        
        Private columnprTitle As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnShowOrder As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocs"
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
        
    End Class
    
End Class
