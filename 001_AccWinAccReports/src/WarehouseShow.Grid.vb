' Event handlers for a warehouse report grid bound to the ViwAccWarehouse view: they switch the
' action buttons with the row count, show running in/out quantity and price totals down to the
' current row, keep separate totals for rows the user has selected, and open the document on a
' double click. Quantities come from the second-unit columns whenever cbUseUnit2 on the parent
' WarehousePanel is checked. That panel is stored in _WarehouseForm by the Show and ShowDialog
' overloads, so those overloads must be used before any handler reading it runs. LastNumber is
' written both by the sort handler and by the running-total handler.
Imports AccWinData.dsReports2

Partial Public Class WarehouseShow
    Inherits AccWin.AccTools.BaseForm

#Region " Methods "

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        If dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            ' Paint runs often, so it also pulls CurrentRowIndex back to the last row when
            ' filtering or deleting has shrunk the view below it. For example, with 3 rows and
            ' index 5 the index becomes 2.
            If grdMain.CurrentRowIndex >= dsMain.ViwAccWarehouse.DefaultView.Count Then grdMain.CurrentRowIndex = dsMain.ViwAccWarehouse.DefaultView.Count - 1
            btnPrint.Enabled = True
            btnSelect.Enabled = True
            btnShowDoc.Enabled = True
        Else
            btnPrint.Enabled = False
            btnSelect.Enabled = False
            btnShowDoc.Enabled = False
        End If
    End Sub
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            ' DefaultView indexes follow the grid's sorted and filtered order, so this is the row
            ' the user sees as current.
            Dim CurRow As ViwAccWarehouseRow = CType(dsMain.ViwAccWarehouse.DefaultView(grdMain.CurrentRowIndex).Row, ViwAccWarehouseRow)
            If CurRow IsNot Nothing AndAlso Not CurRow.IsErrorTextNull Then
                pnlMsg.Visible = True
                lblMsg.Text = CurRow.ErrorText
            Else
                pnlMsg.Visible = False
            End If
            Dim OutSum As Decimal = 0
            Dim InSum As Decimal = 0
            Dim RowsCounted As Long = 0
            Dim RialInSum As Decimal = 0
            Dim RialOutSum As Decimal = 0
            ' Running total over the view from the first row through the current row. For example,
            ' rows of In 10, Out 4 and In 3, with the third row current, give InSum 13 and OutSum
            ' 4.
            For Each dr As DataRowView In dsMain.ViwAccWarehouse.DefaultView
                RowsCounted = RowsCounted + 1
                Dim Row As ViwAccWarehouseRow = CType(dr.Row, ViwAccWarehouseRow)
                ' The test is on RequestIn even when the second-unit quantity is summed. A row
                ' with both sides nonzero adds its TotalPrice to both rial sums.
                If Row.RequestIn <> 0 Then
                    If Me._WarehouseForm.cbUseUnit2.Checked Then
                        InSum += Row.RequestIn2
                    Else
                        InSum += Row.RequestIn
                    End If
                    RialInSum += Row.TotalPrice
                End If

                If Row.RequestOut <> 0 Then
                    If Me._WarehouseForm.cbUseUnit2.Checked Then
                        OutSum += Row.RequestOut2
                    Else
                        OutSum += Row.RequestOut
                    End If
                    RialOutSum += Row.TotalPrice
                End If

                If Row Is CurRow Then Exit For
            Next

            ' LastNumber only grows here. It keeps the largest number of rows counted by any
            ' running total since the last sort.
            If RowsCounted > LastNumber Then LastNumber = RowsCounted

            lblRequestInSum.Value = InSum : lblRequestOutSum.Value = OutSum
            lblRialRequestInSum.Value = RialInSum : lblRialRequestOutSum.Value = RialOutSum

            ' The balance is shown on one side only. With the example sums it is 9 in and 0 out.
            ' Equal sums fall to the Else branch and show 0 on both sides.
            If InSum > OutSum Then
                lblRequestInRem.Value = InSum - OutSum : lblRequestOutRem.Value = 0
            Else
                lblRequestInRem.Value = 0 : lblRequestOutRem.Value = OutSum - InSum
            End If

            If RialInSum > RialOutSum Then
                lblRialRequestInRem.Value = RialInSum - RialOutSum : lblRialRequestOutRem.Value = 0
            Else
                lblRialRequestInRem.Value = 0 : lblRialRequestOutRem.Value = RialOutSum - RialInSum
            End If
        End If
    End Sub
    Private Sub grdMain_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.Sorted
        ' Clears ForeColor on every row that has one, so row colouring starts fresh after each
        ' sort.
        Dim Rows() As DataRow = dsMain.ViwAccWarehouse.Select("not ForeColor is null")
        Dim i As Integer = 0
        While (i < Rows.Length)
            Dim CurRow As ViwAccWarehouseRow = CType(Rows(i), ViwAccWarehouseRow)
            CurRow.SetForeColorNull()
            i += 1
        End While

        ' The last view index that the running totals cover. For example, 20 displayed rows and 5
        ' rows in the view give 4. An empty view gives -1, so the loop below does not run.
        LastNumber = Math.Min(grdMain.DisplayedRowCount(False), (dsMain.ViwAccWarehouse.DefaultView.Count - 1))
        Dim OutSum As Long = 0
        Dim InSum As Long = 0
        For i = 0 To CInt(LastNumber)
            Dim Row As ViwAccWarehouseRow = CType(dsMain.ViwAccWarehouse.DefaultView(i).Row, ViwAccWarehouseRow)
            If Me._WarehouseForm.cbUseUnit2.Checked Then
                InSum += Row.RequestIn2
                OutSum += Row.RequestOut2
            Else
                InSum += Row.RequestIn
                OutSum += Row.RequestOut
            End If
        Next
    End Sub

    ''' <summary>
    ''' A Nothing event means the totals are rebuilt from every row whose Selected column is true.
    ''' Otherwise one row is applied incrementally: Action True subtracts it and False adds it.
    ''' </summary>
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As AccWin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        If e Is Nothing Then
            lblSelRequestInSum.Value = 0 : lblSelRequestOutSum.Value = 0
            lblSelRialRequestInSum.Value = 0 : lblSelRialRequestOutSum.Value = 0
            Dim Rows() As DataRow = dsMain.ViwAccWarehouse.Select("Selected")
            Dim I As Integer = 0
            While I < Rows.Length
                Dim CurRow As ViwAccWarehouseRow = CType(Rows(I), ViwAccWarehouseRow)
                If Me._WarehouseForm.cbUseUnit2.Checked Then
                    lblSelRequestInSum.Value += CurRow.RequestIn2 : lblSelRequestOutSum.Value += CurRow.RequestOut2
                Else
                    lblSelRequestInSum.Value += CurRow.RequestIn : lblSelRequestOutSum.Value += CurRow.RequestOut
                End If
                ' For the rial split, a row counts as outgoing only when its out quantity is above
                ' zero. Every other row, including zero or negative out quantities, adds to the
                ' incoming price.
                If Me._WarehouseForm.cbUseUnit2.Checked Then
                    If CurRow.RequestOut2 > 0 Then
                        lblSelRialRequestOutSum.Value += CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value += CurRow.TotalPrice
                    End If
                Else
                    If CurRow.RequestOut > 0 Then
                        lblSelRialRequestOutSum.Value += CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value += CurRow.TotalPrice
                    End If
                End If
                I += 1
            End While
        Else
            Dim CurRow As ViwAccWarehouseRow = CType(e.Row, ViwAccWarehouseRow)
            If e.Action Then
                If Me._WarehouseForm.cbUseUnit2.Checked Then
                    lblSelRequestInSum.Value -= CurRow.RequestIn2 : lblSelRequestOutSum.Value -= CurRow.RequestOut2
                    If CurRow.RequestOut2 > 0 Then
                        lblSelRialRequestOutSum.Value -= CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value -= CurRow.TotalPrice
                    End If
                Else
                    lblSelRequestInSum.Value -= CurRow.RequestIn : lblSelRequestOutSum.Value -= CurRow.RequestOut
                    If CurRow.RequestOut > 0 Then
                        lblSelRialRequestOutSum.Value -= CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value -= CurRow.TotalPrice
                    End If
                End If
            Else
                If Me._WarehouseForm.cbUseUnit2.Checked Then
                    lblSelRequestInSum.Value += CurRow.RequestIn2 : lblSelRequestOutSum.Value += CurRow.RequestOut2
                    If CurRow.RequestOut2 > 0 Then
                        lblSelRialRequestOutSum.Value += CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value += CurRow.TotalPrice
                    End If
                Else
                    lblSelRequestInSum.Value += CurRow.RequestIn : lblSelRequestOutSum.Value += CurRow.RequestOut
                    If CurRow.RequestOut > 0 Then
                        lblSelRialRequestOutSum.Value += CurRow.TotalPrice
                    Else
                        lblSelRialRequestInSum.Value += CurRow.TotalPrice
                    End If
                End If
            End If
        End If

        ' The rial balances follow the quantity comparison, not their own. With in 5 and out 3,
        ' but rial in 100 and rial out 200, the rial in balance shows -100.
        If lblSelRequestInSum.Value > lblSelRequestOutSum.Value Then
            lblSelRequestInRem.Value = lblSelRequestInSum.Value - lblSelRequestOutSum.Value
            lblSelRequestOutRem.Value = 0
            lblSelRialRequestInRem.Value = lblSelRialRequestInSum.Value - lblSelRialRequestOutSum.Value
            lblSelRialRequestOutRem.Value = 0
        Else
            lblSelRequestInRem.Value = 0
            lblSelRequestOutRem.Value = lblSelRequestOutSum.Value - lblSelRequestInSum.Value
            lblSelRialRequestInRem.Value = 0
            lblSelRialRequestOutRem.Value = lblSelRialRequestOutSum.Value - lblSelRialRequestInSum.Value
        End If

        ' The count comes from the grid rather than from the rows summed above.
        lblSelCount.Value = grdMain.SelectedCount

        ' Only the quantity sums decide visibility. Selected rows whose quantities cancel out to
        ' zero hide the panel.
        pnlSelectionSum.Visible = ((lblSelRequestInSum.Value + lblSelRequestOutSum.Value) <> 0)
    End Sub
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            ' The hit test uses the current mouse position. Double clicks outside a cell, or on
            ' the Selected column where clicks toggle selection, do not open the document. Calls
            ' whose sender is not the grid skip this test.
            Dim HI As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(MousePosition).X, grdMain.PointToClient(MousePosition).Y)
            If HI.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(HI.ColumnIndex).DataPropertyName.ToLower = "selected" Then Return
        End If
        btnShowDoc_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Stores the parent panel before showing, because the handlers read cbUseUnit2 from it.
    ''' </summary>
    Overloads Sub Show(ByVal ParentForm As WarehousePanel)
        _WarehouseForm = ParentForm
        Me.Show()
    End Sub
    Overloads Function ShowDialog(ByVal ParentForm As WarehousePanel) As DialogResult
        _WarehouseForm = ParentForm
        Return Me.ShowDialog()
    End Function

#End Region 'Methods

    ''' <summary>
    ''' Each activation gives keyboard focus back to the grid.
    ''' </summary>
    Private Sub WarehouseShow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        grdMain.Focus()
    End Sub

End Class
