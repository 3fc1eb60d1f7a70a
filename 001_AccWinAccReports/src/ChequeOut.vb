Imports System.Data.SqlClient

''' <summary>
''' Data access of the cheques paid (AccChequeOut and their lines in AccChequeOutItemInfo), as
''' ChequeIn is for the cheques received.
''' </summary>
Public Class ChequeOut
    Implements IDisposable

    Private ReadOnly myConnection As SqlConnection

    Public Sub New()
        myConnection = PublicValues.GetConnection(240)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
        myConnection.Dispose()
    End Sub

    ''' <summary>
    ''' The earliest cheque date, or now when there is no cheque.
    ''' </summary>
    Public Function GetFirstDate() As Date
        Return ChequeDate("ASC")
    End Function

    ''' <summary>
    ''' The latest cheque date, or now when there is no cheque.
    ''' </summary>
    Public Function GetLastDate() As Date
        Return ChequeDate("DESC")
    End Function

    Private Function ChequeDate(ByVal Order As String) As Date
        Using Cmd As New SqlCommand("SELECT TOP 1 ChequeDate FROM AccChequeOutItemInfo WITH(NOLOCK) ORDER BY ChequeDate " & Order, myConnection)
            Cmd.CommandTimeout = myConnection.ConnectionTimeout
            myConnection.Open()
            Try
                Dim Value As Object = Cmd.ExecuteScalar
                If Value Is Nothing OrElse Value Is DBNull.Value Then Return Now
                Return CDate(Value)
            Finally
                myConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The cheque books' titles (Description) in the standard letters and digits, as SellFactor
    ''' writes them (SellFactor.StandardTexts); the rows stay unchanged for a later save.
    ''' </summary>
    Public Shared Sub SetChequeInfoTitle(ByVal Table As AccWinData.dsDoc.AccChequeInfoDataTable)
        For Each Row As AccWinData.dsDoc.AccChequeInfoRow In Table
            If Not Row.IsDescriptionNull Then Row.Description = Language.StandardText(Language.ReversNumFromStandardText(Row.Description), False, SharedData.AppConfig.Global.ChangeDigitShapes)
        Next
        Table.AcceptChanges()
    End Sub
End Class
