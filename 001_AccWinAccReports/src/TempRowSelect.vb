''' <summary>
''' Base of the dialogs in which the user picks one row of a dsTemp table that the caller has
''' filled through dsoTemp. Enter, double click or OK accept the current row; the derived dialog
''' reads it through Field.
''' </summary>
Public Class TempRowSelect
    Inherits BaseForm

    Friend dsoTemp As New AccWinData.dsTemp
    Friend WithEvents grdMain As DataGridView
    Friend WithEvents btnOK, btnCancel As Button
    Protected ReadOnly View As DataView

    Protected Sub New(ByVal TableName As String, ByVal Title As String)
        View = dsoTemp.Tables(TableName).DefaultView
        grdMain = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                         .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .DataSource = View}
        btnOK = New Button With {.Text = "&تایید", .Dock = DockStyle.Right, .DialogResult = Windows.Forms.DialogResult.OK}
        btnCancel = New Button With {.Text = "&انصراف", .Dock = DockStyle.Right, .DialogResult = Windows.Forms.DialogResult.Cancel}
        Dim pnlKeys As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnlKeys.Controls.AddRange(New Control() {btnCancel, btnOK})
        Controls.AddRange(New Control() {grdMain, pnlKeys})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(800, 400)
        Text = Title
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Column Name of the row under the grid's cursor (the first row when none is current).
    ''' </summary>
    Protected Function Field(ByVal Name As String) As Object
        Dim Row As DataRowView = If(grdMain.CurrentRow IsNot Nothing, TryCast(grdMain.CurrentRow.DataBoundItem, DataRowView), If(View.Count > 0, View(0), Nothing))
        If Row Is Nothing OrElse Row.Row.IsNull(Name) Then Return Nothing
        Return Row(Name)
    End Function

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMain.DoubleClick
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Rows whose ForeColor the caller has set are drawn in that color.
    ''' </summary>
    Private Sub grdMain_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles grdMain.RowPrePaint
        Dim Row As DataRowView = TryCast(grdMain.Rows(e.RowIndex).DataBoundItem, DataRowView)
        If Row IsNot Nothing AndAlso Row.Row.Table.Columns.Contains("ForeColor") AndAlso Not Row.Row.IsNull("ForeColor") Then
            grdMain.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.FromArgb(CInt(Row("ForeColor")))
        End If
    End Sub
End Class
