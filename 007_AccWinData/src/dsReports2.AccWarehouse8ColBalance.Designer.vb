Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccWarehouse8ColBalanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccWarehouse8ColBalanceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccWarehouse8ColBalanceRow(ByVal Selected As Boolean, ByVal RequestFirst As Decimal, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal RequestFirstRial As Decimal, ByVal RequestInRial As Decimal, ByVal RequestOutRial As Decimal, ByVal RequestFirst2 As Decimal, ByVal RequestIn2 As Decimal, ByVal RequestOut2 As Decimal, ByVal RequestFirstRial2 As Decimal, ByVal RequestInRial2 As Decimal, ByVal RequestOutRial2 As Decimal, ByVal AccID As Long, ByVal AccCode As String, ByVal Title As String, ByVal RequestRem As Decimal, ByVal RequestRemRial As Decimal, ByVal RequestRem2 As Decimal, ByVal RequestRemRial2 As Decimal, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal Mean As Decimal, ByVal ShowCode As String, ByVal RialRemRequest As Decimal, ByVal OrderPoint As Decimal, ByVal RemOrderPoint As Decimal, ByVal WarehouseAddress As String, ByVal WarehouseName As String) As AccWarehouse8ColBalanceRow
            Dim rowAccWarehouse8ColBalanceRow As AccWarehouse8ColBalanceRow = CType(Me.NewRow,AccWarehouse8ColBalanceRow)
            Dim columnValuesArray() As Object = New Object() {Selected, RequestFirst, RequestIn, RequestOut, RequestFirstRial, RequestInRial, RequestOutRial, RequestFirst2, RequestIn2, RequestOut2, RequestFirstRial2, RequestInRial2, RequestOutRial2, AccID, AccCode, Title, RequestRem, RequestRemRial, RequestRem2, RequestRemRial2, BackColor, ForeColor, Mean, ShowCode, RialRemRequest, OrderPoint, RemOrderPoint, WarehouseAddress, WarehouseName}
            rowAccWarehouse8ColBalanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouse8ColBalanceRow)
            Return rowAccWarehouse8ColBalanceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccWarehouse8ColBalanceRow(ByVal Selected As Boolean, ByVal RequestFirst As Decimal, ByVal RequestIn As Decimal, ByVal RequestOut As Decimal, ByVal RequestFirstRial As Decimal, ByVal RequestInRial As Decimal, ByVal RequestOutRial As Decimal, ByVal RequestFirst2 As Decimal, ByVal RequestIn2 As Decimal, ByVal RequestOut2 As Decimal, ByVal RequestFirstRial2 As Decimal, ByVal RequestInRial2 As Decimal, ByVal RequestOutRial2 As Decimal, ByVal AccID As Long, ByVal AccCode As String, ByVal Title As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal Mean As Decimal, ByVal ShowCode As String, ByVal RialRemRequest As Decimal, ByVal OrderPoint As Decimal, ByVal WarehouseAddress As String, ByVal WarehouseName As String) As AccWarehouse8ColBalanceRow
            Dim rowAccWarehouse8ColBalanceRow As AccWarehouse8ColBalanceRow = CType(Me.NewRow,AccWarehouse8ColBalanceRow)
            Dim columnValuesArray() As Object = New Object() {Selected, RequestFirst, RequestIn, RequestOut, RequestFirstRial, RequestInRial, RequestOutRial, RequestFirst2, RequestIn2, RequestOut2, RequestFirstRial2, RequestInRial2, RequestOutRial2, AccID, AccCode, Title, Nothing, Nothing, Nothing, Nothing, BackColor, ForeColor, Mean, ShowCode, RialRemRequest, OrderPoint, Nothing, WarehouseAddress, WarehouseName}
            rowAccWarehouse8ColBalanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccWarehouse8ColBalanceRow)
            Return rowAccWarehouse8ColBalanceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccWarehouse8ColBalanceDataTable = CType(MyBase.Clone,AccWarehouse8ColBalanceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccWarehouse8ColBalanceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnRequestFirst = MyBase.Columns("RequestFirst")
            Me.columnRequestIn = MyBase.Columns("RequestIn")
            Me.columnRequestOut = MyBase.Columns("RequestOut")
            Me.columnRequestFirstRial = MyBase.Columns("RequestFirstRial")
            Me.columnRequestInRial = MyBase.Columns("RequestInRial")
            Me.columnRequestOutRial = MyBase.Columns("RequestOutRial")
            Me.columnRequestFirst2 = MyBase.Columns("RequestFirst2")
            Me.columnRequestIn2 = MyBase.Columns("RequestIn2")
            Me.columnRequestOut2 = MyBase.Columns("RequestOut2")
            Me.columnRequestFirstRial2 = MyBase.Columns("RequestFirstRial2")
            Me.columnRequestInRial2 = MyBase.Columns("RequestInRial2")
            Me.columnRequestOutRial2 = MyBase.Columns("RequestOutRial2")
            Me.columnAccID = MyBase.Columns("AccID")
            Me.columnAccCode = MyBase.Columns("AccCode")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnRequestRem = MyBase.Columns("RequestRem")
            Me.columnRequestRemRial = MyBase.Columns("RequestRemRial")
            Me.columnRequestRem2 = MyBase.Columns("RequestRem2")
            Me.columnRequestRemRial2 = MyBase.Columns("RequestRemRial2")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnMean = MyBase.Columns("Mean")
            Me.columnShowCode = MyBase.Columns("ShowCode")
            Me.columnRialRemRequest = MyBase.Columns("RialRemRequest")
            Me.columnOrderPoint = MyBase.Columns("OrderPoint")
            Me.columnRemOrderPoint = MyBase.Columns("RemOrderPoint")
            Me.columnWarehouseAddress = MyBase.Columns("WarehouseAddress")
            Me.columnWarehouseName = MyBase.Columns("WarehouseName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnRequestFirst = New Global.System.Data.DataColumn("RequestFirst", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestFirst)
            Me.columnRequestIn = New Global.System.Data.DataColumn("RequestIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestIn)
            Me.columnRequestOut = New Global.System.Data.DataColumn("RequestOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOut)
            Me.columnRequestFirstRial = New Global.System.Data.DataColumn("RequestFirstRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestFirstRial)
            Me.columnRequestInRial = New Global.System.Data.DataColumn("RequestInRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestInRial)
            Me.columnRequestOutRial = New Global.System.Data.DataColumn("RequestOutRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOutRial)
            Me.columnRequestFirst2 = New Global.System.Data.DataColumn("RequestFirst2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestFirst2)
            Me.columnRequestIn2 = New Global.System.Data.DataColumn("RequestIn2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestIn2)
            Me.columnRequestOut2 = New Global.System.Data.DataColumn("RequestOut2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOut2)
            Me.columnRequestFirstRial2 = New Global.System.Data.DataColumn("RequestFirstRial2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestFirstRial2)
            Me.columnRequestInRial2 = New Global.System.Data.DataColumn("RequestInRial2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestInRial2)
            Me.columnRequestOutRial2 = New Global.System.Data.DataColumn("RequestOutRial2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestOutRial2)
            Me.columnAccID = New Global.System.Data.DataColumn("AccID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccID)
            Me.columnAccCode = New Global.System.Data.DataColumn("AccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnRequestRem = New Global.System.Data.DataColumn("RequestRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestRem)
            Me.columnRequestRemRial = New Global.System.Data.DataColumn("RequestRemRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestRemRial)
            Me.columnRequestRem2 = New Global.System.Data.DataColumn("RequestRem2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestRem2)
            Me.columnRequestRemRial2 = New Global.System.Data.DataColumn("RequestRemRial2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestRemRial2)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnMean = New Global.System.Data.DataColumn("Mean", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMean)
            Me.columnShowCode = New Global.System.Data.DataColumn("ShowCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowCode)
            Me.columnRialRemRequest = New Global.System.Data.DataColumn("RialRemRequest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRialRemRequest)
            Me.columnOrderPoint = New Global.System.Data.DataColumn("OrderPoint", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPoint)
            Me.columnRemOrderPoint = New Global.System.Data.DataColumn("RemOrderPoint", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemOrderPoint)
            Me.columnWarehouseAddress = New Global.System.Data.DataColumn("WarehouseAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseAddress)
            Me.columnWarehouseName = New Global.System.Data.DataColumn("WarehouseName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseName)
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnRequestFirst.DefaultValue = CType(0,Decimal)
            Me.columnRequestIn.DefaultValue = CType(0,Decimal)
            Me.columnRequestOut.DefaultValue = CType(0,Decimal)
            Me.columnRequestFirstRial.DefaultValue = CType(0,Decimal)
            Me.columnRequestInRial.DefaultValue = CType(0,Decimal)
            Me.columnRequestOutRial.DefaultValue = CType(0,Decimal)
            Me.columnRequestFirst2.DefaultValue = CType(0,Decimal)
            Me.columnRequestIn2.DefaultValue = CType(0,Decimal)
            Me.columnRequestOut2.DefaultValue = CType(0,Decimal)
            Me.columnRequestFirstRial2.DefaultValue = CType(0,Decimal)
            Me.columnRequestInRial2.DefaultValue = CType(0,Decimal)
            Me.columnRequestOutRial2.DefaultValue = CType(0,Decimal)
            Me.columnAccCode.DefaultValue = CType("",String)
            Me.columnAccCode.MaxLength = 50
            Me.columnTitle.DefaultValue = CType("",String)
            Me.columnTitle.MaxLength = 100
            Me.columnRequestRem.ReadOnly = true
            Me.columnRequestRem.DefaultValue = CType(0,Decimal)
            Me.columnRequestRemRial.ReadOnly = true
            Me.columnRequestRemRial.DefaultValue = CType(0,Decimal)
            Me.columnRequestRem2.ReadOnly = true
            Me.columnRequestRem2.DefaultValue = CType(0,Decimal)
            Me.columnRequestRemRial2.ReadOnly = true
            Me.columnRequestRemRial2.DefaultValue = CType(0,Decimal)
            Me.columnMean.DefaultValue = CType(0,Decimal)
            Me.columnRemOrderPoint.ReadOnly = true
            Me.columnWarehouseName.DefaultValue = CType(" ",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccWarehouse8ColBalanceRow() As AccWarehouse8ColBalanceRow
            Return CType(Me.NewRow,AccWarehouse8ColBalanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccWarehouse8ColBalanceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccWarehouse8ColBalanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.RequestRemColumn.Expression = "(RequestFirst+RequestIn)-RequestOut"
            Me.RequestRemRialColumn.Expression = "(RequestFirstRial+RequestInRial)-RequestOutRial"
            Me.RequestRem2Column.Expression = "(RequestFirst2+RequestIn2)-RequestOut2"
            Me.RequestRemRial2Column.Expression = "(RequestFirstRial2+RequestInRial2)-RequestOutRial2"
            Me.RemOrderPointColumn.Expression = "RequestRem-OrderPoint"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccWarehouse8ColBalanceRowChangedEvent) Is Nothing) Then
                RaiseEvent AccWarehouse8ColBalanceRowChanged(Me, New AccWarehouse8ColBalanceRowChangeEvent(CType(e.Row,AccWarehouse8ColBalanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccWarehouse8ColBalanceRowChangingEvent) Is Nothing) Then
                RaiseEvent AccWarehouse8ColBalanceRowChanging(Me, New AccWarehouse8ColBalanceRowChangeEvent(CType(e.Row,AccWarehouse8ColBalanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccWarehouse8ColBalanceRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccWarehouse8ColBalanceRowDeleted(Me, New AccWarehouse8ColBalanceRowChangeEvent(CType(e.Row,AccWarehouse8ColBalanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccWarehouse8ColBalanceRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccWarehouse8ColBalanceRowDeleting(Me, New AccWarehouse8ColBalanceRowChangeEvent(CType(e.Row,AccWarehouse8ColBalanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccWarehouse8ColBalanceRow(ByVal row As AccWarehouse8ColBalanceRow)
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
            attribute2.FixedValue = "AccWarehouse8ColBalanceDataTable"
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
        
        Private Sub AccWarehouse8ColBalanceDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.RequestInRialColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ViwAccWarehouseInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccWarehouseInfoRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnMinimumIn As Global.System.Data.DataColumn
        
        Private columnOrderPoint As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnPriceSell As Global.System.Data.DataColumn
        
        Private columnIranCode As Global.System.Data.DataColumn
        
        Private columnBarCode As Global.System.Data.DataColumn
        
        Private columnStandardCode As Global.System.Data.DataColumn
        
        Private columnAvarez As Global.System.Data.DataColumn
        
        Private columnWareAddress As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnAccID As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnAccCode As Global.System.Data.DataColumn
        
        Private columnTotalCode As Global.System.Data.DataColumn
        
        Private columnControlCode As Global.System.Data.DataColumn
        
        Private columnDetailCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ViwAccWarehouseInfo"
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
        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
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
        Public ReadOnly Property OrderPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderPoint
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
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PriceSellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceSell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IranCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIranCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BarCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property StandardCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AvarezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvarez
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WareAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareAddress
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
        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseInfoRowChanging As ViwAccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseInfoRowChanged As ViwAccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseInfoRowDeleting As ViwAccWarehouseInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwAccWarehouseInfoRowDeleted As ViwAccWarehouseInfoRowChangeEventHandler
        
    End Class
    
End Class
