' Defines configuration enums and shared helpers that build SQL Server connections from the
' session settings held in SharedData, list the application's databases on the current server, and
' measure how deeply detail links nest. The GetConnection overloads cascade: the shorter ones fill
' in the database, server and credentials from SharedData, and the full overload builds the
' connection string. AccWinDatabSelist uses the default connection to walk the server's databases.
' FindMaxDetailDepth walks the AccDetailDetail table already loaded in SharedData.dsoAccounts.
Imports AccWinData
Imports System.Windows.Forms
Imports DorraTia
Imports DorraTia.GridHeaderRow
Imports System.Collections.Generic
Imports Telerik.WinControls.Themes

Partial Public Class AccConfigurationValues

    Public Structure SystemVisualSetting
        Public Background As SystemBackgrounVisuals
    End Structure

    ''' <summary>
    ''' مقادیر نوع یکتایی نامه ها
    ''' </summary>
    <System.Flags()>
    Public Enum TrucksUniqueFlagsType
        ''' <summary>
        ''' Each value is its own bit, so flags combine with Or. For example, TruckNo Or Weight
        ''' gives 12. Global sits on a separate, higher bit, so it can be added to any mix.
        ''' </summary>
        None = 0
        YesNo = 1
        [Date] = 2
        TruckNo = 4
        Weight = 8
        Pack = 16
        Barname = 32
        Serial = 64
        [Global] = 4096
    End Enum

    ''' <summary>
    ''' مقادیر نوع روش سررسید
    ''' </summary>
    Public Enum WarehousePeriodType
        Weekly
        Days10
        Monthly
        Monthly2
    End Enum

    Public Enum WarehouseDocGenerationTypes
        Detailed
        Brief
        Item2
        Grouped = 3
        ManualForAllDocs = 4
        PerDocItem = 5
        Temp2 = 6
    End Enum

    ''' <summary>
    ''' نوع محاسبه میانگین انبار
    ''' </summary>
    Public Enum WarehouseMeanTypes
        ''' <summary>
        ''' Only some members have explicit values; the others count up from the previous one.
        ''' RemMean is -2, so OutputMean is -1, SimpleMean 0, RealMean 1, and so on up to LastSell
        ''' at 7, which runs straight into Balance = 8.
        ''' </summary>
        RemMean = -2
        OutputMean
        SimpleMean
        RealMean
        Minimum
        Maximum
        FIFO
        LIFO
        LastBuy
        LastSell
        Balance = 8
        BalanceByTotal = 9
        FromBeginingByDetail2 = 10
        FromBeginingByDetail2Day = 11
        Last2MonthMean = 12
        Last3MonthMean = 13
        Last6MonthMean = 14
        LastMonthMean = 15
        MeanOutput = 16
        NUMBER_ONLY = 17
        NUMBER_USER = 18
        WarePriceWithMeanOutput = 19
    End Enum

End Class

