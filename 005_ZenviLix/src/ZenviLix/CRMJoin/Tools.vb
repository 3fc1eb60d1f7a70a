' Resolves accounting codes to row IDs and reads the inputs the order writer needs for the next
' invoice. The FindAccListRow overloads walk AccTotal, AccControl and AccDetail through their link
' tables, and each step searches only among the children of the ID found before it. The other two
' functions read a single value and take the caller's transaction. Each helper builds its own
' command on the caller's open connection and returns a value instead of throwing when its query
' fails.
Imports System.Data.SqlClient
Namespace ZenviLix.CRMJoin
Public Class Tools
    ''' <summary>
    ''' Returns True when every segment present was found. On False, IDs set by earlier steps keep
    ''' their new values. A code without '-' runs no query and returns True with all four IDs
    ''' unchanged.
    ''' </summary>
    Public Shared Function FindAccListRow(ByRef Conn As SqlConnection,
                                          ByVal Code As String,
                                          ByRef TotalID As Long,
                                          ByRef ControlID As Long,
                                          ByRef DetailID1 As Long,
                                          ByRef DetailID2 As Long) As Boolean
        ' "10-20-30" gives three parts and sets TotalID, ControlID and DetailID1, leaving
        ' DetailID2 as passed. A two-part code sets TotalID and ControlID.
        Dim CodeParts() As String = Code.Split("-"c)
        Dim Command As SqlCommand = New SqlCommand("", Conn)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Try
            If CodeParts.Length > 1 Then
                Command.CommandText = "select ID from AccTotal where Code=@TotalCode"
                Command.Parameters.AddWithValue("@TotalCode", CodeParts(0))
                Dim Val = Command.ExecuteScalar()
                If Val Is Nothing OrElse Val Is DBNull.Value Then
                    Return False
                Else
                    TotalID = Val
                    If CodeParts.Length > 1 Then
                        ' Only controls linked to TotalID through AccTotalControl match, so one
                        ' control code used under two totals resolves according to the total.
                        Command.CommandText = "select ID from AccControl where ID in (select ControlID from AccTotalControl where TotalID=" & TotalID & ") and Code=@ControlCode"
                        Command.Parameters.AddWithValue("@ControlCode", CodeParts(1))
                        Val = Command.ExecuteScalar()
                        If Val Is Nothing OrElse Val Is DBNull.Value Then
                            Return False
                        Else
                            ControlID = Val
                            If CodeParts.Length > 2 Then
                                Command.CommandText = "select ID from AccDetail where ID in (select DetailID from AccControlDetail where ControlID=" & ControlID & ") and Code=@DetailCode1"
                                Command.Parameters.AddWithValue("@DetailCode1", CodeParts(2))
                                Val = Command.ExecuteScalar()
                                If Val Is Nothing OrElse Val Is DBNull.Value Then
                                    Return False
                                Else
                                    DetailID1 = Val
                                    If CodeParts.Length > 3 Then
                                        ' The fourth segment is matched against AccDetail again,
                                        ' limited to the details that AccDetailDetail links to
                                        ' DetailID1.
                                        Command.CommandText = "select ID from AccDetail where ID in (select DetailID2 from AccDetailDetail where DetailID1=" & DetailID1 & ") and Code=@DetailCode2"
                                        Command.Parameters.AddWithValue("@DetailCode2", CodeParts(3))
                                        Val = Command.ExecuteScalar()
                                        If Val Is Nothing OrElse Val Is DBNull.Value Then
                                            Return False
                                        Else
                                            DetailID2 = Val
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ' A query or conversion error is reported the same way as a code that was not found.
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest Number, or -1 on error. Example: if 57 is the highest, it returns 57 and
    ''' Orders uses 58.
    ''' </summary>
    Public Shared Function GetLasSellFactorNumber(ByRef Conn As SqlConnection, Optional ByVal Tran As SqlTransaction = Nothing) As Long
        Dim Command As SqlCommand = New SqlCommand("", Conn, Tran)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Try
            ' The locks are held until the caller's transaction ends, so another order waits here
            ' and then reads the number this one wrote.
            Command.CommandText = "select top 1 Number from AccSellFactor with(updlock, holdlock) order by Number desc"
            Dim Val = Command.ExecuteScalar()
            ' No row gives Nothing, which becomes 0 at the Return, so an empty table and a null
            ' top Number both yield 0.
            If Val Is DBNull.Value Then
                Return 0L
            Else
                Return Val
            End If
        Catch ex As Exception
            Return -1L
        Finally
        End Try
    End Function

    ''' <summary>
    ''' No row or a null value gives 0. A query error, or a value that cannot convert to Long, gives
    ''' -1 because the conversion happens inside the Try.
    ''' </summary>
    Public Shared Function GetSellFactorRequestUnit(ByRef Conn As SqlConnection, Optional ByVal Tran As SqlTransaction = Nothing) As Long
        Dim Command As SqlCommand = New SqlCommand("", Conn, Tran)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Try
            Command.CommandText = "select TheValue  from AppSetting where Name = 'Company.SellFactor.Unit'"
            Dim Val = Command.ExecuteScalar()
            If Val Is DBNull.Value Then
                Return 0L
            Else
                Return Val
            End If
        Catch ex As Exception
            Return -1L
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns the detail ID, or 0 on no row (Nothing), on a null ID (False) or on an error. It
    ''' takes no transaction, so it has to be called before one begins.
    ''' </summary>
    Public Shared Function FindAccListRow(ByRef Conn As SqlConnection,
                                      ByVal DetailCode As String,
                                      ByVal ControlID As Long) As Long
        Dim Command As SqlCommand = New SqlCommand("", Conn)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Try
            Command.CommandText = "select ID from AccDetail where ID in (select DetailID from AccControlDetail where ControlID=" & ControlID & ") and Code=@DetailCode"
            ' A null code is searched for as an empty string instead of being sent without a
            ' value.
            Command.Parameters.AddWithValue("@DetailCode", If(DetailCode, ""))
            Dim Val = Command.ExecuteScalar()
            If Val Is DBNull.Value Then
                Return False
            Else
                Return Val
            End If
        Catch ex As Exception
            Return 0L
        Finally
        End Try
    End Function
End Class
End Namespace
