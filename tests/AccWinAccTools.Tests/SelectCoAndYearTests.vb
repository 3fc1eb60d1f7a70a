Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Xunit
Imports AccWin.AccTools

''' <summary>The dialog a caller opens to pick the company it takes orders, sales or goods from.</summary>
Public Class SelectCoAndYearTests

    <Fact>
    Public Sub ListsTheCompanyThatHoldsOrdersAndHandsItOn()
        Using Empty As New CompanyDatabase, WithOrders As New CompanyDatabase
            Using Cmd As New SqlCommand("INSERT INTO AccSellFactor (Number) VALUES (1)", PublicValues.GetConnection())
                Cmd.Connection.Open()
                Cmd.ExecuteNonQuery()
                Cmd.Connection.Close()
            End Using
            Using F As New SelectCoAndYear(1)
                F.Show()
                ' The list is made at the first paint.
                F.Refresh()
                Dim Listed = F.Controls.Find("pnlMain", True)(0).Controls.OfType(Of Button).Where(Function(B) {Empty.Name, WithOrders.Name}.Contains(CType(B.Tag, SelectCoAndYear.DatabaseInfo).Name)).ToList
                Dim Company = Assert.Single(Listed)
                Assert.Equal(CompanyDatabase.CompanyName & " سال 1385 - (تعداد 1)", Company.Text)
                Company.PerformClick()
                Assert.Equal(WithOrders.Name, F.SelectedDataBase)
                Assert.Equal(DialogResult.OK, F.DialogResult)
            End Using
        End Using
    End Sub
End Class
