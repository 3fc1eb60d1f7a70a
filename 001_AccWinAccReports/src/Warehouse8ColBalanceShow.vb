''' <summary>
''' Eight-column warehouse balance (first, in, out and remaining, each as count and value) of the
''' goods chosen on Warehouse8ColBalancePanel, which fills it through PrepareData.
''' </summary>
Public Class Warehouse8ColBalanceShow
    Inherits BaseForm

    Public Event ShowDocument As LedgerShow.ShowDocHandler

    ''' <summary>
    ''' Set by Show and used by btnPrint_Click, so Show must run before the print key is used.
    ''' </summary>
    Private _PanelForm As Warehouse8ColBalancePanel
    Friend dsMain As New dsReports2
    Friend WithEvents grdMain As DataGridView
    Friend WithEvents btnPrint, btnEnd As Button

    Public Sub New()
        ' AutoGenerateColumns is off, so only the eleven columns listed below appear, whatever
        ' else the table holds.
        grdMain = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = False}
        For Each c As String() In New String()() {
                New String() {"ShowCode", "كد"}, New String() {"Title", "شرح كالا"},
                New String() {"RequestFirst", "اول دوره"}, New String() {"RequestFirstRial", "مبلغ اول دوره"},
                New String() {"RequestIn", "وارده"}, New String() {"RequestInRial", "مبلغ وارده"},
                New String() {"RequestOut", "صادره"}, New String() {"RequestOutRial", "مبلغ صادره"},
                New String() {"RequestRem", "مانده"}, New String() {"Mean", "میانگین"}, New String() {"RialRemRequest", "مبلغ مانده"}}
            grdMain.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .Name = "dgc" & c(0), .HeaderText = c(1)})
        Next
        btnPrint = New Button With {.Text = "چ&اپ", .Dock = DockStyle.Right}
        ' Escape (through CancelButton) and a click both end the window; a click also runs
        ' btnEnd_Click, which closes it.
        btnEnd = New Button With {.Text = "پایا&ن", .Dock = DockStyle.Right, .DialogResult = Windows.Forms.DialogResult.Cancel}
        Dim pnlKeys As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnlKeys.Controls.AddRange(New Control() {btnPrint, btnEnd})
        Controls.AddRange(New Control() {grdMain, pnlKeys})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        Text = "گردش و موجودی انبار 8 ستونی"
        CancelButton = btnEnd
        Size = New Size(900, 600)
    End Sub

    Public Overloads Sub Show(ByVal ParentForm As Warehouse8ColBalancePanel)
        _PanelForm = ParentForm
        ' The panel fills dsMain from its own settings before the grid is bound, so the grid opens
        ' on the finished rows.
        _PanelForm.PrepareData(dsMain)
        ' Rows are ordered by AccCode, which has no column of its own in the grid.
        dsMain.AccWarehouse8ColBalance.DefaultView.Sort = "AccCode"
        grdMain.DataSource = dsMain.AccWarehouse8ColBalance.DefaultView
        Dim NumFormat As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        ' Columns 0 and 1 are code and title; the other nine, from index 2, take the number format
        ' built from the warehouse decimals setting.
        For i As Integer = 2 To grdMain.Columns.Count - 1
            grdMain.Columns(i).DefaultCellStyle.Format = NumFormat
        Next
        MyBase.Show()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        ' Printing is handed to the panel's print handler with this window's sender and arguments.
        _PanelForm.btnPrint_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        Close()
    End Sub
End Class
