' Reads and writes rows of the Chicken table together with the AccDocHeader and AccDocItem rows
' linked to them, and builds the accounting items for one Chicken row. An instance either owns its
' connection (parameterless constructor) or borrows a transaction and connection from its caller.
' Most query methods open the connection only if it is closed, enlist in the held transaction only
' when it was already open, and close it again in Finally only if they opened it. FillByID with
' Lock and FillByDocItemIDs, in owned mode, start a ReadCommitted transaction and leave it open so
' that a later Save can commit it; Clear or Dispose roll back whatever is left. GenerateArticle
' and GenerateDocDescription turn one row into four balanced items and their description text.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWin.AccTools.AccToolsSettings
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SharedData
Imports AccWinData
Imports DorraTia

Public Class Chicken
	Implements IDisposable

	''' <summary>
	''' Transaction kept between calls. In owned mode FillByID, FillByDocItemIDs or Save create it,
	''' and Save or Clear end it. In borrowed mode it comes from the caller and is never committed,
	''' rolled back or disposed here.
	''' </summary>
	Private LockTrans As SqlTransaction
	Private myConnection As SqlConnection
	Private Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
	''' <summary>
	''' True only after the parameterless constructor. It decides whether Clear, Dispose, Save and
	''' the fill methods may close the connection and end LockTrans.
	''' </summary>
	Private TransIsMyOwn As Boolean
	''' <summary>
	''' Records whether the connection was already open at the most recent OpenConn, so CloseConn
	''' closes only what OpenConn itself opened. Nested calls overwrite it, for example
	''' GetIDByNumber inside Save.
	''' </summary>
	Private ConnIsOpen As Boolean

	''' <summary>
	''' One adapter is reused for every Update, so each writer assigns it the connection and
	''' transaction before it calls Update.
	''' </summary>
	Private daChicken As New dsChickenTableAdapters.ChickenTableAdapter
