' Merges opening-balance rows from one balance report table into another, matching rows by account
' ID and code and netting the combined remaining debit and credit so at most one side stays
' nonzero.
Imports AccWinData.dsReports
Imports AccWinData
Imports AccWin.AccTools
Imports System.Windows.Forms

Partial Public Class BalanceShow
    Inherits BaseFormRad


    Public Shared Sub CombineTables(ByVal dtMain As AccBalanceReportDataTable, ByVal dtInitial As AccBalanceReportDataTable)
        ' Notifications, index maintenance and constraints stay suspended until EndLoadData below.
        dtMain.BeginLoadData()
        Application.DoEvents()
        Dim rowMain As AccBalanceReportRow()
        For Each i As AccBalanceReportRow In dtInitial
            ' Rows with neither a positive debit nor a positive credit are skipped and add
            ' nothing.
            If i.Credit > 0 OrElse i.Debit > 0 Then
                rowMain = CType(dtMain.Select("AccID=" & i.AccID & " AND AccCode='" & i.AccCode & "'"), AccBalanceReportRow())
                If rowMain.Length > 0 Then
                    ' Opening values replace the main row's, while remainders accumulate.
                    rowMain(0).FirstDebit = CLng(i.Debit)
                    rowMain(0).FirstCredit = i.Credit
                    rowMain(0).RemCredit += i.RemCredit
                    rowMain(0).RemDebit += i.RemDebit

                    ' Netting example: RemDebit 500 and RemCredit 200 become 300 and 0; equal
                    ' sides both become 0.
                    If rowMain(0).RemDebit <> 0 AndAlso rowMain(0).RemCredit <> 0 Then
                        If rowMain(0).RemDebit >= rowMain(0).RemCredit Then
                            rowMain(0).RemDebit -= rowMain(0).RemCredit
                            rowMain(0).RemCredit = 0
                        Else
                            rowMain(0).RemCredit -= rowMain(0).RemDebit
                            rowMain(0).RemDebit = 0
                        End If
                    End If

                Else
                    ' Unmatched accounts get a new row with a trimmed code and their initial
                    ' values.
                    Dim row As AccBalanceReportRow = dtMain.AddAccBalanceReportRow(0, 0, i.RemDebit, i.RemCredit, i.AccID, i.Title, i.Selected, i.AccCode.Trim(), i.ReportCount, i.Level, CLng(i.Debit), i.Credit, 0, 0)
                    row.SetForeColorNull()
                    row.SetBackColorNull()
                End If

            End If

        Next

        dtMain.EndLoadData()
    End Sub


End Class
