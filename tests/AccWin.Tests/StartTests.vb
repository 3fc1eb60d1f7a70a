' Runs the program's own start against the Company fixture's database: Prepare with its arguments,
' then LogIn, Company.LoadData, and MainForm with its screens. The tests that reach MainForm keep
' that order, because LoadData and the form read the connections, the logged-in user and the
' shared adapters that the earlier steps set. Dialogs answers the modal dialogs shown along the
' way and records their type names for the asserts. The last test removes the first-run registry
' value so that Prepare meets AboutMe, and it puts the value back afterwards.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' The program's own start (AccWin.Startup, then MainForm) against a company database on the
''' stand-in.
''' </summary>
Public Class StartTests
    Implements IClassFixture(Of Company)
    ''' <summary>
    ''' The fixture is shared by the class; its Name is the database the settings point to.
    ''' </summary>
    Private ReadOnly Db As Company

    Public Sub New(ByVal Db As Company)
        Me.Db = Db
    End Sub

    <Fact>
    Public Sub StartReachesTheMainForm()
        Using D As New Dialogs
            ' -N7 sets Startup.LastChangeScript to 7, which LoadData then saves into the company
            ' settings; that saved value is checked after LoadData below.
            Assert.True(Startup.Prepare(New String() {"-N7"}))
        End Using
        Assert.Equal(Db.Name, SharedData.CurDataBase)
        ' "sa" appears here only after DeCode has reversed the EnCode value that the fixture
        ' wrote.
        Assert.Equal("sa", SharedData.CurDBPass)
        ' Prepare opens LockConnection itself and leaves it open.
        Assert.Equal(ConnectionState.Open, SharedData.LockConnection.State)

        ' The wrong password must fail; in the new database the administrator's password is empty.
        Assert.False(Startup.LogIn("مدير سيستم", "wrong"))
        Assert.True(Startup.LogIn("مدير سيستم", ""))
        ' User reads the principal that LogIn stored, so its role comes from the identity's Role.
        Assert.True(New ApplicationServices.User().IsInRole(ApplicationServices.BuiltInRole.Administrator))
        Assert.Equal(Security.DocumentAccessType.All, PublicValues.CurUser.Access.Document)
        ' The administrator may sell at the point of sale (POSForm.ShowDialog refuses without Edit).
        Assert.True(CBool(PublicValues.CurUser.Access.POS And Security.AccessLev.Edit))

        ' The rows go in after the login but before LoadData, so FillAccList must pick them up; on
        ' a fresh database, MAX selects the two rows just added.
        Using Cmd As New SqlCommand("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', @Total, @Total); INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('01', @Control, @Control); INSERT INTO AccTotalControl (TotalID, ControlID) SELECT MAX(T.ID), MAX(C.ID) FROM AccTotal T, AccControl C", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Total", "صندوق")
            Cmd.Parameters.AddWithValue("@Control", "صندوق مرکزی")
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Company.LoadData()
        Assert.Equal(7, New AccConfigurationValues().Global.LastUsedChangeScript)
        ' FillAccList codes the control as its total's code, CodeSeparator, then its own code.
        Assert.Equal("صندوق مرکزی", Common.FindAccountByCode("11" & Common.CodeSeparator & "01").Title)
        ' A table loaded with no fill target still gets its builder-made insert command.
        Assert.NotNull(SharedData.daDocHeader.InsertCommand)
        Assert.NotEmpty(SharedData.dsoUsers.SecUser)

        Using F As New MainForm
            F.Show()
            ' A dialog that only hands a choice to a caller is no menu item, nor is a kind the
            ' screen does not make.
            Dim Items = F.MainMenuStrip.Items.Cast(Of ToolStripMenuItem).ToList
            Dim i As Integer
            ' The list grows while it is read, so nested drop-down items are also reached,
            ' breadth-first.
            Do While i < Items.Count
                Items.AddRange(Items(i).DropDownItems.OfType(Of ToolStripMenuItem))
                i += 1
            Loop
            Assert.Empty(Items.Select(Function(mi) mi.Text).Intersect({"جستجوی چک", "انتخاب کل کالا", "دریافت از شرکت دیگر", "ارسال پیامک", "بر اساس سفارش"}))
            ' The asserts check that Child makes the screen an MDI child of F.
            Dim Ledger = F.Child(New AccReports.LedgerElectronic)
            Ledger.Show()
            Assert.Same(F, Ledger.MdiParent)
            Assert.Contains(Ledger, F.MdiChildren)
            ' The lists draw in the colours the start set, text readable on its cells.
            Dim Grid As New AccDataGridViw
            Ledger.Controls.Add(Grid)
            Grid.RefreshSettings()
            ' Without SetListColors, both colours would stay black and would compare equal.
            Assert.NotEqual(Grid.DefaultCellStyle.BackColor.ToArgb, Grid.DefaultCellStyle.ForeColor.ToArgb)
            ' A list's Excel export sets the thread's decimal separators, which the start left writable.
            Dim Table As New DataTable
            Table.Columns.Add("Value", GetType(Decimal))
            Table.Rows.Add(1.5D)
            Grid.DataSource = Table
            ' Naming the file after the database keeps it unique to this process.
            Dim File = IO.Path.Combine(IO.Path.GetTempPath, Db.Name & ".xls")
            Assert.True(Grid.ExportExcel(File, "List"))
            Assert.True(IO.File.Exists(File))
            IO.File.Delete(File)
        End Using
    End Sub

    <Fact>
    Public Sub ShowDocumentOpensTheVoucherOfTheLine()
        Using D As New Dialogs
            Startup.Prepare(New String() {})
            Startup.LogIn("مدير سيستم", "")
            Company.LoadData()
            Dim ItemID As Long
            Using Cmd As New SqlCommand("INSERT INTO AccDocHeader (Number, DocDate) VALUES (@Number, GETDATE()); INSERT INTO AccDocItem (HeaderID, Debit) VALUES (SCOPE_IDENTITY(), 1); SELECT SCOPE_IDENTITY()", PublicValues.GetConnection())
                Cmd.Parameters.AddWithValue("@Number", 5)
                Cmd.Connection.Open()
                ItemID = CLng(Cmd.ExecuteScalar)
                Cmd.Connection.Close()
            End Using
            Using F As New MainForm
                F.Show()
                ' No document line has an ID 1000 past the one just inserted, so no screen opens
                ' and DalsaTor reports the miss.
                F.ShowDocument(Nothing, New AccReports.LedgerShow.ShowDocEvent(0, ItemID + 1000))
                Assert.Empty(F.MdiChildren)
                Assert.Contains("DalsaTor", D.Seen)

                F.ShowDocument(Nothing, New AccReports.LedgerShow.ShowDocEvent(0, ItemID))
                Dim Print = Assert.Single(F.MdiChildren)
                Assert.IsType(Of AccReports.DocPrintPanel)(Print)
                ' The panel's first number comes from the voucher's Number, 5; the control is
                ' found by name and read late-bound.
                Assert.Equal(5D, CDec(CObj(Print.Controls.Find("txtDocFrom", True)(0)).Value))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheLoginOutlastsTheScreens()
        Using D As New Dialogs
            Startup.Prepare(New String() {})
            Assert.True(Startup.LogIn("مدير سيستم", ""))
            Company.LoadData()
            Using F As New MainForm
                F.Show()
                F.Child(New AccReports.DocsShow).Show()
                ' The logged-in identity must still be the thread's principal after a screen has
                ' opened.
                Assert.IsType(Of AccIIdentity)(Threading.Thread.CurrentPrincipal.Identity)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CancelledFirstRunStopsTheProgram()
        ' A first run (no ExecDate yet) whose AboutMe is answered with Cancel; ExecDate is put back.
        Dim Key = Registry.CurrentUser.CreateSubKey("AW"), ExecDate = Key.GetValue("ExecDate")
        Key.DeleteValue("ExecDate", False)
        Try
            Using D As New Dialogs With {.Answer = DialogResult.Cancel}
                Assert.False(Startup.Prepare(New String() {}))
                Assert.Contains("AboutMe", D.Seen)
            End Using
        Finally
            ' A value is restored only if one existed; otherwise the key stays without it.
            If ExecDate IsNot Nothing Then Key.SetValue("ExecDate", ExecDate)
        End Try
    End Sub
End Class
