' Collects a company name, an English database name, a year and a data folder, then creates a new
' database from them. Load fills defaults, the browse button picks the folder, and OK checks the
' three text fields in order, builds the database name and closes the form once Common.CreateNewDB
' returns. Focus handlers switch the keyboard layout for each field.
Imports DorraTia
Imports AccWin.AccTools

Public Class CreateNewDatabase
    Private Sub CreateNewDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year defaults to the current PersianDate year.
        numYear.Value = (New PersianDate).Year

        txtDataLoc.Text = My.Application.Info.DirectoryPath + "\Data"
    End Sub


    Private Sub btnBrowesDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowesDir.Click
        Dim fd As New FolderBrowserDialog
        ' Starting folder: the typed path first, else the startup Data folder if it exists, else
        ' the startup folder itself.
        If txtDataLoc.Text.Trim <> "" Then
            fd.SelectedPath = txtDataLoc.Text.Trim
        Else
            If System.IO.Directory.Exists(Application.StartupPath & "\Data") Then
                fd.SelectedPath = Application.StartupPath & "\Data"
            Else
                fd.SelectedPath = Application.StartupPath
            End If
        End If
        fd.Description = "محل ايجاد فايل‌هاي اطلاعاتي شركت/واحد جديد"
        fd.ShowNewFolderButton = True
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDataLoc.Text = fd.SelectedPath
        End If
        ' The dialog is created on each click and disposed here whether or not OK was chosen.
        fd.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Checks stop at the first empty field and focus it, so only one message shows per click.
        If txtCoName.Text.Trim = "" Then
            DalsaTor.Show("لطفاً نام شركت/واحد را مشخص نماييد.", "توجه")
            txtCoName.Focus()
            Exit Sub
        End If

        If txtDBName.Text.Trim = "" Then
            DalsaTor.Show("لطفاً نام انگليسي را مشخص نماييد.", "توجه")
            txtDBName.Focus()
            Exit Sub
        End If

        If txtDataLoc.Text.Trim = "" Then
            DalsaTor.Show("لطفاً محل ايجاد فايل اطلاعات را مشخص نماييد.", "توجه")
            txtDataLoc.Focus()
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor


        ' For example, "Accounting" with year 1403 gives "Accounting 1403", used as both the
        ' database name and its folder name.
        Dim lvDBName As String = txtDBName.Text.Trim & " " & numYear.Value
        WaitMessage.Show("ايجاد بانك اطلاعاتي", "")
        ' Avoids a doubled backslash when the chosen folder already ends with one, e.g. "D:\"
        ' gives "D:\Accounting 1403".
        Common.CreateNewDB(lvDBName, txtDataLoc.Text.TrimEnd("\"c) & "\" & lvDBName, txtCoName.Text)
        WaitMessage.Hide()
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub


    Private Sub txtCoName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCoName.GotFocus
        ' The company name field gets the Farsi layout, while the path and English name fields get
        ' English.
        Language.Keyboard = Language.Keyboards.Farsi
    End Sub

    Private Sub txtDataLoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataLoc.GotFocus
        Language.Keyboard = Language.Keyboards.English
    End Sub

    Private Sub txtDBName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDBName.GotFocus
        Language.Keyboard = Language.Keyboards.English
    End Sub
End Class
