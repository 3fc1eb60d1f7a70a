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
                ' Opened as a caller opens it; a second after it shows, the listed company is pressed.
                Dim Listed As List(Of Button) = Nothing
                Dim Look As New Timer With {.Interval = 1000}
                AddHandler Look.Tick, Sub()
                                          Look.Stop()
                                          Listed = F.Controls.Find("pnlMain", True)(0).Controls.OfType(Of Button).Where(Function(B) {Empty.Name, WithOrders.Name}.Contains(CType(B.Tag, SelectCoAndYear.DatabaseInfo).Name)).ToList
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
