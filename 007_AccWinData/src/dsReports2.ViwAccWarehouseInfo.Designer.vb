Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwAccWarehouseInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseInfoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TotalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ControlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DetailCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwAccWarehouseInfoRow
            Get
                Return CType(Me.Rows(index),ViwAccWarehouseInfoRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwAccWarehouseInfoRow(ByVal row As ViwAccWarehouseInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwAccWarehouseInfoRow( _
                    ByVal Price As Decimal,  _
                    ByVal Unit As Long,  _
                    ByVal UnitName As String,  _
                    ByVal MinimumIn As Decimal,  _
                    ByVal OrderPoint As Decimal,  _
                    ByVal Description As String,  _
                    ByVal Title As String,  _
                    ByVal PriceSell As Decimal,  _
                    ByVal IranCode As String,  _
                    ByVal BarCode As String,  _
                    ByVal StandardCode As String,  _
                    ByVal Avarez As Double,  _
                    ByVal WareAddress As String,  _
                    ByVal Type As Integer,  _
                    ByVal AccID As Long,  _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal AccCode As String,  _
                    ByVal TotalCode As String,  _
                    ByVal ControlCode As String,  _
                    ByVal DetailCode As String) As ViwAccWarehouseInfoRow
            Dim rowViwAccWarehouseInfoRow As ViwAccWarehouseInfoRow = CType(Me.NewRow,ViwAccWarehouseInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Price, Unit, UnitName, MinimumIn, OrderPoint, Description, Title, PriceSell, IranCode, BarCode, StandardCode, Avarez, WareAddress, Type, AccID, TotalID, ControlID, DetailID1, DetailID2, AccCode, TotalCode, ControlCode, DetailCode}
            rowViwAccWarehouseInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwAccWarehouseInfoRow)
            Return rowViwAccWarehouseInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As ViwAccWarehouseInfoRow
            Return CType(Me.Rows.Find(New Object() {ID}),ViwAccWarehouseInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwAccWarehouseInfoDataTable = CType(MyBase.Clone,ViwAccWarehouseInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwAccWarehouseInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnMinimumIn = MyBase.Columns("MinimumIn")
            Me.columnOrderPoint = MyBase.Columns("OrderPoint")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnPriceSell = MyBase.Columns("PriceSell")
            Me.columnIranCode = MyBase.Columns("IranCode")
            Me.columnBarCode = MyBase.Columns("BarCode")
            Me.columnStandardCode = MyBase.Columns("StandardCode")
            Me.columnAvarez = MyBase.Columns("Avarez")
            Me.columnWareAddress = MyBase.Columns("WareAddress")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnAccCode = MyBase.Columns("AccCode")
            Me.columnTotalCode = MyBase.Columns("TotalCode")
            Me.columnControlCode = MyBase.Columns("ControlCode")
            Me.columnDetailCode = MyBase.Columns("DetailCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnMinimumIn = New Global.System.Data.DataColumn("MinimumIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinimumIn)
            Me.columnOrderPoint = New Global.System.Data.DataColumn("OrderPoint", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPoint)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnPriceSell = New Global.System.Data.DataColumn("PriceSell", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceSell)
            Me.columnIranCode = New Global.System.Data.DataColumn("IranCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIranCode)
            Me.columnBarCode = New Global.System.Data.DataColumn("BarCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarCode)
            Me.columnStandardCode = New Global.System.Data.DataColumn("StandardCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCode)
            Me.columnAvarez = New Global.System.Data.DataColumn("Avarez", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvarez)
            Me.columnWareAddress = New Global.System.Data.DataColumn("WareAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareAddress)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnAccCode = New Global.System.Data.DataColumn("AccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCode)
            Me.columnTotalCode = New Global.System.Data.DataColumn("TotalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCode)
            Me.columnControlCode = New Global.System.Data.DataColumn("ControlCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlCode)
            Me.columnDetailCode = New Global.System.Data.DataColumn("DetailCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1000000
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnUnitName.MaxLength = 100
            Me.columnDescription.MaxLength = 3000
            Me.columnTitle.ReadOnly = true
            Me.columnTitle.MaxLength = 100
            Me.columnIranCode.MaxLength = 20
            Me.columnBarCode.MaxLength = 20
            Me.columnStandardCode.MaxLength = 20
            Me.columnWareAddress.MaxLength = 500
            Me.columnType.AllowDBNull = false
            Me.columnAccID.AllowDBNull = false
            Me.columnAccCode.ReadOnly = true
            Me.columnAccCode.MaxLength = 10
            Me.columnTotalCode.MaxLength = 5
            Me.columnControlCode.MaxLength = 10
            Me.columnDetailCode.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViwAccWarehouseInfoRow() As ViwAccWarehouseInfoRow
            Return CType(Me.NewRow,ViwAccWarehouseInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwAccWarehouseInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwAccWarehouseInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ViwAccWarehouseInfoRowChanged(Me, New ViwAccWarehouseInfoRowChangeEvent(CType(e.Row,ViwAccWarehouseInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ViwAccWarehouseInfoRowChanging(Me, New ViwAccWarehouseInfoRowChangeEvent(CType(e.Row,ViwAccWarehouseInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ViwAccWarehouseInfoRowDeleted(Me, New ViwAccWarehouseInfoRowChangeEvent(CType(e.Row,ViwAccWarehouseInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ViwAccWarehouseInfoRowDeleting(Me, New ViwAccWarehouseInfoRowChangeEvent(CType(e.Row,ViwAccWarehouseInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViwAccWarehouseInfoRow(ByVal row As ViwAccWarehouseInfoRow)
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
            attribute2.FixedValue = "ViwAccWarehouseInfoDataTable"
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
    Partial Public Class ViwAccFactorDaysEndDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccFactorDaysEndRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnUserNumber As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnSeriallID As Global.System.Data.DataColumn
        
        Private columnPersonTotalID As Global.System.Data.DataColumn
        
        Private columnPersonControlID As Global.System.Data.DataColumn
        
        Private columnPersonDetailID1 As Global.System.Data.DataColumn
        
        Private columnPersonDetailID2 As Global.System.Data.DataColumn
        
        Private columnPersonAddress As Global.System.Data.DataColumn
        
        Private columnPersonFinancialCode As Global.System.Data.DataColumn
        
        Private columnPersonTel As Global.System.Data.DataColumn
        
        Private columnPersonFax As Global.System.Data.DataColumn
        
        Private columnPersonEmail As Global.System.Data.DataColumn
        
        Private columnPersonWeb As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDiscont As Global.System.Data.DataColumn
        
        Private columnDiscontIsPercent As Global.System.Data.DataColumn
        
        Private columnPayType As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnDiscontTotalID As Global.System.Data.DataColumn
        
        Private columnDiscontControlID As Global.System.Data.DataColumn
        
        Private columnDiscontDetailID1 As Global.System.Data.DataColumn
        
        Private columnDiscontDetailID2 As Global.System.Data.DataColumn
        
        Private columnWarehouseID As Global.System.Data.DataColumn
        
        Private columnWareOutID As Global.System.Data.DataColumn
        
        Private columnFromWarehouse As Global.System.Data.DataColumn
        
        Private columnAvarez As Global.System.Data.DataColumn
        
        Private columnAvarezIsPercent As Global.System.Data.DataColumn
        
        Private columnAvarezTotalID As Global.System.Data.DataColumn
        
        Private columnAvarezControlID As Global.System.Data.DataColumn
        
        Private columnAvarezDetailID1 As Global.System.Data.DataColumn
        
        Private columnAvarezDetailID2 As Global.System.Data.DataColumn
        
        Private columnHaml As Global.System.Data.DataColumn
        
        Private columnHamlIsPercent As Global.System.Data.DataColumn
        
        Private columnHamlTotalID As Global.System.Data.DataColumn
        
        Private columnHamlControlID As Global.System.Data.DataColumn
        
        Private columnHamlDetailID1 As Global.System.Data.DataColumn
        
        Private columnHamlDetailID2 As Global.System.Data.DataColumn
        
        Private columnPayTime As Global.System.Data.DataColumn
        
        Private columnPaid As Global.System.Data.DataColumn
        
        Private columnIsPermanent As Global.System.Data.DataColumn
        
        Private columnDaysEnd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccFactorDaysEnd"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
