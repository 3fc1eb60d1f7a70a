Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class dsDoc
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccChequeInDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeInRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeInRowChanged As AccChequeInRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeInRowDeleting As AccChequeInRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeInRowDeleted As AccChequeInRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccChequeInRow(ByVal row As AccChequeInRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccChequeInRow(ByVal DebitTotalID As Long, ByVal DebitControlID As Long, ByVal DebitDetailID1 As Long, ByVal DebitDetailID2 As Long, ByVal CreditTotalID As Long, ByVal CreditControlID As Long, ByVal CreditDetailID1 As Long, ByVal CreditDetailID2 As Long, ByVal OwnerTotalID As Long, ByVal OwnerControlID As Long, ByVal OwnerDetailID1 As Long, ByVal OwnerDetailID2 As Long, ByVal parentAccDocItemRowByAccDocItem_AccChequeIn As AccDocItemRow, ByVal DocItemRelationID As Integer, ByVal BankName As String, ByVal BankBranch As String, ByVal ChequeNo As Long, ByVal ChequeDate As Date, ByVal ChequeValue As Decimal, ByVal Description As String, ByVal Status As Integer, ByVal CashDate As Date, ByVal parentAccDocItemRowByAccDocItem_AccChequeIn1 As AccDocItemRow, ByVal CashItemRelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal PrintCount As Integer, ByVal Flags As Integer, ByVal ReturnDate As Date, ByVal parentAccDocItemRowByFK_AccSellFactor1_AccChequeIn As AccDocItemRow, ByVal ReturnItemRelationID As Integer, ByVal ValueDivStatus As Integer, ByVal Account As String, ByVal CostCenter As Long, ByVal Project As Long, ByVal Type As Integer, ByVal ParentID As Long) As AccChequeInRow
            Dim rowAccChequeInRow As AccChequeInRow = CType(Me.NewRow,AccChequeInRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DebitTotalID, DebitControlID, DebitDetailID1, DebitDetailID2, CreditTotalID, CreditControlID, CreditDetailID1, CreditDetailID2, OwnerTotalID, OwnerControlID, OwnerDetailID1, OwnerDetailID2, Nothing, DocItemRelationID, BankName, BankBranch, ChequeNo, ChequeDate, ChequeValue, Description, Status, CashDate, Nothing, CashItemRelationID, UpdateDate, Updater, PrintCount, Flags, ReturnDate, Nothing, ReturnItemRelationID, ValueDivStatus, Account, CostCenter, Project, Type, ParentID}
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeIn) Is Nothing) Then
                columnValuesArray(13) = parentAccDocItemRowByAccDocItem_AccChequeIn(0)
            End If
            If (Not (parentAccDocItemRowByAccDocItem_AccChequeIn1) Is Nothing) Then
                columnValuesArray(23) = parentAccDocItemRowByAccDocItem_AccChequeIn1(0)
            End If
            If (Not (parentAccDocItemRowByFK_AccSellFactor1_AccChequeIn) Is Nothing) Then
                columnValuesArray(30) = parentAccDocItemRowByFK_AccSellFactor1_AccChequeIn(0)
            End If
            rowAccChequeInRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccChequeInRow)
            Return rowAccChequeInRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AccChequeInRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccChequeInRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccChequeInDataTable = CType(MyBase.Clone,AccChequeInDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccChequeInDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDebitTotalID = MyBase.Columns("DebitTotalID")
            Me.columnDebitControlID = MyBase.Columns("DebitControlID")
            Me.columnDebitDetailID1 = MyBase.Columns("DebitDetailID1")
            Me.columnDebitDetailID2 = MyBase.Columns("DebitDetailID2")
            Me.columnCreditTotalID = MyBase.Columns("CreditTotalID")
            Me.columnCreditControlID = MyBase.Columns("CreditControlID")
            Me.columnCreditDetailID1 = MyBase.Columns("CreditDetailID1")
            Me.columnCreditDetailID2 = MyBase.Columns("CreditDetailID2")
            Me.columnOwnerTotalID = MyBase.Columns("OwnerTotalID")
            Me.columnOwnerControlID = MyBase.Columns("OwnerControlID")
            Me.columnOwnerDetailID1 = MyBase.Columns("OwnerDetailID1")
            Me.columnOwnerDetailID2 = MyBase.Columns("OwnerDetailID2")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocItemRelationID = MyBase.Columns("DocItemRelationID")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankBranch = MyBase.Columns("BankBranch")
            Me.columnChequeNo = MyBase.Columns("ChequeNo")
            Me.columnChequeDate = MyBase.Columns("ChequeDate")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnCashDate = MyBase.Columns("CashDate")
            Me.columnCashDocItemID = MyBase.Columns("CashDocItemID")
            Me.columnCashItemRelationID = MyBase.Columns("CashItemRelationID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnPrintCount = MyBase.Columns("PrintCount")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnReturnDate = MyBase.Columns("ReturnDate")
            Me.columnReturnDocItemID = MyBase.Columns("ReturnDocItemID")
            Me.columnReturnItemRelationID = MyBase.Columns("ReturnItemRelationID")
            Me.columnValueDivStatus = MyBase.Columns("ValueDivStatus")
            Me.columnAccount = MyBase.Columns("Account")
            Me.columnCostCenter = MyBase.Columns("CostCenter")
            Me.columnProject = MyBase.Columns("Project")
            Me.columnType = MyBase.Columns("Type")
            Me.columnParentID = MyBase.Columns("ParentID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDebitTotalID = New Global.System.Data.DataColumn("DebitTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitTotalID)
            Me.columnDebitControlID = New Global.System.Data.DataColumn("DebitControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitControlID)
            Me.columnDebitDetailID1 = New Global.System.Data.DataColumn("DebitDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitDetailID1)
            Me.columnDebitDetailID2 = New Global.System.Data.DataColumn("DebitDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitDetailID2)
            Me.columnCreditTotalID = New Global.System.Data.DataColumn("CreditTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditTotalID)
            Me.columnCreditControlID = New Global.System.Data.DataColumn("CreditControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditControlID)
            Me.columnCreditDetailID1 = New Global.System.Data.DataColumn("CreditDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditDetailID1)
            Me.columnCreditDetailID2 = New Global.System.Data.DataColumn("CreditDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditDetailID2)
            Me.columnOwnerTotalID = New Global.System.Data.DataColumn("OwnerTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerTotalID)
            Me.columnOwnerControlID = New Global.System.Data.DataColumn("OwnerControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerControlID)
            Me.columnOwnerDetailID1 = New Global.System.Data.DataColumn("OwnerDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerDetailID1)
            Me.columnOwnerDetailID2 = New Global.System.Data.DataColumn("OwnerDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwnerDetailID2)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocItemRelationID = New Global.System.Data.DataColumn("DocItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemRelationID)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankBranch = New Global.System.Data.DataColumn("BankBranch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankBranch)
            Me.columnChequeNo = New Global.System.Data.DataColumn("ChequeNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeNo)
            Me.columnChequeDate = New Global.System.Data.DataColumn("ChequeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeDate)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnCashDate = New Global.System.Data.DataColumn("CashDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDate)
            Me.columnCashDocItemID = New Global.System.Data.DataColumn("CashDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDocItemID)
            Me.columnCashItemRelationID = New Global.System.Data.DataColumn("CashItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashItemRelationID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnPrintCount = New Global.System.Data.DataColumn("PrintCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintCount)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnReturnDate = New Global.System.Data.DataColumn("ReturnDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnDate)
            Me.columnReturnDocItemID = New Global.System.Data.DataColumn("ReturnDocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnDocItemID)
            Me.columnReturnItemRelationID = New Global.System.Data.DataColumn("ReturnItemRelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnItemRelationID)
            Me.columnValueDivStatus = New Global.System.Data.DataColumn("ValueDivStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDivStatus)
            Me.columnAccount = New Global.System.Data.DataColumn("Account", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount)
            Me.columnCostCenter = New Global.System.Data.DataColumn("CostCenter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCenter)
            Me.columnProject = New Global.System.Data.DataColumn("Project", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProject)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 10000000
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnDebitTotalID.AllowDBNull = false
            Me.columnDebitControlID.AllowDBNull = false
            Me.columnDebitDetailID1.AllowDBNull = false
            Me.columnDebitDetailID2.AllowDBNull = false
            Me.columnCreditTotalID.AllowDBNull = false
            Me.columnCreditControlID.AllowDBNull = false
            Me.columnCreditDetailID1.AllowDBNull = false
            Me.columnCreditDetailID2.AllowDBNull = false
            Me.columnBankName.AllowDBNull = false
            Me.columnBankName.MaxLength = 100
            Me.columnBankBranch.AllowDBNull = false
            Me.columnBankBranch.MaxLength = 100
            Me.columnChequeNo.AllowDBNull = false
            Me.columnChequeDate.AllowDBNull = false
            Me.columnChequeValue.AllowDBNull = false
            Me.columnDescription.MaxLength = 2000
            Me.columnStatus.AllowDBNull = false
            Me.columnCashDate.AllowDBNull = false
            Me.columnUpdateDate.AllowDBNull = false
            Me.columnUpdater.AllowDBNull = false
            Me.columnAccount.DefaultValue = CType("0",String)
            Me.columnAccount.MaxLength = 20
            Me.columnType.DefaultValue = CType(0,Integer)
            Me.columnParentID.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccChequeInRow() As AccChequeInRow
            Return CType(Me.NewRow,AccChequeInRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccChequeInRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccChequeInRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AccChequeInRowChanged(Me, New AccChequeInRowChangeEvent(CType(e.Row,AccChequeInRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AccChequeInRowChanging(Me, New AccChequeInRowChangeEvent(CType(e.Row,AccChequeInRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AccChequeInRowDeleted(Me, New AccChequeInRowChangeEvent(CType(e.Row,AccChequeInRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AccChequeInRowDeleting(Me, New AccChequeInRowChangeEvent(CType(e.Row,AccChequeInRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccChequeInRow(ByVal row As AccChequeInRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDoc = New dsDoc()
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
            attribute2.FixedValue = "AccChequeInDataTable"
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
    Partial Public Class AccChequeOutItemInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccChequeOutItemInfoRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChequeOutID As Global.System.Data.DataColumn
        
        Private columnChequeInfoID As Global.System.Data.DataColumn
        
        Private columnTotalID As Global.System.Data.DataColumn
        
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnDetailID1 As Global.System.Data.DataColumn
        
        Private columnDetailID2 As Global.System.Data.DataColumn
        
        Private columnChequeNo As Global.System.Data.DataColumn
        
        Private columnChequeDate As Global.System.Data.DataColumn
        
        Private columnChequeValue As Global.System.Data.DataColumn
        
        Private columnCashDocItemID As Global.System.Data.DataColumn
        
        Private columnCashDocItemRelationID As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnCashDate As Global.System.Data.DataColumn
        
        Private columnUpdateDate As Global.System.Data.DataColumn
        
        Private columnUpdater As Global.System.Data.DataColumn
        
        Private columnPrintCount As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnReturnDate As Global.System.Data.DataColumn
        
        Private columnReturnDocItemID As Global.System.Data.DataColumn
        
        Private columnReturnItemRelationID As Global.System.Data.DataColumn
        
        Private columnForType As Global.System.Data.DataColumn
        
        Private columnForID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccChequeOutItemInfo"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeOutItemInfoRowChanging As AccChequeOutItemInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeOutItemInfoRowChanged As AccChequeOutItemInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeOutItemInfoRowDeleting As AccChequeOutItemInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccChequeOutItemInfoRowDeleted As AccChequeOutItemInfoRowChangeEventHandler
        
    End Class
    
End Class
