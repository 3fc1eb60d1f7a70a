Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports Xunit

''' <summary>
''' One company database for the tests of a class or collection, made by the program's own
''' Common.CreateNewDB (which runs the schema scripts) on the SQL Server stand-in that .ci/run
''' starts on (local), and dropped at the end. Each group writes its own accounts, dates and
''' numbers, so the groups don't meet.
''' </summary>
Public Class CompanyDatabase
    Implements IDisposable
    Public ReadOnly Name As String = "CompanyTest" & Process.GetCurrentProcess.Id & "_" & Now.Ticks

    Public Sub New()
        SharedData.CurDBServer = "(local)"
        SharedData.CurDBUser = "sa"
        SharedData.CurDBPass = "1"
        SharedData.CurUseSQLUser = True
        Common.CreateNewDB(Name, IO.Path.Combine(IO.Path.GetTempPath, Name), "Test Company")
    End Sub

    Public Function Connection() As SqlConnection
        Return PublicValues.GetConnection(Name)
    End Function

    ''' <summary>Runs Sql with Values as @p0, @p1, ... and returns the first column of its first row.</summary>
    Public Function Scalar(ByVal Sql As String, ParamArray Values() As Object) As Object
        Using Conn = Connection(), Cmd As New SqlCommand(Sql, Conn)
            For i = 0 To Values.Length - 1
                Cmd.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Conn.Open()
            Return Cmd.ExecuteScalar
        End Using
    End Function

    ''' <summary>The values of one column of a query, as a list.</summary>
    Public Function Column(ByVal Sql As String, ParamArray Values() As Object) As List(Of Object)
        Dim Result As New List(Of Object)
        Using Conn = Connection(), Cmd As New SqlCommand(Sql, Conn)
            For i = 0 To Values.Length - 1
                Cmd.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Conn.Open()
            Using r = Cmd.ExecuteReader
                While r.Read
                    Result.Add(r(0))
                End While
            End Using
        End Using
        Return Result
    End Function

    ''' <summary>The first row of a query.</summary>
    Public Function Row(ByVal Sql As String, ParamArray Values() As Object) As Object()
        Using Conn = Connection(), Cmd As New SqlCommand(Sql, Conn)
            For i = 0 To Values.Length - 1
                Cmd.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Conn.Open()
            Using r = Cmd.ExecuteReader
                r.Read()
                Dim Result(r.FieldCount - 1) As Object
                r.GetValues(Result)
                Return Result
            End Using
        End Using
    End Function

    ''' <summary>Inserts a row from column/value pairs and returns its new ID.</summary>
    Public Function Insert(ByVal Table As String, ParamArray ColumnsAndValues() As Object) As Long
        Dim Cols As New List(Of String), Vals As New List(Of Object)
        For i = 0 To ColumnsAndValues.Length - 1 Step 2
            Cols.Add("[" & CStr(ColumnsAndValues(i)) & "]")
            Vals.Add(ColumnsAndValues(i + 1))
        Next
        Return CLng(Scalar("INSERT INTO " & Table & " (" & String.Join(", ", Cols) & ") VALUES (" &
                           String.Join(", ", Enumerable.Range(0, Vals.Count).Select(Function(i) "@p" & i)) & "); SELECT SCOPE_IDENTITY()", Vals.ToArray))
    End Function

    ''' <summary>A voucher line: account levels, debit, credit and the optional columns as pairs.</summary>
    Public Shared Function Line(ByVal TotalID As Long, ByVal Debit As Decimal, ByVal Credit As Decimal, ParamArray More() As Object) As Object()
        Return New Object() {"TotalID", TotalID, "Debit", Debit, "Credit", Credit}.Concat(More).ToArray
    End Function

    ''' <summary>Writes a voucher and its lines; returns the header ID followed by the line IDs.</summary>
    Public Function Voucher(ByVal Number As Long, ByVal DocDate As Date, ByVal Flags As Integer, ParamArray Lines()() As Object) As Long()
        Dim Ids As New List(Of Long) From {Insert("AccDocHeader", "Number", Number, "UserNumber", Number, "DocDate", DocDate,
            "DocValue", Lines.Sum(Function(l) CDec(l(3))), "Description", "Voucher", "Flags", Flags, "IsPermanent", False, "UpdateDate", Now, "Updater", 0)}
        Dim Order = 0
        For Each l In Lines
            Order += 1
            Ids.Add(Insert("AccDocItem", l.Concat({"HeaderID", Ids(0), "ShowOrder", Order, "Description", "Line"}).ToArray))
        Next
        Return Ids.ToArray
    End Function

    ''' <summary>
    ''' Runs a procedure the way the program's adapters do and returns every result set; output
    ''' parameters are read back from the parameters given.
    ''' </summary>
    Public Function Proc(ByVal Name As String, ParamArray Params() As SqlParameter) As DataSet
        Using Conn = Connection(), Cmd As New SqlCommand(Name, Conn) With {.CommandType = CommandType.StoredProcedure}
            Cmd.Parameters.AddRange(Params)
            Dim ds As New DataSet
            Using da As New SqlDataAdapter(Cmd)
                da.Fill(ds)
            End Using
            Cmd.Parameters.Clear()
            Return ds
        End Using
    End Function

    Public Shared Function P(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object) As SqlParameter
        Return New SqlParameter(Name, Type) With {.Value = Value}
    End Function

    Public Shared Function Out(ByVal Name As String, ByVal Type As SqlDbType, Optional ByVal Size As Integer = 0) As SqlParameter
        Return New SqlParameter(Name, Type, Size) With {.Direction = ParameterDirection.Output}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConnection.ClearAllPools()
        Using Conn = PublicValues.GetConnection("master"), Cmd As New SqlCommand("ALTER DATABASE [" & Name & "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" & Name & "]", Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class

<CollectionDefinition("Company database")>
Public Class CompanyDatabaseCollection
    Implements ICollectionFixture(Of CompanyDatabase)
End Class
