Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms


Public Class DalsaTor
    Inherits System.Windows.Forms.Form

    Private Const WM_NCHITTEST As Integer = &H84

    Private Const HTCLIENT As Integer = 1

    Private Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' This is the cap per tag kind. Pairs beyond 50 of one kind are left as literal text. The
    ''' arrays are declared with upper bound 50, so they hold 51 slots.
    ''' </summary>
    Private Const MaxMsgTags As Integer = 50

    ''' <summary>
    ''' The designer check leaves the form behaving normally at design time.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If Not Me.DesignMode Then
            Select Case m.Msg
                ' A hit in the client area (HTCLIENT) or nowhere (0) is reported as caption. Since
                ' the form has no control box, this is how it is moved.
                Case WM_NCHITTEST
                    'Handling the WM_NCHITTEST message
                    MyBase.WndProc(m)

                    If (m.Result.ToInt32 = HTCLIENT) Or (m.Result.ToInt32 = 0) Then
                        'Report the client area as caption so the form can be dragged from anywhere
                        m.Result = New IntPtr(HTCAPTION)
                    End If
                Case Else
                    'All other messages go to the base class
                    MyBase.WndProc(m)
            End Select
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Public Function AddLineFeed(ByVal Str As String) As String
        Return Str
    End Function

    ''' <summary>
    ''' This reports the repeat-answer box. The shared Show reads it after the dialog closes.
    ''' </summary>
    Public Property RepeatAnswerCheched() As Boolean
        Get
            Return cbRepeatAnswer.Checked
        End Get
        Set(ByVal value As Boolean)
            cbRepeatAnswer.Checked = False
        End Set
    End Property
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, System.Windows.Forms.RightToLeft.Yes, False, False)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, False, False)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, False)
    End Function

    ''' <summary>
    ''' Shifts ranges recorded by an earlier tag pass after a later pass removes one tag pair. i and
    ''' j are the indexes of the opening and closing tags in the text before that removal. Each aLength
    ''' entry is a length, not an end index, so aStart + aLength is the end position. An opening tag is
    ''' 2 + TagLen characters and a closing tag is 3 + TagLen, so a pair is 5 + 2 * TagLen: 11 for
    ''' the colour tags and 7 for "&lt;B&gt;&lt;/B&gt;".
    ''' </summary>
    Private Sub CorrectIndexes(ByVal aStart() As Integer, ByVal aLength() As Integer, ByVal aCount As Integer, ByVal i As Integer, ByVal j As Integer, ByVal TagLen As Integer)
        Dim n As Integer
        For n = 0 To aCount - 1
            ' A range that encloses both removed tags loses the whole pair from its length. One
            ' that ends between them and starts at or before i loses only the opening tag.
            If aStart(n) + aLength(n) > j Then
                If aStart(n) <= i Then
                    aLength(n) -= 5 + 2 * TagLen
                Else
                    If aStart(n) <= j Then
                        aLength(n) -= (2 + 2 * TagLen)
                    End If
                End If
            ElseIf aStart(n) + aLength(n) > i Then
                If aStart(n) <= i Then
                    aLength(n) -= (2 + TagLen)
                End If
            End If
            ' Worked example: after the red pass the text is "<B>xy</B>z" and red covers z at
            ' start 9, length 1. The bold pass finds i = 0 and j = 5, so start 9 > j moves back by
            ' 7 to 2, which is where z sits in "xyz". The length is unchanged.
            If aStart(n) > j Then
                aStart(n) -= (5 + 2 * TagLen)
            Else
                If aStart(n) > i Then
                    aStart(n) -= (2 + TagLen)
                End If
            End If
        Next
    End Sub

    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean, ByVal ShowRepeatAnswer As Boolean) As System.Windows.Forms.DialogResult

        ' Every CRLF becomes a single CR, so each line break is one character. A leading CR puts
        ' an empty line above the message. A Nothing msg throws here.
        msg = ChrW(13) & msg.Replace(ChrW(13) & ChrW(10), ChrW(13))

        _Buttons = Buttons : _DefaultButton = DefaultButton

        Me.Owner = Owner
        lblMsg.RightToLeft = RTL
        lblTemp.RightToLeft = RTL
        ' The repeat-answer box is both hidden and disabled unless requested, so it cannot take
        ' focus.
        cbRepeatAnswer.Visible = ShowRepeatAnswer
        cbRepeatAnswer.Enabled = ShowRepeatAnswer
        Refresh()
        msg = AddLineFeed(msg)

        lblTitle.Text = Title
        ' The first sizing uses the message with its tags still in. It is corrected as TextChanged
        ' mirrors the stripped text.
        lblTemp.Text = msg
        If UseRtf Then
            ' The message is inserted as raw RTF, so braces and backslashes in msg are RTF syntax.
            ' The backslash before msg meets the leading CR added above, which RTF reads as a
            ' paragraph break. The colour table makes \cf1 red, and \fs24 is 12 point because RTF
            ' sizes are half-points.
            lblMsg.Rtf = "{\rtf1\fbidis\ansi\ansicpg1256\deff0\deflang1065{\colortbl ;\red255\green0\blue0;}\viewkind4\uc1\pard\rtlpar\qr\rtlch\fs24\" & msg & "}"
        Else
            lblMsg.Text = msg
            ' Each removal rewrites lblMsg.Text, so the search restarts from the beginning. A
            ' "<RED>" with no "</RED>" after it ends the pass, and any remaining tags of that kind
            ' stay as literal text.
            Dim i As Integer = lblMsg.Text.IndexOf("<RED>"), j As Integer
            Dim RedStart(MaxMsgTags), RedEnd(MaxMsgTags), RedCount As Integer : RedCount = 0
            While (i >= 0) AndAlso (RedCount < MaxMsgTags)
                j = lblMsg.Text.IndexOf("</RED>", i)
                If j > i Then
                    lblMsg.Text = lblMsg.Text.Substring(0, i) + lblMsg.Text.Substring(i + 5, j - i - 5) + lblMsg.Text.Substring(j + 6)
                    ' The stored length is that of the text between the tags. For
                    ' "a<RED>bc</RED>", i = 1 and j = 8, so the length is 8 - 1 - 5 = 2.
                    RedStart(RedCount) = i : RedEnd(RedCount) = j - i - 5 : RedCount += 1
                    i = lblMsg.Text.IndexOf("<RED>")
                Else
                    Exit While
                End If
            End While

            i = lblMsg.Text.IndexOf("<GRN>")
            Dim GrnStart(MaxMsgTags), GrnEnd(MaxMsgTags), GrnCount As Integer : GrnCount = 0
            While (i >= 0) AndAlso (GrnCount < MaxMsgTags)
                j = lblMsg.Text.IndexOf("</GRN>", i)
                If j > i Then
                    lblMsg.Text = lblMsg.Text.Substring(0, i) + lblMsg.Text.Substring(i + 5, j - i - 5) + lblMsg.Text.Substring(j + 6)
                    GrnStart(GrnCount) = i : GrnEnd(GrnCount) = j - i - 5

                    ' The passes run in a fixed order: red, green, blue, bold. Each later pass
                    ' must correct the ranges of every earlier pass. A new tag kind needs its own
                    ' pass and CorrectIndexes calls in all later passes.
                    CorrectIndexes(RedStart, RedEnd, RedCount, i, j, 3)

                    i = lblMsg.Text.IndexOf("<GRN>") : GrnCount += 1
                Else
                    Exit While
                End If
            End While

            i = lblMsg.Text.IndexOf("<BLU>")
            Dim BluStart(MaxMsgTags), BluEnd(MaxMsgTags), BluCount As Integer : BluCount = 0
            While (i >= 0) AndAlso (BluCount < MaxMsgTags)
                j = lblMsg.Text.IndexOf("</BLU>", i)
                If j > i Then
                    lblMsg.Text = lblMsg.Text.Substring(0, i) + lblMsg.Text.Substring(i + 5, j - i - 5) + lblMsg.Text.Substring(j + 6)
                    BluStart(BluCount) = i : BluEnd(BluCount) = j - i - 5
                    CorrectIndexes(RedStart, RedEnd, RedCount, i, j, 3)
                    CorrectIndexes(GrnStart, GrnEnd, GrnCount, i, j, 3)

                    i = lblMsg.Text.IndexOf("<BLU>") : BluCount += 1
                Else
                    Exit While
                End If
            End While

            ' Bold tags are one letter, so the offsets are 3 and 4 and TagLen is 1.
            i = lblMsg.Text.IndexOf("<B>")
            Dim BldStart(MaxMsgTags), BldEnd(MaxMsgTags), BldCount As Integer : BldCount = 0
            While (i >= 0) AndAlso (BldCount < MaxMsgTags)
                j = lblMsg.Text.IndexOf("</B>", i)
                If j > i Then
                    lblMsg.Text = lblMsg.Text.Substring(0, i) + lblMsg.Text.Substring(i + 3, j - i - 3) + lblMsg.Text.Substring(j + 4)
                    BldStart(BldCount) = i : BldEnd(BldCount) = j - i - 3
                    CorrectIndexes(RedStart, RedEnd, RedCount, i, j, 1)
                    CorrectIndexes(GrnStart, GrnEnd, GrnCount, i, j, 1)
                    CorrectIndexes(BluStart, BluEnd, BluCount, i, j, 1)

                    i = lblMsg.Text.IndexOf("<B>") : BldCount += 1
                Else
                    Exit While
                End If
            End While

            ' Colours and bold are applied only after every tag has been stripped. Assigning
            ' lblMsg.Text discards RichTextBox formatting, and the recorded positions refer to the
            ' final text.
            While RedCount > 0
                RedCount -= 1
                lblMsg.Select(RedStart(RedCount), RedEnd(RedCount))
                lblMsg.SelectionColor = Color.Red
                ' Clears the selection so the last styled range is not left highlighted when the
                ' dialog opens.
                lblMsg.Select(0, 0)
            End While
            While GrnCount > 0
                GrnCount -= 1
                lblMsg.Select(GrnStart(GrnCount), GrnEnd(GrnCount))
                lblMsg.SelectionColor = Color.Green
                lblMsg.Select(0, 0)
            End While
            While BluCount > 0
                BluCount -= 1
                lblMsg.Select(BluStart(BluCount), BluEnd(BluCount))
                lblMsg.SelectionColor = Color.Blue
                lblMsg.Select(0, 0)
            End While
            While BldCount > 0
                BldCount -= 1
                lblMsg.Select(BldStart(BldCount), BldEnd(BldCount))
                ' Bold rebuilds the font from lblMsg's base family and size. Any font change
                ' inside the range is replaced.
                lblMsg.SelectionFont = New Font(lblMsg.Font.FontFamily, lblMsg.Font.Size, FontStyle.Bold)
                lblMsg.Select(0, 0)
            End While
        End If 'UseRtf
        ' Hand and Stop share Error's value, Asterisk shares Information's, and Exclamation shares
        ' Warning's. So ShowNoAccess gets the error icon.
        Select Case icon
            Case System.Windows.Forms.MessageBoxIcon.Information
                Me.lblIcon.ImageKey = "MSGINFO.ICO"
                Exit Select
            Case System.Windows.Forms.MessageBoxIcon.Error
                Me.lblIcon.ImageKey = "MSGerror.ico"
                Exit Select
            Case System.Windows.Forms.MessageBoxIcon.Warning
                Me.lblIcon.ImageKey = "MSGwarning.ico"
                Exit Select
            Case System.Windows.Forms.MessageBoxIcon.None
                ' An empty key shows no icon, but the 64-pixel icon column stays.
                Me.lblIcon.ImageKey = ""
                Exit Select
            Case System.Windows.Forms.MessageBoxIcon.Question
                Me.lblIcon.ImageKey = "MSGquestion.ico"
                Exit Select
        End Select

        ' In this right-to-left layout btn1 sits on the right, btn2 in the middle and btn3 on the
        ' left. Two-button sets use btn1 and btn3, and any default other than Button1 focuses
        ' btn3.
        Select Case Buttons
            Case System.Windows.Forms.MessageBoxButtons.AbortRetryIgnore
                Me.btn1.Visible = True
                Me.btn2.Visible = True
                Me.btn3.Visible = True
                Me.btn1.Text = "ات&مام"
                Me.btn2.Text = "&تلاش مجدد"
                Me.btn3.Text = "چ&شم پوشی"
                Me.btn1.DialogResult = System.Windows.Forms.DialogResult.Abort
                Me.btn2.DialogResult = System.Windows.Forms.DialogResult.Retry
                Me.btn3.DialogResult = System.Windows.Forms.DialogResult.Ignore
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                ElseIf DefaultButton = MessageBoxDefaultButton.Button2 Then
                    Me.btn2.Focus()
                Else
                    Me.btn3.Focus()
                End If
                ' Enter here triggers Retry whatever the default button is, and Esc triggers
                ' Ignore.
                Me.AcceptButton = btn2
                Me.CancelButton = btn3
            Case System.Windows.Forms.MessageBoxButtons.OK
                Me.btn1.Visible = False
                Me.btn2.Visible = True
                Me.btn3.Visible = False
                Me.btn2.Text = "&تایید"
                Me.btn2.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.AcceptButton = btn2
                ' Esc also returns OK, since OK is the only button shown.
                Me.CancelButton = btn2
            Case System.Windows.Forms.MessageBoxButtons.OKCancel
                Me.btn1.Visible = True
                Me.btn2.Visible = False
                Me.btn3.Visible = True
                Me.btn1.Text = "&تایید"
                Me.btn3.Text = "ا&نصراف"
                Me.btn1.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                Else
                    Me.btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case System.Windows.Forms.MessageBoxButtons.RetryCancel
                Me.btn1.Visible = True
                Me.btn2.Visible = False
                Me.btn3.Visible = True
                Me.btn1.Text = "&سعی مجدد"
                Me.btn3.Text = "ا&نصراف"
                Me.btn1.DialogResult = System.Windows.Forms.DialogResult.Retry
                Me.btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                Else
                    Me.btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case System.Windows.Forms.MessageBoxButtons.YesNo
                Me.btn1.Visible = True
                Me.btn2.Visible = False
                Me.btn3.Visible = True
                Me.btn1.Text = "بل&ه"
                Me.btn3.Text = "&خیر"
                Me.btn1.DialogResult = System.Windows.Forms.DialogResult.Yes
                Me.btn3.DialogResult = System.Windows.Forms.DialogResult.No
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                Else
                    Me.btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
            Case System.Windows.Forms.MessageBoxButtons.YesNoCancel
                Me.btn1.Visible = True
                Me.btn2.Visible = True
                Me.btn3.Visible = True
                Me.btn1.Text = "بل&ه"
                Me.btn2.Text = "&خیر"
                Me.btn3.Text = "ا&نصراف"
                Me.btn1.DialogResult = System.Windows.Forms.DialogResult.Yes
                Me.btn2.DialogResult = System.Windows.Forms.DialogResult.No
                Me.btn3.DialogResult = System.Windows.Forms.DialogResult.Cancel
                If DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                ElseIf DefaultButton = MessageBoxDefaultButton.Button2 Then
                    Me.btn2.Focus()
                Else
                    Me.btn3.Focus()
                End If
                Me.AcceptButton = btn1
                Me.CancelButton = btn3
        End Select
        ' The Enter handler applies the same default-button focus once the form is showing.
        Me.TopMost = True

        Dim res As DialogResult = MyBase.ShowDialog()
        ' The instance is disposed after one showing, so each DalsaTor can be shown only once. The
        ' shared Show overloads create a fresh one per call.
        MyBase.Dispose()
        Me.cbRepeatAnswer.Checked = cbRepeatAnswer.Checked
        Return res
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, Buttons, Icon, DefaultButton, System.Windows.Forms.MessageBoxOptions.DefaultDesktopOnly, RTL, UseRtf)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        ' When no default is given, Button2 is used. For YesNo that focuses "No", and for OKCancel
        ' it focuses Cancel.
        Return ShowDialog(msg, Title, Buttons, Icon, System.Windows.Forms.MessageBoxDefaultButton.Button2, RTL, UseRtf)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, Buttons, System.Windows.Forms.MessageBoxIcon.Information, RTL, UseRtf)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal Title As String, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, Title, System.Windows.Forms.MessageBoxButtons.OK, RTL, UseRtf)
    End Function
    Public Overloads Function ShowDialog(ByVal msg As String, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return ShowDialog(msg, "دقت نمایید", RTL, UseRtf)
    End Function

    ''' <summary>
    ''' ShowRepeatAnswer goes in as "show the repeat check box" and comes back as whether it was
    ''' ticked.
    ''' </summary>
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean, ByRef ShowRepeatAnswer As Boolean) As System.Windows.Forms.DialogResult
        Dim box As New DalsaTor
        Dim res As DialogResult = box.ShowDialog(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, ShowRepeatAnswer)
        ShowRepeatAnswer = box.RepeatAnswerCheched
        box.Dispose()
        Return res
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByRef ShowRepeatAnswer As Boolean) As System.Windows.Forms.DialogResult
        ' This overload treats msg as RTF, unlike the other ShowRepeatAnswer overloads.
        Return Show(msg, Title, Buttons, icon, DefaultButton, Options, System.Windows.Forms.RightToLeft.Yes, True, ShowRepeatAnswer)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions) As System.Windows.Forms.DialogResult
        Return (Show(msg, Title, Buttons, icon, DefaultButton, Options, RightToLeft.Yes, False, False))
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft) As System.Windows.Forms.DialogResult
        Return (Show(msg, Title, Buttons, icon, DefaultButton, Options, RTL, False, False))
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal Options As System.Windows.Forms.MessageBoxOptions, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return (Show(msg, Title, Buttons, icon, DefaultButton, Options, RTL, UseRtf, False))
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RTL, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByRef ShowRepeatAnswer As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RightToLeft.Yes, False, ShowRepeatAnswer)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, Icon, DefaultButton, MessageBoxOptions.DefaultDesktopOnly, RightToLeft.Yes, False, False)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, Icon, MessageBoxDefaultButton.Button2, RTL, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, Icon, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign, RightToLeft.Yes, False)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, System.Windows.Forms.MessageBoxIcon.Information, RTL, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal Buttons As System.Windows.Forms.MessageBoxButtons) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, Buttons, System.Windows.Forms.MessageBoxIcon.Information)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, System.Windows.Forms.MessageBoxButtons.OK, RTL, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal RTL As System.Windows.Forms.RightToLeft, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, "دقت نمایید", System.Windows.Forms.MessageBoxButtons.OK, RTL, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal UseRtf As Boolean) As System.Windows.Forms.DialogResult
        Return Show(msg, "دقت نمایید", RightToLeft.Yes, UseRtf)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal RTL As System.Windows.Forms.RightToLeft) As System.Windows.Forms.DialogResult
        Return Show(msg, "دقت نمایید", RTL, False)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String, ByVal Title As String) As System.Windows.Forms.DialogResult
        Return Show(msg, Title, RightToLeft.Yes, False)
    End Function
    Public Shared Overloads Function Show(ByVal msg As String) As System.Windows.Forms.DialogResult
        Return Show(msg, "دقت نمایید", RightToLeft.Yes, False)
    End Function

    Public Shared Function ShowUnderConstruction() As System.Windows.Forms.DialogResult
        Return Show("<BLU>این امكان راه اندازی نشده است.</BLU>" & ChrW(13) & ChrW(10) &
            "بزودی كامل می‌شود.", "عذرخواهی", RightToLeft.Yes, False)
    End Function
    Public Shared Function ShowInConstruction() As System.Windows.Forms.DialogResult
        ' This nests bold around blue, so the bold pass has to correct the blue range.
        Return Show("<B><BLU>این امكان در حال راه‌اندازی است.</BLU></B>" & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) &
            "<RED>لطفاً با احتیاط استفاده شود.</RED>", "تذکر", RightToLeft.Yes, False)
    End Function
    Public Shared Function ShowNoAccess() As System.Windows.Forms.DialogResult
        Return Show("شما دسترسی به این قسمت را ندارید." & ChrW(13) & ChrW(10) & "جهت راهنمایی بیشتر با مدیر سیستم تماس بگیرید.", "عدم دسترسی", MessageBoxButtons.OK, MessageBoxIcon.Hand, RightToLeft.Yes, False)
    End Function
    Private IChanging As Boolean = False
    ''' <summary>
    ''' The hidden AutoSize lblTemp measures the message, and the form is sized from it. A label 90
    ''' high and 451 wide gives height 239 and width 851. The form's MaximumSize of 800x600 then
    ''' caps the width at 800, and MinimumSize of 315x150 sets the floor.
    ''' </summary>
    Private Sub lblTemp_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTemp.ClientSizeChanged
        If IChanging Then Exit Sub
        If (Me.Height = (lblTemp.ClientSize.Height) + 160) Then Exit Sub

        ' IChanging blocks re-entry from the size events raised by the resize. It also makes the
        ' SizeChanged handler skip its own work.
        IChanging = True
        Me.Height = CInt(lblTemp.ClientSize.Height * 1.1 + 140)
        Me.Width = lblTemp.ClientSize.Width + 400
        IChanging = False
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = CType(sender, Button).DialogResult
        Me.Close()
    End Sub

    Private _Buttons As System.Windows.Forms.MessageBoxButtons
    Private _DefaultButton As System.Windows.Forms.MessageBoxDefaultButton
    ''' <summary>
    ''' Every text change, including each tag removal, is mirrored into lblTemp, so the form resizes
    ''' each time.
    ''' </summary>
    Private Sub lblMsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMsg.TextChanged
        lblTemp.Text = lblMsg.Text
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Landscape is the default offered in the print dialog. The chosen settings are copied to
        ' the document only on OK.
        PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
        If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Only lblMsg's plain text is printed, in My.Settings.MessageFont. Colours and bold are lost.
    ''' HasMorePages is never set, so output is one page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim sf As System.Drawing.StringFormat
        If (lblMsg.RightToLeft = RightToLeft.Yes) Then
            ' NoWrap means long right-to-left lines are not wrapped on paper.
            sf = New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.DirectionRightToLeft Or System.Drawing.StringFormatFlags.FitBlackBox Or System.Drawing.StringFormatFlags.MeasureTrailingSpaces Or System.Drawing.StringFormatFlags.NoWrap)
        Else
            sf = New System.Drawing.StringFormat()
        End If
        sf.Trimming = StringTrimming.Character
        Dim f As Font
        f = My.Settings.MessageFont
        sf.Alignment = StringAlignment.Near
        e.Graphics.PageUnit = GraphicsUnit.Point
        If (lblMsg.RightToLeft = RightToLeft.Yes) Then
            e.Graphics.DrawString(lblMsg.Text, f, Brushes.Black, PrintDocument1.DefaultPageSettings.Bounds.Width - 330, 0, sf)
        Else
            e.Graphics.DrawString(lblMsg.Text, f, Brushes.Black, 0, 0, sf)
        End If
    End Sub


    ''' <summary>
    ''' btnClose has DialogResult Cancel, so it returns Cancel for every button set, including
    ''' OK-only.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DalsaTor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Select Case Me._Buttons
            Case System.Windows.Forms.MessageBoxButtons.AbortRetryIgnore, System.Windows.Forms.MessageBoxButtons.YesNoCancel
                If Me._DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                ElseIf _DefaultButton = MessageBoxDefaultButton.Button2 Then
                    Me.btn2.Focus()
                Else
                    Me.btn3.Focus()
                End If
            Case System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxButtons.RetryCancel
                If Me._DefaultButton = MessageBoxDefaultButton.Button1 Then
                    Me.btn1.Focus()
                Else
                    Me.btn3.Focus()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' A non-blank selection is copied; otherwise the whole message is copied as plain text.
    ''' </summary>
    Private Sub btnCopyClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyClipboard.Click
        If (lblMsg.SelectedText.Trim.Length > 0) Then
            My.Computer.Clipboard.SetText(lblMsg.SelectedText)
        Else
            My.Computer.Clipboard.SetText(lblMsg.Text)
        End If
    End Sub

    Private Sub DalsaTor_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Skipped while the label handler resizes the form. btnClose is also anchored top-right.
        If IChanging Then Exit Sub
        ' Width includes the window border, hence the 30-pixel inset.
        btnClose.Left = Me.Width - btnClose.Width - 30
    End Sub


    Private Sub btnExitApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitApplication.Click

        ' Without Shift held the click does nothing, as the tooltip says. ExitThread ends this
        ' thread's message loop, and Exit then closes the rest.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Application.ExitThread()
            Application.Exit()
        End If
    End Sub
End Class