Public Class PublicValues
    Public Shared ActiveYear As Integer = 1392
    ''' <summary>
    ''' Information of current user
    ''' </summary>
    Public Shared CurUser As UserInfo

    ''' <summary>
    ''' Structure for keep user info
    ''' </summary>
    Public Structure UserInfo
        ''' <summary>
        ''' User's ID in Persones table
        ''' </summary>
        Dim ID As Int64
        ''' <summary>
        ''' Access of User
        ''' </summary>
        Dim Access As Security.AccessType
        ''' <summary>
        ''' Title of User
        ''' </summary>
        Dim Title As String
    End Structure

    ''' <summary>
    ''' Uses the current database from SharedData. The result comes back unopened, so the caller
    ''' must open it.
    ''' </summary>
    Public Shared Function GetConnection(Optional ByVal TimeOut As Integer = 240) As SqlClient.SqlConnection
        Return GetConnection(SharedData.CurDataBase, TimeOut)
    End Function

    ''' <summary>
    ''' Takes the server, user, password and login mode from SharedData, so only the database name
    ''' varies.
    ''' </summary>
    Public Shared Function GetConnection(ByVal DataBase As String, Optional ByVal TimeOut As Integer = 240) As SqlClient.SqlConnection
        Return GetConnection(DataBase, _
        SharedData.CurDBServer, SharedData.CurDBUser, SharedData.CurDBPass, SharedData.CurUseSQLUser, TimeOut)
    End Function

    ''' <summary>
    ''' Returns an unopened connection. If building it throws, the error goes to ReportErrors and
    ''' the function returns Nothing, so callers must check for Nothing.
    ''' </summary>
    Public Shared Function GetConnection(ByVal DataBase As String, ByVal DBServer As String, ByVal DBUser As String, ByVal DBPass As String, ByVal UseSQLUser As Boolean, Optional ByVal TimeOut As Integer = 240) As SqlClient.SqlConnection
        Try
            Dim ConBuild As New SqlClient.SqlConnectionStringBuilder
            ConBuild.DataSource = DBServer
            ConBuild.InitialCatalog = DataBase
            ' Windows integrated security is chosen only when SQL login is off and the user name
            ' is blank.
            If UseSQLUser OrElse DBUser.Trim <> String.Empty Then
                ConBuild.UserID = DBUser
                ConBuild.Password = DBPass
                ConBuild.IntegratedSecurity = False
            Else
                ConBuild.IntegratedSecurity = True
            End If
            ConBuild.ConnectTimeout = TimeOut
            ' Adds the machine name to a fixed prefix, so sessions on the server can be traced
            ' back to their client machine.
            ConBuild.ApplicationName = "ValnoTec" & System.Environment.MachineName

            If SharedData.CurDBFilename <> String.Empty Then
                Dim mDBFilename As String = SharedData.CurDBFilename
                ' A file name with no drive colon is treated as relative to the application
                ' folder. For example, "data.mdf" becomes "<appdir>\data.mdf".
                If Not mDBFilename.Contains(":") Then
                    mDBFilename = My.Application.Info.DirectoryPath & "\" & mDBFilename
                End If
                ConBuild.AttachDBFilename = mDBFilename
            End If

            Return New SqlClient.SqlConnection(ConBuild.ConnectionString.ToString)
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Return list of available 'AccWin' Databases on current instance.
    ''' </summary>
    Public Shared Function AccWinDatabSelist(ByVal CurYear As Integer) As ArrayList

        ' The two commands get separate connections. The outer reader stays open on one while the
        ' other runs a query per database.
        Dim myCommand As New SqlClient.SqlCommand("sp_helpdb", GetConnection)
        myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout

        Dim mTblCommand As New SqlClient.SqlCommand(String.Empty, GetConnection)
        mTblCommand.CommandTimeout = mTblCommand.Connection.ConnectionTimeout

        Dim Found As New ArrayList

        myCommand.CommandType = CommandType.StoredProcedure

        With myCommand
            .Connection.Open()

            Try
                Dim dr As SqlClient.SqlDataReader = .ExecuteReader

                While dr.Read
                    Dim databaseName As String = dr.GetString(0).Trim
                    ' sp_helpdb returns the database id in column 3. Ids 4 and below are SQL
                    ' Server's system databases, so they are skipped.
                    Dim dbId As Int16 = dr.GetInt16(3)

                    If databaseName = String.Empty OrElse dbId <= 4 Then
                        Continue While
                    End If
                    Try
                        Try
                            ' The year is the last space-separated part of the name. For example,
                            ' "Acc 1390" gives 1390. A name with no numeric last part keeps the
                            ' default 1385.
                            Dim mStr() As String = databaseName.Split(New Char() {Chr(32)})
                            Dim mYear As Integer = 1385
                            If mStr.Length > 1 And IsNumeric(mStr(mStr.Length - 1)) Then
                                mYear = Integer.Parse(mStr(mStr.Length - 1))
                            End If
                            ' A CurYear of zero or less turns off the year filter.
                            If CurYear > 0 AndAlso mYear <> CurYear Then
                                Continue While
                            End If

                            With mTblCommand

                                ' Doubling any "]" keeps the database name inside its brackets.
                                ' The query reads that database's Company.SysName setting.
                                .CommandText = "Use [" & databaseName.Replace("]", "]]") & "]" & vbCrLf & "Select TheValue from dbo.AppSetting where [Name]='Company.SysName'"
                                .Connection.Open()
                                Try
                                    ' Each entry has the form "<SysName> سال
                                    ' <year>,<databaseName>". A database whose query fails is left
                                    ' out without any error.
                                    Found.Add(CType(.ExecuteScalar, String) & " سال " & mYear & "," & databaseName)
                                Catch ex As Exception
                                Finally
                                    .Connection.Close()
                                    ' Clearing the pool after each database drops the pooled
                                    ' connection that the Use statement switched to another
                                    ' database.
                                    SqlClient.SqlConnection.ClearPool(.Connection)
                                End Try

                            End With

                        Catch

                        End Try
                    Finally
                    End Try

                End While

            Finally
                .Connection.Close()
                .Connection.Dispose()
                .Dispose()
                SqlClient.SqlConnection.ClearPool(.Connection)
            End Try
        End With

        Return Found
    End Function

    ''' <summary>
    ''' The Static locals persist across calls. Depth is the current recursion level and DepthCount
    ''' the deepest level reached so far. Tracing the chain A→B→C: B runs at Depth 1 and C at Depth
    ''' 2; C has no child rows, so A returns 2.
    ''' </summary>
    Public Shared Function FindMaxDetailDepth(ByVal DetailID As Int64) As Integer
        Dim Drs As dsAccounts.AccDetailDetailRow() = _
        SharedData.dsoAccounts.AccDetailDetail.Select("DetailID1=" & DetailID)

        Static DepthCount As Integer = 0
        Static Depth As Integer = 0

        If Depth > DepthCount Then
            DepthCount = Depth
        End If

        If Drs.Length < 0 Then
            Return DepthCount
        Else
            ' Recursion stops expanding once depth passes 100, so looping links cannot recurse
            ' forever.
            If DepthCount <= 100 Then
                For Each DrD In Drs
                    Depth += 1
                    DepthCount = Math.Max(FindMaxDetailDepth(DrD.DetailID2), Depth)
                    Depth -= 1
                Next
            End If
            FindMaxDetailDepth = DepthCount
            ' Only the outermost call resets DepthCount, so the next top-level call starts from
            ' zero.
            If Depth = 0 Then
                DepthCount = 0
            End If
        End If
    End Function

End Class
