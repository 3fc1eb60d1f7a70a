' Tests company database creation and the balance report against a database from the
' CompanyDatabase fixture, which xUnit makes once and shares among this class's tests. One test
' checks the rows a new company starts with. The other creates its own accounts, writes three
' balanced vouchers through the dsChicken table adapters, and runs the AccBalanceReport procedure
' over a date range that should take in only two of them.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports Xunit

Public Class CompanyDatabaseTests
    Implements IClassFixture(Of CompanyDatabase)
    Private ReadOnly Db As CompanyDatabase

    Public Sub New(ByVal Db As CompanyDatabase)
        Me.Db = Db
    End Sub

    <Fact>
    Public Sub CreateNewDBMakesAnOpenableCompany()
        Assert.Equal("Test Company", Db.Scalar("SELECT TheValue FROM AppSetting WHERE [Name] = 'Company.Title'"))
        ' A new company is expected to have exactly one admin user and a document header with ID
        ' 0.
        Assert.Equal(1, CInt(Db.Scalar("SELECT COUNT(*) FROM SecUser WHERE IsAdminUser = 1")))
        Assert.Equal(1, CInt(Db.Scalar("SELECT COUNT(*) FROM AccDocHeader WHERE ID = 0")))
    End Sub

    ''' <summary>
    ''' Vouchers written through the generated adapters, on 2024-03-20, 2024-04-01 and 2024-04-02;
    ''' the balance of 1-2 April, as BalancePanel asks for it (the end day up to 19:59:59.9), counts
    ''' the last two only.
    ''' </summary>
    <Fact>
    Public Sub BalanceReportAddsUpTheVouchersOfTheDateRange()
        Dim Cash = Account("11", "Cash"), Bank = Account("12", "Bank"), Sales = Account("61", "Sales")
        Dim ds As New dsChicken
        Using Conn = Db.Connection(), daHeader As New dsChickenTableAdapters.AccDocHeaderTableAdapter With {.Connection = Conn},
                daItem As New dsChickenTableAdapters.AccDocItemTableAdapter With {.Connection = Conn}
            ' Each tuple is date, debit account, credit account and amount; each voucher gets one
            ' debit and one credit line of the same amount, so every voucher balances.
            For Each v In {(New Date(2024, 3, 20), Cash, Bank, 100D), (New Date(2024, 4, 1), Cash, Sales, 50D), (New Date(2024, 4, 2), Bank, Sales, 30D)}
                Dim h = ds.AccDocHeader.NewAccDocHeaderRow
                ' Number counts the headers already in ds, giving 1, 2 and 3.
                h.Number = ds.AccDocHeader.Count + 1 : h.UserNumber = h.Number : h.DocDate = v.Item1 : h.DocValue = v.Item4
                h.Description = "Voucher" : h.Flags = 1 : h.IsPermanent = False : h.UpdateDate = Now : h.Updater = 0
                ds.AccDocHeader.AddAccDocHeaderRow(h)
                ' The header is saved before its items, which take h.ID as their HeaderID; the
                ' read-back below checks that this ID is the one the database holds.
                daHeader.Update(h)
                For Each Line In {(v.Item2, v.Item4, 0D), (v.Item3, 0D, v.Item4)}
                    Dim i = ds.AccDocItem.NewAccDocItemRow
                    i.HeaderID = h.ID : i.TotalID = Line.Item1 : i.ControlID = 0 : i.DetailID1 = 0 : i.DetailID2 = 0
                    i.Debit = Line.Item2 : i.Credit = Line.Item3 : i.Description = "Line" : i.ShowOrder = 0 : i.RelationID = 0
                    i.UpdateDate = Now : i.Updater = 0 : i.RelationTable = 0 : i.RelationTableID = 0
                    ds.AccDocItem.AddAccDocItemRow(i)
                    daItem.Update(i)
                Next
            Next
            Dim Read As New dsChicken.AccDocHeaderDataTable
            daHeader.Fill(Read)
            ' Row 1 is the 1 April voucher; finding it by its ID in a fresh fill shows that both
            ' the ID and the date round-trip.
            Assert.Equal(New Date(2024, 4, 1), Read.FindByID(ds.AccDocHeader(1).ID).DocDate)
        End Using

        ' 71999.9 seconds is 19 h 59 min 59.9 s into 2 April.
        Dim Rows = Balance(New Date(2024, 4, 1), New Date(2024, 4, 2).AddSeconds(71999.9))
        Assert.Equal({"11", "12", "61"}, Rows.Select(Function(r) CStr(r("AccCode"))))
        ' The 20 March voucher is out of range, so Cash shows only the 50 of 1 April and Bank only
        ' its 30 debit of 2 April, not its 100 credit. Sales credits 50 + 30 = 80.
        Assert.Equal({50D, 30D, 0D}, Rows.Select(Function(r) CDec(r("Debit"))))
        Assert.Equal({0D, 0D, 80D}, Rows.Select(Function(r) CDec(r("Credit"))))
    End Sub

    Private Function Account(ByVal Code As String, ByVal Title As String) As Long
        ' SCOPE_IDENTITY gives the ID of the account row just inserted; Code and Title are
        ' referred to as @p0 and @p1.
        Return CLng(Db.Scalar("INSERT INTO AccTotal (Code, Title) VALUES (@p0, @p1); SELECT SCOPE_IDENTITY()", Code, Title))
    End Function

    Private Function Balance(ByVal StartDate As Date, ByVal EndDate As Date) As DataRow()
        Using Conn = Db.Connection(), Cmd As New SqlCommand("AccBalanceReport", Conn) With {.CommandType = CommandType.StoredProcedure}
            Cmd.Parameters.Add("@ByDate", SqlDbType.Bit).Value = True
            Cmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = StartDate
            Cmd.Parameters.Add("@EndDate", SqlDbType.DateTime).Value = EndDate
            Dim t As New DataTable
            Using da As New SqlDataAdapter(Cmd)
                da.Fill(t)
            End Using
            ' An empty filter keeps every row; sorting by AccCode gives 11, 12, 61, the order the
            ' asserts compare in.
            Return t.Select("", "AccCode")
        End Using
    End Function
End Class
