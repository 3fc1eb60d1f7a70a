Imports System.Drawing.Printing

''' <summary>
''' The form's load, print and show handlers, and the default layouts.
''' </summary>
Partial Public Class FactorPrint

    Private Sub LoadDefalts(ByVal Index As Integer)
        FormDefinition = DefaultDef(Math.Min(Math.Max(Index, 1), DefaultDef.Length) - 1)
    End Sub

    ''' <summary>
    ''' The stored layout of this factor type (DefineType + DefineTypeAdd), else default layout 1;
    ''' the fonts and save buttons only while defining a layout.
    ''' </summary>
    Private Sub FactorPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not DefineFactor Then
            ToolStrip1.Items.Remove(miFonts)
            ToolStrip1.Items.Remove(btnSave)
        End If
        Dim rows = dsDefinition.Select("Type=" & (DefineType + DefineTypeAdd).ToString)
        If rows.Length > 0 Then
            ActiveID = rows(0)("ID")
            FormDefinition = dsDefinition.FindByID(ActiveID).Description.Trim
        Else
            LoadDefalts(1)
        End If
        If Color.FromArgb(SharedData.AppConfig.Visuals.Background.Color1).A <> Color.Transparent.A Then BackColor = Color.FromArgb(SharedData.AppConfig.Visuals.Background.Color1)
        ApplyOptions()
        SetPictureSize()
        SetAutoZoomRatio()
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub FactorPrint_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        pnlPaper.Focus()
    End Sub

    Private Sub FactorPrint_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each d As IDisposable In New IDisposable() {MyPen, ActivePen, Brsh, GrayBrsh, StrFormat}
            d.Dispose()
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Pages 1 to PageCount on the layout's paper; an automatic print skips the dialog.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        PrintDialog1.AllowCurrentPage = True
        PrintDialog1.AllowSomePages = True
        PrintDialog1.PrinterSettings.MinimumPage = 1
        PrintDialog1.PrinterSettings.MaximumPage = Math.Max(PageCount, 1)
        PrintDialog1.PrinterSettings.FromPage = 1
        PrintDialog1.PrinterSettings.ToPage = Math.Max(PageCount, 1)
        SetPaper(PrintDialog1.PrinterSettings, Paper)
        If Not IsAutoPrint AndAlso PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        ' The page takes the paper and orientation SetPaper gave (Mono keeps the document's own).
        PrintDocument1.DefaultPageSettings = PrintDocument1.PrinterSettings.DefaultPageSettings
        Select Case PrintDocument1.PrinterSettings.PrintRange
            Case PrintRange.AllPages : If cbPageNumber.Items.Count > 0 Then cbPageNumber.SelectedIndex = 0
            Case PrintRange.SomePages : If cbPageNumber.Items.Count >= PrintDocument1.PrinterSettings.FromPage Then cbPageNumber.SelectedIndex = PrintDocument1.PrinterSettings.FromPage - 1
        End Select
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Prints the page cbPageNumber shows, then moves it on while pages of the range are left.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawItems(e.Graphics, False)
        Select Case PrintDocument1.PrinterSettings.PrintRange
            Case PrintRange.AllPages : e.HasMorePages = cbPageNumber.SelectedIndex < PageCount - 1
            Case PrintRange.SomePages : e.HasMorePages = cbPageNumber.SelectedIndex < PrintDocument1.PrinterSettings.ToPage - 1
            Case Else : e.HasMorePages = False
        End Select
        If e.HasMorePages Then cbPageNumber.SelectedIndex += 1
    End Sub

    Private Sub pnlPaper_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pnlPaper.Click
        If Not DefineFactor OrElse AbortClick Then Exit Sub
        Dim P As New Point(CInt(MouseDownStart.X / DPM / ZoomRatio) - ActiveFactor.Margin.Left, CInt(MouseDownStart.Y / DPM / ZoomRatio) - ActiveFactor.Margin.Top)
        ActiveItem = CType(HitTest(ActiveFactor, GetType(ActiveItems), P), ActiveItems)
        pnlPaper.Focus()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' Opens invoice ID of Type with its stored layout; AutoPrint prints it once shown and closes.
    ''' </summary>
    Public Overloads Sub Show(ByVal ID As Long, ByVal Type As AccTypes.FactorType, ByVal AutoPrint As Boolean)
        Using DB As New Factor
            DB.FillByID(ID, dsMain, False)
        End Using
        MainRow = dsMain.AccFactor.FindByID(ID)
        If MainRow Is Nothing Then Exit Sub
        ' The buyer's name is his account's title, as FactorPrintM gives it.
        Dim Buyer = SharedData.FindAccListRow(MainRow.PersonTotalID, MainRow.PersonControlID, MainRow.PersonDetailID1, MainRow.PersonDetailID2, False, False)
        If Buyer IsNot Nothing Then MainRow.PersonName = Buyer.Title
        DefineType = Type
        IsAutoPrint = AutoPrint
        dsDefinition.Merge(Common.GetSmallList(DefineType + DefineTypeAdd))
        Text = "چاپ " & Common.FactorFormName(DefineType, 1)
        MyBase.Show()
    End Sub
End Class
