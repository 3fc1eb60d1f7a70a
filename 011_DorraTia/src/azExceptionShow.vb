Public Class azExceptionShow
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    Private MyEx As Exception   'Main Recive
    Private LastEx As Exception 'for NEXT button
    ''' <summary>
    ''' Shadows, not Overrides: a call through a Form reference runs the base ShowDialog with no
    ''' exception loaded. ex must not be Nothing. An empty Message falls back to ex.Message, and an
    ''' empty Title keeps the designer title.
    ''' </summary>
    Public Shadows Function ShowDialog(ByRef ex As Exception, ByVal Title As String, ByVal Message As String) As System.Windows.Forms.DialogResult
        MyEx = ex
        LastEx = ex
        If Message = "" Then
            lblMsg.Text = MyEx.Message
        Else
            lblMsg.Text = Message
        End If
        If Title <> "" Then
            lblTitle.Text = Title
        End If
        lblDetail.Text = MyEx.ToString
        Me.TopMost = True
        Return MyBase.ShowDialog()
    End Function
    Public Shared Function Show(ByRef ex As Exception, Optional ByVal Title As String = "", Optional ByVal Message As String = "") As DialogResult
        Dim ShowExp As New azExceptionShow
        Dim B As DialogResult = ShowExp.ShowDialog(ex, Title, Message)
        ' A form shown modally is not disposed when it closes, so it is disposed here after the
        ' result is read.
        ShowExp.Dispose()
        Return B
    End Function
#Region "Normal Button Function"
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' This is set before the dialog opens so that landscape is the preselected orientation.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim sf As StringFormat
        If lblDetail.RightToLeft = Windows.Forms.RightToLeft.Yes Then
            sf = New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap)
        Else
            sf = New StringFormat()
        End If
        sf.Trimming = StringTrimming.Character
        ' select font for printing
        Dim printFont As System.Drawing.Font = My.Settings.MessageFont
        sf.Alignment = StringAlignment.Near
        e.Graphics.PageUnit = GraphicsUnit.Point
        If lblDetail.RightToLeft = Windows.Forms.RightToLeft.Yes Then
            ' print current page contents
            e.Graphics.DrawString(lblDetail.Text, printFont, Brushes.Black, PrintDocument1.DefaultPageSettings.Bounds.Width - 330, 0.0F, sf)
        Else
            e.Graphics.DrawString(lblDetail.Text, printFont, Brushes.Black, 0.0F, 0.0F, sf)
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnCopyClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyClipboard.Click
        ' A selection of only whitespace counts as none, and the whole text is copied.
        If lblDetail.SelectedText.Trim.Length > 0 Then
            My.Computer.Clipboard.SetText(lblDetail.SelectedText)
        Else
            My.Computer.Clipboard.SetText(lblDetail.Text)
        End If
    End Sub
    Private Sub azExceptionShow_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        btnClose.Left = Me.Width - btnClose.Width - 15
    End Sub
    Private Sub btnExitApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitApplication.Click
        ' ExitThread ends this thread's message loop. Exit then closes the forms on all threads.
        Application.ExitThread()
        Application.Exit()
    End Sub
#End Region
    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ' Collapsed is recognised only by the exact height set in Load. Any other height counts as
        ' expanded, so this branch collapses it.
        If Me.Height = 285 Then
            Me.Height = 500
            btnDetail.Image = My.Resources.bullet_arrow_up
            btnNext.Visible = LastEx.InnerException Is Nothing = False
            btnPrev.Visible = LastEx.GetBaseException Is Nothing = False
        Else
            Me.Height = 285
            btnDetail.Image = My.Resources.bullet_arrow_down
            btnNext.Visible = False
            btnPrev.Visible = False
        End If
    End Sub
    Private Sub azExceptionShow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Height = 285
        btnDetail.Image = My.Resources.bullet_arrow_down
        btnNext.Visible = False
        btnPrev.Visible = False
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Steps one level inward. Next hides once the shown exception has no inner one.
        If LastEx.InnerException Is Nothing = False Then
            LastEx = LastEx.InnerException
            lblDetail.Text = LastEx.ToString()
            If LastEx.InnerException Is Nothing Then
                btnNext.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' GetBaseException returns the innermost exception of the chain, so this jumps straight to the
    ''' root cause rather than one step back. For an exception with no inner one it returns that
    ''' same exception.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If LastEx.GetBaseException Is Nothing = False Then
            LastEx = LastEx.GetBaseException
            lblDetail.Text = LastEx.ToString()
        End If
    End Sub
End Class
