Option Strict Off
Option Explicit On

Partial Public Class dsReports2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SellFactorStatisticListDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorStatisticListRow)
        
        ''' <summary>
        ''' Raised after a row has been deleted from this table, through OnRowDeleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event SellFactorStatisticListRowDeleted As SellFactorStatisticListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddSellFactorStatisticListRow(ByVal row As SellFactorStatisticListRow)
            ' The row must be created by this table, for example by NewSellFactorStatisticListRow.
            ' A row that is already in a table, or that belongs to another table, is rejected by
            ' Rows.Add.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddSellFactorStatisticListRow(ByVal DateOf As Date, ByVal Request As Decimal, ByVal SellPrice As Decimal, ByVal BuyPrice As Decimal, ByVal SellTime As Integer, ByVal BuyTime As Integer, ByVal SellType As Integer, ByVal BuyType As Integer, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Title As String) As SellFactorStatisticListRow
            ' Creates a detached row with the typed layout. It does not belong to the table until
            ' it is added below.
            Dim rowSellFactorStatisticListRow As SellFactorStatisticListRow = CType(Me.NewRow,SellFactorStatisticListRow)
            ' Values are matched to columns by position, so this array must follow the column
            ' order that InitClass adds. Swapping two arguments of the same type puts data in the
            ' wrong column with no error.
            Dim columnValuesArray() As Object = New Object() {DateOf, Request, SellPrice, BuyPrice, SellTime, BuyTime, SellType, BuyType, TotalID, ControlID, DetailID1, DetailID2, Title}
            ' Assigning ItemArray checks each value against its column type. Request, SellPrice
            ' and BuyPrice cannot be DBNull here.
            rowSellFactorStatisticListRow.ItemArray = columnValuesArray
            ' Adding the row validates constraints and raises the row-changing and row-changed
            ' events. A failure leaves the row detached and not in the table.
            Me.Rows.Add(rowSellFactorStatisticListRow)
            Return rowSellFactorStatisticListRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the new table through CreateInstance and copies the schema.
            ' The cached column fields of the copy still have to be bound to its own columns.
            Dim cln As SellFactorStatisticListDataTable = CType(MyBase.Clone,SellFactorStatisticListDataTable)
            ' InitVars looks up the columns by name on the clone. Without it, the typed column
            ' fields of the copy would stay unset.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone depends on this method to create an instance of the typed table
            ' rather than a plain DataTable.
            Return New SellFactorStatisticListDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            ' Column fields are looked up by name, so each name must match the name used in
            ' InitClass. A name that is not found leaves that field Nothing.
            Me.columnDateOf = MyBase.Columns("DateOf")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnSellTime = MyBase.Columns("SellTime")
            Me.columnBuyTime = MyBase.Columns("BuyTime")
            Me.columnSellType = MyBase.Columns("SellType")
            Me.columnBuyType = MyBase.Columns("BuyType")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnTitle = MyBase.Columns("Title")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' The order of the Add calls sets the column ordinals. AddSellFactorStatisticListRow
            ' fills ItemArray in this same order, so both must change together.
            Me.columnDateOf = New Global.System.Data.DataColumn("DateOf", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOf)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnSellTime = New Global.System.Data.DataColumn("SellTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTime)
            Me.columnBuyTime = New Global.System.Data.DataColumn("BuyTime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyTime)
            Me.columnSellType = New Global.System.Data.DataColumn("SellType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellType)
            Me.columnBuyType = New Global.System.Data.DataColumn("BuyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyType)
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
            ' Only Request, SellPrice and BuyPrice reject DBNull. A row missing any of them fails
            ' when it is added or its changes are ended. All other columns accept DBNull.
            Me.columnRequest.AllowDBNull = false
            Me.columnSellPrice.AllowDBNull = false
            Me.columnBuyPrice.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewSellFactorStatisticListRow() As SellFactorStatisticListRow
            ' The returned row is detached. It has the column layout but is not in the table until
            ' it is added.
            Return CType(Me.NewRow,SellFactorStatisticListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow creates rows through this method. That is why the CType casts on NewRow and
            ' on e.Row in the event handlers always get a SellFactorStatisticListRow.
            Return New SellFactorStatisticListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to use when it creates typed row arrays.
            Return GetType(SellFactorStatisticListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event is raised with the same action, so
            ' typed and untyped subscribers see the change in that order.
            MyBase.OnRowChanged(e)
            RaiseEvent SellFactorStatisticListRowChanged(Me, New SellFactorStatisticListRowChangeEvent(CType(e.Row,SellFactorStatisticListRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is committed. An exception thrown by a subscriber stops the
            ' change.
            MyBase.OnRowChanging(e)
            RaiseEvent SellFactorStatisticListRowChanging(Me, New SellFactorStatisticListRowChangeEvent(CType(e.Row,SellFactorStatisticListRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SellFactorStatisticListRowDeleted(Me, New SellFactorStatisticListRowChangeEvent(CType(e.Row,SellFactorStatisticListRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is marked deleted, so handlers can still read its current
            ' values.
            MyBase.OnRowDeleting(e)
            RaiseEvent SellFactorStatisticListRowDeleting(Me, New SellFactorStatisticListRowChangeEvent(CType(e.Row,SellFactorStatisticListRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveSellFactorStatisticListRow(ByVal row As SellFactorStatisticListRow)
            ' Rows.Remove deletes the row and accepts the change immediately. The row is gone from
            ' the table rather than kept as Deleted, so no pending deletion remains for a later
            ' update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML schema type that stands for this table when it is serialized through
            ' XmlSchemaProvider. The body is an open sequence, so any inline schema and diffgram
            ' content is accepted rather than a fixed list of elements.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports2 = New dsReports2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Any number of elements from the XML Schema namespace is allowed, from none to
            ' unbounded, with Decimal.MaxValue standing for unbounded. Lax processing validates
            ' them only where a definition is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' At least one diffgram element is required. MaxOccurs is left at its default.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed attribute values identify the data set namespace and the table type name,
            ' so a reader can map the element back to this typed table.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SellFactorStatisticListDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema comes from a new, empty dsReports2 instance, so it reflects the declared
            ' structure only and no row data.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The set is searched only when it already holds a schema for this target namespace.
            ' Each such schema is serialized and compared byte for byte with this data set's
            ' schema, so the same schema is not registered twice when several typed tables from
            ' this data set are exported.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The data set schema is written once. Each candidate is compared against
                    ' these bytes.
                    dsSchema.Write(s1)
                    ' The lookup uses the same target namespace that was checked by Contains
                    ' above, so the enumeration covers only schemas in that namespace.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for every candidate, so it is truncated first. Otherwise
                        ' bytes from the previous schema would remain and the lengths would not
                        ' compare.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths are skipped without the byte scan.
                        If (s1.Length = s2.Length) Then
                            ' Both streams were just written and sit at their ends, so they are
                            ' rewound before reading.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop stops at the first pair of bytes that differ or when s1
                            ' runs out. Both streams have the same length here, so s2 cannot run
                            ' out first.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match: the schema is already in
                            ' the set, and the type is returned without adding anything.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' This runs on every exit, including the early Return inside the loop, so both
                    ' memory streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace is absent or no registered schema matched, so
            ' dsSchema is added to the caller's set.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ViwAccSellFactorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwAccSellFactorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            ' The parameterless constructor skips InitExpressions, so no expression formulas are
            ' set on the columns.
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            ' The table name must match the name used in the data set schema, so loaded data and
            ' bound reports find this table.
            Me.TableName = "ViwAccSellFactor"
            ' All columns are created between BeginInit and EndInit, so setup of the table is
            ' finished in one step after every column exists.
            Me.BeginInit
            Me.InitClass
            ' Expression formulas are set only on request and only after InitClass has created
            ' every column they can refer to.
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
    End Class
    
End Class
