Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsExchange
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class OutputTrucksDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutputTrucksRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBuyerRef = New Global.System.Data.DataColumn("BuyerRef", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyerRef)
            Me.columnweight = New Global.System.Data.DataColumn("Weight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnweight.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "weight")
            Me.columnweight.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "weightColumn")
            Me.columnweight.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnweight")
            Me.columnweight.ExtendedProperties.Add("Generator_UserColumnName", "Weight")
            MyBase.Columns.Add(Me.columnweight)
            Me.columnpack = New Global.System.Data.DataColumn("Pack", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpack.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "pack")
            Me.columnpack.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "packColumn")
            Me.columnpack.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpack")
            Me.columnpack.ExtendedProperties.Add("Generator_UserColumnName", "Pack")
            MyBase.Columns.Add(Me.columnpack)
            Me.columnTruckNo = New Global.System.Data.DataColumn("TruckNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckNo)
            Me.columnBarName = New Global.System.Data.DataColumn("BarName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarName)
            Me.columnbardate = New Global.System.Data.DataColumn("BarDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnbardate.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "bardate")
            Me.columnbardate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "bardateColumn")
            Me.columnbardate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnbardate")
            Me.columnbardate.ExtendedProperties.Add("Generator_UserColumnName", "BarDate")
            MyBase.Columns.Add(Me.columnbardate)
            Me.columnBarNameSerial = New Global.System.Data.DataColumn("BarNameSerial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarNameSerial)
            Me.columnTruckTel = New Global.System.Data.DataColumn("TruckTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTruckTel)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columnSeller = New Global.System.Data.DataColumn("Seller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeller)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnGoodno = New Global.System.Data.DataColumn("GoodNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.columnGoodno.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Goodno")
            Me.columnGoodno.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "GoodnoColumn")
            Me.columnGoodno.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnGoodno")
            Me.columnGoodno.ExtendedProperties.Add("Generator_UserColumnName", "GoodNo")
            MyBase.Columns.Add(Me.columnGoodno)
            Me.columnBarorder = New Global.System.Data.DataColumn("BarOrder", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.columnBarorder.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Barorder")
            Me.columnBarorder.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "BarorderColumn")
            Me.columnBarorder.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnBarorder")
            Me.columnBarorder.ExtendedProperties.Add("Generator_UserColumnName", "BarOrder")
            MyBase.Columns.Add(Me.columnBarorder)
            Me.columnOrderno = New Global.System.Data.DataColumn("OrderNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOrderno.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Orderno")
            Me.columnOrderno.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "OrdernoColumn")
            Me.columnOrderno.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnOrderno")
            Me.columnOrderno.ExtendedProperties.Add("Generator_UserColumnName", "OrderNo")
            MyBase.Columns.Add(Me.columnOrderno)
            Me.columnOrderrow = New Global.System.Data.DataColumn("OrderRow", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.columnOrderrow.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Orderrow")
            Me.columnOrderrow.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "OrderrowColumn")
            Me.columnOrderrow.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnOrderrow")
            Me.columnOrderrow.ExtendedProperties.Add("Generator_UserColumnName", "OrderRow")
            MyBase.Columns.Add(Me.columnOrderrow)
            Me.columnTruckrent = New Global.System.Data.DataColumn("TruckRent", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.columnTruckrent.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Truckrent")
            Me.columnTruckrent.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "TruckrentColumn")
            Me.columnTruckrent.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnTruckrent")
            Me.columnTruckrent.ExtendedProperties.Add("Generator_UserColumnName", "TruckRent")
            MyBase.Columns.Add(Me.columnTruckrent)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPerDate = New Global.System.Data.DataColumn("PerDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerDate)
            Me.columnHAMLcode = New Global.System.Data.DataColumn("HAMLcode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAMLcode)
            Me.columnBSK = New Global.System.Data.DataColumn("BSK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSK)
            Me.columnDName = New Global.System.Data.DataColumn("DName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDName)
            Me.columnBKharidId = New Global.System.Data.DataColumn("BKharidId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBKharidId)
            Me.columnBTakhsisId = New Global.System.Data.DataColumn("BTakhsisId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTakhsisId)
            Me.columnShomNameh = New Global.System.Data.DataColumn("ShomNameh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShomNameh)
            Me.columnTarikhName = New Global.System.Data.DataColumn("TarikhName", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarikhName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBuyerRef, Me.columnweight, Me.columnpack, Me.columnTruckNo, Me.columnBarName, Me.columnbardate}, true))
            Me.columnBuyerRef.AllowDBNull = false
            Me.columnBuyerRef.Caption = "ref"
            Me.columnweight.AllowDBNull = false
            Me.columnweight.Caption = "weight"
            Me.columnpack.AllowDBNull = false
            Me.columnpack.Caption = "pack"
            Me.columnTruckNo.AllowDBNull = false
            Me.columnTruckNo.Caption = "carno"
            Me.columnTruckNo.MaxLength = 20
            Me.columnBarName.AllowDBNull = false
            Me.columnBarName.Caption = "barno"
            Me.columnBarName.MaxLength = 20
            Me.columnbardate.AllowDBNull = false
            Me.columnbardate.Caption = "bardate"
            Me.columnBarNameSerial.AllowDBNull = false
            Me.columnBarNameSerial.Caption = "barno"
            Me.columnBarNameSerial.MaxLength = 20
            Me.columnTruckTel.Caption = "DTel"
            Me.columnTruckTel.MaxLength = 200
            Me.columnSelected.DefaultValue = true
            Me.columnHAMLcode.DefaultValue = 0
            Me.columnBKharidId.DefaultValue = CType(0,Long)
            Me.columnBTakhsisId.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewOutputTrucksRow() As OutputTrucksRow
            Return CType(Me.NewRow,OutputTrucksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OutputTrucksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OutputTrucksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent OutputTrucksRowChanged(Me, New OutputTrucksRowChangeEvent(CType(e.Row,OutputTrucksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent OutputTrucksRowChanging(Me, New OutputTrucksRowChangeEvent(CType(e.Row,OutputTrucksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent OutputTrucksRowDeleted(Me, New OutputTrucksRowChangeEvent(CType(e.Row,OutputTrucksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent OutputTrucksRowDeleting(Me, New OutputTrucksRowChangeEvent(CType(e.Row,OutputTrucksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveOutputTrucksRow(ByVal row As OutputTrucksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsExchange = New dsExchange()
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
            attribute2.FixedValue = "OutputTrucksDataTable"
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
    Partial Public Class OutputFromTalrovioDataTable
        Inherits Global.System.Data.TypedTableBase(Of OutputFromTalrovioRow)
        
        Private columnref As Global.System.Data.DataColumn
        
        Private columnweight As Global.System.Data.DataColumn
        
        Private columnpack As Global.System.Data.DataColumn
        
        Private columncarno As Global.System.Data.DataColumn
        
        Private columnbarno As Global.System.Data.DataColumn
        
        Private columnbardate As Global.System.Data.DataColumn
        
        Private columnDTel As Global.System.Data.DataColumn
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnBuyer As Global.System.Data.DataColumn
        
        Private columnSeller As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "OutputFromTalrovio"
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
        Public ReadOnly Property refColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property weightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnweight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property packColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property carnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncarno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property barnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property bardateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbardate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SellerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeller
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As OutputFromTalrovioRow
            Get
                Return CType(Me.Rows(index),OutputFromTalrovioRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event OutputFromTalrovioRowChanging As OutputFromTalrovioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event OutputFromTalrovioRowChanged As OutputFromTalrovioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event OutputFromTalrovioRowDeleting As OutputFromTalrovioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event OutputFromTalrovioRowDeleted As OutputFromTalrovioRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddOutputFromTalrovioRow(ByVal row As OutputFromTalrovioRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
