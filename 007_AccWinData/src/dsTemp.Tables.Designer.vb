Option Strict Off
Option Explicit On

Partial Public Class dsTemp
    Inherits Global.System.Data.DataSet
    
    Private tableUsance As UsanceDataTable
    
    Public ReadOnly Property Usance() As UsanceDataTable
        Get
            Return Me.tableUsance
        End Get
    End Property
    
    Private Sub InitExpressions()
        Me.DebitCreditPersons.TotalSarresidColumn.Expression = "SumFactor+SumPishPardakhtDebit-SumPishPardakhtCredit"
        Me.AnbarSelect.UsedColumn.Expression = "Tonaj-Remainder"
        Me.WareTotalBenefit.UnitBenefitColumn.Expression = "SellNetPrice-NetPrice"
        Me.WareTotalBenefit.TotalBenefitColumn.Expression = "SellTotalPrice-TotalPrice"
    End Sub
    
    Private Function ShouldSerializeSellFactorBuyValues() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeWareTotalBenefit() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeWareInValues() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeWareOutValues() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDailyCredit() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFactorValues() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDailyCreditDebit() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeDailyInOut() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeTitleValue() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeFactorSelect() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeAnbarSelect() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeForChequeSelect() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeMandehHesabVaznpool() As Boolean
        Return false
    End Function
    
    Private Function ShouldSerializeUsance() As Boolean
        Return false
    End Function
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTemp = New dsTemp()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub DebitCreditPersonsRowChangeEventHandler(ByVal sender As Object, ByVal e As DebitCreditPersonsRowChangeEvent)
    
    Public Delegate Sub ChequeInValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequeInValuesRowChangeEvent)
    
    Public Delegate Sub ChequeOutValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequeOutValuesRowChangeEvent)
    
    Public Delegate Sub SellFactorSellValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorSellValuesRowChangeEvent)
    
    Public Delegate Sub SellFactorBuyValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As SellFactorBuyValuesRowChangeEvent)
    
    Public Delegate Sub WareTotalBenefitRowChangeEventHandler(ByVal sender As Object, ByVal e As WareTotalBenefitRowChangeEvent)
    
    Public Delegate Sub WareInValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As WareInValuesRowChangeEvent)
    
    Public Delegate Sub WareOutValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As WareOutValuesRowChangeEvent)
    
    Public Delegate Sub DailyCreditRowChangeEventHandler(ByVal sender As Object, ByVal e As DailyCreditRowChangeEvent)
    
    Public Delegate Sub FactorValuesRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorValuesRowChangeEvent)
    
    Public Delegate Sub DailyCreditDebitRowChangeEventHandler(ByVal sender As Object, ByVal e As DailyCreditDebitRowChangeEvent)
    
    Public Delegate Sub DailyInOutRowChangeEventHandler(ByVal sender As Object, ByVal e As DailyInOutRowChangeEvent)
    
    Public Delegate Sub TitleValueRowChangeEventHandler(ByVal sender As Object, ByVal e As TitleValueRowChangeEvent)
    
    Public Delegate Sub FactorSelectRowChangeEventHandler(ByVal sender As Object, ByVal e As FactorSelectRowChangeEvent)
    
    Public Delegate Sub AnbarSelectRowChangeEventHandler(ByVal sender As Object, ByVal e As AnbarSelectRowChangeEvent)
    
    Public Delegate Sub ForChequeSelectRowChangeEventHandler(ByVal sender As Object, ByVal e As ForChequeSelectRowChangeEvent)
    
    Public Delegate Sub MandehHesabVaznpoolRowChangeEventHandler(ByVal sender As Object, ByVal e As MandehHesabVaznpoolRowChangeEvent)
    
    Public Delegate Sub UsanceRowChangeEventHandler(ByVal sender As Object, ByVal e As UsanceRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DebitCreditPersonsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DebitCreditPersonsRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "DebitCreditPersons"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property TitleNoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleNoSpace
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property ChequeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeIn
            End Get
        End Property

        Public ReadOnly Property ChequeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOut
            End Get
        End Property

        Public ReadOnly Property OrderSellMahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellMah
            End Get
        End Property

        Public ReadOnly Property OrderSellRouzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellRouz
            End Get
        End Property

        Public ReadOnly Property OrderSellNaghdiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellNaghdi
            End Get
        End Property

        Public ReadOnly Property OrderSellVariziColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellVarizi
            End Get
        End Property

        Public ReadOnly Property OrderSellVaznPoolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellVaznPool
            End Get
        End Property

        Public ReadOnly Property OrderSellNamoshakhasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellNamoshakhas
            End Get
        End Property

        Public ReadOnly Property OrderSellHavalehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderSellHavaleh
            End Get
        End Property

        Public ReadOnly Property OrderBuyMahColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyMah
            End Get
        End Property

        Public ReadOnly Property OrderBuyRouzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyRouz
            End Get
        End Property

        Public ReadOnly Property OrderBuyNaghdiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyNaghdi
            End Get
        End Property

        Public ReadOnly Property OrderBuyVariziColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyVarizi
            End Get
        End Property

        Public ReadOnly Property OrderBuyVaznPoolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyVaznPool
            End Get
        End Property

        Public ReadOnly Property OrderBuyNamoshakhasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyNamoshakhas
            End Get
        End Property

        Public ReadOnly Property OrderBuyHavalehColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderBuyHavaleh
            End Get
        End Property

        Public ReadOnly Property FactorModdatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactorModdat
            End Get
        End Property

        Public ReadOnly Property DebitNowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebitNow
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property SumFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumFactor
            End Get
        End Property

        Public ReadOnly Property SumPishPardakhtDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumPishPardakhtDebit
            End Get
        End Property

        Public ReadOnly Property SumPishPardakhtCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumPishPardakhtCredit
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property TotalSarresidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSarresid
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DebitCreditPersonsRow
            Get
                Return CType(Me.Rows(index),DebitCreditPersonsRow)
            End Get
        End Property

        Public Event DebitCreditPersonsRowChanging As DebitCreditPersonsRowChangeEventHandler

        Public Event DebitCreditPersonsRowChanged As DebitCreditPersonsRowChangeEventHandler

        Public Event DebitCreditPersonsRowDeleting As DebitCreditPersonsRowChangeEventHandler

        Public Event DebitCreditPersonsRowDeleted As DebitCreditPersonsRowChangeEventHandler

        Public Overloads Sub AddDebitCreditPersonsRow(ByVal row As DebitCreditPersonsRow)
            Me.Rows.Add(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DebitCreditPersonsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDebitCreditPersons As DebitCreditPersonsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDebitCreditPersons = CType(Me.Table,DebitCreditPersonsDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.IDColumn),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.IDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableDebitCreditPersons.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DetailID2Column) = value
            End Set
        End Property

        Public Property Flags() As Short
            Get
                Return CType(Me(Me.tableDebitCreditPersons.FlagsColumn),Short)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.FlagsColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableDebitCreditPersons.CodeColumn),String)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableDebitCreditPersons.TitleColumn),String)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TitleColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableDebitCreditPersons.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DebitColumn) = value
            End Set
        End Property

        Public Property ChequeIn() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.ChequeInColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ChequeInColumn) = value
            End Set
        End Property

        Public Property ChequeOut() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.ChequeOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.ChequeOutColumn) = value
            End Set
        End Property

        Public Property OrderSellMah() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellMahColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellMahColumn) = value
            End Set
        End Property

        Public Property OrderSellRouz() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellRouzColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellRouzColumn) = value
            End Set
        End Property

        Public Property OrderSellNaghdi() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellNaghdiColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellNaghdiColumn) = value
            End Set
        End Property

        Public Property OrderSellVarizi() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellVariziColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellVariziColumn) = value
            End Set
        End Property

        Public Property OrderSellVaznPool() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellVaznPoolColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellVaznPoolColumn) = value
            End Set
        End Property

        Public Property OrderSellNamoshakhas() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellNamoshakhasColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellNamoshakhasColumn) = value
            End Set
        End Property

        Public Property OrderSellHavaleh() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderSellHavalehColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderSellHavalehColumn) = value
            End Set
        End Property

        Public Property OrderBuyMah() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyMahColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyMahColumn) = value
            End Set
        End Property

        Public Property OrderBuyRouz() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyRouzColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyRouzColumn) = value
            End Set
        End Property

        Public Property OrderBuyNaghdi() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyNaghdiColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyNaghdiColumn) = value
            End Set
        End Property

        Public Property OrderBuyVarizi() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyVariziColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyVariziColumn) = value
            End Set
        End Property

        Public Property OrderBuyVaznPool() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyVaznPoolColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyVaznPoolColumn) = value
            End Set
        End Property

        Public Property OrderBuyNamoshakhas() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyNamoshakhasColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyNamoshakhasColumn) = value
            End Set
        End Property

        Public Property OrderBuyHavaleh() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.OrderBuyHavalehColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.OrderBuyHavalehColumn) = value
            End Set
        End Property

        Public Property FactorModdat() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.FactorModdatColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.FactorModdatColumn) = value
            End Set
        End Property

        Public Property DebitNow() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.DebitNowColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DebitNowColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableDebitCreditPersons.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SelectedColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableDebitCreditPersons.TelColumn),String)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TelColumn) = value
            End Set
        End Property

        Public Property SumFactor() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.SumFactorColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumFactorColumn) = value
            End Set
        End Property

        Public Property SumPishPardakhtDebit() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.SumPishPardakhtDebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumPishPardakhtDebitColumn) = value
            End Set
        End Property

        Public Property SumPishPardakhtCredit() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.SumPishPardakhtCreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.SumPishPardakhtCreditColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableDebitCreditPersons.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.DescriptionColumn) = value
            End Set
        End Property

        Public Property TotalSarresid() As Decimal
            Get
                Return CType(Me(Me.tableDebitCreditPersons.TotalSarresidColumn),Decimal)
            End Get
            Set
                Me(Me.tableDebitCreditPersons.TotalSarresidColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableDebitCreditPersons.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableDebitCreditPersons.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableDebitCreditPersons.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableDebitCreditPersons.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.FlagsColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TitleColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TitleNoSpaceColumn)
        End Function

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DebitColumn)
        End Function

        Public Function IsChequeInNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.ChequeInColumn)
        End Function

        Public Function IsChequeOutNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.ChequeOutColumn)
        End Function

        Public Function IsOrderSellMahNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellMahColumn)
        End Function

        Public Function IsOrderSellRouzNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellRouzColumn)
        End Function

        Public Function IsOrderSellNaghdiNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellNaghdiColumn)
        End Function

        Public Function IsOrderSellVariziNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellVariziColumn)
        End Function

        Public Function IsOrderSellVaznPoolNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellVaznPoolColumn)
        End Function

        Public Function IsOrderSellNamoshakhasNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellNamoshakhasColumn)
        End Function

        Public Function IsOrderSellHavalehNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderSellHavalehColumn)
        End Function

        Public Function IsOrderBuyMahNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyMahColumn)
        End Function

        Public Function IsOrderBuyRouzNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyRouzColumn)
        End Function

        Public Function IsOrderBuyNaghdiNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyNaghdiColumn)
        End Function

        Public Function IsOrderBuyVariziNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyVariziColumn)
        End Function

        Public Function IsOrderBuyVaznPoolNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyVaznPoolColumn)
        End Function

        Public Function IsOrderBuyNamoshakhasNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyNamoshakhasColumn)
        End Function

        Public Function IsOrderBuyHavalehNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.OrderBuyHavalehColumn)
        End Function

        Public Function IsFactorModdatNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.FactorModdatColumn)
        End Function

        Public Function IsDebitNowNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DebitNowColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.SelectedColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TelColumn)
        End Function

        Public Function IsSumFactorNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.SumFactorColumn)
        End Function

        Public Function IsSumPishPardakhtDebitNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.SumPishPardakhtDebitColumn)
        End Function

        Public Function IsSumPishPardakhtCreditNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.SumPishPardakhtCreditColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableDebitCreditPersons.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTotalSarresidNull() As Boolean
            Return Me.IsNull(Me.tableDebitCreditPersons.TotalSarresidColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DebitCreditPersonsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DebitCreditPersonsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DebitCreditPersonsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DebitCreditPersonsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class ChequeInValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChequeInValuesRow)
        
        Public Event ChequeInValuesRowChanged As ChequeInValuesRowChangeEventHandler

        Public Event ChequeInValuesRowDeleting As ChequeInValuesRowChangeEventHandler

        Public Event ChequeInValuesRowDeleted As ChequeInValuesRowChangeEventHandler

        Public Overloads Sub AddChequeInValuesRow(ByVal row As ChequeInValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddChequeInValuesRow(ByVal Debit As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As ChequeInValuesRow
            Dim rowChequeInValuesRow As ChequeInValuesRow = CType(Me.NewRow,ChequeInValuesRow)
            Dim columnValuesArray() As Object = New Object() {Debit, TotalID, ControlID, DetailID1, DetailID2}
            rowChequeInValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChequeInValuesRow)
            Return rowChequeInValuesRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As ChequeInValuesRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2}),ChequeInValuesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChequeInValuesDataTable = CType(MyBase.Clone,ChequeInValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChequeInValuesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2}, true))
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
        End Sub

        Public Function NewChequeInValuesRow() As ChequeInValuesRow
            Return CType(Me.NewRow,ChequeInValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChequeInValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChequeInValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChequeInValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent ChequeInValuesRowChanged(Me, New ChequeInValuesRowChangeEvent(CType(e.Row,ChequeInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChequeInValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent ChequeInValuesRowChanging(Me, New ChequeInValuesRowChangeEvent(CType(e.Row,ChequeInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ChequeInValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ChequeInValuesRowDeleted(Me, New ChequeInValuesRowChangeEvent(CType(e.Row,ChequeInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ChequeInValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ChequeInValuesRowDeleting(Me, New ChequeInValuesRowChangeEvent(CType(e.Row,ChequeInValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveChequeInValuesRow(ByVal row As ChequeInValuesRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTemp = New dsTemp()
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
            attribute2.FixedValue = "ChequeInValuesDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ChequeInValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableChequeInValues As ChequeInValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChequeInValues = CType(Me.Table,ChequeInValuesDataTable)
        End Sub

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableChequeInValues.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableChequeInValues.DebitColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableChequeInValues.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeInValues.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableChequeInValues.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeInValues.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableChequeInValues.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChequeInValues.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableChequeInValues.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChequeInValues.DetailID2Column) = value
            End Set
        End Property

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableChequeInValues.DebitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ChequeInValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChequeInValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ChequeInValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ChequeInValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ChequeOutValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChequeOutValuesRow)
        
        Private columnDebit As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ChequeOutValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ChequeOutValuesRow
            Get
                Return CType(Me.Rows(index),ChequeOutValuesRow)
            End Get
        End Property

        Public Event ChequeOutValuesRowChanging As ChequeOutValuesRowChangeEventHandler

        Public Event ChequeOutValuesRowChanged As ChequeOutValuesRowChangeEventHandler

        Public Event ChequeOutValuesRowDeleting As ChequeOutValuesRowChangeEventHandler

        Public Event ChequeOutValuesRowDeleted As ChequeOutValuesRowChangeEventHandler

        Public Overloads Sub AddChequeOutValuesRow(ByVal row As ChequeOutValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddChequeOutValuesRow(ByVal Debit As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As ChequeOutValuesRow
            Dim rowChequeOutValuesRow As ChequeOutValuesRow = CType(Me.NewRow,ChequeOutValuesRow)
            Dim columnValuesArray() As Object = New Object() {Debit, TotalID, ControlID, DetailID1, DetailID2}
            rowChequeOutValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChequeOutValuesRow)
            Return rowChequeOutValuesRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As ChequeOutValuesRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2}),ChequeOutValuesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChequeOutValuesDataTable = CType(MyBase.Clone,ChequeOutValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChequeOutValuesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2}, true))
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
        End Sub

        Public Function NewChequeOutValuesRow() As ChequeOutValuesRow
            Return CType(Me.NewRow,ChequeOutValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChequeOutValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChequeOutValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChequeOutValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent ChequeOutValuesRowChanged(Me, New ChequeOutValuesRowChangeEvent(CType(e.Row,ChequeOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChequeOutValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent ChequeOutValuesRowChanging(Me, New ChequeOutValuesRowChangeEvent(CType(e.Row,ChequeOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ChequeOutValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ChequeOutValuesRowDeleted(Me, New ChequeOutValuesRowChangeEvent(CType(e.Row,ChequeOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ChequeOutValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ChequeOutValuesRowDeleting(Me, New ChequeOutValuesRowChangeEvent(CType(e.Row,ChequeOutValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveChequeOutValuesRow(ByVal row As ChequeOutValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ChequeOutValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableChequeOutValues As ChequeOutValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChequeOutValues = CType(Me.Table,ChequeOutValuesDataTable)
        End Sub

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableChequeOutValues.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableChequeOutValues.DebitColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableChequeOutValues.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeOutValues.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableChequeOutValues.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableChequeOutValues.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableChequeOutValues.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableChequeOutValues.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableChequeOutValues.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableChequeOutValues.DetailID2Column) = value
            End Set
        End Property

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableChequeOutValues.DebitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ChequeOutValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChequeOutValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ChequeOutValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ChequeOutValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SellFactorSellValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorSellValuesRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SellFactorSellValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SellFactorSellValuesRow
            Get
                Return CType(Me.Rows(index),SellFactorSellValuesRow)
            End Get
        End Property

        Public Event SellFactorSellValuesRowChanging As SellFactorSellValuesRowChangeEventHandler

        Public Event SellFactorSellValuesRowChanged As SellFactorSellValuesRowChangeEventHandler

        Public Event SellFactorSellValuesRowDeleting As SellFactorSellValuesRowChangeEventHandler

        Public Event SellFactorSellValuesRowDeleted As SellFactorSellValuesRowChangeEventHandler

        Public Overloads Sub AddSellFactorSellValuesRow(ByVal row As SellFactorSellValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSellFactorSellValuesRow() As SellFactorSellValuesRow
            Dim rowSellFactorSellValuesRow As SellFactorSellValuesRow = CType(Me.NewRow,SellFactorSellValuesRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowSellFactorSellValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSellFactorSellValuesRow)
            Return rowSellFactorSellValuesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SellFactorSellValuesDataTable = CType(MyBase.Clone,SellFactorSellValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SellFactorSellValuesDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewSellFactorSellValuesRow() As SellFactorSellValuesRow
            Return CType(Me.NewRow,SellFactorSellValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SellFactorSellValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SellFactorSellValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SellFactorSellValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent SellFactorSellValuesRowChanged(Me, New SellFactorSellValuesRowChangeEvent(CType(e.Row,SellFactorSellValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SellFactorSellValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent SellFactorSellValuesRowChanging(Me, New SellFactorSellValuesRowChangeEvent(CType(e.Row,SellFactorSellValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SellFactorSellValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent SellFactorSellValuesRowDeleted(Me, New SellFactorSellValuesRowChangeEvent(CType(e.Row,SellFactorSellValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SellFactorSellValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent SellFactorSellValuesRowDeleting(Me, New SellFactorSellValuesRowChangeEvent(CType(e.Row,SellFactorSellValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSellFactorSellValuesRow(ByVal row As SellFactorSellValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorSellValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactorSellValues As SellFactorSellValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactorSellValues = CType(Me.Table,SellFactorSellValuesDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorSellValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorSellValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorSellValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorSellValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SellFactorBuyValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of SellFactorBuyValuesRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SellFactorBuyValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SellFactorBuyValuesRow
            Get
                Return CType(Me.Rows(index),SellFactorBuyValuesRow)
            End Get
        End Property

        Public Event SellFactorBuyValuesRowChanging As SellFactorBuyValuesRowChangeEventHandler

        Public Event SellFactorBuyValuesRowChanged As SellFactorBuyValuesRowChangeEventHandler

        Public Event SellFactorBuyValuesRowDeleting As SellFactorBuyValuesRowChangeEventHandler

        Public Event SellFactorBuyValuesRowDeleted As SellFactorBuyValuesRowChangeEventHandler

        Public Overloads Sub AddSellFactorBuyValuesRow(ByVal row As SellFactorBuyValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddSellFactorBuyValuesRow() As SellFactorBuyValuesRow
            Dim rowSellFactorBuyValuesRow As SellFactorBuyValuesRow = CType(Me.NewRow,SellFactorBuyValuesRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowSellFactorBuyValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSellFactorBuyValuesRow)
            Return rowSellFactorBuyValuesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SellFactorBuyValuesDataTable = CType(MyBase.Clone,SellFactorBuyValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SellFactorBuyValuesDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewSellFactorBuyValuesRow() As SellFactorBuyValuesRow
            Return CType(Me.NewRow,SellFactorBuyValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SellFactorBuyValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SellFactorBuyValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SellFactorBuyValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent SellFactorBuyValuesRowChanged(Me, New SellFactorBuyValuesRowChangeEvent(CType(e.Row,SellFactorBuyValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SellFactorBuyValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent SellFactorBuyValuesRowChanging(Me, New SellFactorBuyValuesRowChangeEvent(CType(e.Row,SellFactorBuyValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SellFactorBuyValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent SellFactorBuyValuesRowDeleted(Me, New SellFactorBuyValuesRowChangeEvent(CType(e.Row,SellFactorBuyValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SellFactorBuyValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent SellFactorBuyValuesRowDeleting(Me, New SellFactorBuyValuesRowChangeEvent(CType(e.Row,SellFactorBuyValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveSellFactorBuyValuesRow(ByVal row As SellFactorBuyValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SellFactorBuyValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSellFactorBuyValues As SellFactorBuyValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSellFactorBuyValues = CType(Me.Table,SellFactorBuyValuesDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class SellFactorBuyValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SellFactorBuyValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SellFactorBuyValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SellFactorBuyValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class WareTotalBenefitDataTable
        Inherits Global.System.Data.TypedTableBase(Of WareTotalBenefitRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnCode As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnTitleNoSpace As Global.System.Data.DataColumn

        Private columnInCount As Global.System.Data.DataColumn

        Private columnOutCount As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnSellNetPrice As Global.System.Data.DataColumn

        Private columnSellTotalPrice As Global.System.Data.DataColumn

        Private columnUnitBenefit As Global.System.Data.DataColumn

        Private columnTotalBenefit As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnAccRem As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "WareTotalBenefit"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property TitleNoSpaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleNoSpace
            End Get
        End Property

        Public ReadOnly Property InCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInCount
            End Get
        End Property

        Public ReadOnly Property OutCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutCount
            End Get
        End Property

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property SellNetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellNetPrice
            End Get
        End Property

        Public ReadOnly Property SellTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellTotalPrice
            End Get
        End Property

        Public ReadOnly Property UnitBenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitBenefit
            End Get
        End Property

        Public ReadOnly Property TotalBenefitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBenefit
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property AccRemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccRem
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WareTotalBenefitRow
            Get
                Return CType(Me.Rows(index),WareTotalBenefitRow)
            End Get
        End Property

        Public Event WareTotalBenefitRowChanging As WareTotalBenefitRowChangeEventHandler

        Public Event WareTotalBenefitRowChanged As WareTotalBenefitRowChangeEventHandler

        Public Event WareTotalBenefitRowDeleting As WareTotalBenefitRowChangeEventHandler

        Public Event WareTotalBenefitRowDeleted As WareTotalBenefitRowChangeEventHandler

        Public Overloads Sub AddWareTotalBenefitRow(ByVal row As WareTotalBenefitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddWareTotalBenefitRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Flags As Short, ByVal Code As String, ByVal Title As String, ByVal TitleNoSpace As String, ByVal InCount As Decimal, ByVal OutCount As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal SellNetPrice As Decimal, ByVal SellTotalPrice As Decimal, ByVal UnitBenefit As Decimal, ByVal TotalBenefit As Decimal, ByVal Selected As Boolean, ByVal AccRem As Decimal) As WareTotalBenefitRow
            Dim rowWareTotalBenefitRow As WareTotalBenefitRow = CType(Me.NewRow,WareTotalBenefitRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TotalID, ControlID, DetailID1, DetailID2, Flags, Code, Title, TitleNoSpace, InCount, OutCount, NetPrice, TotalPrice, SellNetPrice, SellTotalPrice, UnitBenefit, TotalBenefit, Selected, AccRem}
            rowWareTotalBenefitRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWareTotalBenefitRow)
            Return rowWareTotalBenefitRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WareTotalBenefitDataTable = CType(MyBase.Clone,WareTotalBenefitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WareTotalBenefitDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnTitleNoSpace = MyBase.Columns("TitleNoSpace")
            Me.columnInCount = MyBase.Columns("InCount")
            Me.columnOutCount = MyBase.Columns("OutCount")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnSellNetPrice = MyBase.Columns("SellNetPrice")
            Me.columnSellTotalPrice = MyBase.Columns("SellTotalPrice")
            Me.columnUnitBenefit = MyBase.Columns("UnitBenefit")
            Me.columnTotalBenefit = MyBase.Columns("TotalBenefit")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnAccRem = MyBase.Columns("AccRem")
        End Sub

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
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnTitleNoSpace = New Global.System.Data.DataColumn("TitleNoSpace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleNoSpace)
            Me.columnInCount = New Global.System.Data.DataColumn("InCount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInCount)
            Me.columnOutCount = New Global.System.Data.DataColumn("OutCount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutCount)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnSellNetPrice = New Global.System.Data.DataColumn("SellNetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellNetPrice)
            Me.columnSellTotalPrice = New Global.System.Data.DataColumn("SellTotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellTotalPrice)
            Me.columnUnitBenefit = New Global.System.Data.DataColumn("UnitBenefit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitBenefit)
            Me.columnTotalBenefit = New Global.System.Data.DataColumn("TotalBenefit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBenefit)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnAccRem = New Global.System.Data.DataColumn("AccRem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccRem)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewWareTotalBenefitRow() As WareTotalBenefitRow
            Return CType(Me.NewRow,WareTotalBenefitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WareTotalBenefitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WareTotalBenefitRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WareTotalBenefitRowChangedEvent) Is Nothing) Then
                RaiseEvent WareTotalBenefitRowChanged(Me, New WareTotalBenefitRowChangeEvent(CType(e.Row,WareTotalBenefitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WareTotalBenefitRowChangingEvent) Is Nothing) Then
                RaiseEvent WareTotalBenefitRowChanging(Me, New WareTotalBenefitRowChangeEvent(CType(e.Row,WareTotalBenefitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WareTotalBenefitRowDeletedEvent) Is Nothing) Then
                RaiseEvent WareTotalBenefitRowDeleted(Me, New WareTotalBenefitRowChangeEvent(CType(e.Row,WareTotalBenefitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WareTotalBenefitRowDeletingEvent) Is Nothing) Then
                RaiseEvent WareTotalBenefitRowDeleting(Me, New WareTotalBenefitRowChangeEvent(CType(e.Row,WareTotalBenefitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveWareTotalBenefitRow(ByVal row As WareTotalBenefitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WareTotalBenefitRow
        Inherits Global.System.Data.DataRow
        
        Private tableWareTotalBenefit As WareTotalBenefitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWareTotalBenefit = CType(Me.Table,WareTotalBenefitDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableWareTotalBenefit.IDColumn),Long)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.IDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableWareTotalBenefit.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableWareTotalBenefit.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableWareTotalBenefit.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableWareTotalBenefit.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.DetailID2Column) = value
            End Set
        End Property

        Public Property Flags() As Short
            Get
                Return CType(Me(Me.tableWareTotalBenefit.FlagsColumn),Short)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.FlagsColumn) = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return CType(Me(Me.tableWareTotalBenefit.CodeColumn),String)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.CodeColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableWareTotalBenefit.TitleColumn),String)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.TitleColumn) = value
            End Set
        End Property

        Public Property TitleNoSpace() As String
            Get
                Return CType(Me(Me.tableWareTotalBenefit.TitleNoSpaceColumn),String)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.TitleNoSpaceColumn) = value
            End Set
        End Property

        Public Property InCount() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.InCountColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.InCountColumn) = value
            End Set
        End Property

        Public Property OutCount() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.OutCountColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.OutCountColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.TotalPriceColumn) = value
            End Set
        End Property

        Public Property SellNetPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.SellNetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.SellNetPriceColumn) = value
            End Set
        End Property

        Public Property SellTotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.SellTotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.SellTotalPriceColumn) = value
            End Set
        End Property

        Public Property UnitBenefit() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.UnitBenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.UnitBenefitColumn) = value
            End Set
        End Property

        Public Property TotalBenefit() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.TotalBenefitColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.TotalBenefitColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableWareTotalBenefit.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.SelectedColumn) = value
            End Set
        End Property

        Public Property AccRem() As Decimal
            Get
                Return CType(Me(Me.tableWareTotalBenefit.AccRemColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareTotalBenefit.AccRemColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableWareTotalBenefit.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableWareTotalBenefit.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableWareTotalBenefit.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableWareTotalBenefit.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.FlagsColumn)
        End Function

        Public Function IsCodeNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.CodeColumn)
        End Function

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.TitleColumn)
        End Function

        Public Function IsTitleNoSpaceNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.TitleNoSpaceColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.TotalPriceColumn)
        End Function

        Public Function IsSellTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.SellTotalPriceColumn)
        End Function

        Public Function IsTotalBenefitNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.TotalBenefitColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableWareTotalBenefit.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class WareTotalBenefitRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WareTotalBenefitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As WareTotalBenefitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As WareTotalBenefitRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class WareInValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of WareInValuesRow)
        
        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnComputedTotalPrice As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WareInValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property ComputedTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComputedTotalPrice
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WareInValuesRow
            Get
                Return CType(Me.Rows(index),WareInValuesRow)
            End Get
        End Property

        Public Event WareInValuesRowChanging As WareInValuesRowChangeEventHandler

        Public Event WareInValuesRowChanged As WareInValuesRowChangeEventHandler

        Public Event WareInValuesRowDeleting As WareInValuesRowChangeEventHandler

        Public Event WareInValuesRowDeleted As WareInValuesRowChangeEventHandler

        Public Overloads Sub AddWareInValuesRow(ByVal row As WareInValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddWareInValuesRow(ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal Request As Decimal, ByVal ComputedTotalPrice As Decimal) As WareInValuesRow
            Dim rowWareInValuesRow As WareInValuesRow = CType(Me.NewRow,WareInValuesRow)
            Dim columnValuesArray() As Object = New Object() {NetPrice, TotalPrice, TotalID, ControlID, DetailID1, DetailID2, RequestUnit, UnitName, Request, ComputedTotalPrice}
            rowWareInValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWareInValuesRow)
            Return rowWareInValuesRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2RequestUnit(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal RequestUnit As Long) As WareInValuesRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2, RequestUnit}),WareInValuesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WareInValuesDataTable = CType(MyBase.Clone,WareInValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WareInValuesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnComputedTotalPrice = MyBase.Columns("ComputedTotalPrice")
        End Sub

        Private Sub InitClass()
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnComputedTotalPrice = New Global.System.Data.DataColumn("ComputedTotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComputedTotalPrice)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2, Me.columnRequestUnit}, true))
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
            Me.columnRequestUnit.AllowDBNull = false
        End Sub

        Public Function NewWareInValuesRow() As WareInValuesRow
            Return CType(Me.NewRow,WareInValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WareInValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WareInValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WareInValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent WareInValuesRowChanged(Me, New WareInValuesRowChangeEvent(CType(e.Row,WareInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WareInValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent WareInValuesRowChanging(Me, New WareInValuesRowChangeEvent(CType(e.Row,WareInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WareInValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent WareInValuesRowDeleted(Me, New WareInValuesRowChangeEvent(CType(e.Row,WareInValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WareInValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent WareInValuesRowDeleting(Me, New WareInValuesRowChangeEvent(CType(e.Row,WareInValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveWareInValuesRow(ByVal row As WareInValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WareInValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableWareInValues As WareInValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWareInValues = CType(Me.Table,WareInValuesDataTable)
        End Sub

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareInValues.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareInValues.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareInValues.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareInValues.TotalPriceColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableWareInValues.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareInValues.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableWareInValues.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareInValues.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableWareInValues.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableWareInValues.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableWareInValues.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableWareInValues.DetailID2Column) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableWareInValues.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableWareInValues.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableWareInValues.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableWareInValues.UnitNameColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableWareInValues.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareInValues.RequestColumn) = value
            End Set
        End Property

        Public Property ComputedTotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareInValues.ComputedTotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareInValues.ComputedTotalPriceColumn) = value
            End Set
        End Property

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareInValues.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareInValues.TotalPriceColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableWareInValues.UnitNameColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableWareInValues.RequestColumn)
        End Function

        Public Function IsComputedTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareInValues.ComputedTotalPriceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class WareInValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WareInValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As WareInValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As WareInValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class WareOutValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of WareOutValuesRow)
        
        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnRequestUnit As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnComputedTotalPrice As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WareOutValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property NetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetPrice
            End Get
        End Property

        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestUnit
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property ComputedTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComputedTotalPrice
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WareOutValuesRow
            Get
                Return CType(Me.Rows(index),WareOutValuesRow)
            End Get
        End Property

        Public Event WareOutValuesRowChanging As WareOutValuesRowChangeEventHandler

        Public Event WareOutValuesRowChanged As WareOutValuesRowChangeEventHandler

        Public Event WareOutValuesRowDeleting As WareOutValuesRowChangeEventHandler

        Public Event WareOutValuesRowDeleted As WareOutValuesRowChangeEventHandler

        Public Overloads Sub AddWareOutValuesRow(ByVal row As WareOutValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddWareOutValuesRow(ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal RequestUnit As Long, ByVal UnitName As String, ByVal Request As Decimal, ByVal ComputedTotalPrice As Decimal) As WareOutValuesRow
            Dim rowWareOutValuesRow As WareOutValuesRow = CType(Me.NewRow,WareOutValuesRow)
            Dim columnValuesArray() As Object = New Object() {NetPrice, TotalPrice, TotalID, ControlID, DetailID1, DetailID2, RequestUnit, UnitName, Request, ComputedTotalPrice}
            rowWareOutValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWareOutValuesRow)
            Return rowWareOutValuesRow
        End Function

        Public Function FindByTotalIDControlIDDetailID1DetailID2RequestUnit(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal RequestUnit As Long) As WareOutValuesRow
            Return CType(Me.Rows.Find(New Object() {TotalID, ControlID, DetailID1, DetailID2, RequestUnit}),WareOutValuesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WareOutValuesDataTable = CType(MyBase.Clone,WareOutValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WareOutValuesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnRequestUnit = MyBase.Columns("RequestUnit")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnComputedTotalPrice = MyBase.Columns("ComputedTotalPrice")
        End Sub

        Private Sub InitClass()
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnRequestUnit = New Global.System.Data.DataColumn("RequestUnit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestUnit)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnComputedTotalPrice = New Global.System.Data.DataColumn("ComputedTotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComputedTotalPrice)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTotalID, Me.columnControlID, Me.columnDetailID1, Me.columnDetailID2, Me.columnRequestUnit}, true))
            Me.columnTotalID.AllowDBNull = false
            Me.columnControlID.AllowDBNull = false
            Me.columnDetailID1.AllowDBNull = false
            Me.columnDetailID2.AllowDBNull = false
            Me.columnRequestUnit.AllowDBNull = false
        End Sub

        Public Function NewWareOutValuesRow() As WareOutValuesRow
            Return CType(Me.NewRow,WareOutValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WareOutValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WareOutValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WareOutValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent WareOutValuesRowChanged(Me, New WareOutValuesRowChangeEvent(CType(e.Row,WareOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WareOutValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent WareOutValuesRowChanging(Me, New WareOutValuesRowChangeEvent(CType(e.Row,WareOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WareOutValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent WareOutValuesRowDeleted(Me, New WareOutValuesRowChangeEvent(CType(e.Row,WareOutValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WareOutValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent WareOutValuesRowDeleting(Me, New WareOutValuesRowChangeEvent(CType(e.Row,WareOutValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveWareOutValuesRow(ByVal row As WareOutValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WareOutValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableWareOutValues As WareOutValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWareOutValues = CType(Me.Table,WareOutValuesDataTable)
        End Sub

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareOutValues.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareOutValues.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareOutValues.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareOutValues.TotalPriceColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableWareOutValues.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareOutValues.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableWareOutValues.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableWareOutValues.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableWareOutValues.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableWareOutValues.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableWareOutValues.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableWareOutValues.DetailID2Column) = value
            End Set
        End Property

        Public Property RequestUnit() As Long
            Get
                Return CType(Me(Me.tableWareOutValues.RequestUnitColumn),Long)
            End Get
            Set
                Me(Me.tableWareOutValues.RequestUnitColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableWareOutValues.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableWareOutValues.UnitNameColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableWareOutValues.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareOutValues.RequestColumn) = value
            End Set
        End Property

        Public Property ComputedTotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableWareOutValues.ComputedTotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableWareOutValues.ComputedTotalPriceColumn) = value
            End Set
        End Property

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareOutValues.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareOutValues.TotalPriceColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableWareOutValues.UnitNameColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableWareOutValues.RequestColumn)
        End Function

        Public Function IsComputedTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableWareOutValues.ComputedTotalPriceColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class WareOutValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WareOutValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As WareOutValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As WareOutValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DailyCreditDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyCreditRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnLatDate As Global.System.Data.DataColumn

        Private columnPerDate As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnCash As Global.System.Data.DataColumn

        Private columnBank As Global.System.Data.DataColumn

        Private columnChequeIn As Global.System.Data.DataColumn

        Private columnChequeCash As Global.System.Data.DataColumn

        Private columnSales As Global.System.Data.DataColumn

        Private columnOtherIncoms As Global.System.Data.DataColumn

        Private columnIncoms As Global.System.Data.DataColumn

        Private columnChequeOut As Global.System.Data.DataColumn

        Private columnBuys As Global.System.Data.DataColumn

        Private columnOtherOutcoms As Global.System.Data.DataColumn

        Private columnOutcoms As Global.System.Data.DataColumn

        Private columnRemainder As Global.System.Data.DataColumn

        Private columnRemainderSum As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnChequeInCount As Global.System.Data.DataColumn

        Private columnChequeCashCount As Global.System.Data.DataColumn

        Private columnChequeOutCount As Global.System.Data.DataColumn

        Private columnPishPardakht As Global.System.Data.DataColumn

        Private columnPishDaryaft As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "DailyCredit"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property LatDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatDate
            End Get
        End Property

        Public ReadOnly Property PerDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerDate
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property CashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCash
            End Get
        End Property

        Public ReadOnly Property BankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBank
            End Get
        End Property

        Public ReadOnly Property ChequeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeIn
            End Get
        End Property

        Public ReadOnly Property ChequeCashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeCash
            End Get
        End Property

        Public ReadOnly Property SalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSales
            End Get
        End Property

        Public ReadOnly Property OtherIncomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherIncoms
            End Get
        End Property

        Public ReadOnly Property IncomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncoms
            End Get
        End Property

        Public ReadOnly Property ChequeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOut
            End Get
        End Property

        Public ReadOnly Property BuysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuys
            End Get
        End Property

        Public ReadOnly Property OtherOutcomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherOutcoms
            End Get
        End Property

        Public ReadOnly Property OutcomsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutcoms
            End Get
        End Property

        Public ReadOnly Property RemainderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainder
            End Get
        End Property

        Public ReadOnly Property RemainderSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainderSum
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property ChequeInCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeInCount
            End Get
        End Property

        Public ReadOnly Property ChequeCashCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeCashCount
            End Get
        End Property

        Public ReadOnly Property ChequeOutCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeOutCount
            End Get
        End Property

        Public ReadOnly Property PishPardakhtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPishPardakht
            End Get
        End Property

        Public ReadOnly Property PishDaryaftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPishDaryaft
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyCreditRow
            Get
                Return CType(Me.Rows(index),DailyCreditRow)
            End Get
        End Property

        Public Event DailyCreditRowChanging As DailyCreditRowChangeEventHandler

        Public Event DailyCreditRowChanged As DailyCreditRowChangeEventHandler

        Public Event DailyCreditRowDeleting As DailyCreditRowChangeEventHandler

        Public Event DailyCreditRowDeleted As DailyCreditRowChangeEventHandler

        Public Overloads Sub AddDailyCreditRow(ByVal row As DailyCreditRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDailyCreditRow(ByVal LatDate As Date, ByVal PerDate As String, ByVal Description As String, ByVal Cash As Decimal, ByVal Bank As Decimal, ByVal ChequeIn As Decimal, ByVal ChequeCash As Decimal, ByVal Sales As Decimal, ByVal OtherIncoms As Decimal, ByVal Incoms As Decimal, ByVal ChequeOut As Decimal, ByVal Buys As Decimal, ByVal OtherOutcoms As Decimal, ByVal Outcoms As Decimal, ByVal Remainder As Decimal, ByVal RemainderSum As Decimal, ByVal Selected As Boolean, ByVal ChequeInCount As Integer, ByVal ChequeCashCount As Integer, ByVal ChequeOutCount As Integer, ByVal PishPardakht As Decimal, ByVal PishDaryaft As Decimal) As DailyCreditRow
            Dim rowDailyCreditRow As DailyCreditRow = CType(Me.NewRow,DailyCreditRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LatDate, PerDate, Description, Cash, Bank, ChequeIn, ChequeCash, Sales, OtherIncoms, Incoms, ChequeOut, Buys, OtherOutcoms, Outcoms, Remainder, RemainderSum, Selected, ChequeInCount, ChequeCashCount, ChequeOutCount, PishPardakht, PishDaryaft}
            rowDailyCreditRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyCreditRow)
            Return rowDailyCreditRow
        End Function

        Public Function FindByID(ByVal ID As Long) As DailyCreditRow
            Return CType(Me.Rows.Find(New Object() {ID}),DailyCreditRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyCreditDataTable = CType(MyBase.Clone,DailyCreditDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyCreditDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnLatDate = MyBase.Columns("LatDate")
            Me.columnPerDate = MyBase.Columns("PerDate")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCash = MyBase.Columns("Cash")
            Me.columnBank = MyBase.Columns("Bank")
            Me.columnChequeIn = MyBase.Columns("ChequeIn")
            Me.columnChequeCash = MyBase.Columns("ChequeCash")
            Me.columnSales = MyBase.Columns("Sales")
            Me.columnOtherIncoms = MyBase.Columns("OtherIncoms")
            Me.columnIncoms = MyBase.Columns("Incoms")
            Me.columnChequeOut = MyBase.Columns("ChequeOut")
            Me.columnBuys = MyBase.Columns("Buys")
            Me.columnOtherOutcoms = MyBase.Columns("OtherOutcoms")
            Me.columnOutcoms = MyBase.Columns("Outcoms")
            Me.columnRemainder = MyBase.Columns("Remainder")
            Me.columnRemainderSum = MyBase.Columns("RemainderSum")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnChequeInCount = MyBase.Columns("ChequeInCount")
            Me.columnChequeCashCount = MyBase.Columns("ChequeCashCount")
            Me.columnChequeOutCount = MyBase.Columns("ChequeOutCount")
            Me.columnPishPardakht = MyBase.Columns("PishPardakht")
            Me.columnPishDaryaft = MyBase.Columns("PishDaryaft")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnLatDate = New Global.System.Data.DataColumn("LatDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatDate)
            Me.columnPerDate = New Global.System.Data.DataColumn("PerDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerDate)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCash = New Global.System.Data.DataColumn("Cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCash)
            Me.columnBank = New Global.System.Data.DataColumn("Bank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBank)
            Me.columnChequeIn = New Global.System.Data.DataColumn("ChequeIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeIn)
            Me.columnChequeCash = New Global.System.Data.DataColumn("ChequeCash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeCash)
            Me.columnSales = New Global.System.Data.DataColumn("Sales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales)
            Me.columnOtherIncoms = New Global.System.Data.DataColumn("OtherIncoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherIncoms)
            Me.columnIncoms = New Global.System.Data.DataColumn("Incoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncoms)
            Me.columnChequeOut = New Global.System.Data.DataColumn("ChequeOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOut)
            Me.columnBuys = New Global.System.Data.DataColumn("Buys", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuys)
            Me.columnOtherOutcoms = New Global.System.Data.DataColumn("OtherOutcoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherOutcoms)
            Me.columnOutcoms = New Global.System.Data.DataColumn("Outcoms", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutcoms)
            Me.columnRemainder = New Global.System.Data.DataColumn("Remainder", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainder)
            Me.columnRemainderSum = New Global.System.Data.DataColumn("RemainderSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainderSum)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnChequeInCount = New Global.System.Data.DataColumn("ChequeInCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeInCount)
            Me.columnChequeCashCount = New Global.System.Data.DataColumn("ChequeCashCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeCashCount)
            Me.columnChequeOutCount = New Global.System.Data.DataColumn("ChequeOutCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeOutCount)
            Me.columnPishPardakht = New Global.System.Data.DataColumn("PishPardakht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPishPardakht)
            Me.columnPishDaryaft = New Global.System.Data.DataColumn("PishDaryaft", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPishDaryaft)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewDailyCreditRow() As DailyCreditRow
            Return CType(Me.NewRow,DailyCreditRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyCreditRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyCreditRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailyCreditRowChangedEvent) Is Nothing) Then
                RaiseEvent DailyCreditRowChanged(Me, New DailyCreditRowChangeEvent(CType(e.Row,DailyCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailyCreditRowChangingEvent) Is Nothing) Then
                RaiseEvent DailyCreditRowChanging(Me, New DailyCreditRowChangeEvent(CType(e.Row,DailyCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailyCreditRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailyCreditRowDeleted(Me, New DailyCreditRowChangeEvent(CType(e.Row,DailyCreditRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailyCreditRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailyCreditRowDeleting(Me, New DailyCreditRowChangeEvent(CType(e.Row,DailyCreditRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDailyCreditRow(ByVal row As DailyCreditRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DailyCreditRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyCredit As DailyCreditDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyCredit = CType(Me.Table,DailyCreditDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableDailyCredit.IDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyCredit.IDColumn) = value
            End Set
        End Property

        Public Property LatDate() As Date
            Get
                Return CType(Me(Me.tableDailyCredit.LatDateColumn),Date)
            End Get
            Set
                Me(Me.tableDailyCredit.LatDateColumn) = value
            End Set
        End Property

        Public Property PerDate() As String
            Get
                Return CType(Me(Me.tableDailyCredit.PerDateColumn),String)
            End Get
            Set
                Me(Me.tableDailyCredit.PerDateColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableDailyCredit.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDailyCredit.DescriptionColumn) = value
            End Set
        End Property

        Public Property Cash() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.CashColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.CashColumn) = value
            End Set
        End Property

        Public Property Bank() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.BankColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.BankColumn) = value
            End Set
        End Property

        Public Property ChequeIn() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeInColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeInColumn) = value
            End Set
        End Property

        Public Property ChequeCash() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeCashColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeCashColumn) = value
            End Set
        End Property

        Public Property Sales() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.SalesColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.SalesColumn) = value
            End Set
        End Property

        Public Property OtherIncoms() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.OtherIncomsColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.OtherIncomsColumn) = value
            End Set
        End Property

        Public Property Incoms() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.IncomsColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.IncomsColumn) = value
            End Set
        End Property

        Public Property ChequeOut() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeOutColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeOutColumn) = value
            End Set
        End Property

        Public Property Buys() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.BuysColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.BuysColumn) = value
            End Set
        End Property

        Public Property OtherOutcoms() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.OtherOutcomsColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.OtherOutcomsColumn) = value
            End Set
        End Property

        Public Property Outcoms() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.OutcomsColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.OutcomsColumn) = value
            End Set
        End Property

        Public Property Remainder() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.RemainderColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.RemainderColumn) = value
            End Set
        End Property

        Public Property RemainderSum() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.RemainderSumColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.RemainderSumColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableDailyCredit.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableDailyCredit.SelectedColumn) = value
            End Set
        End Property

        Public Property ChequeInCount() As Integer
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeInCountColumn),Integer)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeInCountColumn) = value
            End Set
        End Property

        Public Property ChequeCashCount() As Integer
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeCashCountColumn),Integer)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeCashCountColumn) = value
            End Set
        End Property

        Public Property ChequeOutCount() As Integer
            Get
                Return CType(Me(Me.tableDailyCredit.ChequeOutCountColumn),Integer)
            End Get
            Set
                Me(Me.tableDailyCredit.ChequeOutCountColumn) = value
            End Set
        End Property

        Public Property PishPardakht() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.PishPardakhtColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.PishPardakhtColumn) = value
            End Set
        End Property

        Public Property PishDaryaft() As Decimal
            Get
                Return CType(Me(Me.tableDailyCredit.PishDaryaftColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCredit.PishDaryaftColumn) = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDailyCredit.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableDailyCredit.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChequeInNull() As Boolean
            Return Me.IsNull(Me.tableDailyCredit.ChequeInColumn)
        End Function

        Public Function IsChequeOutNull() As Boolean
            Return Me.IsNull(Me.tableDailyCredit.ChequeOutColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableDailyCredit.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DailyCreditRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DailyCreditRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DailyCreditRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DailyCreditRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class FactorValuesDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorValuesRow)
        
        Private columnRecCount As Global.System.Data.DataColumn

        Private columnPayTime As Global.System.Data.DataColumn

        Private columnPrice As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FactorValues"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property RecCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecCount
            End Get
        End Property

        Public ReadOnly Property PayTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayTime
            End Get
        End Property

        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
            End Get
        End Property

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorValuesRow
            Get
                Return CType(Me.Rows(index),FactorValuesRow)
            End Get
        End Property

        Public Event FactorValuesRowChanging As FactorValuesRowChangeEventHandler

        Public Event FactorValuesRowChanged As FactorValuesRowChangeEventHandler

        Public Event FactorValuesRowDeleting As FactorValuesRowChangeEventHandler

        Public Event FactorValuesRowDeleted As FactorValuesRowChangeEventHandler

        Public Overloads Sub AddFactorValuesRow(ByVal row As FactorValuesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFactorValuesRow(ByVal RecCount As Short, ByVal PayTime As Short, ByVal Price As String, ByVal _Date As Date, ByVal Request As Integer, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As FactorValuesRow
            Dim rowFactorValuesRow As FactorValuesRow = CType(Me.NewRow,FactorValuesRow)
            Dim columnValuesArray() As Object = New Object() {RecCount, PayTime, Price, _Date, Request, TotalID, ControlID, DetailID1, DetailID2}
            rowFactorValuesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorValuesRow)
            Return rowFactorValuesRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorValuesDataTable = CType(MyBase.Clone,FactorValuesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorValuesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnRecCount = MyBase.Columns("RecCount")
            Me.columnPayTime = MyBase.Columns("PayTime")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
        End Sub

        Private Sub InitClass()
            Me.columnRecCount = New Global.System.Data.DataColumn("RecCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecCount)
            Me.columnPayTime = New Global.System.Data.DataColumn("PayTime", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTime)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
        End Sub

        Public Function NewFactorValuesRow() As FactorValuesRow
            Return CType(Me.NewRow,FactorValuesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorValuesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorValuesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FactorValuesRowChangedEvent) Is Nothing) Then
                RaiseEvent FactorValuesRowChanged(Me, New FactorValuesRowChangeEvent(CType(e.Row,FactorValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FactorValuesRowChangingEvent) Is Nothing) Then
                RaiseEvent FactorValuesRowChanging(Me, New FactorValuesRowChangeEvent(CType(e.Row,FactorValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FactorValuesRowDeletedEvent) Is Nothing) Then
                RaiseEvent FactorValuesRowDeleted(Me, New FactorValuesRowChangeEvent(CType(e.Row,FactorValuesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FactorValuesRowDeletingEvent) Is Nothing) Then
                RaiseEvent FactorValuesRowDeleting(Me, New FactorValuesRowChangeEvent(CType(e.Row,FactorValuesRow), e.Action))
            End If
        End Sub

        Public Sub RemoveFactorValuesRow(ByVal row As FactorValuesRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FactorValuesRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactorValues As FactorValuesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactorValues = CType(Me.Table,FactorValuesDataTable)
        End Sub

        Public Property RecCount() As Short
            Get
                Return CType(Me(Me.tableFactorValues.RecCountColumn),Short)
            End Get
            Set
                Me(Me.tableFactorValues.RecCountColumn) = value
            End Set
        End Property

        Public Property PayTime() As Short
            Get
                Return CType(Me(Me.tableFactorValues.PayTimeColumn),Short)
            End Get
            Set
                Me(Me.tableFactorValues.PayTimeColumn) = value
            End Set
        End Property

        Public Property Price() As String
            Get
                Return CType(Me(Me.tableFactorValues.PriceColumn),String)
            End Get
            Set
                Me(Me.tableFactorValues.PriceColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tableFactorValues.DateColumn),Date)
            End Get
            Set
                Me(Me.tableFactorValues.DateColumn) = value
            End Set
        End Property

        Public Property Request() As Integer
            Get
                Return CType(Me(Me.tableFactorValues.RequestColumn),Integer)
            End Get
            Set
                Me(Me.tableFactorValues.RequestColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableFactorValues.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorValues.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableFactorValues.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableFactorValues.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableFactorValues.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableFactorValues.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableFactorValues.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableFactorValues.DetailID2Column) = value
            End Set
        End Property

        Public Function IsPayTimeNull() As Boolean
            Return Me.IsNull(Me.tableFactorValues.PayTimeColumn)
        End Function

        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableFactorValues.PriceColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableFactorValues.RequestColumn)
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorValues.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableFactorValues.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableFactorValues.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableFactorValues.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableFactorValues.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableFactorValues.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableFactorValues.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableFactorValues.DetailID2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorValuesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorValuesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorValuesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorValuesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DailyCreditDebitDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyCreditDebitRow)
        
        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnNum As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnTitle1 As Global.System.Data.DataColumn

        Private columnTitle2 As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "DailyCreditDebit"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum
            End Get
        End Property

        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property

        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property Title1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle1
            End Get
        End Property

        Public ReadOnly Property Title2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle2
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyCreditDebitRow
            Get
                Return CType(Me.Rows(index),DailyCreditDebitRow)
            End Get
        End Property

        Public Event DailyCreditDebitRowChanging As DailyCreditDebitRowChangeEventHandler

        Public Event DailyCreditDebitRowChanged As DailyCreditDebitRowChangeEventHandler

        Public Event DailyCreditDebitRowDeleting As DailyCreditDebitRowChangeEventHandler

        Public Event DailyCreditDebitRowDeleted As DailyCreditDebitRowChangeEventHandler

        Public Overloads Sub AddDailyCreditDebitRow(ByVal row As DailyCreditDebitRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDailyCreditDebitRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Num As Integer, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Value As Decimal, ByVal Title1 As String, ByVal Title2 As String) As DailyCreditDebitRow
            Dim rowDailyCreditDebitRow As DailyCreditDebitRow = CType(Me.NewRow,DailyCreditDebitRow)
            Dim columnValuesArray() As Object = New Object() {TotalID, ControlID, DetailID1, DetailID2, Num, Credit, Debit, Value, Title1, Title2}
            rowDailyCreditDebitRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyCreditDebitRow)
            Return rowDailyCreditDebitRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyCreditDebitDataTable = CType(MyBase.Clone,DailyCreditDebitDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyCreditDebitDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnNum = MyBase.Columns("Num")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnTitle1 = MyBase.Columns("Title1")
            Me.columnTitle2 = MyBase.Columns("Title2")
        End Sub

        Private Sub InitClass()
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnNum = New Global.System.Data.DataColumn("Num", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnTitle1 = New Global.System.Data.DataColumn("Title1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle1)
            Me.columnTitle2 = New Global.System.Data.DataColumn("Title2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle2)
        End Sub

        Public Function NewDailyCreditDebitRow() As DailyCreditDebitRow
            Return CType(Me.NewRow,DailyCreditDebitRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyCreditDebitRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyCreditDebitRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailyCreditDebitRowChangedEvent) Is Nothing) Then
                RaiseEvent DailyCreditDebitRowChanged(Me, New DailyCreditDebitRowChangeEvent(CType(e.Row,DailyCreditDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailyCreditDebitRowChangingEvent) Is Nothing) Then
                RaiseEvent DailyCreditDebitRowChanging(Me, New DailyCreditDebitRowChangeEvent(CType(e.Row,DailyCreditDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailyCreditDebitRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailyCreditDebitRowDeleted(Me, New DailyCreditDebitRowChangeEvent(CType(e.Row,DailyCreditDebitRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailyCreditDebitRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailyCreditDebitRowDeleting(Me, New DailyCreditDebitRowChangeEvent(CType(e.Row,DailyCreditDebitRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDailyCreditDebitRow(ByVal row As DailyCreditDebitRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DailyCreditDebitRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyCreditDebit As DailyCreditDebitDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyCreditDebit = CType(Me.Table,DailyCreditDebitDataTable)
        End Sub

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableDailyCreditDebit.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableDailyCreditDebit.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableDailyCreditDebit.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableDailyCreditDebit.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.DetailID2Column) = value
            End Set
        End Property

        Public Property Num() As Integer
            Get
                Return CType(Me(Me.tableDailyCreditDebit.NumColumn),Integer)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.NumColumn) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableDailyCreditDebit.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableDailyCreditDebit.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.DebitColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableDailyCreditDebit.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.ValueColumn) = value
            End Set
        End Property

        Public Property Title1() As String
            Get
                Return CType(Me(Me.tableDailyCreditDebit.Title1Column),String)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.Title1Column) = value
            End Set
        End Property

        Public Property Title2() As String
            Get
                Return CType(Me(Me.tableDailyCreditDebit.Title2Column),String)
            End Get
            Set
                Me(Me.tableDailyCreditDebit.Title2Column) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableDailyCreditDebit.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableDailyCreditDebit.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableDailyCreditDebit.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableDailyCreditDebit.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableDailyCreditDebit.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableDailyCreditDebit.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableDailyCreditDebit.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableDailyCreditDebit.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableDailyCreditDebit.DebitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DailyCreditDebitRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DailyCreditDebitRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DailyCreditDebitRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DailyCreditDebitRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class DailyInOutDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyInOutRow)
        
        Private columnFromTotalID As Global.System.Data.DataColumn

        Private columnFromControlID As Global.System.Data.DataColumn

        Private columnFromDetailID1 As Global.System.Data.DataColumn

        Private columnFromDetailID2 As Global.System.Data.DataColumn

        Private columnToTotalID As Global.System.Data.DataColumn

        Private columnToControlID As Global.System.Data.DataColumn

        Private columnToDetailID1 As Global.System.Data.DataColumn

        Private columnToDetailID2 As Global.System.Data.DataColumn

        Private columnIn As Global.System.Data.DataColumn

        Private columnOut As Global.System.Data.DataColumn

        Private columnBankIn As Global.System.Data.DataColumn

        Private columnFrom As Global.System.Data.DataColumn

        Private columnBankOut As Global.System.Data.DataColumn

        Private columnTo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DailyInOut"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property FromTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromTotalID
            End Get
        End Property

        Public ReadOnly Property FromControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromControlID
            End Get
        End Property

        Public ReadOnly Property FromDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromDetailID1
            End Get
        End Property

        Public ReadOnly Property FromDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFromDetailID2
            End Get
        End Property

        Public ReadOnly Property ToTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToTotalID
            End Get
        End Property

        Public ReadOnly Property ToControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToControlID
            End Get
        End Property

        Public ReadOnly Property ToDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnToDetailID1
            End Get
        End Property

        Public ReadOnly Property ToDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnToDetailID2
            End Get
        End Property

        Public ReadOnly Property InColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn
            End Get
        End Property

        Public ReadOnly Property OutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut
            End Get
        End Property

        Public ReadOnly Property BankInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankIn
            End Get
        End Property

        Public ReadOnly Property FromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrom
            End Get
        End Property

        Public ReadOnly Property BankOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankOut
            End Get
        End Property

        Public ReadOnly Property ToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTo
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DailyInOutRow
            Get
                Return CType(Me.Rows(index),DailyInOutRow)
            End Get
        End Property

        Public Event DailyInOutRowChanging As DailyInOutRowChangeEventHandler

        Public Event DailyInOutRowChanged As DailyInOutRowChangeEventHandler

        Public Event DailyInOutRowDeleting As DailyInOutRowChangeEventHandler

        Public Event DailyInOutRowDeleted As DailyInOutRowChangeEventHandler

        Public Overloads Sub AddDailyInOutRow(ByVal row As DailyInOutRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDailyInOutRow(ByVal FromTotalID As Long, ByVal FromControlID As Long, ByVal FromDetailID1 As Long, ByVal FromDetailID2 As Long, ByVal ToTotalID As Long, ByVal ToControlID As Long, ByVal ToDetailID1 As Long, ByVal ToDetailID2 As Long, ByVal _In As Decimal, ByVal Out As Decimal, ByVal BankIn As String, ByVal From As String, ByVal BankOut As String, ByVal _To As String) As DailyInOutRow
            Dim rowDailyInOutRow As DailyInOutRow = CType(Me.NewRow,DailyInOutRow)
            Dim columnValuesArray() As Object = New Object() {FromTotalID, FromControlID, FromDetailID1, FromDetailID2, ToTotalID, ToControlID, ToDetailID1, ToDetailID2, _In, Out, BankIn, From, BankOut, _To}
            rowDailyInOutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDailyInOutRow)
            Return rowDailyInOutRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DailyInOutDataTable = CType(MyBase.Clone,DailyInOutDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DailyInOutDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnFromTotalID = MyBase.Columns("FromTotalID")
            Me.columnFromControlID = MyBase.Columns("FromControlID")
            Me.columnFromDetailID1 = MyBase.Columns("FromDetailID1")
            Me.columnFromDetailID2 = MyBase.Columns("FromDetailID2")
            Me.columnToTotalID = MyBase.Columns("ToTotalID")
            Me.columnToControlID = MyBase.Columns("ToControlID")
            Me.columnToDetailID1 = MyBase.Columns("ToDetailID1")
            Me.columnToDetailID2 = MyBase.Columns("ToDetailID2")
            Me.columnIn = MyBase.Columns("In")
            Me.columnOut = MyBase.Columns("Out")
            Me.columnBankIn = MyBase.Columns("BankIn")
            Me.columnFrom = MyBase.Columns("From")
            Me.columnBankOut = MyBase.Columns("BankOut")
            Me.columnTo = MyBase.Columns("To")
        End Sub

        Private Sub InitClass()
            Me.columnFromTotalID = New Global.System.Data.DataColumn("FromTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromTotalID)
            Me.columnFromControlID = New Global.System.Data.DataColumn("FromControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromControlID)
            Me.columnFromDetailID1 = New Global.System.Data.DataColumn("FromDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromDetailID1)
            Me.columnFromDetailID2 = New Global.System.Data.DataColumn("FromDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFromDetailID2)
            Me.columnToTotalID = New Global.System.Data.DataColumn("ToTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToTotalID)
            Me.columnToControlID = New Global.System.Data.DataColumn("ToControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToControlID)
            Me.columnToDetailID1 = New Global.System.Data.DataColumn("ToDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToDetailID1)
            Me.columnToDetailID2 = New Global.System.Data.DataColumn("ToDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToDetailID2)
            Me.columnIn = New Global.System.Data.DataColumn("In", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIn)
            Me.columnOut = New Global.System.Data.DataColumn("Out", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut)
            Me.columnBankIn = New Global.System.Data.DataColumn("BankIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankIn)
            Me.columnFrom = New Global.System.Data.DataColumn("From", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrom)
            Me.columnBankOut = New Global.System.Data.DataColumn("BankOut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankOut)
            Me.columnTo = New Global.System.Data.DataColumn("To", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTo)
        End Sub

        Public Function NewDailyInOutRow() As DailyInOutRow
            Return CType(Me.NewRow,DailyInOutRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DailyInOutRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DailyInOutRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DailyInOutRowChangedEvent) Is Nothing) Then
                RaiseEvent DailyInOutRowChanged(Me, New DailyInOutRowChangeEvent(CType(e.Row,DailyInOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DailyInOutRowChangingEvent) Is Nothing) Then
                RaiseEvent DailyInOutRowChanging(Me, New DailyInOutRowChangeEvent(CType(e.Row,DailyInOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DailyInOutRowDeletedEvent) Is Nothing) Then
                RaiseEvent DailyInOutRowDeleted(Me, New DailyInOutRowChangeEvent(CType(e.Row,DailyInOutRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DailyInOutRowDeletingEvent) Is Nothing) Then
                RaiseEvent DailyInOutRowDeleting(Me, New DailyInOutRowChangeEvent(CType(e.Row,DailyInOutRow), e.Action))
            End If
        End Sub

        Public Sub RemoveDailyInOutRow(ByVal row As DailyInOutRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DailyInOutRow
        Inherits Global.System.Data.DataRow
        
        Private tableDailyInOut As DailyInOutDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDailyInOut = CType(Me.Table,DailyInOutDataTable)
        End Sub

        Public Property FromTotalID() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.FromTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.FromTotalIDColumn) = value
            End Set
        End Property

        Public Property FromControlID() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.FromControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.FromControlIDColumn) = value
            End Set
        End Property

        Public Property FromDetailID1() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.FromDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.FromDetailID1Column) = value
            End Set
        End Property

        Public Property FromDetailID2() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.FromDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.FromDetailID2Column) = value
            End Set
        End Property

        Public Property ToTotalID() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.ToTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.ToTotalIDColumn) = value
            End Set
        End Property

        Public Property ToControlID() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.ToControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.ToControlIDColumn) = value
            End Set
        End Property

        Public Property ToDetailID1() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.ToDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.ToDetailID1Column) = value
            End Set
        End Property

        Public Property ToDetailID2() As Long
            Get
                Return CType(Me(Me.tableDailyInOut.ToDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableDailyInOut.ToDetailID2Column) = value
            End Set
        End Property

        Public Property [In]() As Decimal
            Get
                Return CType(Me(Me.tableDailyInOut.InColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyInOut.InColumn) = value
            End Set
        End Property

        Public Property Out() As Decimal
            Get
                Return CType(Me(Me.tableDailyInOut.OutColumn),Decimal)
            End Get
            Set
                Me(Me.tableDailyInOut.OutColumn) = value
            End Set
        End Property

        Public Property BankIn() As String
            Get
                Return CType(Me(Me.tableDailyInOut.BankInColumn),String)
            End Get
            Set
                Me(Me.tableDailyInOut.BankInColumn) = value
            End Set
        End Property

        Public Property From() As String
            Get
                Return CType(Me(Me.tableDailyInOut.FromColumn),String)
            End Get
            Set
                Me(Me.tableDailyInOut.FromColumn) = value
            End Set
        End Property

        Public Property BankOut() As String
            Get
                Return CType(Me(Me.tableDailyInOut.BankOutColumn),String)
            End Get
            Set
                Me(Me.tableDailyInOut.BankOutColumn) = value
            End Set
        End Property

        Public Property [To]() As String
            Get
                Return CType(Me(Me.tableDailyInOut.ToColumn),String)
            End Get
            Set
                Me(Me.tableDailyInOut.ToColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class DailyInOutRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DailyInOutRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As DailyInOutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DailyInOutRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class TitleValueDataTable
        Inherits Global.System.Data.TypedTableBase(Of TitleValueRow)
        
        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnTitle As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TitleValue"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property TotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalID
            End Get
        End Property

        Public ReadOnly Property ControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControlID
            End Get
        End Property

        Public ReadOnly Property DetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID1
            End Get
        End Property

        Public ReadOnly Property DetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailID2
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TitleValueRow
            Get
                Return CType(Me.Rows(index),TitleValueRow)
            End Get
        End Property

        Public Event TitleValueRowChanging As TitleValueRowChangeEventHandler

        Public Event TitleValueRowChanged As TitleValueRowChangeEventHandler

        Public Event TitleValueRowDeleting As TitleValueRowChangeEventHandler

        Public Event TitleValueRowDeleted As TitleValueRowChangeEventHandler

        Public Overloads Sub AddTitleValueRow(ByVal row As TitleValueRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddTitleValueRow(ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Value As Decimal, ByVal Title As String, ByVal Description As String) As TitleValueRow
            Dim rowTitleValueRow As TitleValueRow = CType(Me.NewRow,TitleValueRow)
            Dim columnValuesArray() As Object = New Object() {TotalID, ControlID, DetailID1, DetailID2, Value, Title, Description}
            rowTitleValueRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTitleValueRow)
            Return rowTitleValueRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TitleValueDataTable = CType(MyBase.Clone,TitleValueDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TitleValueDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
        End Sub

        Public Function NewTitleValueRow() As TitleValueRow
            Return CType(Me.NewRow,TitleValueRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TitleValueRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TitleValueRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TitleValueRowChangedEvent) Is Nothing) Then
                RaiseEvent TitleValueRowChanged(Me, New TitleValueRowChangeEvent(CType(e.Row,TitleValueRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TitleValueRowChangingEvent) Is Nothing) Then
                RaiseEvent TitleValueRowChanging(Me, New TitleValueRowChangeEvent(CType(e.Row,TitleValueRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TitleValueRowDeletedEvent) Is Nothing) Then
                RaiseEvent TitleValueRowDeleted(Me, New TitleValueRowChangeEvent(CType(e.Row,TitleValueRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TitleValueRowDeletingEvent) Is Nothing) Then
                RaiseEvent TitleValueRowDeleting(Me, New TitleValueRowChangeEvent(CType(e.Row,TitleValueRow), e.Action))
            End If
        End Sub

        Public Sub RemoveTitleValueRow(ByVal row As TitleValueRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TitleValueRow
        Inherits Global.System.Data.DataRow
        
        Private tableTitleValue As TitleValueDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTitleValue = CType(Me.Table,TitleValueDataTable)
        End Sub

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableTitleValue.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableTitleValue.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableTitleValue.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableTitleValue.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableTitleValue.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableTitleValue.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableTitleValue.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableTitleValue.DetailID2Column) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableTitleValue.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableTitleValue.ValueColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CType(Me(Me.tableTitleValue.TitleColumn),String)
            End Get
            Set
                Me(Me.tableTitleValue.TitleColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableTitleValue.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableTitleValue.DescriptionColumn) = value
            End Set
        End Property

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableTitleValue.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableTitleValue.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableTitleValue.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableTitleValue.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableTitleValue.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableTitleValue.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableTitleValue.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableTitleValue.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableTitleValue.TitleColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableTitleValue.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableTitleValue.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class TitleValueRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TitleValueRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TitleValueRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TitleValueRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class FactorSelectDataTable
        Inherits Global.System.Data.TypedTableBase(Of FactorSelectRow)
        
        Private columnCount As Global.System.Data.DataColumn

        Private columnCity As Global.System.Data.DataColumn

        Private columnDestination As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnCodeMelli As Global.System.Data.DataColumn

        Private columnPostalCode As Global.System.Data.DataColumn

        Private columnFinancialCode As Global.System.Data.DataColumn

        Private columnDestCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FactorSelect"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property DestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property CodeMelliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodeMelli
            End Get
        End Property

        Public ReadOnly Property PostalCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalCode
            End Get
        End Property

        Public ReadOnly Property FinancialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialCode
            End Get
        End Property

        Public ReadOnly Property DestCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestCode
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FactorSelectRow
            Get
                Return CType(Me.Rows(index),FactorSelectRow)
            End Get
        End Property

        Public Event FactorSelectRowChanging As FactorSelectRowChangeEventHandler

        Public Event FactorSelectRowChanged As FactorSelectRowChangeEventHandler

        Public Event FactorSelectRowDeleting As FactorSelectRowChangeEventHandler

        Public Event FactorSelectRowDeleted As FactorSelectRowChangeEventHandler

        Public Overloads Sub AddFactorSelectRow(ByVal row As FactorSelectRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddFactorSelectRow(ByVal Count As String, ByVal City As String, ByVal Destination As String, ByVal Address As String, ByVal Tel As String, ByVal CodeMelli As String, ByVal PostalCode As String, ByVal FinancialCode As String, ByVal DestCode As String) As FactorSelectRow
            Dim rowFactorSelectRow As FactorSelectRow = CType(Me.NewRow,FactorSelectRow)
            Dim columnValuesArray() As Object = New Object() {Count, City, Destination, Address, Tel, CodeMelli, PostalCode, FinancialCode, DestCode}
            rowFactorSelectRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFactorSelectRow)
            Return rowFactorSelectRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FactorSelectDataTable = CType(MyBase.Clone,FactorSelectDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FactorSelectDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCount = MyBase.Columns("Count")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDestination = MyBase.Columns("Destination")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnCodeMelli = MyBase.Columns("CodeMelli")
            Me.columnPostalCode = MyBase.Columns("PostalCode")
            Me.columnFinancialCode = MyBase.Columns("FinancialCode")
            Me.columnDestCode = MyBase.Columns("DestCode")
        End Sub

        Private Sub InitClass()
            Me.columnCount = New Global.System.Data.DataColumn("Count", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDestination = New Global.System.Data.DataColumn("Destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnCodeMelli = New Global.System.Data.DataColumn("CodeMelli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodeMelli)
            Me.columnPostalCode = New Global.System.Data.DataColumn("PostalCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalCode)
            Me.columnFinancialCode = New Global.System.Data.DataColumn("FinancialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialCode)
            Me.columnDestCode = New Global.System.Data.DataColumn("DestCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestCode)
        End Sub

        Public Function NewFactorSelectRow() As FactorSelectRow
            Return CType(Me.NewRow,FactorSelectRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FactorSelectRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FactorSelectRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FactorSelectRowChangedEvent) Is Nothing) Then
                RaiseEvent FactorSelectRowChanged(Me, New FactorSelectRowChangeEvent(CType(e.Row,FactorSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FactorSelectRowChangingEvent) Is Nothing) Then
                RaiseEvent FactorSelectRowChanging(Me, New FactorSelectRowChangeEvent(CType(e.Row,FactorSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FactorSelectRowDeletedEvent) Is Nothing) Then
                RaiseEvent FactorSelectRowDeleted(Me, New FactorSelectRowChangeEvent(CType(e.Row,FactorSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FactorSelectRowDeletingEvent) Is Nothing) Then
                RaiseEvent FactorSelectRowDeleting(Me, New FactorSelectRowChangeEvent(CType(e.Row,FactorSelectRow), e.Action))
            End If
        End Sub

        Public Sub RemoveFactorSelectRow(ByVal row As FactorSelectRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FactorSelectRow
        Inherits Global.System.Data.DataRow
        
        Private tableFactorSelect As FactorSelectDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFactorSelect = CType(Me.Table,FactorSelectDataTable)
        End Sub

        Public Property Count() As String
            Get
                Return CType(Me(Me.tableFactorSelect.CountColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.CountColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me(Me.tableFactorSelect.CityColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.CityColumn) = value
            End Set
        End Property

        Public Property Destination() As String
            Get
                Return CType(Me(Me.tableFactorSelect.DestinationColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.DestinationColumn) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return CType(Me(Me.tableFactorSelect.AddressColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.AddressColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.tableFactorSelect.TelColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.TelColumn) = value
            End Set
        End Property

        Public Property CodeMelli() As String
            Get
                Return CType(Me(Me.tableFactorSelect.CodeMelliColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.CodeMelliColumn) = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return CType(Me(Me.tableFactorSelect.PostalCodeColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.PostalCodeColumn) = value
            End Set
        End Property

        Public Property FinancialCode() As String
            Get
                Return CType(Me(Me.tableFactorSelect.FinancialCodeColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.FinancialCodeColumn) = value
            End Set
        End Property

        Public Property DestCode() As String
            Get
                Return CType(Me(Me.tableFactorSelect.DestCodeColumn),String)
            End Get
            Set
                Me(Me.tableFactorSelect.DestCodeColumn) = value
            End Set
        End Property

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableFactorSelect.CityColumn)
        End Function

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableFactorSelect.AddressColumn)
        End Function

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableFactorSelect.TelColumn)
        End Function

        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableFactorSelect.PostalCodeColumn)
        End Function

        Public Function IsFinancialCodeNull() As Boolean
            Return Me.IsNull(Me.tableFactorSelect.FinancialCodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class FactorSelectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FactorSelectRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FactorSelectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FactorSelectRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class AnbarSelectDataTable
        Inherits Global.System.Data.TypedTableBase(Of AnbarSelectRow)
        
        Private columnSelect As Global.System.Data.DataColumn

        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "AnbarSelect"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property KeshtiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeshti
            End Get
        End Property

        Public ReadOnly Property MojavezColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMojavez
            End Get
        End Property

        Public ReadOnly Property BackColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackColor
            End Get
        End Property

        Public ReadOnly Property ForeColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeColor
            End Get
        End Property

        Public ReadOnly Property TonajColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTonaj
            End Get
        End Property

        Public ReadOnly Property RemainderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemainder
            End Get
        End Property

        Public ReadOnly Property BarbariColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarbari
            End Get
        End Property

        Public ReadOnly Property MabdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMabda
            End Get
        End Property

        Public ReadOnly Property CommisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommision
            End Get
        End Property

        Public ReadOnly Property StartStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartStr
            End Get
        End Property

        Public ReadOnly Property End1StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnd1Str
            End Get
        End Property

        Public ReadOnly Property End2StrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnd2Str
            End Get
        End Property

        Public ReadOnly Property Ezafeh1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEzafeh1
            End Get
        End Property

        Public ReadOnly Property Ezafeh2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEzafeh2
            End Get
        End Property

        Public ReadOnly Property EzayeshTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEzayeshType
            End Get
        End Property

        Public ReadOnly Property SarakColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSarak
            End Get
        End Property

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property DaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDays
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder
            End Get
        End Property

        Public ReadOnly Property SelectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelect
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property UsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsed
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AnbarSelectRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnbarSelect As AnbarSelectDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnbarSelect = CType(Me.Table,AnbarSelectDataTable)
        End Sub

        Public Property Keshti() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.KeshtiColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.KeshtiColumn) = value
            End Set
        End Property

        Public Property Mojavez() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.MojavezColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.MojavezColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableAnbarSelect.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAnbarSelect.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableAnbarSelect.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableAnbarSelect.ForeColorColumn) = value
            End Set
        End Property

        Public Property Tonaj() As Decimal
            Get
                Return CType(Me(Me.tableAnbarSelect.TonajColumn),Decimal)
            End Get
            Set
                Me(Me.tableAnbarSelect.TonajColumn) = value
            End Set
        End Property

        Public Property Remainder() As Decimal
            Get
                Return CType(Me(Me.tableAnbarSelect.RemainderColumn),Decimal)
            End Get
            Set
                Me(Me.tableAnbarSelect.RemainderColumn) = value
            End Set
        End Property

        Public Property Barbari() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.BarbariColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.BarbariColumn) = value
            End Set
        End Property

        Public Property Mabda() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.MabdaColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.MabdaColumn) = value
            End Set
        End Property

        Public Property Commision() As Double
            Get
                Return CType(Me(Me.tableAnbarSelect.CommisionColumn),Double)
            End Get
            Set
                Me(Me.tableAnbarSelect.CommisionColumn) = value
            End Set
        End Property

        Public Property StartStr() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.StartStrColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.StartStrColumn) = value
            End Set
        End Property

        Public Property End1Str() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.End1StrColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.End1StrColumn) = value
            End Set
        End Property

        Public Property End2Str() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.End2StrColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.End2StrColumn) = value
            End Set
        End Property

        Public Property Ezafeh1() As Decimal
            Get
                Return CType(Me(Me.tableAnbarSelect.Ezafeh1Column),Decimal)
            End Get
            Set
                Me(Me.tableAnbarSelect.Ezafeh1Column) = value
            End Set
        End Property

        Public Property Ezafeh2() As Decimal
            Get
                Return CType(Me(Me.tableAnbarSelect.Ezafeh2Column),Decimal)
            End Get
            Set
                Me(Me.tableAnbarSelect.Ezafeh2Column) = value
            End Set
        End Property

        Public Property EzayeshType() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.EzayeshTypeColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.EzayeshTypeColumn) = value
            End Set
        End Property

        Public Property Sarak() As Double
            Get
                Return CType(Me(Me.tableAnbarSelect.SarakColumn),Double)
            End Get
            Set
                Me(Me.tableAnbarSelect.SarakColumn) = value
            End Set
        End Property

        Public Property ID() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.IDColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.IDColumn) = value
            End Set
        End Property

        Public Property Days() As Integer
            Get
                Return CType(Me(Me.tableAnbarSelect.DaysColumn),Integer)
            End Get
            Set
                Me(Me.tableAnbarSelect.DaysColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.DescriptionColumn) = value
            End Set
        End Property

        Public Property Order() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.OrderColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.OrderColumn) = value
            End Set
        End Property

        Public Property [Select]() As Boolean
            Get
                Return CType(Me(Me.tableAnbarSelect.SelectColumn),Boolean)
            End Get
            Set
                Me(Me.tableAnbarSelect.SelectColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableAnbarSelect.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAnbarSelect.SelectedColumn) = value
            End Set
        End Property

        Public Property Used() As Decimal
            Get
                Return CType(Me(Me.tableAnbarSelect.UsedColumn),Decimal)
            End Get
            Set
                Me(Me.tableAnbarSelect.UsedColumn) = value
            End Set
        End Property

        Public Property Number() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.NumberColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.NumberColumn) = value
            End Set
        End Property

        Public Property WareDatePer() As String
            Get
                Return CType(Me(Me.tableAnbarSelect.WareDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAnbarSelect.WareDatePerColumn) = value
            End Set
        End Property

        Public Property IsEnded() As Boolean
            Get
                Return CType(Me(Me.tableAnbarSelect.IsEndedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAnbarSelect.IsEndedColumn) = value
            End Set
        End Property

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableAnbarSelect.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableAnbarSelect.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableAnbarSelect.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDaysNull() As Boolean
            Return Me.IsNull(Me.tableAnbarSelect.DaysColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAnbarSelect.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAnbarSelect.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableAnbarSelect.SelectedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AnbarSelectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AnbarSelectRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AnbarSelectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AnbarSelectRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class ForChequeSelectDataTable
        Inherits Global.System.Data.TypedTableBase(Of ForChequeSelectRow)
        
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property ForTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForType
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ForChequeSelectRow
            Get
                Return CType(Me.Rows(index),ForChequeSelectRow)
            End Get
        End Property

        Public Event ForChequeSelectRowChanging As ForChequeSelectRowChangeEventHandler

        Public Event ForChequeSelectRowChanged As ForChequeSelectRowChangeEventHandler

        Public Event ForChequeSelectRowDeleting As ForChequeSelectRowChangeEventHandler

        Public Event ForChequeSelectRowDeleted As ForChequeSelectRowChangeEventHandler

        Public Overloads Sub AddForChequeSelectRow(ByVal row As ForChequeSelectRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddForChequeSelectRow(ByVal Type As String, ByVal Number As Integer, ByVal DatePer As String, ByVal Warehouse As Integer, ByVal TotalPrice As Decimal, ByVal ChequeValue As String, ByVal Remainder As Double, ByVal ID As String, ByVal ForType As Short) As ForChequeSelectRow
            Dim rowForChequeSelectRow As ForChequeSelectRow = CType(Me.NewRow,ForChequeSelectRow)
            Dim columnValuesArray() As Object = New Object() {Type, Number, DatePer, Warehouse, TotalPrice, ChequeValue, Remainder, ID, ForType}
            rowForChequeSelectRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowForChequeSelectRow)
            Return rowForChequeSelectRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ForChequeSelectDataTable = CType(MyBase.Clone,ForChequeSelectDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ForChequeSelectDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnType = MyBase.Columns("Type")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnDatePer = MyBase.Columns("DatePer")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnChequeValue = MyBase.Columns("ChequeValue")
            Me.columnRemainder = MyBase.Columns("Remainder")
            Me.columnID = MyBase.Columns("ID")
            Me.columnForType = MyBase.Columns("ForType")
        End Sub

        Private Sub InitClass()
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnDatePer = New Global.System.Data.DataColumn("DatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePer)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnChequeValue = New Global.System.Data.DataColumn("ChequeValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeValue)
            Me.columnRemainder = New Global.System.Data.DataColumn("Remainder", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemainder)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnForType = New Global.System.Data.DataColumn("ForType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForType)
        End Sub

        Public Function NewForChequeSelectRow() As ForChequeSelectRow
            Return CType(Me.NewRow,ForChequeSelectRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ForChequeSelectRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ForChequeSelectRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ForChequeSelectRowChangedEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowChanged(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ForChequeSelectRowChangingEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowChanging(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ForChequeSelectRowDeletedEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowDeleted(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ForChequeSelectRowDeletingEvent) Is Nothing) Then
                RaiseEvent ForChequeSelectRowDeleting(Me, New ForChequeSelectRowChangeEvent(CType(e.Row,ForChequeSelectRow), e.Action))
            End If
        End Sub

        Public Sub RemoveForChequeSelectRow(ByVal row As ForChequeSelectRow)
            Me.Rows.Remove(row)
        End Sub

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTemp = New dsTemp()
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
            attribute2.FixedValue = "ForChequeSelectDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ForChequeSelectRow
        Inherits Global.System.Data.DataRow
        
        Private tableForChequeSelect As ForChequeSelectDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableForChequeSelect = CType(Me.Table,ForChequeSelectDataTable)
        End Sub

        Public Property Type() As String
            Get
                Return CType(Me(Me.tableForChequeSelect.TypeColumn),String)
            End Get
            Set
                Me(Me.tableForChequeSelect.TypeColumn) = value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return CType(Me(Me.tableForChequeSelect.NumberColumn),Integer)
            End Get
            Set
                Me(Me.tableForChequeSelect.NumberColumn) = value
            End Set
        End Property

        Public Property DatePer() As String
            Get
                Return CType(Me(Me.tableForChequeSelect.DatePerColumn),String)
            End Get
            Set
                Me(Me.tableForChequeSelect.DatePerColumn) = value
            End Set
        End Property

        Public Property Warehouse() As Integer
            Get
                Return CType(Me(Me.tableForChequeSelect.WarehouseColumn),Integer)
            End Get
            Set
                Me(Me.tableForChequeSelect.WarehouseColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableForChequeSelect.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableForChequeSelect.TotalPriceColumn) = value
            End Set
        End Property

        Public Property ChequeValue() As String
            Get
                Return CType(Me(Me.tableForChequeSelect.ChequeValueColumn),String)
            End Get
            Set
                Me(Me.tableForChequeSelect.ChequeValueColumn) = value
            End Set
        End Property

        Public Property Remainder() As Double
            Get
                Return CType(Me(Me.tableForChequeSelect.RemainderColumn),Double)
            End Get
            Set
                Me(Me.tableForChequeSelect.RemainderColumn) = value
            End Set
        End Property

        Public Property ID() As String
            Get
                Return CType(Me(Me.tableForChequeSelect.IDColumn),String)
            End Get
            Set
                Me(Me.tableForChequeSelect.IDColumn) = value
            End Set
        End Property

        Public Property ForType() As Short
            Get
                Return CType(Me(Me.tableForChequeSelect.ForTypeColumn),Short)
            End Get
            Set
                Me(Me.tableForChequeSelect.ForTypeColumn) = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableForChequeSelect.TypeColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableForChequeSelect.TotalPriceColumn)
        End Function

        Public Function IsChequeValueNull() As Boolean
            Return Me.IsNull(Me.tableForChequeSelect.ChequeValueColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ForChequeSelectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ForChequeSelectRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ForChequeSelectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ForChequeSelectRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MandehHesabVaznpoolDataTable
        Inherits Global.System.Data.TypedTableBase(Of MandehHesabVaznpoolRow)
        
        Public Sub New()
            Me.New(false)
        End Sub

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "MandehHesabVaznpool"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MandehHesabVaznpoolRow
            Get
                Return CType(Me.Rows(index),MandehHesabVaznpoolRow)
            End Get
        End Property

        Public Event MandehHesabVaznpoolRowChanging As MandehHesabVaznpoolRowChangeEventHandler

        Public Event MandehHesabVaznpoolRowChanged As MandehHesabVaznpoolRowChangeEventHandler

        Public Event MandehHesabVaznpoolRowDeleting As MandehHesabVaznpoolRowChangeEventHandler

        Public Event MandehHesabVaznpoolRowDeleted As MandehHesabVaznpoolRowChangeEventHandler

        Public Overloads Sub AddMandehHesabVaznpoolRow(ByVal row As MandehHesabVaznpoolRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddMandehHesabVaznpoolRow() As MandehHesabVaznpoolRow
            Dim rowMandehHesabVaznpoolRow As MandehHesabVaznpoolRow = CType(Me.NewRow,MandehHesabVaznpoolRow)
            Dim columnValuesArray() As Object = New Object() {}
            rowMandehHesabVaznpoolRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMandehHesabVaznpoolRow)
            Return rowMandehHesabVaznpoolRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MandehHesabVaznpoolDataTable = CType(MyBase.Clone,MandehHesabVaznpoolDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MandehHesabVaznpoolDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewMandehHesabVaznpoolRow() As MandehHesabVaznpoolRow
            Return CType(Me.NewRow,MandehHesabVaznpoolRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MandehHesabVaznpoolRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MandehHesabVaznpoolRow)
        End Function

        Private Sub InitExpressions()
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MandehHesabVaznpoolRowChangedEvent) Is Nothing) Then
                RaiseEvent MandehHesabVaznpoolRowChanged(Me, New MandehHesabVaznpoolRowChangeEvent(CType(e.Row,MandehHesabVaznpoolRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MandehHesabVaznpoolRowChangingEvent) Is Nothing) Then
                RaiseEvent MandehHesabVaznpoolRowChanging(Me, New MandehHesabVaznpoolRowChangeEvent(CType(e.Row,MandehHesabVaznpoolRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MandehHesabVaznpoolRowDeletedEvent) Is Nothing) Then
                RaiseEvent MandehHesabVaznpoolRowDeleted(Me, New MandehHesabVaznpoolRowChangeEvent(CType(e.Row,MandehHesabVaznpoolRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MandehHesabVaznpoolRowDeletingEvent) Is Nothing) Then
                RaiseEvent MandehHesabVaznpoolRowDeleting(Me, New MandehHesabVaznpoolRowChangeEvent(CType(e.Row,MandehHesabVaznpoolRow), e.Action))
            End If
        End Sub

        Public Sub RemoveMandehHesabVaznpoolRow(ByVal row As MandehHesabVaznpoolRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MandehHesabVaznpoolRow
        Inherits Global.System.Data.DataRow
        
        Private tableMandehHesabVaznpool As MandehHesabVaznpoolDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMandehHesabVaznpool = CType(Me.Table,MandehHesabVaznpoolDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class MandehHesabVaznpoolRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MandehHesabVaznpoolRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As MandehHesabVaznpoolRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As MandehHesabVaznpoolRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class UsanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of UsanceRow)
        
        Private columnState As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnUsance As Global.System.Data.DataColumn

        Private columnSum As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Usance"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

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

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property UsanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsance
            End Get
        End Property

        Public ReadOnly Property SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSum
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As UsanceRow
            Get
                Return CType(Me.Rows(index),UsanceRow)
            End Get
        End Property

        Public Event UsanceRowChanging As UsanceRowChangeEventHandler

        Public Event UsanceRowChanged As UsanceRowChangeEventHandler

        Public Event UsanceRowDeleting As UsanceRowChangeEventHandler

        Public Event UsanceRowDeleted As UsanceRowChangeEventHandler

        Public Overloads Sub AddUsanceRow(ByVal row As UsanceRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddUsanceRow(ByVal State As Integer, ByVal Value As Decimal, ByVal Usance As Decimal, ByVal Sum As String) As UsanceRow
            Dim rowUsanceRow As UsanceRow = CType(Me.NewRow,UsanceRow)
            Dim columnValuesArray() As Object = New Object() {State, Value, Usance, Sum}
            rowUsanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsanceRow)
            Return rowUsanceRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UsanceDataTable = CType(MyBase.Clone,UsanceDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UsanceDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnState = MyBase.Columns("State")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnUsance = MyBase.Columns("Usance")
            Me.columnSum = MyBase.Columns("Sum")
        End Sub

        Private Sub InitClass()
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnUsance = New Global.System.Data.DataColumn("Usance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsance)
            Me.columnSum = New Global.System.Data.DataColumn("Sum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSum)
        End Sub

        Public Function NewUsanceRow() As UsanceRow
            Return CType(Me.NewRow,UsanceRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsanceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsanceRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UsanceRowChangedEvent) Is Nothing) Then
                RaiseEvent UsanceRowChanged(Me, New UsanceRowChangeEvent(CType(e.Row,UsanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UsanceRowChangingEvent) Is Nothing) Then
                RaiseEvent UsanceRowChanging(Me, New UsanceRowChangeEvent(CType(e.Row,UsanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UsanceRowDeletedEvent) Is Nothing) Then
                RaiseEvent UsanceRowDeleted(Me, New UsanceRowChangeEvent(CType(e.Row,UsanceRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UsanceRowDeletingEvent) Is Nothing) Then
                RaiseEvent UsanceRowDeleting(Me, New UsanceRowChangeEvent(CType(e.Row,UsanceRow), e.Action))
            End If
        End Sub

        Public Sub RemoveUsanceRow(ByVal row As UsanceRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class UsanceRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsance As UsanceDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsance = CType(Me.Table,UsanceDataTable)
        End Sub

        Public Property State() As Integer
            Get
                Return CType(Me(Me.tableUsance.StateColumn),Integer)
            End Get
            Set
                Me(Me.tableUsance.StateColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableUsance.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableUsance.ValueColumn) = value
            End Set
        End Property

        Public Property Usance() As Decimal
            Get
                Return CType(Me(Me.tableUsance.UsanceColumn),Decimal)
            End Get
            Set
                Me(Me.tableUsance.UsanceColumn) = value
            End Set
        End Property

        Public Property Sum() As String
            Get
                Return CType(Me(Me.tableUsance.SumColumn),String)
            End Get
            Set
                Me(Me.tableUsance.SumColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class UsanceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UsanceRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As UsanceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As UsanceRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
