Option Strict Off
Option Explicit On

Partial Public Class dsPOS
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub POSMainRowChangeEventHandler(ByVal sender As Object, ByVal e As POSMainRowChangeEvent)
    
    Public Delegate Sub POSDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As POSDetailRowChangeEvent)
    
    Public Delegate Sub ViwPOSDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As ViwPOSDetailRowChangeEvent)
    
    Public Delegate Sub AccDocItemRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocItemRowChangeEvent)
    
    Public Delegate Sub AccDocHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As AccDocHeaderRowChangeEvent)
    
    Public Delegate Sub POSCashRowChangeEventHandler(ByVal sender As Object, ByVal e As POSCashRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class POSMainDataTable
        Inherits Global.System.Data.TypedTableBase(Of POSMainRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnPrintFormatID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnDate As Global.System.Data.DataColumn

        Private columnPersonTotalID As Global.System.Data.DataColumn

        Private columnPersonControlID As Global.System.Data.DataColumn

        Private columnPersonDetailID1 As Global.System.Data.DataColumn

        Private columnPersonDetailID2 As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnDiscont As Global.System.Data.DataColumn

        Private columnDiscontIsPercent As Global.System.Data.DataColumn

        Private columnPayPOS As Global.System.Data.DataColumn

        Private columnPayCash As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnCashDate As Global.System.Data.DataColumn

        Private columnCashNo As Global.System.Data.DataColumn

        Private columnCashName As Global.System.Data.DataColumn

        Private columnCashIDPay As Global.System.Data.DataColumn

        Private columnCashIDPos As Global.System.Data.DataColumn

        Private columnCashIDCredit As Global.System.Data.DataColumn

        Private columnPersonName As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnUpdaterName As Global.System.Data.DataColumn

        Private columnPerUpdateDate As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "POSMain"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property PrintFormatIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintFormatID
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property

        Public ReadOnly Property PersonTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonTotalID
            End Get
        End Property

        Public ReadOnly Property PersonControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonControlID
            End Get
        End Property

        Public ReadOnly Property PersonDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID1
            End Get
        End Property

        Public ReadOnly Property PersonDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonDetailID2
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property DiscontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscont
            End Get
        End Property

        Public ReadOnly Property DiscontIsPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscontIsPercent
            End Get
        End Property

        Public ReadOnly Property PayPOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayPOS
            End Get
        End Property

        Public ReadOnly Property PayCashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayCash
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property CashDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDate
            End Get
        End Property

        Public ReadOnly Property CashNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashNo
            End Get
        End Property

        Public ReadOnly Property CashNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashName
            End Get
        End Property

        Public ReadOnly Property CashIDPayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashIDPay
            End Get
        End Property

        Public ReadOnly Property CashIDPosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashIDPos
            End Get
        End Property

        Public ReadOnly Property CashIDCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashIDCredit
            End Get
        End Property

        Public ReadOnly Property PersonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonName
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        Public ReadOnly Property PerUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerUpdateDate
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As POSMainRow
            Get
                Return CType(Me.Rows(index),POSMainRow)
            End Get
        End Property

        Public Event POSMainRowChanging As POSMainRowChangeEventHandler

        Public Event POSMainRowChanged As POSMainRowChangeEventHandler

        Public Event POSMainRowDeleting As POSMainRowChangeEventHandler

        Public Event POSMainRowDeleted As POSMainRowChangeEventHandler

        Public Overloads Sub AddPOSMainRow(ByVal row As POSMainRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddPOSMainRow(ByVal Status As Integer, ByVal PrintFormatID As Long, ByVal Number As Long, ByVal _Date As Date, ByVal PersonTotalID As Long, ByVal PersonControlID As Long, ByVal PersonDetailID1 As Long, ByVal PersonDetailID2 As Long, ByVal Description As String, ByVal Discont As Decimal, ByVal DiscontIsPercent As Boolean, ByVal PayPOS As Decimal, ByVal PayCash As Decimal, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal CashDate As Date, ByVal CashNo As Integer, ByVal CashName As String, ByVal parentPOSCashRowByFK_POSCash_POSMainPay As POSCashRow, ByVal parentPOSCashRowByFK_POSCash_POSMainPos As POSCashRow, ByVal parentPOSCashRowByFK_POSCash_POSMainCredit As POSCashRow, ByVal PersonName As String, ByVal Selected As Boolean, ByVal UpdaterName As String, ByVal PerUpdateDate As String, ByVal parentAccDocItemRowByFK_POSMain_AccDocItem As AccDocItemRow, ByVal parentAccDocHeaderRowByPOSMain_AccDocHeader As AccDocHeaderRow) As POSMainRow
            Dim rowPOSMainRow As POSMainRow = CType(Me.NewRow,POSMainRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Status, PrintFormatID, Number, _Date, PersonTotalID, PersonControlID, PersonDetailID1, PersonDetailID2, Description, Discont, DiscontIsPercent, PayPOS, PayCash, UpdateDate, Updater, CashDate, CashNo, CashName, Nothing, Nothing, Nothing, PersonName, Selected, UpdaterName, PerUpdateDate, Nothing, Nothing}
            If (Not (parentPOSCashRowByFK_POSCash_POSMainPay) Is Nothing) Then
                columnValuesArray(19) = parentPOSCashRowByFK_POSCash_POSMainPay("ID")
            End If
            If (Not (parentPOSCashRowByFK_POSCash_POSMainPos) Is Nothing) Then
                columnValuesArray(20) = parentPOSCashRowByFK_POSCash_POSMainPos("ID")
            End If
            If (Not (parentPOSCashRowByFK_POSCash_POSMainCredit) Is Nothing) Then
                columnValuesArray(21) = parentPOSCashRowByFK_POSCash_POSMainCredit("ID")
            End If
            If (Not (parentAccDocItemRowByFK_POSMain_AccDocItem) Is Nothing) Then
                columnValuesArray(26) = parentAccDocItemRowByFK_POSMain_AccDocItem("ID")
            End If
            If (Not (parentAccDocHeaderRowByPOSMain_AccDocHeader) Is Nothing) Then
                columnValuesArray(27) = parentAccDocHeaderRowByPOSMain_AccDocHeader("ID")
            End If
            rowPOSMainRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPOSMainRow)
            Return rowPOSMainRow
        End Function

        Public Function FindByID(ByVal ID As Long) As POSMainRow
            Return CType(Me.Rows.Find(New Object() {ID}),POSMainRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As POSMainDataTable = CType(MyBase.Clone,POSMainDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POSMainDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnPrintFormatID = MyBase.Columns("PrintFormatID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnPersonTotalID = MyBase.Columns("PersonTotalID")
            Me.columnPersonControlID = MyBase.Columns("PersonControlID")
            Me.columnPersonDetailID1 = MyBase.Columns("PersonDetailID1")
            Me.columnPersonDetailID2 = MyBase.Columns("PersonDetailID2")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDiscont = MyBase.Columns("Discont")
            Me.columnDiscontIsPercent = MyBase.Columns("DiscontIsPercent")
            Me.columnPayPOS = MyBase.Columns("PayPOS")
            Me.columnPayCash = MyBase.Columns("PayCash")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnCashDate = MyBase.Columns("CashDate")
            Me.columnCashNo = MyBase.Columns("CashNo")
            Me.columnCashName = MyBase.Columns("CashName")
            Me.columnCashIDPay = MyBase.Columns("CashIDPay")
            Me.columnCashIDPos = MyBase.Columns("CashIDPos")
            Me.columnCashIDCredit = MyBase.Columns("CashIDCredit")
            Me.columnPersonName = MyBase.Columns("PersonName")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnPerUpdateDate = MyBase.Columns("PerUpdateDate")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnPrintFormatID = New Global.System.Data.DataColumn("PrintFormatID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintFormatID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate)
            Me.columnPersonTotalID = New Global.System.Data.DataColumn("PersonTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonTotalID)
            Me.columnPersonControlID = New Global.System.Data.DataColumn("PersonControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonControlID)
            Me.columnPersonDetailID1 = New Global.System.Data.DataColumn("PersonDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID1)
            Me.columnPersonDetailID2 = New Global.System.Data.DataColumn("PersonDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonDetailID2)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDiscont = New Global.System.Data.DataColumn("Discont", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscont)
            Me.columnDiscontIsPercent = New Global.System.Data.DataColumn("DiscontIsPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscontIsPercent)
            Me.columnPayPOS = New Global.System.Data.DataColumn("PayPOS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPOS)
            Me.columnPayCash = New Global.System.Data.DataColumn("PayCash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayCash)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnCashDate = New Global.System.Data.DataColumn("CashDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDate)
            Me.columnCashNo = New Global.System.Data.DataColumn("CashNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashNo)
            Me.columnCashName = New Global.System.Data.DataColumn("CashName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashName)
            Me.columnCashIDPay = New Global.System.Data.DataColumn("CashIDPay", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashIDPay)
            Me.columnCashIDPos = New Global.System.Data.DataColumn("CashIDPos", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashIDPos)
            Me.columnCashIDCredit = New Global.System.Data.DataColumn("CashIDCredit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashIDCredit)
            Me.columnPersonName = New Global.System.Data.DataColumn("PersonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonName)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnUpdaterName = New Global.System.Data.DataColumn("UpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterName)
            Me.columnPerUpdateDate = New Global.System.Data.DataColumn("PerUpdateDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerUpdateDate)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewPOSMainRow() As POSMainRow
            Return CType(Me.NewRow,POSMainRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New POSMainRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(POSMainRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.POSMainRowChangedEvent) Is Nothing) Then
                RaiseEvent POSMainRowChanged(Me, New POSMainRowChangeEvent(CType(e.Row,POSMainRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.POSMainRowChangingEvent) Is Nothing) Then
                RaiseEvent POSMainRowChanging(Me, New POSMainRowChangeEvent(CType(e.Row,POSMainRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.POSMainRowDeletedEvent) Is Nothing) Then
                RaiseEvent POSMainRowDeleted(Me, New POSMainRowChangeEvent(CType(e.Row,POSMainRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.POSMainRowDeletingEvent) Is Nothing) Then
                RaiseEvent POSMainRowDeleting(Me, New POSMainRowChangeEvent(CType(e.Row,POSMainRow), e.Action))
            End If
        End Sub

        Public Sub RemovePOSMainRow(ByVal row As POSMainRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class POSMainRow
        Inherits Global.System.Data.DataRow
        
        Private tablePOSMain As POSMainDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePOSMain = CType(Me.Table,POSMainDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.IDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.IDColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tablePOSMain.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSMain.StatusColumn) = value
            End Set
        End Property

        Public Property PrintFormatID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.PrintFormatIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.PrintFormatIDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tablePOSMain.NumberColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.NumberColumn) = value
            End Set
        End Property

        Public Property _Date() As Date
            Get
                Return CType(Me(Me.tablePOSMain.DateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSMain.DateColumn) = value
            End Set
        End Property

        Public Property PersonTotalID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.PersonTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.PersonTotalIDColumn) = value
            End Set
        End Property

        Public Property PersonControlID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.PersonControlIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.PersonControlIDColumn) = value
            End Set
        End Property

        Public Property PersonDetailID1() As Long
            Get
                Return CType(Me(Me.tablePOSMain.PersonDetailID1Column),Long)
            End Get
            Set
                Me(Me.tablePOSMain.PersonDetailID1Column) = value
            End Set
        End Property

        Public Property PersonDetailID2() As Long
            Get
                Return CType(Me(Me.tablePOSMain.PersonDetailID2Column),Long)
            End Get
            Set
                Me(Me.tablePOSMain.PersonDetailID2Column) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tablePOSMain.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tablePOSMain.DescriptionColumn) = value
            End Set
        End Property

        Public Property Discont() As Decimal
            Get
                Return CType(Me(Me.tablePOSMain.DiscontColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSMain.DiscontColumn) = value
            End Set
        End Property

        Public Property DiscontIsPercent() As Boolean
            Get
                Return CType(Me(Me.tablePOSMain.DiscontIsPercentColumn),Boolean)
            End Get
            Set
                Me(Me.tablePOSMain.DiscontIsPercentColumn) = value
            End Set
        End Property

        Public Property PayPOS() As Decimal
            Get
                Return CType(Me(Me.tablePOSMain.PayPOSColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSMain.PayPOSColumn) = value
            End Set
        End Property

        Public Property PayCash() As Decimal
            Get
                Return CType(Me(Me.tablePOSMain.PayCashColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSMain.PayCashColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tablePOSMain.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSMain.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tablePOSMain.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.UpdaterColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tablePOSMain.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSMain.CashDateColumn) = value
            End Set
        End Property

        Public Property CashNo() As Integer
            Get
                Return CType(Me(Me.tablePOSMain.CashNoColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSMain.CashNoColumn) = value
            End Set
        End Property

        Public Property CashName() As String
            Get
                Return CType(Me(Me.tablePOSMain.CashNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSMain.CashNameColumn) = value
            End Set
        End Property

        Public Property CashIDPay() As Long
            Get
                Return CType(Me(Me.tablePOSMain.CashIDPayColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.CashIDPayColumn) = value
            End Set
        End Property

        Public Property CashIDPos() As Long
            Get
                Return CType(Me(Me.tablePOSMain.CashIDPosColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.CashIDPosColumn) = value
            End Set
        End Property

        Public Property CashIDCredit() As Long
            Get
                Return CType(Me(Me.tablePOSMain.CashIDCreditColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.CashIDCreditColumn) = value
            End Set
        End Property

        Public Property PersonName() As String
            Get
                Return CType(Me(Me.tablePOSMain.PersonNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSMain.PersonNameColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tablePOSMain.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePOSMain.SelectedColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tablePOSMain.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSMain.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property PerUpdateDate() As String
            Get
                Return CType(Me(Me.tablePOSMain.PerUpdateDateColumn),String)
            End Get
            Set
                Me(Me.tablePOSMain.PerUpdateDateColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tablePOSMain.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSMain.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property POSCashRowByFK_POSCash_POSMainPay() As POSCashRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_POSCash_POSMainPay")),POSCashRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_POSCash_POSMainPay"))
            End Set
        End Property

        Public Property POSCashRowByFK_POSCash_POSMainPos() As POSCashRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_POSCash_POSMainPos")),POSCashRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_POSCash_POSMainPos"))
            End Set
        End Property

        Public Property POSCashRowByFK_POSCash_POSMainCredit() As POSCashRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_POSCash_POSMainCredit")),POSCashRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_POSCash_POSMainCredit"))
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("POSMain_AccDocHeader")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("POSMain_AccDocHeader"))
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_POSMain_AccDocItem")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_POSMain_AccDocItem"))
            End Set
        End Property

        Public Function GetPOSDetailRows() As POSDetailRow()
            If (Me.Table.ChildRelations("POSMain_POSDetail") Is Nothing) Then
                Return New POSDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("POSMain_POSDetail")),POSDetailRow())
            End If
        End Function

        Public Function GetViwPOSDetailRows() As ViwPOSDetailRow()
            If (Me.Table.ChildRelations("POSMain_ViwPOSDetail1") Is Nothing) Then
                Return New ViwPOSDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("POSMain_ViwPOSDetail1")),ViwPOSDetailRow())
            End If
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.StatusColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tablePOSMain.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDiscontNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.DiscontColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.UpdaterColumn)
        End Function

        Public Function IsCashNameNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.CashNameColumn)
        End Function

        Public Function IsPersonNameNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.PersonNameColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.SelectedColumn)
        End Function

        Public Function IsPerUpdateDateNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.PerUpdateDateColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tablePOSMain.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tablePOSMain.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tablePOSMain.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class POSMainRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As POSMainRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As POSMainRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As POSMainRow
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
    Partial Public Class POSDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of POSDetailRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnMainID As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnUnit As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "POSDetail"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property MainIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainID
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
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

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As POSDetailRow
            Get
                Return CType(Me.Rows(index),POSDetailRow)
            End Get
        End Property

        Public Event POSDetailRowChanging As POSDetailRowChangeEventHandler

        Public Event POSDetailRowChanged As POSDetailRowChangeEventHandler

        Public Event POSDetailRowDeleting As POSDetailRowChangeEventHandler

        Public Event POSDetailRowDeleted As POSDetailRowChangeEventHandler

        Public Overloads Sub AddPOSDetailRow(ByVal row As POSDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddPOSDetailRow(ByVal parentPOSMainRowByPOSMain_POSDetail As POSMainRow, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal Status As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Unit As Long) As POSDetailRow
            Dim rowPOSDetailRow As POSDetailRow = CType(Me.NewRow,POSDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Request, NetPrice, TotalPrice, Status, UpdateDate, Updater, Unit}
            If (Not (parentPOSMainRowByPOSMain_POSDetail) Is Nothing) Then
                columnValuesArray(1) = parentPOSMainRowByPOSMain_POSDetail("ID")
            End If
            rowPOSDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPOSDetailRow)
            Return rowPOSDetailRow
        End Function

        Public Function FindByID(ByVal ID As Long) As POSDetailRow
            Return CType(Me.Rows.Find(New Object() {ID}),POSDetailRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As POSDetailDataTable = CType(MyBase.Clone,POSDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POSDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnMainID = MyBase.Columns("MainID")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnUnit = MyBase.Columns("Unit")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnMainID = New Global.System.Data.DataColumn("MainID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainID)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewPOSDetailRow() As POSDetailRow
            Return CType(Me.NewRow,POSDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New POSDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(POSDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.POSDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent POSDetailRowChanged(Me, New POSDetailRowChangeEvent(CType(e.Row,POSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.POSDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent POSDetailRowChanging(Me, New POSDetailRowChangeEvent(CType(e.Row,POSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.POSDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent POSDetailRowDeleted(Me, New POSDetailRowChangeEvent(CType(e.Row,POSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.POSDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent POSDetailRowDeleting(Me, New POSDetailRowChangeEvent(CType(e.Row,POSDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemovePOSDetailRow(ByVal row As POSDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class POSDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tablePOSDetail As POSDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePOSDetail = CType(Me.Table,POSDetailDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.IDColumn) = value
            End Set
        End Property

        Public Property MainID() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.MainIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.MainIDColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tablePOSDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSDetail.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tablePOSDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tablePOSDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tablePOSDetail.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSDetail.StatusColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tablePOSDetail.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSDetail.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.UpdaterColumn) = value
            End Set
        End Property

        Public Property Unit() As Long
            Get
                Return CType(Me(Me.tablePOSDetail.UnitColumn),Long)
            End Get
            Set
                Me(Me.tablePOSDetail.UnitColumn) = value
            End Set
        End Property

        Public Property POSMainRow() As POSMainRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("POSMain_POSDetail")),POSMainRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("POSMain_POSDetail"))
            End Set
        End Property

        Public Function GetViwPOSDetailRows() As ViwPOSDetailRow()
            If (Me.Table.ChildRelations("POSMain_ViwPOSDetail") Is Nothing) Then
                Return New ViwPOSDetailRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("POSMain_ViwPOSDetail")),ViwPOSDetailRow())
            End If
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.OrderTotalIDColumn)
        End Function

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.TotalPriceColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.StatusColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.UpdaterColumn)
        End Function

        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tablePOSDetail.UnitColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class POSDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As POSDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As POSDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As POSDetailRow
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
    Partial Public Class ViwPOSDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of ViwPOSDetailRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnMainID As Global.System.Data.DataColumn

        Private columnRequest As Global.System.Data.DataColumn

        Private columnNetPrice As Global.System.Data.DataColumn

        Private columnTotalPrice As Global.System.Data.DataColumn

        Private columnOrderTitle As Global.System.Data.DataColumn

        Private columnOrderTotalID As Global.System.Data.DataColumn

        Private columnOrderControlID As Global.System.Data.DataColumn

        Private columnOrderDetailID1 As Global.System.Data.DataColumn

        Private columnOrderDetailID2 As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnUnitName As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnOrderCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ViwPOSDetail"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property MainIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainID
            End Get
        End Property

        Public ReadOnly Property RequestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequest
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

        Public ReadOnly Property OrderTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTitle
            End Get
        End Property

        Public ReadOnly Property OrderTotalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderTotalID
            End Get
        End Property

        Public ReadOnly Property OrderControlIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderControlID
            End Get
        End Property

        Public ReadOnly Property OrderDetailID1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID1
            End Get
        End Property

        Public ReadOnly Property OrderDetailID2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderDetailID2
            End Get
        End Property

        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property

        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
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

        Public ReadOnly Property OrderCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderCode
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ViwPOSDetailRow
            Get
                Return CType(Me.Rows(index),ViwPOSDetailRow)
            End Get
        End Property

        Public Event ViwPOSDetailRowChanging As ViwPOSDetailRowChangeEventHandler

        Public Event ViwPOSDetailRowChanged As ViwPOSDetailRowChangeEventHandler

        Public Event ViwPOSDetailRowDeleting As ViwPOSDetailRowChangeEventHandler

        Public Event ViwPOSDetailRowDeleted As ViwPOSDetailRowChangeEventHandler

        Public Overloads Sub AddViwPOSDetailRow(ByVal row As ViwPOSDetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddViwPOSDetailRow(ByVal parentPOSMainRowByPOSMain_ViwPOSDetail1 As POSMainRow, ByVal Request As Decimal, ByVal NetPrice As Decimal, ByVal TotalPrice As Decimal, ByVal OrderTitle As String, ByVal OrderTotalID As Long, ByVal OrderControlID As Long, ByVal OrderDetailID1 As Long, ByVal OrderDetailID2 As Long, ByVal Status As Integer, ByVal Selected As Boolean, ByVal UnitName As String, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal OrderCode As String) As ViwPOSDetailRow
            Dim rowViwPOSDetailRow As ViwPOSDetailRow = CType(Me.NewRow,ViwPOSDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Request, NetPrice, TotalPrice, OrderTitle, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Status, Selected, UnitName, BackColor, ForeColor, OrderCode}
            If (Not (parentPOSMainRowByPOSMain_ViwPOSDetail1) Is Nothing) Then
                columnValuesArray(1) = parentPOSMainRowByPOSMain_ViwPOSDetail1("ID")
            End If
            rowViwPOSDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowViwPOSDetailRow)
            Return rowViwPOSDetailRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ViwPOSDetailDataTable = CType(MyBase.Clone,ViwPOSDetailDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ViwPOSDetailDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnMainID = MyBase.Columns("MainID")
            Me.columnRequest = MyBase.Columns("Request")
            Me.columnNetPrice = MyBase.Columns("NetPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnOrderTitle = MyBase.Columns("OrderTitle")
            Me.columnOrderTotalID = MyBase.Columns("OrderTotalID")
            Me.columnOrderControlID = MyBase.Columns("OrderControlID")
            Me.columnOrderDetailID1 = MyBase.Columns("OrderDetailID1")
            Me.columnOrderDetailID2 = MyBase.Columns("OrderDetailID2")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnOrderCode = MyBase.Columns("OrderCode")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnMainID = New Global.System.Data.DataColumn("MainID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainID)
            Me.columnRequest = New Global.System.Data.DataColumn("Request", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequest)
            Me.columnNetPrice = New Global.System.Data.DataColumn("NetPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnOrderTitle = New Global.System.Data.DataColumn("OrderTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTitle)
            Me.columnOrderTotalID = New Global.System.Data.DataColumn("OrderTotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderTotalID)
            Me.columnOrderControlID = New Global.System.Data.DataColumn("OrderControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderControlID)
            Me.columnOrderDetailID1 = New Global.System.Data.DataColumn("OrderDetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID1)
            Me.columnOrderDetailID2 = New Global.System.Data.DataColumn("OrderDetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDetailID2)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnOrderCode = New Global.System.Data.DataColumn("OrderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCode)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
        End Sub

        Public Function NewViwPOSDetailRow() As ViwPOSDetailRow
            Return CType(Me.NewRow,ViwPOSDetailRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ViwPOSDetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ViwPOSDetailRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ViwPOSDetailRowChangedEvent) Is Nothing) Then
                RaiseEvent ViwPOSDetailRowChanged(Me, New ViwPOSDetailRowChangeEvent(CType(e.Row,ViwPOSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ViwPOSDetailRowChangingEvent) Is Nothing) Then
                RaiseEvent ViwPOSDetailRowChanging(Me, New ViwPOSDetailRowChangeEvent(CType(e.Row,ViwPOSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ViwPOSDetailRowDeletedEvent) Is Nothing) Then
                RaiseEvent ViwPOSDetailRowDeleted(Me, New ViwPOSDetailRowChangeEvent(CType(e.Row,ViwPOSDetailRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ViwPOSDetailRowDeletingEvent) Is Nothing) Then
                RaiseEvent ViwPOSDetailRowDeleting(Me, New ViwPOSDetailRowChangeEvent(CType(e.Row,ViwPOSDetailRow), e.Action))
            End If
        End Sub

        Public Sub RemoveViwPOSDetailRow(ByVal row As ViwPOSDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ViwPOSDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableViwPOSDetail As ViwPOSDetailDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableViwPOSDetail = CType(Me.Table,ViwPOSDetailDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.IDColumn),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.IDColumn) = value
            End Set
        End Property

        Public Property MainID() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.MainIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.MainIDColumn) = value
            End Set
        End Property

        Public Property Request() As Decimal
            Get
                Return CType(Me(Me.tableViwPOSDetail.RequestColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwPOSDetail.RequestColumn) = value
            End Set
        End Property

        Public Property NetPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwPOSDetail.NetPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwPOSDetail.NetPriceColumn) = value
            End Set
        End Property

        Public Property TotalPrice() As Decimal
            Get
                Return CType(Me(Me.tableViwPOSDetail.TotalPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableViwPOSDetail.TotalPriceColumn) = value
            End Set
        End Property

        Public Property OrderTitle() As String
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderTitleColumn),String)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderTitleColumn) = value
            End Set
        End Property

        Public Property OrderTotalID() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderTotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderTotalIDColumn) = value
            End Set
        End Property

        Public Property OrderControlID() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderControlIDColumn) = value
            End Set
        End Property

        Public Property OrderDetailID1() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderDetailID1Column),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderDetailID1Column) = value
            End Set
        End Property

        Public Property OrderDetailID2() As Long
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderDetailID2Column),Long)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderDetailID2Column) = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tableViwPOSDetail.StatusColumn),Integer)
            End Get
            Set
                Me(Me.tableViwPOSDetail.StatusColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tableViwPOSDetail.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tableViwPOSDetail.SelectedColumn) = value
            End Set
        End Property

        Public Property UnitName() As String
            Get
                Return CType(Me(Me.tableViwPOSDetail.UnitNameColumn),String)
            End Get
            Set
                Me(Me.tableViwPOSDetail.UnitNameColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tableViwPOSDetail.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwPOSDetail.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tableViwPOSDetail.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tableViwPOSDetail.ForeColorColumn) = value
            End Set
        End Property

        Public Property OrderCode() As String
            Get
                Return CType(Me(Me.tableViwPOSDetail.OrderCodeColumn),String)
            End Get
            Set
                Me(Me.tableViwPOSDetail.OrderCodeColumn) = value
            End Set
        End Property

        Public Property POSDetailRow() As POSDetailRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("POSMain_ViwPOSDetail")),POSDetailRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("POSMain_ViwPOSDetail"))
            End Set
        End Property

        Public Property POSMainRow() As POSMainRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("POSMain_ViwPOSDetail1")),POSMainRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("POSMain_ViwPOSDetail1"))
            End Set
        End Property

        Public Function IsRequestNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.RequestColumn)
        End Function

        Public Function IsNetPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.NetPriceColumn)
        End Function

        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.TotalPriceColumn)
        End Function

        Public Function IsOrderTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.OrderTotalIDColumn)
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.StatusColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.SelectedColumn)
        End Function

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.UnitNameColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tableViwPOSDetail.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tableViwPOSDetail.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOrderCodeNull() As Boolean
            Return Me.IsNull(Me.tableViwPOSDetail.OrderCodeColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class ViwPOSDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ViwPOSDetailRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ViwPOSDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ViwPOSDetailRow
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
    Partial Public Class AccDocItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocItemRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnHeaderID As Global.System.Data.DataColumn

        Private columnTotalID As Global.System.Data.DataColumn

        Private columnControlID As Global.System.Data.DataColumn

        Private columnDetailID1 As Global.System.Data.DataColumn

        Private columnDetailID2 As Global.System.Data.DataColumn

        Private columnCredit As Global.System.Data.DataColumn

        Private columnDebit As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnShowOrder As Global.System.Data.DataColumn

        Private columnRelationID As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnRelationTable As Global.System.Data.DataColumn

        Private columnRelationTableID As Global.System.Data.DataColumn

        Private columnConfirmed As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocItem"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property HeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderID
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

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property ShowOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowOrder
            End Get
        End Property

        Public ReadOnly Property RelationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationID
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property RelationTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTable
            End Get
        End Property

        Public ReadOnly Property RelationTableIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelationTableID
            End Get
        End Property

        Public ReadOnly Property ConfirmedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmed
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocItemRow
            Get
                Return CType(Me.Rows(index),AccDocItemRow)
            End Get
        End Property

        Public Event AccDocItemRowChanging As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowChanged As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleting As AccDocItemRowChangeEventHandler

        Public Event AccDocItemRowDeleted As AccDocItemRowChangeEventHandler

        Public Overloads Sub AddAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocItemRow(ByVal parentAccDocHeaderRowByFK_AccDocItem_AccDocHeader As AccDocHeaderRow, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal Credit As Decimal, ByVal Debit As Decimal, ByVal Description As String, ByVal ShowOrder As Integer, ByVal RelationID As Integer, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal Flags As Integer, ByVal RelationTable As Integer, ByVal RelationTableID As Long, ByVal Confirmed As Boolean) As AccDocItemRow
            Dim rowAccDocItemRow As AccDocItemRow = CType(Me.NewRow,AccDocItemRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, TotalID, ControlID, DetailID1, DetailID2, Credit, Debit, Description, ShowOrder, RelationID, UpdateDate, Updater, Flags, RelationTable, RelationTableID, Confirmed}
            If (Not (parentAccDocHeaderRowByFK_AccDocItem_AccDocHeader) Is Nothing) Then
                columnValuesArray(1) = parentAccDocHeaderRowByFK_AccDocItem_AccDocHeader("ID")
            End If
            rowAccDocItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocItemRow)
            Return rowAccDocItemRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocItemDataTable = CType(MyBase.Clone,AccDocItemDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnHeaderID = MyBase.Columns("HeaderID")
            Me.columnTotalID = MyBase.Columns("TotalID")
            Me.columnControlID = MyBase.Columns("ControlID")
            Me.columnDetailID1 = MyBase.Columns("DetailID1")
            Me.columnDetailID2 = MyBase.Columns("DetailID2")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnShowOrder = MyBase.Columns("ShowOrder")
            Me.columnRelationID = MyBase.Columns("RelationID")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnRelationTable = MyBase.Columns("RelationTable")
            Me.columnRelationTableID = MyBase.Columns("RelationTableID")
            Me.columnConfirmed = MyBase.Columns("Confirmed")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnHeaderID = New Global.System.Data.DataColumn("HeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderID)
            Me.columnTotalID = New Global.System.Data.DataColumn("TotalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalID)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControlID)
            Me.columnDetailID1 = New Global.System.Data.DataColumn("DetailID1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID1)
            Me.columnDetailID2 = New Global.System.Data.DataColumn("DetailID2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailID2)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnShowOrder = New Global.System.Data.DataColumn("ShowOrder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowOrder)
            Me.columnRelationID = New Global.System.Data.DataColumn("RelationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationID)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnRelationTable = New Global.System.Data.DataColumn("RelationTable", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTable)
            Me.columnRelationTableID = New Global.System.Data.DataColumn("RelationTableID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationTableID)
            Me.columnConfirmed = New Global.System.Data.DataColumn("Confirmed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmed)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewAccDocItemRow() As AccDocItemRow
            Return CType(Me.NewRow,AccDocItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocItemRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanged(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocItemRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowChanging(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleted(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocItemRowDeleting(Me, New AccDocItemRowChangeEvent(CType(e.Row,AccDocItemRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocItemRow(ByVal row As AccDocItemRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocItem As AccDocItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocItem = CType(Me.Table,AccDocItemDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.IDColumn) = value
            End Set
        End Property

        Public Property HeaderID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.HeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.HeaderIDColumn) = value
            End Set
        End Property

        Public Property TotalID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.TotalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.TotalIDColumn) = value
            End Set
        End Property

        Public Property ControlID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.ControlIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.ControlIDColumn) = value
            End Set
        End Property

        Public Property DetailID1() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID1Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID1Column) = value
            End Set
        End Property

        Public Property DetailID2() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.DetailID2Column),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.DetailID2Column) = value
            End Set
        End Property

        Public Property Credit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.CreditColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.CreditColumn) = value
            End Set
        End Property

        Public Property Debit() As Decimal
            Get
                Return CType(Me(Me.tableAccDocItem.DebitColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocItem.DebitColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocItem.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocItem.DescriptionColumn) = value
            End Set
        End Property

        Public Property ShowOrder() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.ShowOrderColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.ShowOrderColumn) = value
            End Set
        End Property

        Public Property RelationID() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationIDColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocItem.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.UpdaterColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.FlagsColumn) = value
            End Set
        End Property

        Public Property RelationTable() As Integer
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableColumn) = value
            End Set
        End Property

        Public Property RelationTableID() As Long
            Get
                Return CType(Me(Me.tableAccDocItem.RelationTableIDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocItem.RelationTableIDColumn) = value
            End Set
        End Property

        Public Property Confirmed() As Boolean
            Get
                Return CType(Me(Me.tableAccDocItem.ConfirmedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocItem.ConfirmedColumn) = value
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_AccDocItem_AccDocHeader")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_AccDocItem_AccDocHeader"))
            End Set
        End Property

        Public Function GetPOSMainRows() As POSMainRow()
            If (Me.Table.ChildRelations("FK_POSMain_AccDocItem") Is Nothing) Then
                Return New POSMainRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_POSMain_AccDocItem")),POSMainRow())
            End If
        End Function

        Public Function GetPOSCashRows() As POSCashRow()
            If (Me.Table.ChildRelations("FK_POSCash_AccDocItem") Is Nothing) Then
                Return New POSCashRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_POSCash_AccDocItem")),POSCashRow())
            End If
        End Function

        Public Function IsTotalIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.TotalIDColumn)
        End Function

        Public Sub SetTotalIDNull()
            Me(Me.tableAccDocItem.TotalIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsControlIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ControlIDColumn)
        End Function

        Public Sub SetControlIDNull()
            Me(Me.tableAccDocItem.ControlIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID1Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID1Column)
        End Function

        Public Sub SetDetailID1Null()
            Me(Me.tableAccDocItem.DetailID1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDetailID2Null() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DetailID2Column)
        End Function

        Public Sub SetDetailID2Null()
            Me(Me.tableAccDocItem.DetailID2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDebitNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DebitColumn)
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocItem.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRelationIDNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.RelationIDColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.UpdaterColumn)
        End Function

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.FlagsColumn)
        End Function

        Public Function IsConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableAccDocItem.ConfirmedColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocItemRow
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
    Partial Public Class AccDocHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccDocHeaderRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnNumber As Global.System.Data.DataColumn

        Private columnUserNumber As Global.System.Data.DataColumn

        Private columnDocDate As Global.System.Data.DataColumn

        Private columnDocValue As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnFlags As Global.System.Data.DataColumn

        Private columnIsPermanent As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDocDatePer As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccDocHeader"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumber
            End Get
        End Property

        Public ReadOnly Property UserNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserNumber
            End Get
        End Property

        Public ReadOnly Property DocDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDate
            End Get
        End Property

        Public ReadOnly Property DocValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocValue
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property

        Public ReadOnly Property IsPermanentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPermanent
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property DocDatePerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocDatePer
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccDocHeaderRow
            Get
                Return CType(Me.Rows(index),AccDocHeaderRow)
            End Get
        End Property

        Public Event AccDocHeaderRowChanging As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowChanged As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleting As AccDocHeaderRowChangeEventHandler

        Public Event AccDocHeaderRowDeleted As AccDocHeaderRowChangeEventHandler

        Public Overloads Sub AddAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAccDocHeaderRow(ByVal Number As Long, ByVal UserNumber As Long, ByVal DocDate As Date, ByVal DocValue As Decimal, ByVal Description As String, ByVal Flags As Integer, ByVal IsPermanent As Boolean, ByVal UpdateDate As Date, ByVal Updater As Long, ByVal DocDatePer As String) As AccDocHeaderRow
            Dim rowAccDocHeaderRow As AccDocHeaderRow = CType(Me.NewRow,AccDocHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Number, UserNumber, DocDate, DocValue, Description, Flags, IsPermanent, UpdateDate, Updater, DocDatePer}
            rowAccDocHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccDocHeaderRow)
            Return rowAccDocHeaderRow
        End Function

        Public Function FindByID(ByVal ID As Long) As AccDocHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),AccDocHeaderRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccDocHeaderDataTable = CType(MyBase.Clone,AccDocHeaderDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccDocHeaderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNumber = MyBase.Columns("Number")
            Me.columnUserNumber = MyBase.Columns("UserNumber")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocValue = MyBase.Columns("DocValue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsPermanent = MyBase.Columns("IsPermanent")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDocDatePer = MyBase.Columns("DocDatePer")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNumber = New Global.System.Data.DataColumn("Number", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber)
            Me.columnUserNumber = New Global.System.Data.DataColumn("UserNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNumber)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocValue = New Global.System.Data.DataColumn("DocValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocValue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsPermanent = New Global.System.Data.DataColumn("IsPermanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPermanent)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDocDatePer = New Global.System.Data.DataColumn("DocDatePer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDatePer)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub

        Public Function NewAccDocHeaderRow() As AccDocHeaderRow
            Return CType(Me.NewRow,AccDocHeaderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccDocHeaderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccDocHeaderRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccDocHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanged(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccDocHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowChanging(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccDocHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleted(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccDocHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccDocHeaderRowDeleting(Me, New AccDocHeaderRowChangeEvent(CType(e.Row,AccDocHeaderRow), e.Action))
            End If
        End Sub

        Public Sub RemoveAccDocHeaderRow(ByVal row As AccDocHeaderRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AccDocHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccDocHeader As AccDocHeaderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccDocHeader = CType(Me.Table,AccDocHeaderDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.IDColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.IDColumn) = value
            End Set
        End Property

        Public Property Number() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.NumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.NumberColumn) = value
            End Set
        End Property

        Public Property UserNumber() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UserNumberColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UserNumberColumn) = value
            End Set
        End Property

        Public Property DocDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDateColumn) = value
            End Set
        End Property

        Public Property DocValue() As Decimal
            Get
                Return CType(Me(Me.tableAccDocHeader.DocValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocValueColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DescriptionColumn) = value
            End Set
        End Property

        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableAccDocHeader.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableAccDocHeader.FlagsColumn) = value
            End Set
        End Property

        Public Property IsPermanent() As Boolean
            Get
                Return CType(Me(Me.tableAccDocHeader.IsPermanentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAccDocHeader.IsPermanentColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tableAccDocHeader.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tableAccDocHeader.UpdaterColumn) = value
            End Set
        End Property

        Public Property DocDatePer() As String
            Get
                Return CType(Me(Me.tableAccDocHeader.DocDatePerColumn),String)
            End Get
            Set
                Me(Me.tableAccDocHeader.DocDatePerColumn) = value
            End Set
        End Property

        Public Function GetPOSMainRows() As POSMainRow()
            If (Me.Table.ChildRelations("POSMain_AccDocHeader") Is Nothing) Then
                Return New POSMainRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("POSMain_AccDocHeader")),POSMainRow())
            End If
        End Function

        Public Function GetAccDocItemRows() As AccDocItemRow()
            If (Me.Table.ChildRelations("FK_AccDocItem_AccDocHeader") Is Nothing) Then
                Return New AccDocItemRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_AccDocItem_AccDocHeader")),AccDocItemRow())
            End If
        End Function

        Public Function GetPOSCashRows() As POSCashRow()
            If (Me.Table.ChildRelations("POSCash_FK_POSCash_AccDocHeader") Is Nothing) Then
                Return New POSCashRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("POSCash_FK_POSCash_AccDocHeader")),POSCashRow())
            End If
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.DescriptionColumn)
        End Function

        Public Sub SetDescriptionNull()
            Me(Me.tableAccDocHeader.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFlagsNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.FlagsColumn)
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tableAccDocHeader.UpdaterColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class AccDocHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AccDocHeaderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccDocHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccDocHeaderRow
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
    Partial Public Class POSCashDataTable
        Inherits Global.System.Data.TypedTableBase(Of POSCashRow)
        
        Private columnID As Global.System.Data.DataColumn

        Private columnCashDate As Global.System.Data.DataColumn

        Private columnAction As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnUpdateDate As Global.System.Data.DataColumn

        Private columnInserter As Global.System.Data.DataColumn

        Private columnUpdater As Global.System.Data.DataColumn

        Private columnDocItemID As Global.System.Data.DataColumn

        Private columnDocHeaderID As Global.System.Data.DataColumn

        Private columnActionName As Global.System.Data.DataColumn

        Private columnUpdaterName As Global.System.Data.DataColumn

        Private columnPerUpdateDate As Global.System.Data.DataColumn

        Private columnSelected As Global.System.Data.DataColumn

        Private columnBackColor As Global.System.Data.DataColumn

        Private columnForeColor As Global.System.Data.DataColumn

        Private columnCashName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "POSCash"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property CashDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDate
            End Get
        End Property

        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        Public ReadOnly Property UpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateDate
            End Get
        End Property

        Public ReadOnly Property InserterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInserter
            End Get
        End Property

        Public ReadOnly Property UpdaterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdater
            End Get
        End Property

        Public ReadOnly Property DocItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocItemID
            End Get
        End Property

        Public ReadOnly Property DocHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocHeaderID
            End Get
        End Property

        Public ReadOnly Property ActionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionName
            End Get
        End Property

        Public ReadOnly Property UpdaterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdaterName
            End Get
        End Property

        Public ReadOnly Property PerUpdateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerUpdateDate
            End Get
        End Property

        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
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

        Public ReadOnly Property CashNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As POSCashRow
            Get
                Return CType(Me.Rows(index),POSCashRow)
            End Get
        End Property

        Public Event POSCashRowChanging As POSCashRowChangeEventHandler

        Public Event POSCashRowChanged As POSCashRowChangeEventHandler

        Public Event POSCashRowDeleting As POSCashRowChangeEventHandler

        Public Event POSCashRowDeleted As POSCashRowChangeEventHandler

        Public Overloads Sub AddPOSCashRow(ByVal row As POSCashRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddPOSCashRow(ByVal CashDate As Date, ByVal Action As Integer, ByVal Value As Decimal, ByVal UpdateDate As Date, ByVal Inserter As Long, ByVal Updater As Long, ByVal parentAccDocItemRowByFK_POSCash_AccDocItem As AccDocItemRow, ByVal parentAccDocHeaderRowByPOSCash_FK_POSCash_AccDocHeader As AccDocHeaderRow, ByVal ActionName As String, ByVal UpdaterName As String, ByVal PerUpdateDate As String, ByVal Selected As Boolean, ByVal BackColor As Integer, ByVal ForeColor As Integer, ByVal CashName As String) As POSCashRow
            Dim rowPOSCashRow As POSCashRow = CType(Me.NewRow,POSCashRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, CashDate, Action, Value, UpdateDate, Inserter, Updater, Nothing, Nothing, ActionName, UpdaterName, PerUpdateDate, Selected, BackColor, ForeColor, CashName}
            If (Not (parentAccDocItemRowByFK_POSCash_AccDocItem) Is Nothing) Then
                columnValuesArray(7) = parentAccDocItemRowByFK_POSCash_AccDocItem("ID")
            End If
            If (Not (parentAccDocHeaderRowByPOSCash_FK_POSCash_AccDocHeader) Is Nothing) Then
                columnValuesArray(8) = parentAccDocHeaderRowByPOSCash_FK_POSCash_AccDocHeader("ID")
            End If
            rowPOSCashRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPOSCashRow)
            Return rowPOSCashRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As POSCashDataTable = CType(MyBase.Clone,POSCashDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POSCashDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCashDate = MyBase.Columns("CashDate")
            Me.columnAction = MyBase.Columns("Action")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnUpdateDate = MyBase.Columns("UpdateDate")
            Me.columnInserter = MyBase.Columns("Inserter")
            Me.columnUpdater = MyBase.Columns("Updater")
            Me.columnDocItemID = MyBase.Columns("DocItemID")
            Me.columnDocHeaderID = MyBase.Columns("DocHeaderID")
            Me.columnActionName = MyBase.Columns("ActionName")
            Me.columnUpdaterName = MyBase.Columns("UpdaterName")
            Me.columnPerUpdateDate = MyBase.Columns("PerUpdateDate")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnBackColor = MyBase.Columns("BackColor")
            Me.columnForeColor = MyBase.Columns("ForeColor")
            Me.columnCashName = MyBase.Columns("CashName")
        End Sub

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCashDate = New Global.System.Data.DataColumn("CashDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashDate)
            Me.columnAction = New Global.System.Data.DataColumn("Action", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAction)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnUpdateDate = New Global.System.Data.DataColumn("UpdateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateDate)
            Me.columnInserter = New Global.System.Data.DataColumn("Inserter", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInserter)
            Me.columnUpdater = New Global.System.Data.DataColumn("Updater", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdater)
            Me.columnDocItemID = New Global.System.Data.DataColumn("DocItemID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocItemID)
            Me.columnDocHeaderID = New Global.System.Data.DataColumn("DocHeaderID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocHeaderID)
            Me.columnActionName = New Global.System.Data.DataColumn("ActionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionName)
            Me.columnUpdaterName = New Global.System.Data.DataColumn("UpdaterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdaterName)
            Me.columnPerUpdateDate = New Global.System.Data.DataColumn("PerUpdateDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerUpdateDate)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnBackColor = New Global.System.Data.DataColumn("BackColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackColor)
            Me.columnForeColor = New Global.System.Data.DataColumn("ForeColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeColor)
            Me.columnCashName = New Global.System.Data.DataColumn("CashName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashName)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.ReadOnly = true
        End Sub

        Public Function NewPOSCashRow() As POSCashRow
            Return CType(Me.NewRow,POSCashRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New POSCashRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(POSCashRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.POSCashRowChangedEvent) Is Nothing) Then
                RaiseEvent POSCashRowChanged(Me, New POSCashRowChangeEvent(CType(e.Row,POSCashRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.POSCashRowChangingEvent) Is Nothing) Then
                RaiseEvent POSCashRowChanging(Me, New POSCashRowChangeEvent(CType(e.Row,POSCashRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.POSCashRowDeletedEvent) Is Nothing) Then
                RaiseEvent POSCashRowDeleted(Me, New POSCashRowChangeEvent(CType(e.Row,POSCashRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.POSCashRowDeletingEvent) Is Nothing) Then
                RaiseEvent POSCashRowDeleting(Me, New POSCashRowChangeEvent(CType(e.Row,POSCashRow), e.Action))
            End If
        End Sub

        Public Sub RemovePOSCashRow(ByVal row As POSCashRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class POSCashRow
        Inherits Global.System.Data.DataRow
        
        Private tablePOSCash As POSCashDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePOSCash = CType(Me.Table,POSCashDataTable)
        End Sub

        Public Property ID() As Long
            Get
                Return CType(Me(Me.tablePOSCash.IDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSCash.IDColumn) = value
            End Set
        End Property

        Public Property CashDate() As Date
            Get
                Return CType(Me(Me.tablePOSCash.CashDateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSCash.CashDateColumn) = value
            End Set
        End Property

        Public Property Action() As Integer
            Get
                Return CType(Me(Me.tablePOSCash.ActionColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSCash.ActionColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tablePOSCash.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tablePOSCash.ValueColumn) = value
            End Set
        End Property

        Public Property UpdateDate() As Date
            Get
                Return CType(Me(Me.tablePOSCash.UpdateDateColumn),Date)
            End Get
            Set
                Me(Me.tablePOSCash.UpdateDateColumn) = value
            End Set
        End Property

        Public Property Inserter() As Long
            Get
                Return CType(Me(Me.tablePOSCash.InserterColumn),Long)
            End Get
            Set
                Me(Me.tablePOSCash.InserterColumn) = value
            End Set
        End Property

        Public Property Updater() As Long
            Get
                Return CType(Me(Me.tablePOSCash.UpdaterColumn),Long)
            End Get
            Set
                Me(Me.tablePOSCash.UpdaterColumn) = value
            End Set
        End Property

        Public Property DocItemID() As Long
            Get
                Return CType(Me(Me.tablePOSCash.DocItemIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSCash.DocItemIDColumn) = value
            End Set
        End Property

        Public Property DocHeaderID() As Long
            Get
                Return CType(Me(Me.tablePOSCash.DocHeaderIDColumn),Long)
            End Get
            Set
                Me(Me.tablePOSCash.DocHeaderIDColumn) = value
            End Set
        End Property

        Public Property ActionName() As String
            Get
                Return CType(Me(Me.tablePOSCash.ActionNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSCash.ActionNameColumn) = value
            End Set
        End Property

        Public Property UpdaterName() As String
            Get
                Return CType(Me(Me.tablePOSCash.UpdaterNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSCash.UpdaterNameColumn) = value
            End Set
        End Property

        Public Property PerUpdateDate() As String
            Get
                Return CType(Me(Me.tablePOSCash.PerUpdateDateColumn),String)
            End Get
            Set
                Me(Me.tablePOSCash.PerUpdateDateColumn) = value
            End Set
        End Property

        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tablePOSCash.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePOSCash.SelectedColumn) = value
            End Set
        End Property

        Public Property BackColor() As Integer
            Get
                Return CType(Me(Me.tablePOSCash.BackColorColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSCash.BackColorColumn) = value
            End Set
        End Property

        Public Property ForeColor() As Integer
            Get
                Return CType(Me(Me.tablePOSCash.ForeColorColumn),Integer)
            End Get
            Set
                Me(Me.tablePOSCash.ForeColorColumn) = value
            End Set
        End Property

        Public Property CashName() As String
            Get
                Return CType(Me(Me.tablePOSCash.CashNameColumn),String)
            End Get
            Set
                Me(Me.tablePOSCash.CashNameColumn) = value
            End Set
        End Property

        Public Property AccDocItemRow() As AccDocItemRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_POSCash_AccDocItem")),AccDocItemRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_POSCash_AccDocItem"))
            End Set
        End Property

        Public Property AccDocHeaderRow() As AccDocHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("POSCash_FK_POSCash_AccDocHeader")),AccDocHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("POSCash_FK_POSCash_AccDocHeader"))
            End Set
        End Property

        Public Function GetPOSMainRowsByFK_POSCash_POSMainPay() As POSMainRow()
            If (Me.Table.ChildRelations("FK_POSCash_POSMainPay") Is Nothing) Then
                Return New POSMainRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_POSCash_POSMainPay")),POSMainRow())
            End If
        End Function

        Public Function GetPOSMainRowsByFK_POSCash_POSMainPos() As POSMainRow()
            If (Me.Table.ChildRelations("FK_POSCash_POSMainPos") Is Nothing) Then
                Return New POSMainRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_POSCash_POSMainPos")),POSMainRow())
            End If
        End Function

        Public Function GetPOSMainRowsByFK_POSCash_POSMainCredit() As POSMainRow()
            If (Me.Table.ChildRelations("FK_POSCash_POSMainCredit") Is Nothing) Then
                Return New POSMainRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_POSCash_POSMainCredit")),POSMainRow())
            End If
        End Function

        Public Function IsUpdaterNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.UpdaterColumn)
        End Function

        Public Function IsDocItemIDNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.DocItemIDColumn)
        End Function

        Public Sub SetDocItemIDNull()
            Me(Me.tablePOSCash.DocItemIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDocHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.DocHeaderIDColumn)
        End Function

        Public Sub SetDocHeaderIDNull()
            Me(Me.tablePOSCash.DocHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPerUpdateDateNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.PerUpdateDateColumn)
        End Function

        Public Function IsSelectedNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.SelectedColumn)
        End Function

        Public Function IsBackColorNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.BackColorColumn)
        End Function

        Public Sub SetBackColorNull()
            Me(Me.tablePOSCash.BackColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetForeColorNull()
            Me(Me.tablePOSCash.ForeColorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCashNameNull() As Boolean
            Return Me.IsNull(Me.tablePOSCash.CashNameColumn)
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class POSCashRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As POSCashRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As POSCashRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As POSCashRow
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
