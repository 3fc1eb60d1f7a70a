' A dialog that exports a chosen set of accounting documents to an XML file. On load it proposes a
' default file under My Documents and sets the date, document-number and user-number controls from
' the Document object's first and last values. A number passed through the ShowDialog overload
' preselects that single document. The checked radio button picks which range becomes a filter
' string; export fills the shared datasets through FillByFilter and writes them with WriteXml.
Imports DorraTia

Public Class DocExport
    Inherits BaseForm
    ''' <summary>
    ''' -1 means no starting document; the ShowDialog overload sets it before Load reads it.
    ''' </summary>
    Dim InitialDocNumber As Long = -1
    Dim DataObj As Document

    Public Sub New()
        InitializeComponent()
        ' Both date boxes get the company's calendar flag and mask together, and only when the
        ' mask differs.
        If txtDateTo.Mask <> AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AccWin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AccWin.AccTools.SharedData.AppConfig.Company.TarikhMask
        End If
    End Sub

    ''' <summary>
    ''' Because this Shadows the base method, the number is passed only when the caller holds a
    ''' DocExport reference.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal DocNumber As Long) As DialogResult
        InitialDocNumber = DocNumber
        Return MyBase.ShowDialog()
    End Function
    Private Sub DocExport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            ' A path of zero or one character counts as unset; the folder is created before the
            ' file name is appended.
            If txtFile.Text.Trim.Length <= 1 Then
                txtFile.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My AccDocs"
                If Not IO.Directory.Exists(txtFile.Text) Then
                    IO.Directory.CreateDirectory(txtFile.Text)
                End If
                txtFile.Text &= "\DocFiles.ACDF"

            End If
            DataObj = New Document
            ' An empty filter counts all documents; the message is only a warning and loading
            ' continues.
            If DataObj.GetCount("") <= 0 Then
                DorraTia.DalsaTor.Show("اطلاعات اسناد وجود ندارد", "توجه")
            End If

            Cursor = Cursors.WaitCursor
            txtDateFrom.DateValue = New PersianDate(DataObj.GetFirstDate)
            txtDateTo.DateValue = New PersianDate(DataObj.GetLastDate)
            ' A year of 0 means no usable first or last date came back, so a default PersianDate
            ' is used instead.
            If txtDateFrom.DateValue.Year = 0 Then
                txtDateFrom.DateValue = New PersianDate
            End If
            If txtDateTo.DateValue.Year = 0 Then
                txtDateTo.DateValue = New PersianDate
            End If

            txtDocFrom.Minimum = 1
            ' Taking the larger value keeps the starting number inside the range: last number 120
            ' and starting number 125 give a maximum of 125.
            txtDocFrom.Maximum = Math.Max(DataObj.GetLastNumber, InitialDocNumber)
            txtDocTo.Minimum = txtDocFrom.Minimum
            txtDocTo.Maximum = txtDocFrom.Maximum

            txtUserFrom.Minimum = 0
            txtUserFrom.Maximum = DataObj.GetLastUserNumber
            txtUserTo.Minimum = txtUserFrom.Minimum
            txtUserTo.Maximum = txtUserFrom.Maximum
            txtUserFrom.Value = 0
            txtUserTo.Value = txtUserTo.Maximum


            ' Without a valid starting number the range covers every document, from 1 to the
            ' maximum.
            If InitialDocNumber > 0 AndAlso InitialDocNumber <= txtDocFrom.Maximum Then
                rbByDocNo.Checked = True
                txtDocFrom.Value = InitialDocNumber
                txtDocTo.Value = InitialDocNumber
            Else
                txtDocFrom.Value = txtDocFrom.Minimum
                txtDocTo.Value = txtDocFrom.Maximum
            End If

            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons; with rbByAll checked no range panel is enabled.
    ''' </summary>
    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDate.CheckedChanged, rbByDocNo.CheckedChanged, rbByAll.CheckedChanged, rbByUserNo.CheckedChanged
        pnlByDate.Enabled = rbByDate.Checked
        pnlByDocNo.Enabled = rbByDocNo.Checked
        pnlByUserNo.Enabled = rbByUserNo.Checked
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim Qs As String = ""
        If rbByAll.Checked Then
            Qs = " ID>0 "
        ElseIf rbByDate.Checked Then
            ' The upper bound is the day after the To date with a strict <, so documents from the
            ' whole last day are included. Style 111 reads the invariant yyyy/MM/dd text.
            Qs = String.Format(" ID>0 AND DocDate >=  Convert(datetime,'{0}', 111) AND DocDate < Convert(datetime,'{1}', 111)", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
        ElseIf rbByDocNo.Checked Then
            ' Both bounds are inclusive, so a From value above To matches no rows.
            Qs = " ID>0 AND Number >= " & txtDocFrom.Value & " AND Number <=" & txtDocTo.Value
        ElseIf rbByUserNo.Checked Then
            Qs = " ID>0 AND UserNumber >= " & txtUserFrom.Value & " AND UserNumber <=" & txtUserTo.Value
        End If

        ' The bar moves through steps 1 to 5; step 4 appears only when account codes are written.
        Dim PrgBar As New ProgressWaitMessage("در حال دریافت اطلاعات از بانك اطلاعاتی")
        PrgBar.Minimum = 1
        PrgBar.Maximum = 5
        PrgBar.Value = 1
        Try
        PrgBar.Show()
        PrgBar.Refresh()

        If cbUseAccountCode.Checked Then
            DataObj.FillByFilter(Qs, AccWin.AccTools.SharedData.dsoDoc, AccWin.AccTools.SharedData.dsoAccounts)
        Else
            DataObj.FillByFilter(Qs, AccWin.AccTools.SharedData.dsoDoc, Nothing)
        End If


        PrgBar.Message = "در حال ذخیره در فایل"
        PrgBar.Value = 2
        PrgBar.Refresh()
        ' The accounts file takes the same path with "a" appended, so DocFiles.ACDF pairs with
        ' DocFiles.ACDFa.
        AccWin.AccTools.SharedData.dsoDoc.WriteXml(txtFile.Text)
        If cbUseAccountCode.Checked Then
            PrgBar.Value = 4
            PrgBar.Refresh()
            AccWin.AccTools.SharedData.dsoAccounts.WriteXml(txtFile.Text & "a")
        End If
        PrgBar.Value = 5
        PrgBar.Refresh()
        PrgBar.Hide()
        Catch ex As Exception
            PrgBar.Hide()
            DorraTia.DalsaTor.Show(ex.Message, "توجه")
            Return
        Finally
            PrgBar.Dispose()
        End Try

        DorraTia.DalsaTor.Show("ذخیره شد", "پایان عملیات")
        Me.Close()
    End Sub
    Private Sub miExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExport.Click
        ' The menu item reuses the button's export logic.
        btnExport_Click(sender, e)
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        FileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My AccDocs"
        FileDialog.FileName = txtFile.Text
        FileDialog.CheckFileExists = False
        FileDialog.CheckPathExists = True
        FileDialog.RestoreDirectory = True
        FileDialog.Title = "انتخاب فایل برای ذخیره اطلاعات اسناد"
        FileDialog.DefaultExt = "ACBU"
        FileDialog.Filter = "Acc Doc File(*.ACDF)|*.ACDF"

        ' The chosen file name is copied back into txtFile whatever button closed the dialog.
        FileDialog.ShowDialog()
        txtFile.Text = FileDialog.FileName
    End Sub

    Private Sub txtDateFrom_Load(sender As Object, e As EventArgs) Handles txtDateFrom.Load

    End Sub
End Class
