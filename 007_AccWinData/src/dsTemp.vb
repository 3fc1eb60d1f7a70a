' Adds a column-changing handler to the typed dataset's debit-credit persons table that picks out
' changes to the Debit column.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Class dsTemp
    Partial Class DebitCreditPersonsDataTable

        Private Sub DebitCreditPersonsDataTable_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs)
            ' Under Option Compare Text this column-name comparison ignores case.
            If (e.Column.ColumnName = Me.DebitColumn.ColumnName) Then
            End If
        End Sub

    End Class

End Class
