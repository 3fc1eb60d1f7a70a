' Tests of SelectCoAndYear, which lists companies as buttons, and of two tool controls. The
' company test creates two fixture databases and puts one order into the second. It then expects
' the dialog to list only that one of the two, and to return its name after its button is clicked.
' ToolControlTests checks azDataGridViw's mark count and row movement, and ucDocItems' date
' reversing.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Xunit
Imports AccWin.AccTools

''' <summary>The dialog a caller opens to pick the company it takes orders, sales or goods from.</summary>
Public Class SelectCoAndYearTests

    <Fact>
    Public Sub ListsTheCompanyThatHoldsOrdersAndHandsItOn()
        ' Each CompanyDatabase constructor calls Use, so after both, SharedData points at
        ' WithOrders and the insert below goes there. Disposing drops both databases.
        Using Empty As New CompanyDatabase, WithOrders As New CompanyDatabase
            Using Cmd As New SqlCommand("INSERT INTO AccSellFactor (Number) VALUES (1)", PublicValues.GetConnection())
                Cmd.Connection.Open()
                Cmd.ExecuteNonQuery()
                Cmd.Connection.Close()
            End Using
            Using F As New SelectCoAndYear(1)
                ' Opened as a caller opens it; a second after it shows, the listed company is pressed.
                Dim Listed As List(Of Button) = Nothing
                Dim Look As New Timer With {.Interval = 1000}
                AddHandler Look.Tick, Sub()
                                          ' Stopped first, so the check runs only once.
                                          Look.Stop()
                                          ' Buttons are matched to the two test databases through
                                          ' the DatabaseInfo in their Tag, so other databases on
                                          ' the server do not count.
                                          Listed = F.Controls.Find("pnlMain", True)(0).Controls.OfType(Of Button).Where(Function(B) {Empty.Name, WithOrders.Name}.Contains(CType(B.Tag, SelectCoAndYear.DatabaseInfo).Name)).ToList
                                          ' Exactly one listed company is clicked, which gives
                                          ' DialogResult.OK. Any other count closes the form, and
                                          ' the ShowDialog assertion then fails.
                                          If Listed.Count = 1 Then Listed(0).PerformClick() Else F.Close()
                                      End Sub
                Look.Start()
                Assert.Equal(DialogResult.OK, F.ShowDialog())
                Assert.Equal(CompanyDatabase.CompanyName & " سال 1385 - (تعداد 1)", Assert.Single(Listed).Text)
                Assert.Equal(WithOrders.Name, F.SelectedDataBase)
            End Using
        End Using
    End Sub
End Class

''' <summary>The list and document-row controls that the screens are built from.</summary>
Public Class ToolControlTests
    <Fact>
    Public Sub GridCountsMarksBesideTheNewRowAndStaysOnItsLastRow()
        Dim T As New DataTable
        T.Columns.Add("Selected", GetType(Boolean))
        T.Columns.Add("Title", GetType(String))
        T.Rows.Add(True, "a")
        T.Rows.Add(False, "b")
        Using F As New Form, Grid As New azDataGridViw With {.AllowUserToAddRows = True, .Dock = DockStyle.Fill}
            F.Controls.Add(Grid)
            Grid.DataSource = T
            F.Show()
            ' Only the row with Selected True counts. The empty new row at the end is not counted.
            Assert.Equal(1, Grid.SelectedCount)
            Grid.AllowUserToAddRows = False
            ' From row 0, MoveNext goes to 1. At the last row it returns -1, and the current row
            ' stays at 1.
            Assert.Equal(1, Grid.MoveNext())
            Assert.Equal(-1, Grid.MoveNext())
            Assert.Equal(1, Grid.CurrentRowIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ReverseDatesPutsTheYearLast()
        Using Item As New ucDocItems
            Item.txtDescription.Text = "paid 1399-05-12 and 1400/01/02 rent"
            Item.txtDescription.ContextMenuStrip.Items("miReverceDates").PerformClick()
            ' Each date is turned to day, month, year with its separator kept and leading zeros
            ' dropped: 1399-05-12 becomes 12-5-1399 and 1400/01/02 becomes 2/1/1400.
            Assert.Equal("paid 12-5-1399 and 2/1/1400 rent", Item.txtDescription.Text)
        End Using
    End Sub
End Class
