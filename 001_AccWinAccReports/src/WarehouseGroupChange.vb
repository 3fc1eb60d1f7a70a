''' <summary>
''' Work list of the warehouse lines marked in the goods book: each line's form is opened in turn
''' (double click or Enter) through ShowDocument, the way the book itself opens them.
''' </summary>
Public Class WarehouseGroupChange
    Inherits BaseForm

    Public Event ShowDocument As LedgerShow.ShowDocHandler

    Friend WithEvents grdMain As DataGridView
    Friend WithEvents btnShowDoc, btnEnd As Button

    Public Sub New()
        ' Full-row single selection keeps CurrentRow as the one line the document key acts on.
        grdMain = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = False,
                                         .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        For Each c As String() In New String()() {New String() {"Number", "شماره"}, New String() {"DatePer", "تاریخ"}, New String() {"InOrOut", "نوع"},
                New String() {"OrderTitle", "كالا"}, New String() {"PersonTitle", "طرف حساب"}, New String() {"RequestIn", "وارده"},
                New String() {"RequestOut", "صادره"}, New String() {"Description", "شرح"}}
            ' Columns are bound by name only; the rows must carry these eight fields, and the
            ' document key also reads WarehouseID and DocItemID.
            grdMain.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .HeaderText = c(1)})
        Next
        btnShowDoc = New Button With {.Text = "&سند", .Dock = DockStyle.Right}
        btnEnd = New Button With {.Text = "پایا&ن", .Dock = DockStyle.Right, .DialogResult = Windows.Forms.DialogResult.Cancel}
        Dim pnlKeys As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnlKeys.Controls.AddRange(New Control() {btnShowDoc, btnEnd})
        Controls.AddRange(New Control() {grdMain, pnlKeys})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(800, 450)
        Text = "تغییر گروهی"
        CancelButton = btnEnd
    End Sub

    ''' <summary>
    ''' Clone copies only the schema of the book's table and ImportRow then copies each marked row
    ''' into it, so the grid works on its own table rather than the book's.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Rows() As DataRow) As DialogResult
        ' With an empty array the grid stays unbound and the dialog opens with no lines.
        If Rows.Length > 0 Then
            Dim dt As DataTable = Rows(0).Table.Clone
            For Each r As DataRow In Rows
                dt.ImportRow(r)
            Next
            grdMain.DataSource = dt
        End If
        Return ShowDialog()
    End Function

    ''' <summary>
    ''' Opens the current line's warehouse form, or its voucher line when it has none, as the book does.
    ''' </summary>
    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowDoc.Click, grdMain.DoubleClick
        ' No current row, or a row not backed by a DataRowView, does nothing.
        If grdMain.CurrentRow Is Nothing Then Exit Sub
        Dim r As DataRowView = TryCast(grdMain.CurrentRow.DataBoundItem, DataRowView)
        If r Is Nothing Then Exit Sub
        ' A line with WarehouseID above 0 is raised as ShowDocEvent(0, WarehouseID); any other
        ' line, for example one with WarehouseID 0, as ShowDocEvent(1, DocItemID).
        If CLng(r("WarehouseID")) > 0 Then
            RaiseEvent ShowDocument(Me, New LedgerShow.ShowDocEvent(0, CLng(r("WarehouseID"))))
        Else
            RaiseEvent ShowDocument(Me, New LedgerShow.ShowDocEvent(1, CLng(r("DocItemID"))))
        End If
    End Sub

    Private Sub grdMain_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdMain.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter handled keeps the grid's own Enter handling from acting on it; the
            ' same handler as the button then opens the current line.
            e.Handled = True
            btnShowDoc_Click(sender, e)
        End If
    End Sub
End Class