#Region " IDisposable Support "
	Protected disposed As Boolean = False
	''' <summary>
	''' Clear runs before the connection is disposed, so an open lock transaction is rolled back
	''' first. A borrowed connection is left to its caller.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		If Not Me.disposed Then
			If disposing Then
				Me.Clear()
				If TransIsMyOwn Then myConnection.Dispose()
			End If
		End If
		Me.disposed = True
	End Sub
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	''' <summary>
	''' Does nothing in borrowed mode. In owned mode it rolls back any transaction still pending
	''' from FillByID or FillByDocItemIDs, which discards the lock and any uncommitted writes. The
	''' Connection check skips a transaction that has already been committed or rolled back, because
	''' its Connection is then Nothing.
	''' </summary>
	Public Sub Clear()
		If Not TransIsMyOwn Then Exit Sub
		If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then
			LockTrans.Rollback()
			LockTrans.Dispose()
			LockTrans = Nothing
		End If
		If myConnection.State = ConnectionState.Open Then myConnection.Close()
	End Sub

	Public Sub New()
		' The instance owns this connection and later opens, closes and disposes it itself.
		myConnection = PublicValues.GetConnection(240)
		TransIsMyOwn = True
	End Sub

	''' <summary>
	''' The caller keeps ownership: Clear and Dispose leave Trans and Conn alone, and Save does not
	''' commit.
	''' </summary>
	Public Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
		LockTrans = Trans
		myConnection = Conn
		TransIsMyOwn = False
	End Sub

	Public ReadOnly Property Connection() As SqlConnection
		Get
			Return myConnection
		End Get
	End Property

	Public ReadOnly Property Transaction() As SqlTransaction
		Get
			Return LockTrans
		End Get
	End Property
#End Region

	''' <summary>
	''' Returns True when the connection was already open. In that case a transaction may be running
	''' on it, and the caller must attach LockTrans to its command. Returns False after opening the
	''' connection itself, and the command then runs without a transaction.
	''' </summary>
	Private Function OpenConn() As Boolean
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
		If Not ConnIsOpen Then myConnection.Close()
	End Sub

	''' <summary>
	''' Filter is appended as a raw WHERE clause, and an empty or blank Filter counts every row.
	''' Example: "Number &gt; 10" gives "SELECT Count(*) FROM Chicken WITH(NOLOCK) WHERE Number &gt;
	''' 10". No result gives 0.
	''' </summary>
	Public Function GetCount(Optional ByVal Filter As String = "") As Integer
		Dim aCmd As New SqlCommand("SELECT Count(*) FROM Chicken WITH(NOLOCK)", myConnection)
		' Every command here waits as long as the connection timeout, instead of the SqlCommand
		' default.
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If Filter.Trim <> "" Then aCmd.CommandText &= " WHERE " & Filter
		If OpenConn() Then aCmd.Transaction = LockTrans
		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then Return 0
			Return CInt(aResult)
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' The ByRef outputs are assigned only when the row exists. On False they keep the caller's
	''' values. Column 4 (SellDays) goes to SellTime and column 5 (BuyDays) to BuyTime, and the
	''' typed getters expect non-NULL values.
	''' </summary>
	Public Function GetTrucksDateAndNumber( _
	ByVal ID As Long, ByRef TruckNo As String, ByRef TruckDate As DateTime, ByRef OrderDate As DateTime, _
	ByRef SellTime As Integer, ByRef SellType As Integer, ByRef BuyTime As Integer, ByRef BuyType As Integer) As Boolean
		'default {1=ده روزه 5=5 روزه، 6 = تحویلی، 7(بجای 0)=عرف}
		Dim aCmd As New SqlCommand("SELECT ID, TruckNo, OrderDate, TruckDate, SellDays, BuyDays, SellType, BuyType FROM dbo.Chicken Where ID =" & ID, myConnection)

		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aReader As SqlDataReader = aCmd.ExecuteReader(CommandBehavior.SingleResult)
			If aReader.Read Then
				TruckNo = aReader.GetString(1)
				OrderDate = aReader.GetDateTime(2)
				TruckDate = aReader.GetDateTime(3)
				SellTime = aReader.GetInt32(4)
				BuyTime = aReader.GetInt32(5)
				SellType = aReader.GetInt32(6)
				BuyType = aReader.GetInt32(7)
				aReader.Close()
				Return True
			Else
				aReader.Close()
				Return False
			End If

		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Checks that the row exists, then sets bit 0 of Flags and stamps ReportDate. Errors are
	''' reported and shown, and the method returns False.
	''' </summary>
	Public Function SetPrintFlag(ByVal ID As Long) As Boolean
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			' On an already open connection (typically inside the lock transaction), READPAST
			' skips rows locked by other transactions, so a row locked elsewhere counts as missing
			' and nothing is updated. On a freshly opened connection NOLOCK sees the row anyway.
			If ConnIsOpen Then
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(READPAST) WHERE ID=" & ID
			Else
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
			End If

			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return False
			Else
				' COALESCE turns a NULL Flags into 1. Otherwise the bit is ORed in, for example 4
				' becomes 5 and 5 stays 5.
				aCmd.CommandText = "UPDATE Chicken SET Flags=COALESCE(Flags|1,1), ReportDate=GetDate() WHERE ID=" & ID
				aResult = aCmd.ExecuteNonQuery()
				Return True
			End If

		Catch ex As Exception
			ReportErrors(ex, "", True)
			azExceptionShow.Show(ex, "", "")
			Return False
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Same existence check as SetPrintFlag, then increments PrintCount and stamps SendDate.
	''' </summary>
	Public Function AddPrintCount(ByVal ID As Long) As Boolean
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			If ConnIsOpen Then
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(READPAST) WHERE ID=" & ID
			Else
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
			End If

			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return False
			Else
				aCmd.CommandText = "UPDATE Chicken SET PrintCount=PrintCount+1, SendDate=GetDate() WHERE ID=" & ID
				aResult = aCmd.ExecuteNonQuery()
				Return True
			End If

		Catch ex As Exception
			ReportErrors(ex, "", True)
			azExceptionShow.Show(ex, "", "")
			Return False
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Same existence check, then clears ControlA to ControlC, sets ControlD to 1 and stamps
	''' CancelDate. This method has no Catch, so database errors reach the caller.
	''' </summary>
	Public Function SetCancelSate(ByVal ID As Long) As Boolean
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			If ConnIsOpen Then
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(READPAST) WHERE ID=" & ID
			Else
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
			End If
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return False
			Else
				aCmd.CommandText = "UPDATE Chicken SET ControlA=0,ControlB=0,ControlC=0,ControlD=1, CancelDate=GetDate() WHERE ID=" & ID
				aResult = aCmd.ExecuteNonQuery()
				Return True
			End If

		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Loads the AccDocHeader row with this ID into ds.AccDocHeader. OverwriteChanges replaces any
	''' row in ds with the same key.
	''' </summary>
	Public Sub FindByID(ByVal ID As Long, ByVal ds As dsChicken)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			'Our dataset is like AccDocHeader but has a extra column.
			aCmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID
			ds.AccDocHeader.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)
		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' Returns the Address, Destination and City stored with the first group for this code. GROUP
	''' BY yields one row per distinct combination, and SingleRow keeps only the first one the
	''' server returns. A Nothing code is searched as an empty string.
	''' </summary>
	Public Function FindByCodeMelli(ByVal CodeMelli As String, ByRef Address As String, ByRef City As String, ByRef Destination As String) As Boolean
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			aCmd.CommandText = "Select Count(*) as Num, MelliCode, Address, Destination, City FROM Chicken WITH(NOLOCK) 
				  WHERE MelliCode=@MelliCode GROUP BY MelliCode, Address, Destination, City"
			aCmd.Parameters.AddWithValue("@MelliCode", If(CodeMelli, String.Empty))
			Dim aReader As SqlDataReader = aCmd.ExecuteReader(CommandBehavior.SingleRow)
			If aReader.Read Then
				If aReader(0) > 0 Then
					Address = aReader(2)
					Destination = aReader(3)
					City = aReader(4)
					aReader.Close()
					Return True
				Else
					aReader.Close()
					Return False
				End If
			Else
				aReader.Close()
				Return False
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Both shared helpers let other code point a ChickenTableAdapter at a given transaction and
	''' connection. UpdateMain, FillByID, Fill and Save call them before Update.
	''' </summary>
	Public Shared Sub SetDataAdapterTransaction(ByVal da As dsChickenTableAdapters.ChickenTableAdapter, ByVal Trans As SqlTransaction)
		With da
			.pTransaction = Trans
		End With
	End Sub

	Public Shared Sub SetConnection(ByVal da As dsChickenTableAdapters.ChickenTableAdapter, ByVal Conn As SqlConnection)
		da.Connection = Conn
	End Sub

	''' <summary>
	''' Writes pending changes in ds.Chicken without committing. The transaction is attached only
	''' when the connection was already open, and committing is left to whoever owns LockTrans.
	''' </summary>
	Public Sub UpdateMain(ByVal ds As dsChicken)
		If OpenConn() Then SetDataAdapterTransaction(daChicken, LockTrans)
		SetConnection(daChicken, myConnection)

		Try
			daChicken.Update(ds.Chicken)
		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' Highest Number, or 0 for an empty table. Save uses it plus one to renumber a colliding new
	''' row. Under NOLOCK, rows uncommitted by other sessions count too.
	''' </summary>
	Public Function GetLastNumber() As Integer
		Dim aCmd As New SqlCommand("SELECT Top 1 Number FROM Chicken WITH(NOLOCK) ORDER BY Number DESC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return 0
			Else
				Return CInt(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	Public Function GetLastNumber(ByVal [Date] As Date) As Integer
		' The date is formatted with the invariant culture as yyyy/MM/dd, which SQL Server style
		' 111 parses back. The time part is dropped, so the bound is midnight at the start of that
		' day.
		Dim aCmd As New SqlCommand("SELECT Top 1 Number FROM Chicken WITH(NOLOCK) where OrderDate <=  Convert(datetime,'" & [Date].ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) ORDER BY Number DESC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return 0
			Else
				Return CInt(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Smallest Number whose OrderDate is on or after the start of the given day, or 0 when there
	''' is none.
	''' </summary>
	Public Function GetFirstNumber(ByVal [Date] As Date) As Integer
		Dim aCmd As New SqlCommand("SELECT Top 1 Number FROM Chicken WITH(NOLOCK) where OrderDate >=  Convert(datetime,'" & [Date].ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) ORDER BY Number ASC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return 0
			Else
				Return CInt(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Returns the current time when the table is empty or the earliest OrderDate is NULL.
	''' GetLastOrderDate does the same.
	''' </summary>
	Public Function GetFirstOrderDate() As Date
		Dim aCmd As New SqlCommand("SELECT Top 1 OrderDate FROM Chicken WITH(NOLOCK) ORDER BY OrderDate ASC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return Now
			Else
				Return CDate(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	Public Function GetLastOrderDate() As Date
		Dim aCmd As New SqlCommand("SELECT Top 1 OrderDate FROM Chicken WITH(NOLOCK) ORDER BY OrderDate DESC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return Now
			Else
				Return CDate(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' The column name is spliced into the SQL. It is called only with the fixed names passed by
	''' GetMaxNumber and GetMaxPrintCount, and an empty table gives 0.
	''' </summary>
	Private Function GetMax(ByVal Filed As String) As Integer
		Dim aCmd As New SqlCommand("SELECT Max(" & Filed & ") FROM Chicken WITH(NOLOCK)", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return 0
			Else
				Return CInt(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	Public Function GetMaxNumber() As Integer
		Return GetMax("Number")
	End Function

	Public Function GetMaxPrintCount() As Integer
		Return GetMax("PrintCount")
	End Function

	''' <summary>
	''' Returns -1 when no row has this Number. If several rows share it, ExecuteScalar takes the
	''' first row returned. Save treats any value above 0 as taken.
	''' </summary>
	Public Function GetIDByNumber(ByVal Number As Long) As Long
		Dim aCmd As New SqlCommand("SELECT ID FROM Chicken WITH(NOLOCK) WHERE Number=" & Number, myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return -1
			Else
				Return CLng(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	Public Function GetNumberByID(ByVal ID As Long) As Integer
		Dim aCmd As New SqlCommand("SELECT Number FROM Chicken WITH(NOLOCK) WHERE ID=" & ID, myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return -1
			Else
				Return CInt(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' ExecuteScalar reads the first row, so the descending order yields the nearest lower Number.
	''' Example: with Numbers 3, 5 and 8, passing 6 gives the ID of 5, and passing 3 gives -1.
	''' </summary>
	Public Function GetPrevNumberID(ByVal Number As Long) As Long
		Dim aCmd As New SqlCommand("SELECT ID FROM Chicken WITH(NOLOCK) WHERE Number <" & Number & " ORDER BY Number DESC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return -1
			Else
				Return CLng(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Ascending order yields the nearest higher Number. With Numbers 3, 5 and 8, passing 6 gives
	''' the ID of 8, and passing 8 gives -1.
	''' </summary>
	Public Function GetNextNumberID(ByVal Number As Long) As Long
		Dim aCmd As New SqlCommand("SELECT ID FROM Chicken WITH(NOLOCK) WHERE Number >" & Number & " ORDER BY Number ASC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return -1
			Else
				Return CLng(aResult)
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' The row counts as locked when READPAST skips it but NOLOCK still finds it. A missing row, an
	''' unlocked row and an ID of 0 or below all return False, and an ID of 0 or below runs no
	''' query.
	''' </summary>
	Public Function IsLocked(ByVal ID As Long) As Boolean
		If ID <= 0 Then Return False

		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			aCmd.CommandText = "SELECT ID FROM Chicken WITH(READPAST) WHERE ID=" & ID
			Dim aResult As Object = aCmd.ExecuteScalar
			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				aCmd.CommandText = "SELECT ID FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
				aResult = aCmd.ExecuteScalar
				If aResult Is Nothing OrElse aResult Is DBNull.Value Then
					Return False
				Else
					Return True
				End If
			Else
				Return False
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Row most recently updated by the given Updater, or Nothing. The row lives in a local table
	''' and is not part of any dataset the caller holds.
	''' </summary>
	Public Function GetLastFactor(ByVal UserID As Long) As dsChicken.ChickenRow
		Dim aCmd As New SqlCommand("SELECT TOP 1 * FROM Chicken WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		Dim aTable As New dsChicken.ChickenDataTable
		If OpenConn() Then aCmd.Transaction = LockTrans
		Try
			aTable.Load(aCmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
			If aTable.Count > 0 Then
				Return aTable(0)
			Else
				Return Nothing
			End If

		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Loads into a new dataset and returns all of its Chicken rows as an array.
	''' </summary>
	Public Overloads Function [Select](ByVal WhereStr As String) As dsChicken.ChickenRow()
		Dim ds As New dsChicken
		[Select](WhereStr, ds)
		Return ds.Chicken.Select
	End Function

	''' <summary>
	''' WhereStr is appended raw after WHERE, so it must be a non-empty SQL condition. Rows are
	''' merged into ds.Chicken, overwriting rows with the same key.
	''' </summary>
	Public Overloads Sub [Select](ByVal WhereStr As String, ByVal ds As dsChicken)
		Dim aCmd As New SqlCommand("SELECT * FROM Chicken WITH(NOLOCK) WHERE " & WhereStr, myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		'Populate the Table
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			ds.Chicken.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' Loads one Chicken row with its view row, its document header and its own document items.
	''' With Lock, it also holds a row lock: in owned mode any previous transaction is rolled back,
	''' the connection is reopened and a new ReadCommitted transaction is started, which stays open
	''' after this method returns. In borrowed mode the caller's tables are not cleared, so rows
	''' accumulate across calls.
	''' </summary>
	Public Sub FillByID(ByVal ID As Long, ByVal ds As dsChicken, ByVal Lock As Boolean)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		Dim daViwChicken As New dsChickenTableAdapters.viwChickenTableAdapter
		daViwChicken.pConnection = myConnection
		If TransIsMyOwn AndAlso Lock Then
			If LockTrans IsNot Nothing Then
				LockTrans.Rollback()
				LockTrans.Dispose()
				LockTrans = Nothing
			End If
			If myConnection.State = ConnectionState.Open Then myConnection.Close()
			myConnection.Open()
			LockTrans = myConnection.BeginTransaction(MyIsolation)
			aCmd.Transaction = LockTrans
			daViwChicken.pTransaction = LockTrans
		Else
			If OpenConn() Then
				aCmd.Transaction = LockTrans
				daViwChicken.pTransaction = LockTrans
			End If
		End If

		Try
			If TransIsMyOwn Then
				ds.Chicken.Clear()
				ds.viwChicken.Clear()
				ds.AccDocItem.Clear()
				ds.AccDocHeader.Clear()
			End If
			' An ID of 0 or below loads only the placeholder rows with ID 0, for a record that is
			' not saved yet.
			If ID > 0 Then
				' Constraints stay off while the tables load out of dependency order and dangling
				' references are reset. Turning them back on throws if any relation is still
				' broken.
				ds.EnforceConstraints = False
				aCmd.CommandText = "SELECT * FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
				ds.Chicken.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

				daViwChicken.Fill(ds.viwChicken, " Chicken.ID=" & ID)

				Dim t As Long

				t = Now.Ticks
				' The header is reached through Chicken.DocItemID, then the item's HeaderID.
				aCmd.CommandText = String.Format("SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN (SELECT DocItemID FROM Chicken WITH(NOLOCK) WHERE ID={0}))", ID)
				ds.AccDocHeader.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

				' Only items of that header whose RelationID equals the row's DocItemRelationID
				' are loaded, which are the items GenerateArticle created for this row, not the
				' whole document.
				aCmd.CommandText = String.Format("SELECT * FROM AccDocItem WITH(NOLOCK) WHERE (HeaderID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN (SELECT DocItemID FROM Chicken WITH(NOLOCK) WHERE ID={0}))
						AND RelationID IN (SELECT DocItemRelationID FROM Chicken WITH(NOLOCK) WHERE ID={1}))", ID, ID)
				ds.AccDocItem.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

				' Guarantees header and item rows with ID 0 exist, so the resets below still
				' satisfy the relations.
				FillZeroIDs(ds, aCmd)

				' Any DocItemID or DocHeaderID whose row was not loaded is pointed at the
				' placeholder 0. When the value changes, the row becomes Modified, so a later
				' Update writes the 0 back.
				For Each aRow As dsChicken.ChickenRow In ds.Chicken
					If ds.AccDocItem.FindByID(aRow.DocItemID) Is Nothing Then
						aRow.DocItemID = 0
					End If
					If ds.AccDocHeader.FindByID(aRow.DocHeaderID) Is Nothing Then
						aRow.DocHeaderID = 0
					End If
				Next
				For Each viwRow As dsChicken.viwChickenRow In ds.viwChicken
					If ds.AccDocItem.FindByID(viwRow.DocItemID) Is Nothing Then
						viwRow.DocItemID = 0
					End If
					If ds.AccDocHeader.FindByID(viwRow.DocHeaderID) Is Nothing Then
						viwRow.DocHeaderID = 0
					End If
				Next

				ds.EnforceConstraints = True

				' Takes the lock by making a real change. A trailing space on Description is added
				' or trimmed, then the row is updated inside LockTrans, and the exclusive row lock
				' lasts until commit or rollback. Example: "abc" becomes "abc " and "abc " becomes
				' "abc". Trim also removes leading spaces.
				If Lock AndAlso ds.Chicken.Count > 0 Then
					Try
						SetDataAdapterTransaction(daChicken, LockTrans)
						SetConnection(daChicken, myConnection)
						If ds.Chicken(0).Description.EndsWith(" ") Then
							ds.Chicken(0).Description = ds.Chicken(0).Description.Trim
						Else
							ds.Chicken(0).Description &= " "
						End If
						daChicken.Update(ds.Chicken)
					Finally
					End Try
				End If
			Else
				FillZeroIDs(ds, aCmd)
			End If
		Finally
			' In owned mode with Lock, closing here would end the transaction and release the row
			' lock. Save or Clear close the connection later.
			If TransIsMyOwn AndAlso Lock Then
				'----------------Intentionally leave connection open to hold the lock on the row.
			Else
				CloseConn()
			End If
		End Try
	End Sub

	''' <summary>
	''' Replaces the three tables with every Chicken, AccDocHeader and AccDocItem row. With Lock it
	''' makes the same Description toggle as FillByID on the first row. The connection is closed
	''' afterwards if this call opened it.
	''' </summary>
	Public Sub Fill(ByVal ds As dsChicken, Optional ByVal Lock As Boolean = False)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		'Populate the Table
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			ds.Chicken.Clear()
			ds.AccDocItem.Clear()
			ds.AccDocHeader.Clear()

			aCmd.CommandText = "SELECT * FROM Chicken WITH (NOLOCK) order by Number"
			ds.Chicken.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

			aCmd.CommandText = "SELECT * FROM AccDocHeader WITH (NOLOCK)"
			ds.AccDocHeader.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

			aCmd.CommandText = "SELECT * FROM AccDocItem  WITH (NOLOCK)"
			ds.AccDocItem.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

			SetDataAdapterTransaction(daChicken, LockTrans)
			SetConnection(daChicken, myConnection)
			If Lock AndAlso ds.Chicken.Count > 0 Then
				Try
					If ds.Chicken(0).Description.EndsWith(" ") Then
						ds.Chicken(0).Description = ds.Chicken(0).Description.Trim
					Else
						ds.Chicken(0).Description &= " "
					End If
					daChicken.Update(ds.Chicken)
				Finally
				End Try
			End If

		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' An empty Filter becomes "1=1", which selects all rows. Constraints are switched off and left
	''' off, so Chicken rows can load without their related rows.
	''' </summary>
	Public Sub Fill(ByVal ds As dsChicken, ByVal Filter As String)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		'Populate the Table
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			ds.Chicken.Clear()

			ds.EnforceConstraints = False
			If Filter = String.Empty Then Filter = "1=1"
			aCmd.CommandText = "SELECT * FROM Chicken WITH (NOLOCK) Where " & Filter & " order by Number "
			ds.Chicken.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' Replaces ds.Chicken with every row ordered by Number, with constraints off only during the
	''' load.
	''' </summary>
	Public Sub FillMain(ByVal ds As dsChicken)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		'Populate the Table
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			ds.EnforceConstraints = False
			ds.Chicken.Clear()
			aCmd.CommandText = "SELECT * FROM Chicken WITH (NOLOCK) order by Number"
			ds.Chicken.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)
			ds.EnforceConstraints = True
		Finally
			CloseConn()
		End Try
	End Sub

	''' <summary>
	''' DocItemIDs is appended after IN, so it must be a parenthesized list such as "(12,15)".
	''' Returns True when any Chicken row references one of them.
	''' </summary>
	Public Function IsDocItemForFactor(ByVal DocItemIDs As String) As Boolean
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			aCmd.CommandText = "SELECT Count(*) FROM Chicken WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
			Dim aResult As Object = aCmd.ExecuteScalar

			If aResult Is Nothing OrElse aResult Is DBNull.Value Then
				Return False
			Else
				Return CInt(aResult) > 0
			End If
		Finally
			CloseConn()
		End Try
	End Function

	''' <summary>
	''' Returns the ID of the header with this Number. It answers from ds without a query when the
	''' header is already there. Otherwise it loads the header and all of that header's items and
	''' returns 0 when none exists. A hit is detected by the table growing, and the last row is
	''' taken as the one just loaded.
	''' </summary>
	Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As dsChicken) As Long
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		Dim aRows As dsChicken.AccDocHeaderRow() = ds.AccDocHeader.Select("Number=" & DocNum)

		If aRows.Length <= 0 Then
			If OpenConn() Then aCmd.Transaction = LockTrans

			Try
				aCmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
				Dim aPrevCount As Integer = ds.AccDocHeader.Count

				ds.AccDocHeader.Load(aCmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
				If ds.AccDocHeader.Count > aPrevCount Then
					aCmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
					ds.AccDocItem.Load(aCmd.ExecuteReader(), LoadOption.OverwriteChanges)
					Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
				Else
					'There is no row
					Return 0
				End If
			Finally
				CloseConn()
			End Try
		Else
			'Doc is already in ds
			Return aRows(0).ID
		End If
	End Function

	''' <summary>
	''' Loads the headers, items and Chicken rows for a parenthesized list of document item IDs. In
	''' owned mode it always starts a fresh ReadCommitted transaction, which it leaves open. Neither
	''' mode closes the connection here.
	''' </summary>
	Public Sub FillByDocItemIDs(ByVal DocItemIDs As String, ByVal ds As dsChicken)
		Dim aCmd As New SqlCommand("", myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout
		If TransIsMyOwn Then
			If LockTrans IsNot Nothing Then
				LockTrans.Rollback()
				LockTrans.Dispose()
				LockTrans = Nothing
			End If
			If myConnection.State = ConnectionState.Open Then myConnection.Close()
			myConnection.Open()
			LockTrans = myConnection.BeginTransaction(MyIsolation)
			aCmd.Transaction = LockTrans
		Else
			If OpenConn() Then aCmd.Transaction = LockTrans
		End If

		Try
			ds.EnforceConstraints = False
			If TransIsMyOwn Then
				ds.Chicken.Clear()
				ds.AccDocItem.Clear()
				ds.AccDocHeader.Clear()
			End If
			aCmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & DocItemIDs & ")"
			ds.AccDocHeader.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)
			aCmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & DocItemIDs
			ds.AccDocItem.Load(aCmd.ExecuteReader, LoadOption.OverwriteChanges)

			aCmd.CommandText = "SELECT * FROM Chicken WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
			ds.Chicken.Load(aCmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
			FillZeroIDs(ds, aCmd)
			ds.EnforceConstraints = True
		Finally
		End Try
	End Sub

	''' <summary>
	''' Writes ds inside one transaction. If LockTrans is Nothing, the connection is expected to be
	''' closed and is opened here with a new transaction. If a transaction exists but the connection
	''' is closed, a message is shown and nothing is saved. An empty ds.Chicken is skipped.
	''' </summary>
	Public Sub Save(ByVal ds As dsChicken, ByVal Deleted As Boolean)
		If ds.Chicken.Count <= 0 Then Exit Sub
		If LockTrans Is Nothing Then
			myConnection.Open()
			LockTrans = myConnection.BeginTransaction(MyIsolation)
		Else
			If myConnection.State <> ConnectionState.Open Then
				DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
				Exit Sub
			End If
		End If
		SetDataAdapterTransaction(daChicken, LockTrans)


		AccTools.Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
		AccTools.Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)
		SetConnection(daChicken, myConnection)
		AccTools.SharedData.SetConnection(SharedData.daDocHeader, myConnection)
		AccTools.SharedData.SetConnection(SharedData.daDocItem, myConnection)

		Dim aNewNumber As Long = -1
		Dim aFacOldNumber As Long
		If Not Deleted Then
			aFacOldNumber = ds.Chicken(0).Number
		End If

		Try
			' For deletions the Chicken rows go first. Otherwise headers and items are written
			' before the Chicken rows, so the rows they point at already exist.
			If Deleted Then
				daChicken.Update(ds.Chicken)
				SharedData.daDocHeader.Update(ds.AccDocHeader)
				SharedData.daDocItem.Update(ds.AccDocItem)
			Else
				' A new row whose Number is already taken gets the highest Number plus one.
				' Example: new row 120, row 120 exists, highest is 135, so the row is saved as
				' 136. GetIDByNumber and GetLastNumber see an open connection and so enlist in
				' LockTrans.
				If ds.Chicken(0).RowState = DataRowState.Added Then
					If GetIDByNumber(aFacOldNumber) > 0 Then
						aNewNumber = GetLastNumber() + 1
						ds.Chicken(0).Number = aNewNumber
					Else
						aNewNumber = aFacOldNumber
					End If
				End If

				SharedData.daDocHeader.Update(ds.AccDocHeader)
				SharedData.daDocItem.Update(ds.AccDocItem)

				daChicken.Update(ds.Chicken)
			End If


			' Only an owned transaction is committed here. A borrowed one is committed by its
			' caller.
			If TransIsMyOwn Then LockTrans.Commit()
			If Not Deleted Then
				Dim aTM As New TimeMessage
				' aNewNumber equals the old number when a new row kept its number, and is above 0
				' when the row was renumbered. It stays -1 for edited rows, so no message appears.
				If aNewNumber = aFacOldNumber Then
					aTM.Show(WaitMessageTime, "شماره جدید: <RED>" & aFacOldNumber & "</RED>")
				ElseIf aNewNumber > 0 Then
					aTM.Show(WaitMessageTime, "شماره " & aFacOldNumber & " وجود داشت." & vbCrLf & " شماره «<RED> " & aNewNumber & "</RED> » ایجاد گردید.")
				End If
			End If
		Catch ex As SqlException When ex.Number = -2
			ReportErrors(ex, "", True)
			azExceptionShow.Show(ex, "", " شماره " & aFacOldNumber & "توسط فرد دیگری اصلاح شده است." & vbCrLf & _
			  "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
		Catch ex As Exception
			azExceptionShow.Show(ex, "خطای ذخیره", "")
			ReportErrors(ex, "", True)
		Finally
			' Disposing an uncommitted SqlTransaction rolls it back, so a failed owned save leaves
			' the database unchanged and releases the lock.
			If TransIsMyOwn Then
				LockTrans.Dispose()
				LockTrans = Nothing
				myConnection.Close()
			End If
			AccTools.SharedData.SetConnection(SharedData.daDocHeader)
			AccTools.SharedData.SetConnection(SharedData.daDocItem)
		End Try
	End Sub

	''' <summary>
	''' Maps a payment type code to its display label. Only code 5 uses Days, for example type 5
	''' with 15 days gives "15" followed by the day word. Code 8 and any code outside -1 to 8 share
	''' one label.
	''' </summary>
	Public Shared Function GetSellBuyType(ByVal Type As Integer, ByVal Days As Integer) As String
		'{-1,0,1,2,3,4,5,6,7,8}//-1=Hame,0=Walzi, 1=ده روزه 2=یک ماه 3=دو ماه 4=سه ماه 5=5 روزه، 6 = تحویلی، 7(بجای 0)=عرف 
		Select Case Type
			Case -1 : Return "«همه»"
			Case 0 : Return "واریزی"
			Case 1 : Return "نقدی (10 روزه)"
			Case 2 : Return "یک ماهه"
			Case 3 : Return "دو ماهه"
			Case 4 : Return "سه ماهه"
			Case 5 : Return Days & " روزه"
			Case 6 : Return "تحویلی"
			Case 7 : Return "عرف"
			Case 8 : Return "نامشخص"
			Case Else : Return "نامشخص"
		End Select
	End Function


	''' <summary>
	''' Fills a configured template with values from Row. DescType 1 picks the buy template, 2 the
	''' sell template, and anything else a third one. The &lt;&lt; and &gt;&gt; markers become « and
	''' » first, so both marker styles match the placeholders. The result is cut to 2000 characters.
	''' </summary>
	Public Function GenerateDocDescription(ByVal Row As dsChicken.ChickenRow, ByVal DescType As Integer) As String	'DescType = 1 Buyer   DescType = 2 Seller
		Dim aProcessedText As String = ""
		If DescType = 1 Then
			aProcessedText = AppConfig.Chicken.DocDecBuy
		ElseIf DescType = 2 Then
			aProcessedText = AppConfig.Chicken.DocDecSell
		Else
			aProcessedText = AppConfig.Chicken.DocDecHaml
		End If
		aProcessedText = Language.StandardText(aProcessedText, False, AppConfig.Global.ChangeDigitShapes)

		With Row
			Dim SellDate As String = ""
			' The due date comes from BuyPayTime for DescType 1 and from SellPayTime for every
			' other type.
			Dim aPD As New DorraTia.PersianDate(.SellPayTime)
			If DescType = 1 Then
				aPD = New DorraTia.PersianDate(.BuyPayTime)
			ElseIf DescType = 2 Then
				aPD = New DorraTia.PersianDate(.SellPayTime)
			End If
			SellDate = aPD.Value(AppConfig.Company.TarikhShamsi, AppConfig.Global.RevDate, Not AppConfig.Company.TarikhBaGharn, "/")

			Dim aDoc As dsAccounts.AccListRow = SharedData.FindAccListRow(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2, True, False)
			aProcessedText = aProcessedText.Replace("<<", "«")
			aProcessedText = aProcessedText.Replace(">>", "»")
			aProcessedText = aProcessedText.Replace("«سفارش»", AccTools.Common.GetShortAccountName(aDoc.Title.Trim))
			aProcessedText = aProcessedText.Replace("«سفارش-»", aDoc.Title.Trim)
			aProcessedText = aProcessedText.Replace("«وزن»", Math.Round(Row.Request, AccTools.Common.ActualPrecision(Row.Request, AppConfig.Chicken.Decimals)))
			aProcessedText = aProcessedText.Replace("«واحد»", "کیلوگرم")
			' A NULL Zayeat is written back into Row as 0, so the row itself changes.
			If .IsZayeatNull Then .Zayeat = 0
			If .Zayeat > 0 Then
				aProcessedText = aProcessedText.Replace("«ضايعات»", Row.Zayeat.ToString)
			Else
				aProcessedText = aProcessedText.Replace("«ضايعات»", Row.Zayeat)
			End If
			' The average is Request divided by EachBox times Box, for example 1200 / (10 × 12) =
			' 10. When that product is 0 the placeholder is emptied.
			If (.EachBox * .Box) <> 0 Then
				aProcessedText = aProcessedText.Replace("«ميانگين»", Math.Round(Row.Request / (.EachBox * .Box), AccTools.Common.ActualPrecision(Row.Request / (.EachBox * .Box), AppConfig.Chicken.Decimals)))
			Else
				aProcessedText = aProcessedText.Replace("«ميانگين»", "")
			End If
			aProcessedText = aProcessedText.Replace("«شماره خودرو»", Row.TruckNo.ToString)
			aProcessedText = aProcessedText.Replace("«في خريد»", Math.Round(.BuyPrice, AccTools.Common.ActualPrecision(.BuyPrice, AppConfig.Chicken.Decimals)))
			aProcessedText = aProcessedText.Replace("«مدت خريد»", GetSellBuyType(.BuyType, .BuyDays))
			aProcessedText = aProcessedText.Replace("«گیرنده»", .Destination.Trim)
			' The placeholder appears in two spellings that differ in one character form, and both
			' are replaced.
			aProcessedText = aProcessedText.Replace("«گيرنده»", .Destination.Trim)
			aProcessedText = aProcessedText.Replace("«في فروش»", Math.Round(.SellPrice, AccTools.Common.ActualPrecision(.SellPrice, AppConfig.Chicken.Decimals)))
			aProcessedText = aProcessedText.Replace("«مدت فروش»", GetSellBuyType(.SellType, .SellDays))
			aProcessedText = aProcessedText.Replace("«مرغداري»", .Morghdari.Trim)
			aProcessedText = aProcessedText.Replace("«شماره»", .Number.ToString)
			aProcessedText = aProcessedText.Replace("«سررسيد»", SellDate)
			aProcessedText = aProcessedText.Replace("«توضيحات»", .Description)
		End With
		Dim aLen As Integer = aProcessedText.Length
		If aProcessedText.Length > 2000 Then
			aProcessedText = aProcessedText.Substring(0, 2000)
		End If
		Return Language.StandardText(aProcessedText, False, AppConfig.Global.ChangeDigitShapes)
	End Function

	''' <summary>
	''' Builds two balanced pairs of items in a standalone table. The buy amount (BuyPrice ×
	''' Request) is debited to the Order accounts and credited to the Seller accounts. The sell
	''' amount (SellPrice × Request) is debited to the Buyer accounts and credited to the Order
	''' accounts. Example: BuyPrice 50 and Request 1200 give 60000 on both sides of the first pair.
	''' </summary>
	Public Function GenerateArticle(ByVal aRow As dsChicken.ChickenRow) As dsChicken.AccDocItemDataTable
		Dim aTable As New dsChicken.AccDocItemDataTable
		Dim aItem As dsChicken.AccDocItemRow
		With aRow
			'article
			Dim aSellPrice As Decimal = .SellPrice * .Request
			Dim aBuyPrice As Decimal = .BuyPrice * .Request
			aSellPrice = Math.Round(aSellPrice, AccTools.Common.ActualPrecision(aSellPrice, AppConfig.Chicken.Decimals))
			aBuyPrice = Math.Round(aBuyPrice, AccTools.Common.ActualPrecision(aBuyPrice, AppConfig.Chicken.Decimals))

			'----First row, Buyer
			Dim aDesc As String = GenerateDocDescription(aRow, 1)
			aItem = aTable.NewAccDocItemRow
			aItem.TotalID = .OrderTotalID
			aItem.ControlID = .OrderControlID
			aItem.DetailID1 = .OrderDetailID1
			aItem.DetailID2 = .OrderDetailID2
			aItem.Credit = 0
			aItem.Debit = aBuyPrice
			aItem.Description = aDesc
			' RelationID is the key FillByID uses to find these items again. HeaderID 0 points at
			' the placeholder header until the caller assigns a real one.
			aItem.RelationID = .DocItemRelationID
			aItem.HeaderID = 0
			aItem.ShowOrder = 0
			aItem.UpdateDate = Now
			aItem.Updater = 0
			aItem.RelationTable = 18	'Hatman Generate 18
			aItem.RelationTableID = .ID
			aTable.AddAccDocItemRow(aItem)

			'----Second row, Seller
			aItem = aTable.NewAccDocItemRow
			aItem.TotalID = .SellerTotalID
			aItem.ControlID = .SellerControlID
			aItem.DetailID1 = .SellerDetailID1
			aItem.DetailID2 = .SellerDetailID2
			aItem.Credit = aBuyPrice
			aItem.Debit = 0
			aItem.Description = aDesc
			aItem.RelationID = .DocItemRelationID
			aItem.HeaderID = 0
			aItem.ShowOrder = 0
			aItem.UpdateDate = Now
			aItem.Updater = 0
			aItem.RelationTable = 18	'Hatman Generate 18
			aItem.RelationTableID = .ID
			aTable.AddAccDocItemRow(aItem)

			'Second Article
			'----First row, Buyer
			aDesc = GenerateDocDescription(aRow, 2)
			aItem = aTable.NewAccDocItemRow
			aItem.TotalID = .BuyerTotalID
			aItem.ControlID = .BuyerControlID
			aItem.DetailID1 = .BuyerDetailID1
			aItem.DetailID2 = .BuyerDetailID2
			aItem.Credit = 0
			aItem.Debit = aSellPrice
			aItem.Description = aDesc
			aItem.RelationID = aRow.DocItemRelationID
			aItem.HeaderID = 0
			aItem.ShowOrder = 0
			aItem.UpdateDate = Now
			aItem.Updater = 0
			aItem.RelationTable = 18	'Hatman Generate 18
			aItem.RelationTableID = .ID
			aTable.AddAccDocItemRow(aItem)

			'----Second row, Seller
			aItem = aTable.NewAccDocItemRow
			aItem.TotalID = .OrderTotalID			'Moshtari
			aItem.ControlID = .OrderControlID
			aItem.DetailID1 = .OrderDetailID1
			aItem.DetailID2 = .OrderDetailID2
			aItem.Credit = aSellPrice
			aItem.Debit = 0
			aItem.Description = aDesc
			aItem.RelationID = aRow.DocItemRelationID
			aItem.HeaderID = 0
			aItem.ShowOrder = 0
			aItem.UpdateDate = Now
			aItem.Updater = 0
			aItem.RelationTable = 18	'Hatman Generate 18
			aItem.RelationTableID = .ID
			aTable.AddAccDocItemRow(aItem)

		End With
		Return aTable
	End Function

	''' <summary>
	''' Makes sure header and item rows with ID 0 are in ds. Each is loaded from the database if
	''' missing. If either is still missing, the AccAddZeroRows procedure runs and both are
	''' reloaded. cmd must have an open connection, and its CommandType is set back to Text.
	''' </summary>
	Public Shared Sub FillZeroIDs(ByVal ds As dsChicken, ByVal cmd As SqlCommand)
		If ds.AccDocHeader.FindByID(0) Is Nothing Then
			cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
			ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
		End If
		If ds.AccDocItem.FindByID(0) Is Nothing Then
			cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
			ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
		End If
		If ds.AccDocHeader.FindByID(0) Is Nothing OrElse ds.AccDocItem.FindByID(0) Is Nothing Then
			cmd.CommandText = "AccAddZeroRows"
			cmd.CommandType = CommandType.StoredProcedure
			' Any result set the procedure returns is loaded into AccDocHeader, and the following
			' queries then reload both zero rows explicitly.
			ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
			cmd.CommandType = CommandType.Text

			cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
			ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

			cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
			ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
		End If
	End Sub

	''' <summary>
	''' When IsBuyer is True the Sell columns are read, otherwise the Buy columns. The outputs are
	''' assigned only when the row exists.
	''' </summary>
	Public Function GetDateAndNumber(ByVal ID As Long, _
		  ByVal IsBuyer As Boolean, _
		  ByRef TruckNo As String, _
		  ByRef BuySellDate As DateTime, _
		  ByRef BuySellTime As Integer, _
		  ByRef BuySellType As Integer) As Boolean

		Dim aSQL As String
		If IsBuyer Then
			aSQL = "SELECT ID, TruckNo, SellPayTime, SellDays, SellType FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
		Else
			aSQL = "SELECT ID, TruckNo, BuyPayTime, BuyDays ,BuyType FROM Chicken WITH(NOLOCK) WHERE ID=" & ID
		End If
		Dim aCmd As New SqlCommand(aSQL, myConnection)
		aCmd.CommandTimeout = aCmd.Connection.ConnectionTimeout

		If OpenConn() Then aCmd.Transaction = LockTrans

		Try
			Dim aReader As SqlDataReader = aCmd.ExecuteReader(CommandBehavior.SingleResult)
			If aReader.Read Then
				TruckNo = aReader.GetString(1)
				BuySellDate = aReader.GetDateTime(2)
				BuySellTime = aReader.GetInt32(3)
				BuySellType = aReader.GetInt32(4)
				aReader.Close()
				Return True
			Else
				aReader.Close()
				Return False
			End If

		Finally
			CloseConn()
		End Try
	End Function
End Class
