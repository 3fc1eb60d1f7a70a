' Localizes a Crystal Reports viewer's built-in interface by reaching into its child controls at
' fixed positions. SetReport sets the document tab caption, finds the toolbar, and replaces known
' English tooltips and zoom menu texts with Persian ones. It then calls SetToolbar to center the
' status bar panels, and finally sets the wait-message text. Both methods depend on the viewer's
' internal control order, and an index that doesn't match makes a cast or lookup throw.
Imports CrystalDecisions.Windows.Forms
Imports System.Windows.Forms

Public Class CrystalReport
    <CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2202:Do not dispose objects multiple times"), CLSCompliant(False)>
    Public Shared Sub SetToolbar(ByRef crViewer As CrystalReportViewer)
        Try
            Dim sb As StatusBar = DirectCast(crViewer.Controls(5), StatusBar)
            Dim i As Integer
            For i = 0 To sb.Panels.Count - 1
                sb.Panels(i).Alignment = HorizontalAlignment.Center
            Next
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
        End Try
    End Sub

    <CLSCompliant(False)>
    Public Shared Sub SetReport(crViewer As CrystalReportViewer, Name As String)
        ' Returns silently when the viewer or its page view has no children, so the caption is
        ' left unchanged.
        If (crViewer.Controls.Count <= 0) Then Return
        Dim pv As PageView = DirectCast(crViewer.Controls(0), PageView)
        If (pv.Controls.Count <= 0) Then Return

        ' Takes the first tab's document control; a failed cast here propagates to the caller,
        ' unlike the guarded toolbar lookup below.
        Dim tc As TabControl = DirectCast(pv.Controls(0), TabControl)
        Dim dc As DocumentControl = DirectCast(tc.Controls.Item(0), DocumentControl)
        dc.Text = Name


        Dim strip As ToolStrip
        ' Tries child positions 4, 3, then 1 for the toolbar; if none casts, the method returns
        ' before localizing or calling SetToolbar.
        Try
            strip = DirectCast(crViewer.Controls(4), ToolStrip)
        Catch ex1 As Exception
            Try
                strip = DirectCast(crViewer.Controls(3), ToolStrip)
            Catch ex2 As Exception
                Try
                    strip = DirectCast(crViewer.Controls(1), ToolStrip)
                Catch ex3 As Exception
                    Return
                End Try

            End Try

        End Try

        Dim i As Integer
        For i = 0 To strip.Items.Count - 1
            ' Matching is on the current English tooltip, so a repeated call finds no matches for
            ' items already renamed.
            Select Case strip.Items(i).ToolTipText
                Case "Go to First Page"
                    strip.Items(i).Text = "صفحه اول"
                    strip.Items(i).ToolTipText = "صفحه اول"
                Case "Go to Previous Page"
                    strip.Items(i).ToolTipText = "صفحه قبل"
                Case "Go to Next Page"
                    strip.Items(i).ToolTipText = "صفحه بعد"
                Case "Go to Last Page"
                    strip.Items(i).ToolTipText = "صفحه آخر"
                Case "Go to Page"
                    strip.Items(i).ToolTipText = "صفحه شماره ... (Shift+Enter)"
                Case "Find Text"
                    strip.Items(i).ToolTipText = ""
                Case "Print Report"
                    strip.Items(i).ToolTipText = "چاپ گزارش"
                Case "Toggle Group Tree"
                    strip.Items(i).ToolTipText = "مخفی / نمایش لیست"
                Case "Zoom"
                    strip.Items(i).ToolTipText = "بزرگنمایی"
                    ' The Zoom item is cast to a drop-down button so its menu entries can be
                    ' renamed by their English text.
                    Dim o As ToolStripDropDownButton = DirectCast(strip.Items(i), ToolStripDropDownButton)
                    Dim s As ToolStripItemCollection = o.DropDown.Items
                    Dim z As Integer
                    For z = 0 To s.Count - 1
                        Select Case s(z).Text
                            Case "Page Width"
                                s(z).Text = "نمایش عرض صفحه"
                            Case "Whole Page"
                                s(z).Text = "نمایش کل صفحه"
                            Case "Customize..."
                                s(z).Text = "درصد مورد نظر..."
                        End Select
                    Next
                Case "Export Report"
                    strip.Items(i).ToolTipText = "ذخیره (PDF - WORD - Excel)"
                Case "Search Text"
                    strip.Items(i).ToolTipText = "جستجو در متن"
                Case "Close"
                    strip.Items(i).ToolTipText = "پایان، خروج"
            End Select
        Next

        SetToolbar(crViewer)
        Try
            ' The empty Catch ignores a missing or different child at position 6.
            crViewer.Controls(6).Text = "لطفاً منتظر باشید"
        Catch ex As Exception

        End Try

    End Sub

End Class
