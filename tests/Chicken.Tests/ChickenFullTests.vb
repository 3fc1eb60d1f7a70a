' Tests the full shipment screen frmChickenFull against the Company fixture's database, using the
' Part, Answered and Account helpers imported from ChickenTests. The first test saves a new
' shipment and checks the stored row and the fresh form, then marks the row as changed by user 1
' and checks that Copy City in a new form takes its city. The second saves a shipment, reopens it
' by ID, saves it again unchanged and checks that its Updater stays 0. Both switch on auto-save by
' reflection after Show, so Save asks nothing.
Imports Xunit
Imports System.Reflection
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports Chicken
Imports Chicken.Tests.ChickenTests

Public Class ChickenFullTests
    Implements IClassFixture(Of Company)
    Private ReadOnly Db As Company

    Public Sub New(Db As Company)
        Me.Db = Db
    End Sub

    ''' <summary>
    ''' The full screen's Save (in the auto-save mode, which asks nothing) writes the shipment
    ''' through Chicken.Save and starts the next one; Ctrl+A (miCopyCity) takes the city of the
    ''' shipment the user last changed.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheShipmentAndCopyCityTakesItsCity()
        ' Empties the table so the read below finds only this test's row.
        Db.Run("DELETE FROM Chicken")
        Using f As New frmChickenFull
            f.Show()
            Application.DoEvents()
            ' _AutoSave is private, so it is switched on through reflection once the form is
            ' shown.
            GetType(frmChickenFull).GetField("_AutoSave", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, True)
            ' The number the new shipment takes, compared with the stored row and with the next
            ' form's number.
            Dim Number = Part(Of DorraTia.AccNumber)(f, "txtNumber").Value
            Dim Accounts As New AccWinData.dsAccounts
            ' Account builds an AccList row with TotalID 1, ControlID 2 and the given DetailID1,
            ' which is what the DetailID1 columns should store.
            Part(Of AccAccountFull)(f, "acOrder").SelectedRow = Account(Accounts, 11)
            Part(Of AccAccountFull)(f, "acSeller").SelectedRow = Account(Accounts, 12)
            Part(Of AccAccountFull)(f, "acBuyer").SelectedRow = Account(Accounts, 13)
            Part(Of DorraTia.AccNumber)(f, "txtRequest").Value = 1200
            Part(Of DorraTia.AccCurrency)(f, "txtBuyPrice").Value = 41000
            Part(Of TextBox)(f, "txtCity").Text = "Qazvin"
            ' Answered closes any modal dialog every 300 ms while Save runs.
            Answered(Sub() Part(Of Button)(f, "btnSave").PerformClick())
            Using Conn = PublicValues.GetConnection(), Cmd As New SqlClient.SqlCommand("SELECT Number, OrderDetailID1, SellerDetailID1, BuyerDetailID1, Request, BuyPrice, City FROM Chicken", Conn)
                Conn.Open()
                Using r = Cmd.ExecuteReader
                    Assert.True(r.Read)
                    ' Number, the three DetailID1 values, Request and BuyPrice, each compared as
                    ' Decimal.
                    Assert.Equal({CDec(Number), 11D, 12D, 13D, 1200D, 41000D}, Enumerable.Range(0, 6).Select(Function(i) Convert.ToDecimal(r(i))).ToArray)
                    Assert.Equal("Qazvin", r("City").ToString)
                End Using
            End Using
            ' After saving, the form shows the next shipment: number one higher, city empty.
            Assert.Equal(Number + 1, Part(Of DorraTia.AccNumber)(f, "txtNumber").Value)
            Assert.Equal("", Part(Of TextBox)(f, "txtCity").Text)
        End Using
        ' Chicken.GetLastFactor finds the user's shipment by its last updater.
        Db.Run("UPDATE Chicken SET Updater = 1, UpdateDate = GETDATE()")
        Using f As New frmChickenFull
            f.Show()
            Application.DoEvents()
            Part(Of ToolStripMenuItem)(f, "miCopyCity").PerformClick()
            ' Copy City took the city of that shipment into the new form.
            Assert.Equal("Qazvin", Part(Of TextBox)(f, "txtCity").Text)
        End Using
    End Sub

    ''' <summary>
    ''' Saving a shipment opened and left as it was keeps its update stamp empty.
    ''' </summary>
    <Fact>
    Public Sub SavingAnUnchangedShipmentLeavesItsUpdateStamp()
        Db.Run("DELETE FROM Chicken")
        Dim AutoSave = GetType(frmChickenFull).GetField("_AutoSave", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using f As New frmChickenFull
            f.Show()
            Application.DoEvents()
            AutoSave.SetValue(f, True)
            ' Accounts the program knows, so the saved shipment shows them again when it is opened.
            Part(Of AccAccountFull)(f, "acOrder").SelectedRow = Account(SharedData.dsoAccounts, 21)
            Part(Of AccAccountFull)(f, "acSeller").SelectedRow = Account(SharedData.dsoAccounts, 22)
            Part(Of AccAccountFull)(f, "acBuyer").SelectedRow = Account(SharedData.dsoAccounts, 23)
            Part(Of DorraTia.AccNumber)(f, "txtRequest").Value = 100
            Answered(Sub() Part(Of Button)(f, "btnSave").PerformClick())
        End Using
        ' The single row the first save wrote.
        Dim ID = Convert.ToInt64(Db.Table("SELECT ID FROM Chicken").Rows(0)(0))
        Using f As New frmChickenFull
            ' InitialID is set before Show, so the form opens this shipment rather than a new one.
            GetType(frmChickenFull).GetField("InitialID", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, ID)
            f.Show()
            Application.DoEvents()
            AutoSave.SetValue(f, True)
            Answered(Sub() Part(Of Button)(f, "btnSave").PerformClick())
        End Using
        ' Updater 0 shows the unchanged save did not stamp the row.
        Assert.Equal(0L, Convert.ToInt64(Db.Table("SELECT Updater FROM Chicken WHERE ID = " & ID).Rows(0)(0)))
    End Sub
End Class
