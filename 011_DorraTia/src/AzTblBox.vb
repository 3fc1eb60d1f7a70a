Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class AzTblBox
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Dim _Buttons As MessageBoxButtons
    Dim _DefaultButton As MessageBoxDefaultButton
    ''' <summary>
    ''' Each arrays below is declared with this upper bound, so it holds MaxMsgTags + 1 slots. The
    ''' loops stop after MaxMsgTags pairs of one kind, and any further tags stay in the text as
    ''' literal markup.
    ''' </summary>
    Private Const MaxMsgTags As Integer = 50
    ''' <summary>
    ''' Shared by every instance. Show(dt, msg) fills it before the dialog opens, and any box shown
    ''' while it is set also binds the table.
    ''' </summary>
    Shared mydt As DataTable

    ''' <summary>
    ''' Client-area hit tests are answered as caption hits, so the whole form, which has no control
    ''' box, can be dragged by any empty spot. In design mode the default handling is left alone so
    ''' the designer still works.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If Me.DesignMode Then
            MyBase.WndProc(m)
            Return
        End If
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' A result of 0 (nowhere) is also turned into a caption hit. Any other area, such
                ' as a border, keeps the default result.
                If m.Result.ToInt32() = HTCLIENT OrElse m.Result.ToInt32() = 0 Then m.Result = CType(HTCAPTION, IntPtr)
                Return
        End Select
        MyBase.WndProc(m)
    End Sub

    Function AddLineFeed(ByVal Str As String) As String
        Return Str
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions) As DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RightToLeft.Yes, False, False)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft) As DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, False, False)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, False)
    End Function

    ''' <summary>
    ''' Shifts spans that were recorded earlier after one tag pair is removed. i and j are the open
    ''' and close positions in the text before removal. The open tag is 2 + TagLen long and the
    ''' close tag is 3 + TagLen, so a pair is 5 + 2 * TagLen long: 11 for RED, GRN and BLU, and 7
    ''' for B. aLength holds span lengths, not end positions.
    ''' </summary>
    Private Sub CorrectIndexes(ByVal aStart() As Integer, ByVal aLength() As Integer, ByVal aCount As Integer, ByVal i As Integer, ByVal j As Integer, ByVal TagLen As Integer)
        For I2 As Integer = 0 To aCount - 1
            If aStart(I2) + aLength(I2) > j Then
                If aStart(I2) <= i Then
                    ' This span wraps the whole removed pair, so it loses the full pair length.
                    aLength(I2) -= (5 + (2 * TagLen)) '2,3 and 4 for RED
                Else
                    If aStart(I2) <= j Then aLength(I2) -= (2 + (2 * TagLen)) '1 and 2 for RED
                End If
            ElseIf aStart(I2) + aLength(I2) > i Then
                If aStart(I2) <= i Then aLength(I2) -= (2 + TagLen) '1 and 2 for RED
            End If
            If aStart(I2) > j Then
                ' Spans after the close tag move left by the full pair length.
                aStart(I2) -= (5 + (2 * TagLen)) '0, 1, 2 and, 3 for RED
            ElseIf aStart(I2) > i Then
                ' Spans between the tags move left only by the open tag's length.
                aStart(I2) -= (2 + TagLen) '2 amd 3 for RED
            End If
        Next
    End Sub

    ''' <summary>
    ''' Main entry point. The form disposes itself after the dialog closes, so an instance serves
    ''' exactly one call.
    ''' </summary>
    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean, ByVal ShowRepeatAnswer As Boolean) As DialogResult

        ' Nothing leaves the grid empty.
        grdMain.DataSource = mydt
        grdMain.ShowRowHeaderColumn = False
        ' A leading line break is added before the text. CRLF pairs are collapsed to a single CR.
        msg = Chr(13) & msg.Replace(vbCrLf, vbCr)
        _Buttons = Buttons
        _DefaultButton = DefaultButton
        Me.Owner = Me.Owner
        lblMsg.RightToLeft = RTL
        lblTemp.RightToLeft = RTL
        Me.Refresh()
        msg = AddLineFeed(msg)
        lblTitle.Text = Title
        lblTemp.Text = msg
        If UseRtf Then
            ' The message is placed raw into an RTF header: code page 1256, right-to-left
            ' paragraph, and font size 24 half-points. It must therefore be a valid RTF body.
            ' Color table entry 1 is red, so \cf1 in msg selects it. The leading CR after the
            ' final backslash is read by RTF as a paragraph break.
            lblMsg.Rtf = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\colortbl ;\red255\green0\blue0;}\viewkind4\uc1\pard\rtlpar\qr\rtlch\fs24\" & msg & "}"
        Else
            lblMsg.Text = msg
            ' Positions are taken from lblMsg.Text after assignment, so they index the text the
            ' control holds.
            Dim Tag_Idx As Integer = lblMsg.Text.IndexOf("<RED>")
            Dim Tag_Start(MaxMsgTags) As Integer
            Dim Tag_End(MaxMsgTags) As Integer
            Dim Tag_Count As Integer = 0
            ' A missing close tag ends the loop. That tag and any later ones of the same kind are
            ' left as literal text.
            Do While Tag_Idx >= 0 AndAlso Tag_Count < MaxMsgTags
                Dim CloseTagIdx As Integer = lblMsg.Text.IndexOf("</RED>", Tag_Idx)
                If CloseTagIdx > Tag_Idx Then
                    lblMsg.Text = lblMsg.Text.Substring(0, Tag_Idx) & lblMsg.Text.Substring(Tag_Idx + 5, CloseTagIdx - Tag_Idx - 5) & lblMsg.Text.Substring(CloseTagIdx + 6)
                    Tag_Start(Tag_Count) = Tag_Idx
                    ' Stores the inner length. For example, in "ab<RED>xy</RED>" the open tag is
                    ' at 2 and the close at 9, so the length is 9 - 2 - 5 = 2.
                    Tag_End(Tag_Count) = CloseTagIdx - Tag_Idx - 5
                    Tag_Count += 1
                    ' Searches from the start again, because the text has just been shortened.
                    Tag_Idx = lblMsg.Text.IndexOf("<RED>")
                Else : Exit Do
                End If
            Loop
            Tag_Idx = lblMsg.Text.IndexOf("<GRN>")
            Dim Tag_StartG(MaxMsgTags) As Integer
            Dim Tag_EndG(MaxMsgTags) As Integer
            Dim Tag_CountG As Integer = 0
            Do While Tag_Idx >= 0 AndAlso Tag_CountG < MaxMsgTags
                Dim CloseTagIdx As Integer = lblMsg.Text.IndexOf("</GRN>", Tag_Idx)
                If CloseTagIdx > Tag_Idx Then
                    lblMsg.Text = lblMsg.Text.Substring(0, Tag_Idx) & lblMsg.Text.Substring(Tag_Idx + 5, CloseTagIdx - Tag_Idx - 5) & lblMsg.Text.Substring(CloseTagIdx + 6)
                    Tag_StartG(Tag_CountG) = Tag_Idx
                    Tag_EndG(Tag_CountG) = CloseTagIdx - Tag_Idx - 5
                    ' Colours are stripped in a fixed order: red, green, blue, then bold. Each
                    ' later pass corrects the spans of every earlier kind, so a new kind has to go
                    ' last and correct all the arrays before it.
                    CorrectIndexes(Tag_Start, Tag_End, Tag_Count, Tag_Idx, CloseTagIdx, 3)
                    Tag_Idx = lblMsg.Text.IndexOf("<GRN>")
                    Tag_CountG += 1
                Else : Exit Do
                End If
            Loop
            Tag_Idx = lblMsg.Text.IndexOf("<BLU>")
            Dim Tag_StartB(MaxMsgTags) As Integer
            Dim Tag_EndB(MaxMsgTags) As Integer
            Dim Tag_CountB As Integer = 0
            Do While Tag_Idx >= 0 AndAlso Tag_CountB < MaxMsgTags
                Dim CloseTagIdx As Integer = lblMsg.Text.IndexOf("</BLU>", Tag_Idx)
                If CloseTagIdx > Tag_Idx Then
                    lblMsg.Text = lblMsg.Text.Substring(0, Tag_Idx) & lblMsg.Text.Substring(Tag_Idx + 5, CloseTagIdx - Tag_Idx - 5) & lblMsg.Text.Substring(CloseTagIdx + 6)
                    Tag_StartB(Tag_CountB) = Tag_Idx
                    Tag_EndB(Tag_CountB) = CloseTagIdx - Tag_Idx - 5
                    CorrectIndexes(Tag_Start, Tag_End, Tag_Count, Tag_Idx, CloseTagIdx, 3)
                    CorrectIndexes(Tag_StartG, Tag_EndG, Tag_CountG, Tag_Idx, CloseTagIdx, 3)
                    Tag_Idx = lblMsg.Text.IndexOf("<BLU>")
                    Tag_CountB += 1
                Else : Exit Do
                End If
            Loop
            Tag_Idx = lblMsg.Text.IndexOf("<B>")
            Dim Tag_StartBold(MaxMsgTags) As Integer
            Dim Tag_EndBold(MaxMsgTags) As Integer
            Dim Tag_CountBold As Integer = 0
            Do While Tag_Idx >= 0 AndAlso Tag_CountBold < MaxMsgTags
                Dim CloseTagIdx As Integer = lblMsg.Text.IndexOf("</B>", Tag_Idx)
                If CloseTagIdx > Tag_Idx Then
                    lblMsg.Text = lblMsg.Text.Substring(0, Tag_Idx) & lblMsg.Text.Substring(Tag_Idx + 3, CloseTagIdx - Tag_Idx - 3) & lblMsg.Text.Substring(CloseTagIdx + 4)
                    Tag_StartBold(Tag_CountBold) = Tag_Idx
                    Tag_EndBold(Tag_CountBold) = CloseTagIdx - Tag_Idx - 3
                    CorrectIndexes(Tag_Start, Tag_End, Tag_Count, Tag_Idx, CloseTagIdx, 1)
                    CorrectIndexes(Tag_StartG, Tag_EndG, Tag_CountG, Tag_Idx, CloseTagIdx, 1)
                    CorrectIndexes(Tag_StartB, Tag_EndB, Tag_CountB, Tag_Idx, CloseTagIdx, 1)
                    Tag_Idx = lblMsg.Text.IndexOf("<B>")
                    Tag_CountBold += 1
                Else : Exit Do
                End If
            Loop
            ' Colouring runs only after all tag removal is done, because each Text assignment
            ' above rebuilds the content.
            Do Until Tag_Count <= 0
                Tag_Count -= 1
                lblMsg.Select(Tag_Start(Tag_Count), Tag_End(Tag_Count))
                lblMsg.SelectionColor = System.Drawing.Color.Red
                ' Clears the selection so the coloured range is not left highlighted.
                lblMsg.Select(0, 0)
            Loop
            Do Until Tag_CountG <= 0
                Tag_CountG -= 1
                lblMsg.Select(Tag_StartG(Tag_CountG), Tag_EndG(Tag_CountG))
                lblMsg.SelectionColor = System.Drawing.Color.Green
                lblMsg.Select(0, 0)
            Loop
            Do Until Tag_CountB <= 0
                Tag_CountB -= 1
                lblMsg.Select(Tag_StartB(Tag_CountB), Tag_EndB(Tag_CountB))
                lblMsg.SelectionColor = System.Drawing.Color.Blue
                lblMsg.Select(0, 0)
            Loop
            Do Until Tag_CountBold <= 0
                Tag_CountBold -= 1
                lblMsg.Select(Tag_StartBold(Tag_CountBold), Tag_EndBold(Tag_CountBold))
                ' Replaces the whole font of the range, keeping the family and size of lblMsg.
                lblMsg.SelectionFont = New System.Drawing.Font(lblMsg.Font.FontFamily, lblMsg.Font.Size, System.Drawing.FontStyle.Bold)
                lblMsg.Select(0, 0)
            Loop
        End If
        Select Case icon
            Case MessageBoxIcon.Information
                lblIcon.ImageKey = "MSGINFO.ICO"
            Case MessageBoxIcon.Stop, MessageBoxIcon.Error
                lblIcon.ImageKey = "MSGerror.ico"
            Case MessageBoxIcon.Warning
                lblIcon.ImageKey = "MSGwarning.ico"
            Case MessageBoxIcon.None
                lblIcon.ImageKey = ""
            Case MessageBoxIcon.Question
                lblIcon.ImageKey = "MSGquestion.ico"
        End Select
        ' btn1 sits on the right, btn2 in the middle and btn3 on the left. With two-button sets,
        ' btn2 stays hidden.
        Select Case Buttons
            Case MessageBoxButtons.AbortRetryIgnore
                btn1.Visible = True
                btn2.Visible = True
                btn3.Visible = True
                btn1.Text = "ات&مام"
                btn2.Text = "&تلاش مجدد"
                btn3.Text = "چ&شم پوشی"
                btn1.DialogResult = System.Windows.Forms.DialogResult.Abort
                btn2.DialogResult = System.Windows.Forms.DialogResult.Retry
                btn3.DialogResult = System.Windows.Forms.DialogResult.Ignore
                ' A default of Button3 or any unknown value falls through to btn3.
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                ElseIf DefaultButton = MessageBoxDefaultButton.Button2 Then
                    btn2.Focus()
                Else
                    btn3.Focus()
                End If
                ' Enter triggers Retry, and Escape triggers Ignore.
                Me.AcceptButton = btn2
                Me.CancelButton = btn3
            Case MessageBoxButtons.OK
                btn1.Visible = False
                btn2.Visible = True
                btn3.Visible = False
                btn2.Text = "&تایید"
                btn2.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.AcceptButton = btn2
                ' Escape also returns OK, because only one button is shown.
                Me.CancelButton = btn2
            Case MessageBoxButtons.OKCancel
                btn1.Visible = True
                btn2.Visible = False
                btn3.Visible = True
                btn1.Text = "&تایید"
                btn3.Text = "ا&نصراف"
                btn1.DialogResult = System.Windows.Forms.DialogResult.OK
                btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                ' Any default other than Button1 focuses btn3.
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                Else
                    btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case MessageBoxButtons.RetryCancel
                btn1.Visible = True
                btn2.Visible = False
                btn3.Visible = True
                btn1.Text = "&سعی مجدد"
                btn3.Text = "ا&نصراف"
                btn1.DialogResult = System.Windows.Forms.DialogResult.Retry
                btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                Else
                    btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case MessageBoxButtons.YesNo
                btn1.Visible = True
                btn2.Visible = False
                btn3.Visible = True
                btn1.Text = "بل&ه"
                btn3.Text = "&خیر"
                btn1.DialogResult = System.Windows.Forms.DialogResult.Yes
                btn3.DialogResult = System.Windows.Forms.DialogResult.No
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                Else
                    btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case MessageBoxButtons.YesNoCancel
                btn1.Visible = True
                btn2.Visible = True
                btn3.Visible = True
                btn1.Text = "بل&ه"
                btn2.Text = "&خیر"
                btn3.Text = "ا&نصراف"
                btn1.DialogResult = System.Windows.Forms.DialogResult.Yes
                btn2.DialogResult = System.Windows.Forms.DialogResult.No
                btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                ElseIf DefaultButton = MessageBoxDefaultButton.Button2 Then
                    btn2.Focus()
                Else
                    btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
        End Select
        Me.TopMost = True
        ' The dialog result comes from the DialogResult set on the button that was pressed.
        Dim ret As DialogResult = MyBase.ShowDialog
        Me.Dispose()
        Return ret
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return ShowDialog(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RTL, UseRtf)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        ' With this overload and the ones that build on it, the default button is Button2. With
        ' two-button sets that means btn3.
        Return ShowDialog(msg, Title, Buttons, Icon, MessageBoxDefaultButton.Button2, RTL, UseRtf)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return ShowDialog(msg, Title, Buttons, MessageBoxIcon.Information, RTL, UseRtf)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return ShowDialog(msg, Title, MessageBoxButtons.OK, RTL, UseRtf)
    End Function

    Overloads Function ShowDialog(ByVal msg As String, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return ShowDialog(msg, "دقت نمایید", RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean, ByRef ShowRepeatAnswer As Boolean) As DialogResult

        Dim Az As AzTblBox = New AzTblBox
        Dim ret As DialogResult = Az.ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, ShowRepeatAnswer)
        Az.Dispose()
        Return ret

    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByRef ShowRepeatAnswer As Boolean) As DialogResult
        ' This overload treats msg as RTF.
        Return Show(msg, Title, Buttons, icon, DefaultButton, Options, RightToLeft.Yes, True, ShowRepeatAnswer)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions) As DialogResult
        Return Show(msg, Title, Buttons, icon, DefaultButton, Options, RightToLeft.Yes, False, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft) As DialogResult
        Return Show(msg, Title, Buttons, icon, DefaultButton, Options, RTL, False, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Options As MessageBoxOptions, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton, ByRef ShowRepeatAnswer As Boolean) As DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RightToLeft.Yes, False, ShowRepeatAnswer)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal DefaultButton As MessageBoxDefaultButton) As DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RightToLeft.Yes, False, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, Title, Buttons, Icon, MessageBoxDefaultButton.Button2, RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon) As DialogResult
        ' The Options value passed here is RightAlign, while the other defaults pass
        ' DefaultDesktopOnly.
        Return Show(msg, Title, Buttons, Icon, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign, RightToLeft.Yes, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, Title, Buttons, MessageBoxIcon.Information, RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As MessageBoxButtons) As DialogResult
        Return Show(msg, Title, Buttons, MessageBoxIcon.Information)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, Title, MessageBoxButtons.OK, RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal RTL As RightToLeft, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, "دقت نمایید", MessageBoxButtons.OK, RTL, UseRtf)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal UseRtf As Boolean) As DialogResult
        Return Show(msg, "دقت نمایید", RightToLeft.Yes, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal RTL As RightToLeft) As DialogResult
        Return Show(msg, "دقت نمایید", RTL, False)
    End Function

    Overloads Shared Function Show(ByVal msg As String, ByVal Title As String) As DialogResult
        Return Show(msg, Title, RightToLeft.Yes, False)
    End Function

    Overloads Shared Function Show(ByVal dt As DataTable, ByVal msg As String) As DialogResult
        ' The table is cleared only when Show returns normally.
        mydt = dt
        Dim ret As DialogResult = Show(msg, "دقت نمایید", RightToLeft.Yes, False)
        mydt = Nothing
        Return ret
    End Function

    Overloads Shared Function ShowUnderConstruction() As DialogResult
        Return Show("این امكان راه اندازی نشده است." & vbCrLf & "بزودی كامل می‌شود.", "عذرخواهی", RightToLeft.Yes, False)
    End Function

    Overloads Shared Function ShowNoAccess() As DialogResult
        Return Show("شما دسترسی به این قسمت را ندارید." & vbCrLf & "جهت راهنمایی بیشتر با مدیر سیستم تماس بگیرید.", "عدم دسترسی", MessageBoxButtons.OK, MessageBoxIcon.Error, RightToLeft.Yes, False)
    End Function

    Private Sub lblTemp_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTemp.ClientSizeChanged
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = DirectCast(sender, Button).DialogResult
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every tag-removal pass fires this handler, so lblTemp ends up holding the text with the tags
    ''' stripped.
    ''' </summary>
    Private Sub lblMsg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMsg.TextChanged
        lblTemp.Text = lblMsg.Text
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print dialog opens with landscape selected.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Prints plain text only. Colours and bold are not printed, and the font comes from settings
    ''' instead of lblMsg.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim sf As System.Drawing.StringFormat
        If lblMsg.RightToLeft = RightToLeft.Yes Then
            ' With NoWrap set, long lines are not wrapped on the page.
            sf = New System.Drawing.StringFormat(StringFormatFlags.DirectionRightToLeft Or System.Drawing.StringFormatFlags.FitBlackBox Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap)
        Else : sf = New System.Drawing.StringFormat()
        End If
        sf.Trimming = System.Drawing.StringTrimming.Character

        Dim drawFont As System.Drawing.Font = My.Settings.MessageFont

        sf.Alignment = StringAlignment.Near

        ' Coordinates passed to DrawString below are read in points.
        e.Graphics.PageUnit = GraphicsUnit.Point
        If lblMsg.RightToLeft = RightToLeft.Yes Then
            e.Graphics.DrawString(lblMsg.Text, drawFont, System.Drawing.Brushes.Black, PrintDocument1.DefaultPageSettings.Bounds.Width - 330, 0, sf)
        Else : e.Graphics.DrawString(lblMsg.Text, drawFont, System.Drawing.Brushes.Black, 0, 0, sf)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focus calls made before the dialog is shown have no effect while the form is hidden. This
    ''' handler applies the default button again once the form is active.
    ''' </summary>
    Private Sub AzTblBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Select Case _Buttons
            Case MessageBoxButtons.AbortRetryIgnore, MessageBoxButtons.YesNoCancel
                If _DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                ElseIf _DefaultButton = MessageBoxDefaultButton.Button2 Then
                    btn2.Focus()
                Else
                    btn3.Focus()
                End If
            Case MessageBoxButtons.OKCancel, MessageBoxButtons.YesNo, MessageBoxButtons.RetryCancel
                If _DefaultButton = MessageBoxDefaultButton.Button1 Then
                    btn1.Focus()
                Else
                    btn3.Focus()
                End If
        End Select
    End Sub

    Private Sub btnCopyClipboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyClipboard.Click
        ' A selection that is only whitespace counts as none, and the whole message is copied
        ' instead.
        If lblMsg.SelectedText.Trim.Length > 0 Then
            My.Computer.Clipboard.SetText(lblMsg.SelectedText)
        Else
            My.Computer.Clipboard.SetText(lblMsg.Text)
        End If
    End Sub

    Dim IChanging As Boolean = False
    Private Sub AzTblBox_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If IChanging = True Then Exit Sub
        ' Keeps the close button 15 pixels in from the form's right edge.
        btnClose.Left = Me.Width - btnClose.Width - 15
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcel.Click

    End Sub

    Private Sub btnExitApplication_Click(sender As Object, e As EventArgs) Handles btnExitApplication.Click
        ' The exit only happens while Shift is held, which keeps an ordinary click from closing
        ' the application.
        If My.Computer.Keyboard.ShiftKeyDown Then
            System.Windows.Forms.Application.ExitThread()
            System.Windows.Forms.Application.Exit()
        End If
    End Sub
End Class
