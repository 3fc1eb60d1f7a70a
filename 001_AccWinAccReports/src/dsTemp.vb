' Holds part of a typed report DataSet: a per-person debit and credit table, plus a cheque table
' that exposes its columns and rows by index. InitClass creates the columns and sets their rules.
' InitVars points the column fields back at existing columns by name after cloning or
' deserialization. InitExpressions makes TotalSarresid a computed column; it can only run once the
' columns it names exist. Rows are created through NewRowFromBuilder and added positionally by
' AddDebitCreditPersonsRow. Each row change is re-raised as a typed event after the base DataTable
' event. GetTypedTableSchema lets the table take part in XML serialization by adding the dataset
' schema to a schema set at most once.
Option Strict Off
Option Explicit On

Imports Tel = AccWin.Accdata.Person.Tel
Imports ComponentFactory.Krypton.Toolkit
Imports AzimiTools.ControlSearche
Imports Accdata.Invoice
Imports Accdata.Person
Imports Accdata.Person.Customer
Imports Accdata.InvoicetTools
Imports Accdata.Bank
Imports Tax.TaxTools


Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet

    Partial Public Class DebitCreditPersonsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DebitCreditPersonsRow)

        ''' <summary>
        ''' Builds and adds a row from positional arguments. The caller supplies every column except
        ''' ID, which is auto-numbered, and TotalSarresid, which is computed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function AddDebitCreditPersonsRow( _
                                                 ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, _
                                                 ByVal Flags As Short, ByVal Code As String, ByVal Title As String, ByVal TitleNoSpace As String, ByVal Debit As Decimal, ByVal ChequeIn As Decimal, ByVal ChequeOut As Decimal, _
                                                 ByVal OrderSellMah As Decimal, ByVal OrderSellRouz As Decimal, ByVal OrderSellNaghdi As Decimal, ByVal OrderSellVarizi As Decimal, _
                                                 ByVal OrderSellVaznPool As Decimal, ByVal OrderSellNamoshakhas As Decimal, ByVal OrderSellHavaleh As Decimal, _
                                                 ByVal OrderBuyMah As Decimal, ByVal OrderBuyRouz As Decimal, ByVal OrderBuyNaghdi As Decimal, ByVal OrderBuyVarizi As Decimal, _
                                                 ByVal OrderBuyVaznPool As Decimal, ByVal OrderBuyNamoshakhas As Decimal, ByVal OrderBuyHavaleh As Decimal, _
                                                 ByVal FactorModdat As Decimal, ByVal DebitNow As Decimal, ByVal Selected As Boolean, ByVal Tel As String, _
                                                 ByVal SumFactor As Decimal, ByVal SumPishPardakhtDebit As Decimal, ByVal SumPishPardakhtCredit As Decimal, _
                                                 ByVal Description As String _
                                                 ) As DebitCreditPersonsRow
            ' NewRow returns a detached row of the typed class because NewRowFromBuilder is
            ' overridden. The row is not in the table until Rows.Add below.
            Dim rowDebitCreditPersonsRow As DebitCreditPersonsRow = CType(Me.NewRow, DebitCreditPersonsRow)
            ' The array position of each value must equal the column's ordinal from InitClass, 35
            ' entries in all. Index 0 is ID and the last entry is TotalSarresid; both are Nothing.
            ' If a column is added to or moved in InitClass, its value must be inserted at the
            ' same position here, or every later value lands in the wrong column.
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Flags, Code, Title, TitleNoSpace, Debit, ChequeIn, ChequeOut, _
                                                              OrderSellMah, OrderSellRouz, OrderSellNaghdi, OrderSellVarizi, _
                                                              OrderSellVaznPool, OrderSellNamoshakhas, OrderSellHavaleh, _
                                                              OrderBuyMah, OrderBuyRouz, OrderBuyNaghdi, OrderBuyVarizi, _
                                                              OrderBuyVaznPool, OrderBuyNamoshakhas, OrderBuyHavaleh, _
                                                              FactorModdat, DebitNow, Selected, Tel, _
                                                              SumFactor, SumPishPardakhtDebit, SumPishPardakhtCredit, _
                                                              Description, Nothing}
            ' Setting ItemArray writes all columns at once. A Nothing entry makes the ID column
            ' take its next auto-increment value, and it leaves the expression column to its
            ' formula.
            rowDebitCreditPersonsRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged, and through the overrides below, the typed
            ' events. If a constraint or a Changing handler throws, the row is not added and the
            ' exception reaches the caller.
            Me.Rows.Add(rowDebitCreditPersonsRow)
            Return rowDebitCreditPersonsRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies only the schema, into an instance obtained from
            ' CreateInstance. InitVars then rebinds the column fields by name so they refer to the
            ' clone's own columns.
            Dim cln As DebitCreditPersonsDataTable = CType(MyBase.Clone, DebitCreditPersonsDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base Clone and Copy create this typed class instead of a plain DataTable,
            ' so the CType in Clone succeeds.
            Return New DebitCreditPersonsDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Binds each column field by name to a column that already exists, as after cloning or
            ' deserialization. The names must match InitClass exactly: a name with no matching
            ' column leaves its field Nothing.
            Me.columnID = MyBase.Columns("ID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnChequeIn = MyBase.Columns("ChequeIn")
            Me.columnChequeOut = MyBase.Columns("ChequeOut")

            Me.columnOrderSellMah = MyBase.Columns("OrderSellMah")
            Me.columnOrderSellRouz = MyBase.Columns("OrderSellRouz")
            Me.columnOrderSellNaghdi = MyBase.Columns("OrderSellNaghdi")
            Me.columnOrderSellVarizi = MyBase.Columns("OrderSellVarizi")
            Me.columnOrderSellVaznPool = MyBase.Columns("OrderSellVaznPool")
            Me.columnOrderSellNamoshakhas = MyBase.Columns("OrderSellNamoshakhas")
            Me.columnOrderSellHavaleh = MyBase.Columns("OrderSellHavaleh")
            Me.columnOrderBuyMah = MyBase.Columns("OrderBuyMah")
            Me.columnOrderBuyRouz = MyBase.Columns("OrderBuyRouz")
            Me.columnOrderBuyNaghdi = MyBase.Columns("OrderBuyNaghdi")
            Me.columnOrderBuyVarizi = MyBase.Columns("OrderBuyVarizi")
            Me.columnOrderBuyVaznPool = MyBase.Columns("OrderBuyVaznPool")
            Me.columnOrderBuyNamoshakhas = MyBase.Columns("OrderBuyNamoshakhas")
            Me.columnOrderBuyHavaleh = MyBase.Columns("OrderBuyHavaleh")

            Me.columnFactorModdat = MyBase.Columns("FactorModdat")
            Me.columnDebitNow = MyBase.Columns("DebitNow")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnSumFactor = MyBase.Columns("SumFactor")
            Me.columnSumPishPardakhtDebit = MyBase.Columns("SumPishPardakhtDebit")
            Me.columnSumPishPardakhtCredit = MyBase.Columns("SumPishPardakhtCredit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnTotalSarresid = MyBase.Columns("TotalSarresid")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' Column creation order fixes the ordinals that AddDebitCreditPersonsRow's value array
            ' depends on. ID is first at ordinal 0, and TotalSarresid is last at ordinal 34.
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
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnChequeIn = New Global.System.Data.DataColumn("ChequeIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeIn)
            Me.columnChequeOut = New Global.System.Data.DataColumn("ChequeOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOut)

            Me.columnOrderSellMah = New Global.System.Data.DataColumn("OrderSellMah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellMah)
            Me.columnOrderSellRouz = New Global.System.Data.DataColumn("OrderSellRouz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellRouz)
            Me.columnOrderSellNaghdi = New Global.System.Data.DataColumn("OrderSellNaghdi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellNaghdi)
            Me.columnOrderSellVarizi = New Global.System.Data.DataColumn("OrderSellVarizi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellVarizi)
            Me.columnOrderSellVaznPool = New Global.System.Data.DataColumn("OrderSellVaznPool", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellVaznPool)
            Me.columnOrderSellNamoshakhas = New Global.System.Data.DataColumn("OrderSellNamoshakhas", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellNamoshakhas)
            Me.columnOrderSellHavaleh = New Global.System.Data.DataColumn("OrderSellHavaleh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderSellHavaleh)
            Me.columnOrderBuyMah = New Global.System.Data.DataColumn("OrderBuyMah", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyMah)
            Me.columnOrderBuyRouz = New Global.System.Data.DataColumn("OrderBuyRouz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyRouz)
            Me.columnOrderBuyNaghdi = New Global.System.Data.DataColumn("OrderBuyNaghdi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyNaghdi)
            Me.columnOrderBuyVarizi = New Global.System.Data.DataColumn("OrderBuyVarizi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyVarizi)
            Me.columnOrderBuyVaznPool = New Global.System.Data.DataColumn("OrderBuyVaznPool", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyVaznPool)
            Me.columnOrderBuyNamoshakhas = New Global.System.Data.DataColumn("OrderBuyNamoshakhas", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyNamoshakhas)
            Me.columnOrderBuyHavaleh = New Global.System.Data.DataColumn("OrderBuyHavaleh", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderBuyHavaleh)

            Me.columnFactorModdat = New Global.System.Data.DataColumn("FactorModdat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactorModdat)
            Me.columnDebitNow = New Global.System.Data.DataColumn("DebitNow", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebitNow)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnSumFactor = New Global.System.Data.DataColumn("SumFactor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumFactor)
            Me.columnSumPishPardakhtDebit = New Global.System.Data.DataColumn("SumPishPardakhtDebit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPishPardakhtDebit)
            Me.columnSumPishPardakhtCredit = New Global.System.Data.DataColumn("SumPishPardakhtCredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPishPardakhtCredit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' TotalSarresid is created here but is given no value anywhere in this method; its
            ' value comes from the expression set in InitExpressions.
            Me.columnTotalSarresid = New Global.System.Data.DataColumn("TotalSarresid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSarresid)

            ' ID values start at 1 and rise by the default step of 1, giving 1, 2, 3 for the first
            ' three rows added. AllowDBNull False means a row can never hold a null ID.
            Me.columnID.AutoIncrement = True
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = False


            ' A caption changes only the display text; lookups by ColumnName are unaffected. The
            ' sell and buy Mah columns both show "OrderMah" and the Rouz columns both show
            ' "OrderRouz". Columns without a caption here, such as OrderSellNaghdi, display their
            ' ColumnName.
            Me.columnOrderSellMah.Caption = "OrderMah"
            Me.columnOrderSellRouz.Caption = "OrderRouz"

            Me.columnOrderBuyMah.Caption = "OrderMah"
            Me.columnOrderBuyRouz.Caption = "OrderRouz"
            Me.columnOrderBuyNaghdi.Caption = "OrderNaghdi"
            Me.columnOrderBuyVarizi.Caption = "OrderVarizi"
            Me.columnOrderBuyVaznPool.Caption = "OrderVaznPool"
            Me.columnOrderBuyNamoshakhas.Caption = "OrderNamoshakhas"
            Me.columnOrderBuyHavaleh.Caption = "OrderHavaleh"

            ' Rows made by NewDebitCreditPersonsRow or AddDebitCreditPersonsRow start with
            ' Selected False rather than DBNull.
            Me.columnSelected.DefaultValue = False
            ' Blocks direct writes, so the column keeps the value its expression produces.
            Me.columnTotalSarresid.ReadOnly = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewDebitCreditPersonsRow() As DebitCreditPersonsRow
            ' Returns a detached typed row. The caller must fill it and pass it to Rows.Add, or it
            ' never appears in the table.
            Return CType(Me.NewRow, DebitCreditPersonsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override is what makes NewRow produce DebitCreditPersonsRow. The CType casts
            ' throughout the class depend on it.
            Return New DebitCreditPersonsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DebitCreditPersonsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitExpressions()
            ' Example: SumFactor 1,000, SumPishPardakhtDebit 200 and SumPishPardakhtCredit 50 give
            ' TotalSarresid 1,150. It is recomputed whenever one of the three changes. All three
            ' columns must already exist in the table when this runs.
            Me.TotalSarresidColumn.Expression = "SumFactor+SumPishPardakhtDebit-SumPishPardakhtCredit"
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so handlers of the untyped RowChanged event run before
            ' handlers of the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent DebitCreditPersonsRowChanged(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row, DebitCreditPersonsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' A handler that throws while a row is changing aborts the change, and the exception
            ' reaches the code that edited or added the row.
            MyBase.OnRowChanging(e)
            RaiseEvent DebitCreditPersonsRowChanging(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row, DebitCreditPersonsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DebitCreditPersonsRowDeleted(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row, DebitCreditPersonsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is marked deleted, so handlers can still read its current
            ' values.
            MyBase.OnRowDeleting(e)
            RaiseEvent DebitCreditPersonsRowDeleting(Me, New DebitCreditPersonsRowChangeEvent(CType(e.Row, DebitCreditPersonsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveDebitCreditPersonsRow(ByVal row As DebitCreditPersonsRow)
            ' Rows.Remove takes the row out at once instead of marking it Deleted, so no pending
            ' deletion is left for a later update.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Describes the table for XML serialization as a complex type. Its sequence holds an
            ' open XML Schema element and a diffgram element, and it carries fixed namespace and
            ' tableTypeName attributes. The dataset schema is added to xs only when xs lacks an
            ' identical copy.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTemp = New dsTemp()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs stands for an unbounded count of elements.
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
            attribute2.FixedValue = "DebitCreditPersonsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema with the same target namespace may already be in the set. Each candidate is
            ' serialized and compared byte for byte with this dataset's schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal lengths are a cheap first test; schemas of different length are
                        ' skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Both streams advance together while their bytes match. The loop
                            ' stops at the first difference or when s1 is exhausted.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 means every byte matched, so the identical
                            ' schema is already present and is not added again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Runs on the early Return as well, so both streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached only when no identical schema was found, including when the namespace was
            ' absent.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),
  Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
    Partial Public Class ChequeInValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChequeInValuesRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub New()
            ' BeginInit and EndInit bracket InitClass so that columns are set up as one batch.
            MyBase.New()
            Me.TableName = "ChequeInValues"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table settings only where they differ from the owning dataset's, so the new table
        ''' otherwise inherits them. The table passed in must belong to a DataSet, or table.DataSet
        ''' is Nothing and the comparisons throw NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name strings.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo,
                      ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The columns come from the serialized state rather than from InitClass, so InitVars
            ' is needed to bind the column fields to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts all rows in the collection, including rows marked Deleted but not yet
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChequeInValuesRow
            Get
                ' The index is zero-based; an out-of-range index throws from Rows. The cast holds
                ' because NewRowFromBuilder creates typed rows.
                Return CType(Me.Rows(index), ChequeInValuesRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event ChequeInValuesRowChanging As ChequeInValuesRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event ChequeInValuesRowChanged As ChequeInValuesRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event ChequeInValuesRowDeleting As ChequeInValuesRowChangeEventHandler

    End Class

End Class
