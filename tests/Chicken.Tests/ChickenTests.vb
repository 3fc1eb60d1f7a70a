Imports Xunit
Imports System.Reflection
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports Chicken

Public Class ChickenTests
    Implements IClassFixture(Of Company)
    Private ReadOnly Db As Company

    Public Sub New(Db As Company)
        Me.Db = Db
    End Sub

    Friend Shared Function Part(Of T)(Owner As Object, Name As String) As T
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = Owner.GetType.GetProperty(Name, Flags)
        Return CType(If(p IsNot Nothing, p.GetValue(Owner), Owner.GetType.GetField(Name, Flags).GetValue(Owner)), T)
    End Function

    ''' <summary>Runs Act, closing any dialog it leaves open (messages the program shows on the way).</summary>
    Friend Shared Sub Answered(Act As Action)
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each m As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If m.Modal Then m.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Act()
        Finally
            closer.Stop()
        End Try
    End Sub

    ''' <summary>An account as the account boxes hold it: its four level IDs and its code.</summary>
    Friend Shared Function Account(ByVal Accounts As AccWinData.dsAccounts, ByVal DetailID As Long) As AccWinData.dsAccounts.AccListRow
        Dim r = Accounts.AccList.NewAccListRow
        For Each c As DataColumn In Accounts.AccList.Columns
            If c.AutoIncrement Then Continue For
            r(c) = If(c.DataType Is GetType(String), CObj(""), If(c.DataType Is GetType(Boolean), CObj(False), If(c.DataType Is GetType(Date), CObj(Today), Convert.ChangeType(0, c.DataType))))
        Next
        r.TotalID = 1 : r.ControlID = 2 : r.DetailID1 = DetailID : r.Code = "1-2-" & DetailID
        Accounts.AccList.AddAccListRow(r)
        Return r
    End Function

    ''' <summary>
    ''' Save (btnSave) copies the form into the shipment and writes it through Chicken.Save: the
    ''' row reaches the database with its accounts, quantity and prices, and the form then shows a
    ''' new shipment numbered after it.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheShipmentAndStartsTheNext()
        Db.Run("DELETE FROM Chicken")
        Using f As New frmChicken
            f.Show()
            Application.DoEvents()
            Dim Number = Part(Of DorraTia.AccNumber)(f, "txtNumber").Value
            Dim Accounts As New AccWinData.dsAccounts
            Part(Of AccAccountFull)(f, "acOrder").SelectedRow = Account(Accounts, 11)
            Part(Of AccAccountFull)(f, "acSeller").SelectedRow = Account(Accounts, 12)
            Part(Of AccAccountFull)(f, "acBuyer").SelectedRow = Account(Accounts, 13)
            Part(Of DorraTia.AccNumber)(f, "txtRequest").Value = 1200
            Part(Of DorraTia.AccCurrency)(f, "txtBuyPrice").Value = 41000
            Part(Of DorraTia.AccCurrency)(f, "txtSellPrice").Value = 43500
            Part(Of TextBox)(f, "txtCity").Text = "Qazvin"
            Answered(Sub() Part(Of Button)(f, "btnSave").PerformClick())
            Application.DoEvents()
            Using Conn = PublicValues.GetConnection(), Cmd As New SqlClient.SqlCommand("SELECT Number, OrderDetailID1, SellerDetailID1, BuyerDetailID1, Request, BuyPrice, SellPrice, City, Inserter FROM Chicken", Conn)
                Conn.Open()
                Using r = Cmd.ExecuteReader
                    Assert.True(r.Read)
                    Assert.Equal({CDec(Number), 11D, 12D, 13D, 1200D, 41000D, 43500D}, Enumerable.Range(0, 7).Select(Function(i) Convert.ToDecimal(r(i))).ToArray)
                    Assert.Equal("Qazvin", r("City").ToString)
                    Assert.Equal(1L, Convert.ToInt64(r("Inserter")))
                    Assert.False(r.Read)
                End Using
            End Using
            Assert.Equal(Number + 1, Part(Of DorraTia.AccNumber)(f, "txtNumber").Value)
            Assert.Equal("", Part(Of TextBox)(f, "txtCity").Text)
        End Using
    End Sub

    ''' <summary>A shipment without the buyer's account is not saved; the box shows why.</summary>
    <Fact>
    Public Sub SaveWithoutBuyerKeepsTheForm()
        Db.Run("DELETE FROM Chicken")
        Using f As New frmChicken
            f.Show()
            Application.DoEvents()
            Dim Accounts As New AccWinData.dsAccounts
            Part(Of AccAccountFull)(f, "acOrder").SelectedRow = Account(Accounts, 11)
            Part(Of AccAccountFull)(f, "acSeller").SelectedRow = Account(Accounts, 12)
            Part(Of DorraTia.AccNumber)(f, "txtRequest").Value = 10
            Answered(Sub() Part(Of Button)(f, "btnSave").PerformClick())
            Assert.NotEqual("", Part(Of ErrorProvider)(f, "epMain").GetError(Part(Of AccAccountFull)(f, "acBuyer")))
            Using Conn = PublicValues.GetConnection(), Cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM Chicken", Conn)
                Conn.Open()
                Assert.Equal(0, Convert.ToInt32(Cmd.ExecuteScalar))
            End Using
        End Using
    End Sub

    ''' <summary>Cancelled shipments take their cancel date; others keep it locked.</summary>
    <Fact>
    Public Sub CanceledUnlocksTheCancelDate()
        Using f As New frmChicken
            f.Show()
            Application.DoEvents()
            Dim Box = Part(Of CheckBox)(f, "cbCanceled")
            Box.Checked = True
            Assert.True(Part(Of Control)(f, "txtCancelDate").Enabled)
            Box.Checked = False
            Assert.False(Part(Of Control)(f, "txtCancelDate").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' The poultry settings (frmOptions, opened as the menu opens it) load the company's values and
    ''' OK stores what was typed, so a fresh read of the settings gives it back.
    ''' </summary>
    <Fact>
    Public Sub OptionsOkStoresTheSettings()
        Using f As New frmOptions
            AddHandler f.Shown, Sub()
                                    Part(Of DorraTia.azNumericUpDown)(f, "txtBaseWeight").Value = 2.75D
                                    Part(Of Button)(f, "btnOk").PerformClick()
                                End Sub
            Assert.Equal(DialogResult.OK, f.ShowDialog())
        End Using
        Assert.Equal(2.75D, New AccConfigurationValues().Chicken.BaseWeight)
    End Sub
End Class
