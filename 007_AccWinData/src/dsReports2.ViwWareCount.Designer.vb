Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ViwWareCountDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwWareCountRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnCount1 As Global.System.Data.DataColumn
        
        Private columnCount2 As Global.System.Data.DataColumn
        
        Private columnCount3 As Global.System.Data.DataColumn
        
        Private columnWarehouseID As Global.System.Data.DataColumn
        
        Private columnExistCount As Global.System.Data.DataColumn
        
        Private columnDiffrence As Global.System.Data.DataColumn
        
        Private columnEndCount As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnDatePer As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        Private columnMean As Global.System.Data.DataColumn
        
        Private columnTotalRial As Global.System.Data.DataColumn
        
        Private columnWarehouseName As Global.System.Data.DataColumn
        
        Private columnDiffrenceRial As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwWareCountRowDeleting As ViwWareCountRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ViwWareCountRowDeleted As ViwWareCountRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddViwWareCountRow(ByVal row As ViwWareCountRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwWareCountRow( _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Unit As Long,  _
                    ByVal Count1 As Decimal,  _
                    ByVal Count2 As Decimal,  _
                    ByVal Count3 As Decimal,  _
                    ByVal WarehouseID As Long,  _
                    ByVal ExistCount As Decimal,  _
                    ByVal Diffrence As Decimal,  _
                    ByVal EndCount As Decimal,  _
                    ByVal Title As String,  _
                    ByVal _Date As Date,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal DatePer As String,  _
                    ByVal Description As String,  _
                    ByVal Code As String,  _
                    ByVal UnitName As String,  _
                    ByVal Mean As Decimal,  _
                    ByVal TotalRial As Decimal,  _
                    ByVal WarehouseName As String,  _
                    ByVal DiffrenceRial As Decimal) As ViwWareCountRow
            Dim rowViwWareCountRow As ViwWareCountRow = CType(Me.NewRow,ViwWareCountRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Unit, Count1, Count2, Count3, WarehouseID, ExistCount, Diffrence, EndCount, Title, _Date, UpdateDate, Updater, DatePer, Description, Code, UnitName, Mean, TotalRial, WarehouseName, DiffrenceRial}
            rowViwWareCountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwWareCountRow)
            Return rowViwWareCountRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddViwWareCountRow( _
                    ByVal TotalID As Long,  _
                    ByVal ControlID As Long,  _
                    ByVal DetailID1 As Long,  _
                    ByVal DetailID2 As Long,  _
                    ByVal Unit As Long,  _
                    ByVal Count1 As Decimal,  _
                    ByVal Count2 As Decimal,  _
                    ByVal Count3 As Decimal,  _
                    ByVal WarehouseID As Long,  _
                    ByVal ExistCount As Decimal,  _
                    ByVal Title As String,  _
                    ByVal _Date As Date,  _
                    ByVal UpdateDate As Date,  _
                    ByVal Updater As Long,  _
                    ByVal DatePer As String,  _
                    ByVal Description As String,  _
                    ByVal Code As String,  _
                    ByVal UnitName As String,  _
                    ByVal Mean As Decimal,  _
                    ByVal WarehouseName As String) As ViwWareCountRow
            Dim rowViwWareCountRow As ViwWareCountRow = CType(Me.NewRow,ViwWareCountRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Unit, Count1, Count2, Count3, WarehouseID, ExistCount, Nothing, Nothing, Title, _Date, UpdateDate, Updater, DatePer, Description, Code, UnitName, Mean, Nothing, WarehouseName, Nothing}
            rowViwWareCountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwWareCountRow)
            Return rowViwWareCountRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByTotalIDControlIDDetailID1DetailID2(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As ViwWareCountRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2}),ViwWareCountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwWareCountDataTable = CType(MyBase.Clone,ViwWareCountDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwWareCountDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnCount1 = MyBase.Columns("Count1")
            Me.columnCount2 = MyBase.Columns("Count2")
            Me.columnCount3 = MyBase.Columns("Count3")
            Me.columnWarehouseID = MyBase.Columns("WarehouseID")
            Me.columnExistCount = MyBase.Columns("ExistCount")
            Me.columnDiffrence = MyBase.Columns("Diffrence")
            Me.columnEndCount = MyBase.Columns("EndCount")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnMean = MyBase.Columns("Mean")
            Me.columnTotalRial = MyBase.Columns("TotalRial")
            Me.columnWarehouseName = MyBase.Columns("WarehouseName")
            Me.columnDiffrenceRial = MyBase.Columns("DiffrenceRial")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnCount1 = New Global.System.Data.DataColumn("Count1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount1)
            Me.columnCount2 = New Global.System.Data.DataColumn("Count2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount2)
            Me.columnCount3 = New Global.System.Data.DataColumn("Count3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount3)
            Me.columnWarehouseID = New Global.System.Data.DataColumn("WarehouseID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseID)
            Me.columnExistCount = New Global.System.Data.DataColumn("ExistCount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistCount)
            Me.columnDiffrence = New Global.System.Data.DataColumn("Diffrence", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffrence)
            Me.columnEndCount = New Global.System.Data.DataColumn("EndCount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndCount)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnMean = New Global.System.Data.DataColumn("Mean", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMean)
            Me.columnTotalRial = New Global.System.Data.DataColumn("TotalRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalRial)
            Me.columnWarehouseName = New Global.System.Data.DataColumn("WarehouseName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseName)
            Me.columnDiffrenceRial = New Global.System.Data.DataColumn("DiffrenceRial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiffrenceRial)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
            Me.columnUnit.AllowDBNull = false
            Me.columnDiffrence.ReadOnly = true
            Me.columnEndCount.ReadOnly = true
            Me.columnEndCount.DefaultValue = CType(0,Decimal)
            Me.columnTitle.ReadOnly = true
            Me.columnDate.AllowDBNull = false
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnDatePer.ReadOnly = true
            Me.columnCode.ReadOnly = true
            Me.columnMean.DefaultValue = CType(0,Decimal)
            Me.columnTotalRial.ReadOnly = true
            Me.columnWarehouseName.DefaultValue = " "
            Me.columnDiffrenceRial.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewViwWareCountRow() As ViwWareCountRow
            Return CType(Me.NewRow,ViwWareCountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwWareCountRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwWareCountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.DiffrenceColumn.Expression = "EndCount-ExistCount"
            Me.EndCountColumn.Expression = "iif(Count3<>0,Count3,Count2)"
            Me.TotalRialColumn.Expression = "EndCount*Mean"
            Me.DiffrenceRialColumn.Expression = "Diffrence*Mean"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwWareCountRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwWareCountRowChanged(Me, New ViwWareCountRowChangeEvent(CType(e.Row,ViwWareCountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwWareCountRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwWareCountRowChanging(Me, New ViwWareCountRowChangeEvent(CType(e.Row,ViwWareCountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwWareCountRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwWareCountRowDeleted(Me, New ViwWareCountRowChangeEvent(CType(e.Row,ViwWareCountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwWareCountRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwWareCountRowDeleting(Me, New ViwWareCountRowChangeEvent(CType(e.Row,ViwWareCountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveViwWareCountRow(ByVal row As ViwWareCountRow)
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
            attribute2.FixedValue = "ViwWareCountDataTable"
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
    Partial Public Class SellFactorStatisticDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorStatisticRow)
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnCount As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnGroup1 As Global.System.Data.DataColumn
        
        Private columnGroup2 As Global.System.Data.DataColumn
        
        Private columnGroup3 As Global.System.Data.DataColumn
        
        Private columnGroup4 As Global.System.Data.DataColumn
        
        Private columnGroup5 As Global.System.Data.DataColumn
        
        Private columnValue01 As Global.System.Data.DataColumn
        
        Private columnValue02 As Global.System.Data.DataColumn
        
        Private columnValue03 As Global.System.Data.DataColumn
        
        Private columnValue04 As Global.System.Data.DataColumn
        
        Private columnValue05 As Global.System.Data.DataColumn
        
        Private columnValue06 As Global.System.Data.DataColumn
        
        Private columnValue07 As Global.System.Data.DataColumn
        
        Private columnValue08 As Global.System.Data.DataColumn
        
        Private columnValue09 As Global.System.Data.DataColumn
        
        Private columnValue10 As Global.System.Data.DataColumn
        
        Private columnValue11 As Global.System.Data.DataColumn
        
        Private columnValue12 As Global.System.Data.DataColumn
        
        Private columnValue13 As Global.System.Data.DataColumn
        
        Private columnValue14 As Global.System.Data.DataColumn
        
        Private columnValue15 As Global.System.Data.DataColumn
        
        Private columnValue16 As Global.System.Data.DataColumn
        
        Private columnValue17 As Global.System.Data.DataColumn
        
        Private columnValue18 As Global.System.Data.DataColumn
        
        Private columnValue19 As Global.System.Data.DataColumn
        
        Private columnValue20 As Global.System.Data.DataColumn
        
        Private columnValue21 As Global.System.Data.DataColumn
        
        Private columnValue22 As Global.System.Data.DataColumn
        
        Private columnValue23 As Global.System.Data.DataColumn
        
        Private columnValue24 As Global.System.Data.DataColumn
        
        Private columnValue25 As Global.System.Data.DataColumn
        
        Private columnValue26 As Global.System.Data.DataColumn
        
        Private columnValue27 As Global.System.Data.DataColumn
        
        Private columnValue28 As Global.System.Data.DataColumn
        
        Private columnValue29 As Global.System.Data.DataColumn
        
        Private columnValue30 As Global.System.Data.DataColumn
        
        Private columnValue31 As Global.System.Data.DataColumn
        
        Private columnValue32 As Global.System.Data.DataColumn
        
        Private columnValue33 As Global.System.Data.DataColumn
        
        Private columnValue34 As Global.System.Data.DataColumn
        
        Private columnValue35 As Global.System.Data.DataColumn
        
        Private columnValue36 As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SellFactorStatistic"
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
        Public ReadOnly Property CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount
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
        Public ReadOnly Property Group1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Group2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Group3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Group4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Group5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Value01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Value02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue02
            End Get
        End Property
        
    End Class
    
End Class
