Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccSellFactorSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccSellFactorSummaryRow)
        
        Private columnNumber As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnRequest As Global.System.Data.DataColumn
        
        Private columnSellPrice As Global.System.Data.DataColumn
        
        Private columnBuyPrice As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnBackColor As Global.System.Data.DataColumn
        
        Private columnForeColor As Global.System.Data.DataColumn
        
        Private columnTrucksWeight As Global.System.Data.DataColumn
        
        Private columnDiffrence As Global.System.Data.DataColumn
        
        Private columnTotalBuyPrice As Global.System.Data.DataColumn
        
        Private columnTotalSellPrice As Global.System.Data.DataColumn
        
        Private columnDiffBuyPrice As Global.System.Data.DataColumn
        
        Private columnDiffSellPrice As Global.System.Data.DataColumn
        
        Private columnTrucksBuyPrice As Global.System.Data.DataColumn
        
        Private columnTrucksSellPrice As Global.System.Data.DataColumn
        
        Private columnBuyType As Global.System.Data.DataColumn
        
        Private columnSellType As Global.System.Data.DataColumn
        
        Private columnBuyTypeName As Global.System.Data.DataColumn
        
        Private columnSellTypeName As Global.System.Data.DataColumn
        
        Private columnRequestTrucksUnit As Global.System.Data.DataColumn
        
        Private columnBenefit As Global.System.Data.DataColumn
        
        Private columnBenefitPercent As Global.System.Data.DataColumn
        
        Private columnSellTime As Global.System.Data.DataColumn
        
        Private columnBuyTime As Global.System.Data.DataColumn
        
        Private columnWareOrderID As Global.System.Data.DataColumn
        
        Private columnWareOrderNum As Global.System.Data.DataColumn
        
        Private columnWareOrderDesc As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorSummaryRowChanging As AccSellFactorSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorSummaryRowChanged As AccSellFactorSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorSummaryRowDeleting As AccSellFactorSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccSellFactorSummaryRowDeleted As AccSellFactorSummaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccSellFactorSummaryRow(ByVal row As AccSellFactorSummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccSellFactorSummaryRow(ByVal Number As Long, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Title As String, ByVal Request As Decimal, ByVal SellPrice As Decimal, ByVal BuyPrice As Decimal, ByVal Selected As Boolean, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal TrucksWeight As Decimal, ByVal Diffrence As Decimal, ByVal TotalBuyPrice As Decimal, ByVal TotalSellPrice As Decimal, ByVal DiffBuyPrice As Decimal, ByVal DiffSellPrice As Decimal, ByVal TrucksBuyPrice As Decimal, ByVal TrucksSellPrice As Decimal, ByVal BuyType As Short, ByVal SellType As Short, ByVal BuyTypeName As String, ByVal SellTypeName As String, ByVal RequestTrucksUnit As Decimal, ByVal Benefit As Decimal, ByVal BenefitPercent As Double, ByVal SellTime As Integer, ByVal BuyTime As Integer, ByVal WareOrderID As Long, ByVal WareOrderNum As Integer, ByVal WareOrderDesc As String) As AccSellFactorSummaryRow
            Dim rowAccSellFactorSummaryRow As AccSellFactorSummaryRow = CType(Me.NewRow,AccSellFactorSummaryRow)
            Dim columnValuesArray() As Object = New Object() {Number, TotalID, ControlID, DetailID1, DetailID2, Title, Request, SellPrice, BuyPrice, Selected, BackColor, ForeColor, TrucksWeight, Diffrence, TotalBuyPrice, TotalSellPrice, DiffBuyPrice, DiffSellPrice, TrucksBuyPrice, TrucksSellPrice, BuyType, SellType, BuyTypeName, SellTypeName, RequestTrucksUnit, Benefit, BenefitPercent, SellTime, BuyTime, WareOrderID, WareOrderNum, WareOrderDesc}
            rowAccSellFactorSummaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccSellFactorSummaryRow)
            Return rowAccSellFactorSummaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccSellFactorSummaryDataTable = CType(MyBase.Clone,AccSellFactorSummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccSellFactorSummaryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnTrucksWeight = MyBase.Columns("TrucksWeight")
            Me.columnDiffrence = MyBase.Columns("Diffrence")
            Me.columnTotalBuyPrice = MyBase.Columns("TotalBuyPrice")
            Me.columnTotalSellPrice = MyBase.Columns("TotalSellPrice")
            Me.columnDiffBuyPrice = MyBase.Columns("DiffBuyPrice")
            Me.columnDiffSellPrice = MyBase.Columns("DiffSellPrice")
            Me.columnTrucksBuyPrice = MyBase.Columns("TrucksBuyPrice")
            Me.columnTrucksSellPrice = MyBase.Columns("TrucksSellPrice")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnBuyTypeName = MyBase.Columns("BuyTypeName")
            Me.columnSellTypeName = MyBase.Columns("SellTypeName")
            Me.columnRequestTrucksUnit = MyBase.Columns("RequestTrucksUnit")
            Me.columnBenefit = MyBase.Columns("Benefit")
            Me.columnBenefitPercent = MyBase.Columns("BenefitPercent")
            Me.columnSellTime = MyBase.Columns("SellTime")
            Me.columnBuyTime = MyBase.Columns("BuyTime")
            Me.columnWareOrderID = MyBase.Columns("WareOrderID")
            Me.columnWareOrderNum = MyBase.Columns("WareOrderNum")
            Me.columnWareOrderDesc = MyBase.Columns("WareOrderDesc")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnTrucksWeight = New Global.System.Data.DataColumn("TrucksWeight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksWeight)
            Me.columnDiffrence = New Global.System.Data.DataColumn("Diffrence", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffrence)
            Me.columnTotalBuyPrice = New Global.System.Data.DataColumn("TotalBuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBuyPrice)
            Me.columnTotalSellPrice = New Global.System.Data.DataColumn("TotalSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSellPrice)
            Me.columnDiffBuyPrice = New Global.System.Data.DataColumn("DiffBuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffBuyPrice)
            Me.columnDiffSellPrice = New Global.System.Data.DataColumn("DiffSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffSellPrice)
            Me.columnTrucksBuyPrice = New Global.System.Data.DataColumn("TrucksBuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksBuyPrice)
            Me.columnTrucksSellPrice = New Global.System.Data.DataColumn("TrucksSellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrucksSellPrice)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnBuyTypeName = New Global.System.Data.DataColumn("BuyTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTypeName)
            Me.columnSellTypeName = New Global.System.Data.DataColumn("SellTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTypeName)
            Me.columnRequestTrucksUnit = New Global.System.Data.DataColumn("RequestTrucksUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestTrucksUnit)
            Me.columnBenefit = New Global.System.Data.DataColumn("Benefit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenefit)
            Me.columnBenefitPercent = New Global.System.Data.DataColumn("BenefitPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenefitPercent)
            Me.columnSellTime = New Global.System.Data.DataColumn("SellTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTime)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnWareOrderID = New Global.System.Data.DataColumn("WareOrderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderID)
            Me.columnWareOrderNum = New Global.System.Data.DataColumn("WareOrderNum", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderNum)
            Me.columnWareOrderDesc = New Global.System.Data.DataColumn("WareOrderDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareOrderDesc)
            Me.columnRequest.Caption = "Debit"
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnDiffBuyPrice.Caption = "TotalBuyPrice"
            Me.columnDiffSellPrice.Caption = "TotalSellPrice"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccSellFactorSummaryRow() As AccSellFactorSummaryRow
            Return CType(Me.NewRow,AccSellFactorSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccSellFactorSummaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccSellFactorSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccSellFactorSummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorSummaryRowChanged(Me, New AccSellFactorSummaryRowChangeEvent(CType(e.Row,AccSellFactorSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccSellFactorSummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorSummaryRowChanging(Me, New AccSellFactorSummaryRowChangeEvent(CType(e.Row,AccSellFactorSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccSellFactorSummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccSellFactorSummaryRowDeleted(Me, New AccSellFactorSummaryRowChangeEvent(CType(e.Row,AccSellFactorSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccSellFactorSummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccSellFactorSummaryRowDeleting(Me, New AccSellFactorSummaryRowChangeEvent(CType(e.Row,AccSellFactorSummaryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccSellFactorSummaryRow(ByVal row As AccSellFactorSummaryRow)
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
            attribute2.FixedValue = "AccSellFactorSummaryDataTable"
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
    
End Class
