' Reads and updates accounting document headers, items and attachments in SQL Server. Results go
' into typed dsDoc and dsReports tables, or come back as counts and IDs. An instance either owns a
' connection it made itself or borrows a caller's connection and transaction, and TransIsMyOwn
' records which. Each instance method that runs a command follows one pattern: OpenConn records
' whether the connection was already open, and the command joins LockTrans only in that case.
' CloseConn, in a Finally, then closes the connection only if OpenConn opened it. The renumbering
' calls go instead through a shared runner on SharedData.MainConnection.
Imports AccWinData
Imports AccWinData.dsDoc
Imports System.Data.SqlClient
Imports AccWin.AccTools

#Region "Document Classes"
''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/ClassDecl/*'/>
<CLSCompliant(True)> _
  Partial Public Class Document
	Implements IDisposable

	''' <summary>
	''' Transaction that commands join when they run on an already open connection; it is supplied
	''' by the caller in the borrowed-connection constructor and may be Nothing.
	''' </summary>
	Private LockTrans As SqlTransaction
	Private Const MyIsolation As System.Data.IsolationLevel = IsolationLevel.ReadCommitted
	Private myConnection As SqlConnection
	''' <summary>
	''' True when this instance created its connection, so Clear and Dispose may roll back, close
	''' and dispose it; False leaves the caller's connection and transaction untouched.
	''' </summary>
	Private TransIsMyOwn As Boolean
	''' <summary>
	''' Set by each OpenConn call and read by the next CloseConn, so the pair must run in that order
	''' within one method.
	''' </summary>
	Private ConnIsOpen As Boolean
	''' <summary>
	''' Guards Dispose so that a second call does nothing.
	''' </summary>
	Protected disposed As Boolean = False
	''' <summary>
	''' Private Global Constant declaration .
	''' </summary>
	''' <remarks></remarks>
	Private Const LockStr As String = " "

	''' <summary>
	''' Labels indexed from 0 (24 entries), read only through RelationTableName, which clamps bad
	''' indexes.
	''' </summary>
	Private Shared RelationTableNames() As String = {"", "سفارشات", "خودرو سفارشات", "دریافت چک", "وصول چک دریافتی", _
		"عودت چک دریافتی", "پرداخت چک", "وصول چک پرداختی", "عودت چک پرداختی", "رسید/حواله انبار", _
		"رسید/حواله انبار - تفصیلی", "چک با فرمت قدیم", "صورتحساب فروش", "صورتحساب فروش - تفصیلی", "دستگاه پوز", _
		"دستگاه پوز = تفصیلی", "تخفیف انبار", "هزینه حمل انبار", "مرغ زنده", "دریافت/پرداخت نقدی", "", "", "", ""}

#Region "Disposable interface"
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		If Not Me.disposed Then
			If disposing Then
				Clear()
				' Only a connection this instance created is disposed; a borrowed one stays open
				' for its owner.
				If TransIsMyOwn Then myConnection.Dispose()
			End If
		End If
		Me.disposed = True
	End Sub

	''' <summary>
	''' Disposing simmilar to VB6. It Dispose the entire components and Object .
	''' </summary>
	''' <remarks></remarks>

	Overloads Sub Dispose() Implements IDisposable.Dispose
		' Releases managed resources, then tells the GC that no finalizer needs to run.
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	''' <summary>
	''' Rolls back and drops an owned transaction, then closes an owned connection; with a borrowed
	''' connection it only writes the first log line.
	''' </summary>
	Sub Clear()
		SecLog.SaveLog("Clear Document")
		If TransIsMyOwn Then
			If LockTrans IsNot Nothing Then
				Try
					' Rollback can throw if the transaction already completed or its connection
					' broke, so errors are swallowed to let cleanup go on closing the connection.
					LockTrans.Rollback()
					LockTrans.Dispose()
				Catch ex As Exception
				End Try

				LockTrans = Nothing

			End If


			If myConnection.State = ConnectionState.Open Then
				myconnection.Close()
			End If
			SecLog.SaveLog("Document Cleared")
		End If
	End Sub

#End Region


	Sub New()
		' Owned connection from PublicValues for the default database; no transaction is held.
		myConnection = PublicValues.GetConnection(240)
		TransIsMyOwn = True
	End Sub


	Sub New(ByVal DataBaseName As String)

		' Same as the default constructor, but the connection targets the named database.
		myConnection = PublicValues.GetConnection(DataBaseName, 240)
		TransIsMyOwn = True
	End Sub


	''' <summary>
	''' Shares a caller's open transaction and connection; the caller keeps ownership, so Dispose
	''' does not roll back or close them.
	''' </summary>
	Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
		SecLog.SaveLog("New Document (With Trans and Conn)")
		LockTrans = Trans
		myConnection = Conn
		TransIsMyOwn = False
	End Sub

	ReadOnly Property Connection() As SqlConnection
		Get
			Return myConnection
		End Get
	End Property

	''' <summary>
	''' Returns Nothing unless a transaction was supplied or set elsewhere.
	''' </summary>
	ReadOnly Property Transaction() As SqlTransaction
		Get
			Return LockTrans
		End Get
	End Property
	''' <summary>
	''' Returns True when the connection was already open, which callers use as the signal to enlist
	''' commands in LockTrans; a connection it opens itself runs the command without a transaction.
	''' </summary>
	Private Function OpenConn() As Boolean
		SecLog.SaveLog("OpenConn Connection.State=" & myConnection.State.ToString)
		If myConnection.State = ConnectionState.Open Then
			ConnIsOpen = True
			Return True
		Else
			ConnIsOpen = False
			myConnection.Open()
			Return False
		End If
	End Function

	Private Sub CloseConn()
		SecLog.SaveLog("Document CloseConn Connection.State=" & myConnection.State.ToString)
		' Closes only a connection that the matching OpenConn opened, so a caller's open
		' connection and its transaction survive.
		If Not ConnIsOpen Then
			If myConnection.State = ConnectionState.Open Then
				myConnection.Close()
			End If
		End If
	End Sub
#Region "Part 1 Top routines"

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/SetPermanentFlag/*'/>
	Public Function SetPermanentFlag(ByVal DocFrom As Integer, ByVal DocTo As Integer) As Integer
		SecLog.SaveLog("Document SetPermanentFlag: Docs:" & DocFrom & "-" & DocTo)
		' Writes IsPermanent=0 for headers numbered DocFrom..DocTo inclusive that have Flags > 0,
		' and returns the rows affected; e.g. 10 and 12 touch numbers 10, 11 and 12.
		Using Com As New SqlCommand("UPDATE AccDocHeader set IsPermanent=0 where Flags > 0 AND Number BETWEEN " & DocFrom & " AND " & DocTo, myConnection)
			' Command timeout is copied from the connection's timeout setting.
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then
				Com.Transaction = LockTrans
			End If
			Try
				Return Com.ExecuteNonQuery()
			Finally
				CloseConn()
				SecLog.SaveLog("Document SetPermanentFlag")
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/ClearPermanentFlag/*'/>
	Public Function ClearPermanentFlag(ByVal DocFrom As Integer, ByVal DocTo As Integer) As Integer
		SecLog.SaveLog("Document SetPermanentFlag: Docs:" & DocFrom & "-" & DocTo)
		' Mirror of SetPermanentFlag, writing IsPermanent=1 over the same inclusive range and
		' Flags > 0 condition.
		Using Com As New SqlCommand("UPDATE AccDocHeader set IsPermanent=1 where Flags > 0 AND Number BETWEEN " & DocFrom & " AND " & DocTo, myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then
				Com.Transaction = LockTrans
			End If
			Try
				Return Com.ExecuteNonQuery()
			Finally
				CloseConn()
				SecLog.SaveLog("Document SetPermanentFlag")
			End Try
		End Using

	End Function
	''' <summary>
	''' Sets Confirmed on every AccDocItem whose ID appears in ItemIDs, which is inserted as a SQL
	''' list such as "(12, 15, 20)"; returns the rows changed.
	''' </summary>
	Public Function SetConfirmed(ByVal ItemIDs As String, ByVal Confirmed As Long) As Integer
		If ItemIDs IsNot Nothing Then
			For Each ch As Char In ItemIDs
				' Only digits, parentheses, comma, hyphen and space are accepted, so "(1,2)"
				' passes while "(1;2)" throws ArgumentException before any SQL runs; Nothing skips
				' this check.
				If Not ((ch >= "0"c AndAlso ch <= "9"c) OrElse "(),- ".IndexOf(ch) >= 0) Then
					Throw New ArgumentException("Invalid item list.", "ItemIDs")
				End If
			Next
		End If
		Using Com As New SqlCommand("UPDATE AccDocItem set Confirmed=" & Confirmed & " where ID in " & ItemIDs, myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans

			Try
				Return Com.ExecuteNonQuery()
			Finally
				CloseConn()
			End Try
		End Using
	End Function
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FillNumberAndDateBrief/*'/>
	Public Sub FillNumberAndDateBrief(ByRef dt As dsReports.NumberDateDataTable)
		SecLog.SaveLog("Document FillNumberAndDate")
		' One row per header with ID > 0, newest number first, with the date both as stored and
		' converted by dbo.FARSI_DATE2.
		Using Com As New SqlCommand("Select AccDocHeader.Number, " & _
			"AccDocHeader.DocDate as LatDate, " & _
			"dbo.FARSI_DATE2(AccDocHeader.DocDate) as PerDate, " & _
			"AccDocHeader.Description as Description, " & _
			"1-IsPermanent as IsPermanent " & _
			"from AccDocHeader WITH(NOLOCK) " & _
			"where AccDocHeader.ID > 0 " & _
			"Order by Number DESC", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				' OverwriteChanges replaces rows already in dt that have the same key with the
				' database values.
				dt.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
			Finally
				CloseConn()
			End Try
		End Using
		SecLog.SaveLog("Document FillNumberAndDate")
	End Sub
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FillNumberAndDate/*'/>
	Public Sub FillNumberAndDate(ByRef dt As dsReports.NumberDateDataTable)
		SecLog.SaveLog("Document FillNumberAndDate")
		' Like FillNumberAndDateBrief, plus item count, debit total and debit minus credit per
		' header; e.g. items of debit 100 and credit 100 give DebitSum 100 and RemDebit 0.
		Using Com As New SqlCommand("Select AccDocHeader.Number, " & _
			"AccDocHeader.DocDate as LatDate, " & _
			"dbo.FARSI_DATE2(AccDocHeader.DocDate) as PerDate, " & _
			"AccDocHeader.Description as Description, " & _
			"COUNT(Item.ID) as Items, " & _
			"SUM(Item.Debit) as DebitSum, " & _
			"SUM(Item.debit-Item.Credit) as RemDebit, " & _
			"1-IsPermanent as IsPermanent " & _
			"from AccDocHeader WITH(NOLOCK) " & _
			"left outer join AccDocItem as Item WITH(NOLOCK) on AccDocHeader .id=item.HeaderID " & _
			"where AccDocHeader.ID > 0 " & _
			"group by AccDocHeader.Number, " & _
			"AccDocHeader.DocDate, AccDocHeader.IsPermanent, AccDocHeader.Description " & _
			"Order by Number DESC", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				dt.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
			Finally
				CloseConn()
			End Try
		End Using
		SecLog.SaveLog("Document FillNumberAndDate")
	End Sub
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/ExecuteProcedure/*'/>
	Overloads Shared Function ExecuteProcedure(ByVal ProcedureName As String, ByVal StartNumber As Long, ByVal FromNumber As Long, ByVal ToNumber As Long) As Integer
		SecLog.SaveLog("Document Shared ExecuteProcedure ProcedureName=" & ProcedureName)
		Using Com As New SqlCommand(ProcedureName, SharedData.MainConnection)
			Dim ConnOpen As Boolean = False
			' Opens the shared connection only if it is closed, and the Finally closes it only in
			' that case, so a connection already open for other work stays open.
			If SharedData.MainConnection.State = ConnectionState.Closed Then
				SharedData.MainConnection.Open()
				ConnOpen = True
			End If
			Try
				With Com
					.CommandType = CommandType.StoredProcedure
					' The procedure parameters are SQL int, so the Long arguments must fit in
					' Int32 when the command runs.
					.Parameters.Add("@StartNumber", SqlDbType.Int)
					.Parameters("@StartNumber").Value = StartNumber
					.Parameters.Add("@FromNumber", SqlDbType.Int)
					.Parameters("@FromNumber").Value = FromNumber
					.Parameters.Add("@ToNumber", SqlDbType.Int)
					.Parameters("@ToNumber").Value = ToNumber
					Return .ExecuteScalar
				End With
			Finally
				If ConnOpen Then
					SharedData.MainConnection.Close()
				End If
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/RearrangeSellFactorNumbers/*'/>
	Public Overloads Function RearrangeSellFactorNumbers(ByVal StartNumber As Long, ByVal FromNumber As Long, ByVal ToNumber As Long) As Integer
		SecLog.SaveLog("Document RearrangeSellFactorNumbers")
		' Delegates to the ReorderSellFactorNumbers procedure through the shared runner.
		Return ExecuteProcedure("ReorderSellFactorNumbers", StartNumber, FromNumber, ToNumber)
	End Function

       Public Function SellFactorSetNumberAsID() As Integer
           SecLog.SaveLog("Document SellFactorSetNumberAsID")
           ' Copies each sell factor's ID into its Number wherever they differ; returns the rows
           ' updated, 0 when all already match.
           Using Com As New SqlCommand("UPDATE AccSellFactor SET Number=ID where Number<>ID", myConnection)
               Com.CommandTimeout = Com.Connection.ConnectionTimeout
               If OpenConn() Then Com.Transaction = LockTrans
               Try
                   Return Com.ExecuteNonQuery
               Finally
                   CloseConn()
               End Try
           End Using
       End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/RearrangeDocNumbers/*'/>
	Public Overloads Function RearrangeDocNumbers(ByVal StartNumber As Long, ByVal FromNumber As Long, ByVal ToNumber As Long, ByVal SetUserNumberAsNumber As Boolean) As Integer
		SecLog.SaveLog("Document RearrangeDocNumbers")
		' Delegates to the ReorderDocumentNumbers procedure through the shared runner.
		Return ExecuteProcedure("ReorderDocumentNumbers", StartNumber, FromNumber, ToNumber)
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/GetUnBalancedCount/*'/>
	Public Function GetUnBalancedCount() As Integer
		' The first column of the first row from UnBalancedDocs is taken as the count; a NULL or
		' missing result becomes 0.
		Using Com As New SqlCommand("UnBalancedDocs", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			Com.CommandType = CommandType.StoredProcedure
			If OpenConn() Then
				Com.Transaction = LockTrans
			End If
			Try
				Dim Result As Object = Com.ExecuteScalar
				If Result Is Nothing OrElse Result Is DBNull.Value Then
					Return 0
				Else
					Return CType(Result, Int32)
				End If
			Finally
				CloseConn()
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/GetUnBalancedDocs/*'/>
	Public Function GetUnBalancedDocs() As AccDocHeaderRow()
		Using Com As New SqlCommand("UnBalancedDocs", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			' Starts the IN list with -1 so it is valid SQL even before numbers are added; e.g.
			' numbers 12 and 15 give "(-1,12,15)".
			Dim Filter = "(-1"
			Com.CommandType = CommandType.StoredProcedure
			If OpenConn Then Com.Transaction = LockTrans
			Try
				Dim dr As SqlDataReader = Com.ExecuteReader
				' The first result set holds the count; the document numbers are read only when it
				' is positive and a second result set exists.
				If dr.Read AndAlso dr.GetInt32(0) > 0 AndAlso dr.NextResult Then
					While dr.Read
						Filter &= "," & dr.GetInt64(0)
					End While
					dr.Close()
					Filter &= ")"
					' Releases the connection before [Select] runs; the Finally's second CloseConn
					' finds it closed and does nothing.
					CloseConn()
					Return [Select](" Number IN " & Filter)
				End If
				dr.Close()
				' Nothing, not an empty array, is returned when no document is unbalanced.
				Return Nothing
			Finally
				CloseConn()
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/GetFirstUnBalancedID/*'/>
	Public Function GetFirstUnBalancedID() As Long
		Dim Result As Long
		Using Com As New SqlCommand("UnBalancedDocs", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			Com.CommandType = CommandType.StoredProcedure
			If OpenConn() Then
				Com.Transaction = LockTrans
			End If
			Try
				Dim dr As SqlDataReader = Com.ExecuteReader
				If dr.Read AndAlso dr.GetInt32(0) > 0 AndAlso dr.NextResult Then
					While dr.Read
						Result = dr.GetInt64(0)
						' The reader must be closed before GetIDByNumber runs another command on
						' the same connection.
						dr.Close()
						Result = GetIDByNumber(Result)
						' Only the first number of the second result set is used, turned into a
						' header ID; 0 means none was found.
						Return Result
					End While
				End If
				dr.Close()
				Return 0
			Finally
				CloseConn()
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/GetCount/*'/>
	Public Overloads Function GetCount(ByVal DocNumber As Long) As Integer
		' Counts headers carrying this number; a result above 1 means the number is repeated.
		Using Com As New SqlCommand("SELECT Count(*) FROM AccDocHeader WITH(NOLOCK) Where Number=" & DocNumber, myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				Dim Result As Object = Com.ExecuteScalar()
				If Result Is Nothing OrElse Result Is DBNull.Value Then
					Return 0
				Else
					Return CType(Result, Int32)
				End If
			Finally
				CloseConn()
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/GetCount2/*'/>
	Public Overloads Function GetCount(Optional ByVal Filter As String = "") As Integer
		SecLog.SaveLog("Document GetCount Filter=" & Filter)
		' ID<>0 leaves out the row with ID 0; Filter is raw SQL appended with AND, e.g.
		' "IsPermanent=1" gives "... Where ID<>0 AND IsPermanent=1".
		Using Com As New SqlCommand("SELECT Count(*) FROM AccDocHeader WITH(NOLOCK) Where ID<>0", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If Filter.Trim <> "" Then
				Com.CommandText &= " AND " & Filter
			End If
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				Dim Result As Object = Com.ExecuteScalar()
				If Result Is Nothing OrElse Result Is DBNull.Value Then
					SecLog.SaveLog("Document GetCount Result=0")
					Return 0
				Else
					SecLog.SaveLog("Document GetCount Result=" & Result)
					Return CType(Result, Int32)
				End If
			Finally
				CloseConn()
			End Try
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/RelationTableName/*'/>
	Shared ReadOnly Property RelationTableName(ByVal i As Int32) As String
		Get
			' Out-of-range indexes map to the last entry, so -1 and 99 both read index 23.
			If i < 0 OrElse i >= RelationTableNames.Length Then
				i = RelationTableNames.Length - 1
			End If
			Return RelationTableNames(i)
		End Get
	End Property

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindRelatedObject/*'/>
	Function FindRelatedObject(ByVal ItemID As Int64, ByRef ObjectID As Int64) As RelatedObjectType
		SecLog.SaveLog("Document FindRelatedObject ItemID=" & ItemID)
		Using Com As New SqlCommand("", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				' FindRelatedObject returns the relation kind in @Result and the related row's ID
				' in @ResultID.
				Com.CommandText = "FindRelatedObject"
				Com.CommandType = CommandType.StoredProcedure
				Com.Parameters.Add("@ItemID", SqlDbType.BigInt)
				Com.Parameters("@ItemID").Value = ItemID

				Com.Parameters.Add("@Result", SqlDbType.Int)
				Com.Parameters("@Result").Direction = ParameterDirection.Output
				Com.Parameters.Add("@ResultID", SqlDbType.BigInt)
				Com.Parameters("@ResultID").Direction = ParameterDirection.Output
				Com.ExecuteNonQuery()
				' A NULL @ResultID sets ObjectID to 0.
				If Com.Parameters("@ResultID").Value Is DBNull.Value Then
					ObjectID = 0
				Else
					ObjectID = CType(Com.Parameters("@ResultID").Value, Int64)
				End If
				If Com.Parameters("@Result").Value Is DBNull.Value Then
					Return RelatedObjectType.None
				Else
					' The integer kind is cast straight to RelatedObjectType, so the procedure's
					' codes must match the enum values.
					Return CType(Com.Parameters("@Result").Value, RelatedObjectType)
				End If
			Finally
				CloseConn()
			End Try
		End Using

	End Function

#End Region

#Region "Part 2 Find routines"
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByID/*'/>
	Overloads Function FindByID(ByVal ID As Int64) As AccDocHeaderRow
		SecLog.SaveLog("Document FindByID ID=" & ID)
		' A fresh dataset means the result reflects only this query, not earlier loads.
		Dim ds As New dsDoc

		FindByID(ID, ds)
		If ds.AccDocHeader.Count > 0 Then
			SecLog.SaveLog("Document FindByID Sucess" & ID)
			' Looks the row up by primary key in the just-loaded table.
			Return ds.AccDocHeader.FindByID(ID)
		Else
			SecLog.SaveLog("Document FindByID Failed" & ID)
			Return Nothing
		End If
	End Function

  
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByItemID/*'/>
	Function FindByItemID(ByVal ID As Int64) As AccDocHeaderRow
		SecLog.SaveLog("Document FindByItemID ID=" & ID)
		Dim ds As New dsDoc
		FindByItemID(ID, ds)
		If ds.AccDocHeader.Count > 0 Then
			SecLog.SaveLog("Document FindByItemID Sucess" & ID)
			' The item belongs to at most one header, so the first loaded row is the answer.
			Return ds.AccDocHeader(0)
		Else
			SecLog.SaveLog("Document FindByItemID Failed" & ID)
			Return Nothing
		End If
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByID2/*'/>
	Overloads Sub FindByID(ByVal ID As Int64, ByVal ds As dsDoc)
		Using Com As New SqlCommand("", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				Com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID
				ds.AccDocHeader.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
			Finally
				CloseConn()
			End Try
		End Using
	End Sub

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByItemID2/*'/>
	Public Sub FindByItemID(ByVal ID As Int64, ByVal ds As dsDoc)
		Using Com As New SqlCommand("", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				' The subquery maps the item ID to its HeaderID; an unknown item loads nothing.
				Com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID in (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & ")"
				ds.AccDocHeader.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
			Finally
				CloseConn()
			End Try
		End Using
	End Sub

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByDate/*'/>
	Overloads Function FindByDate(ByVal DocDate As Date, Optional ByVal Filter As String = "") As AccDocHeaderRow
		Dim ds As New dsDoc
		Dim accDocHeaderRows As AccDocHeaderRow()

		FindByDate(DocDate, ds, Filter)
		' Keeps only rows whose DocDate matches the requested day and returns the last of them, or
		' Nothing.
		accDocHeaderRows = CType(ds.AccDocHeader.Select("DocDate='" & DocDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"),  _
		  AccDocHeaderRow())
		If accDocHeaderRows.Length > 0 Then
			Return accDocHeaderRows(accDocHeaderRows.Length - 1)
		Else
			Return Nothing
		End If
	End Function
	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindDocNumberByDate/*'/>
	Function FindDocNumberByDate(ByVal DocDate As Date, ByVal BaseNumber As Long, Optional ByVal Filter As String = "") As Long
		Dim ds As New dsDoc
		Dim accDocHeaderRows As AccDocHeaderRow()

		FindByDate(DocDate, ds, Filter)
		accDocHeaderRows = CType(ds.AccDocHeader.Select("DocDate='" & DocDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "' AND Number=" & BaseNumber), AccDocHeaderRow())
		If accDocHeaderRows.Length > 0 Then
			Return BaseNumber
		Else
			accDocHeaderRows = CType(ds.AccDocHeader.Select("DocDate='" & DocDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"), AccDocHeaderRow())
			If accDocHeaderRows.Length > 0 Then
				Return accDocHeaderRows(accDocHeaderRows.Length - 1).Number
			Else
				Return GetLastNumber() + 1
			End If

		End If
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindByDate2/*'/>
	Overloads Function FindByDate(ByVal DocDate As Date, ByVal ds As dsDoc, Optional ByVal Filter As String = "") As AccDocHeaderRow
		Using Com As New SqlCommand("", myConnection)
			With Com
				.CommandTimeout = Com.Connection.ConnectionTimeout
				' Style 111 reads the text as yyyy/mm/dd, and the invariant culture keeps
				' Gregorian digits and slashes whatever the thread culture is.
				.CommandText = String.Format("SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE DocDate= Convert(datetime,'{0}', 111)", DocDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
				' Filter is appended as raw SQL with AND; blank means no extra condition.
				If Filter.Trim.Length > 0 Then
					.CommandText &= " AND " & Filter
				End If
				.CommandText &= " order by Number ASC"

				If OpenConn() Then Com.Transaction = LockTrans
				Try
					ds.AccDocHeader.Load(.ExecuteReader, LoadOption.OverwriteChanges)

					' ds may already hold rows from earlier loads, so the result is filtered again
					' by date in memory before the last matching row is taken.
					Dim accDocHeaderRows As AccDocHeaderRow() = _
						  CType(ds.AccDocHeader.Select(String.Format("DocDate=#{0}#", DocDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))),  _
						AccDocHeaderRow())
					If accDocHeaderRows.Length > 0 Then
						Return accDocHeaderRows(accDocHeaderRows.Length - 1)
					Else
						Return Nothing
					End If
				Finally
					CloseConn()
				End Try
			End With
		End Using
	End Function

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindItemByID/*'/>
	Public Function FindItemByID(ByVal ID As Int64) As AccDocItemRow

		Dim ds As New dsDoc

		Dim Result As AccDocItemRow

		Result = ds.AccDocItem.FindByID(ID)
		If Result IsNot Nothing Then Return Result

		' Fills the item, its related items, its header and attachments into ds, then looks the
		' item up by key.
		FindItemByID(ID, ds)
		If ds.AccDocItem.Count > 0 Then
			SecLog.SaveLog("Document FindItemByID Sucess")
			Return ds.AccDocItem.FindByID(ID)
		Else
			SecLog.SaveLog("Document FindItemByID Failed")
			Return Nothing
		End If

	End Function


	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindItemByID2/*'/>
	Public Sub FindItemByID(ByVal ID As Int64, ByVal ds As dsDoc)
		Using Com As New SqlCommand("", myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				' Items are loaded before their header, so constraints are suspended until all
				' three tables are filled.
				ds.EnforceConstraints = False
				' Loads the item plus every item in the same header that shares its RelationID.
				Com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & " OR (" & _
					"HeaderID in (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & ")" & _
					" and RelationID in (SELECT RelationID FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & "))"
				ds.AccDocItem.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)

				Com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & ")"
				ds.AccDocHeader.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)

				Com.CommandText = "SELECT * FROM AccDocAttach WITH(NOLOCK) WHERE DocHeaderID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID & ")"
				ds.AccDocAttach.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
				' Re-enabling constraints checks the loaded rows against the dataset's
				' constraints.
				ds.EnforceConstraints = True
			Finally
				CloseConn()
			End Try
		End Using
	End Sub

	''' <include file='XMLRTFDocumentation.xml' path='DataClasses/Document/FindItemByID3/*'/>
	Public Sub LoadItemByID(ByVal ID As Int64, ByVal ds As dsDoc)
		Using Com As New SqlCommand("SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=" & ID, myConnection)
			Com.CommandTimeout = Com.Connection.ConnectionTimeout
			If OpenConn() Then Com.Transaction = LockTrans
			Try
				' Constraints are turned off and left off, so the item can sit in ds without its
				' header row.
				ds.EnforceConstraints = False
				ds.AccDocItem.Load(Com.ExecuteReader, LoadOption.OverwriteChanges)
			Finally
				CloseConn()
			End Try
		End Using
	End Sub

#End Region

End Class
#End Region
