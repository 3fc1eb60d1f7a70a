' A text box for codes: when its text changes, it aligns right if the text starts with a digit and
' left otherwise. For digit-led text it also rewrites the separator pieces so that each separator
' is the full three-character sequence from Common.CodeSeparator, and it keeps the caret in place.
' One flag stops this rewriting while the class itself assigns Text, and another tells OnGotFocus
' not to select all text while the alignment is being set.
<System.CLSCompliant(True)> _
Partial Public Class AccCodeText
    Inherits System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' True only while OnTextChanged assigns TextAlign, and exposed through ChangingTextAlign.
    ''' </summary>
    Private _ChangingTextAlign As Boolean = False
    ''' <summary>
    ''' While set, OnTextChanged returns before calling the base method, so Text assignments made by
    ''' this class neither re-enter the rewriting nor raise TextChanged.
    ''' </summary>
    Private _IChangingText As Boolean = False

    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        If _IChangingText Then Return
        MyBase.OnTextChanged(e)
        Dim s As String = Me.Text
        If s = String.Empty Then Return
        _ChangingTextAlign = True
        If Char.IsDigit(s(0)) Then
            TextAlign = HorizontalAlignment.Right
        Else
            TextAlign = HorizontalAlignment.Left
        End If
        _ChangingTextAlign = False
        ' Only the first three separator characters are matched, and only digit-led
        ' (right-aligned) text is rewritten.
        If Not _IChangingText AndAlso TextAlign = HorizontalAlignment.Right AndAlso Common.CodeSeparator.Length > 2 Then
            _IChangingText = True
            Dim l As Integer = SelectionStart
            Dim dotIndx As Integer
            Dim sepChars As Char() = Common.CodeSeparator.ToCharArray
            dotIndx = s.IndexOfAny(sepChars)
            While dotIndx >= 0
                Select Case s(dotIndx)
                    Case sepChars(0)
                        If s.Length > dotIndx + 1 Then
                            ' The first character is followed by the second but not by the third,
                            ' so both are dropped.
                            If s(dotIndx + 1) = sepChars(1) Then
                                If s.Length > dotIndx + 2 Then
                                    If s(dotIndx + 2) = sepChars(2) Then
                                        dotIndx = dotIndx + 3
                                    Else
                                        s = s.Substring(0, dotIndx) & s.Substring(dotIndx + 2)
                                        If l > dotIndx + 1 Then
                                            l -= 2
                                        ElseIf l > dotIndx Then
                                            l -= 1
                                        End If
                                    End If
                                Else
                                    ' A first-plus-second pair at the very end is cut off.
                                    s = s.Substring(0, dotIndx)
                                    If l > dotIndx Then l = dotIndx
                                End If
                            ElseIf s(dotIndx + 1) = sepChars(2) Then
                                s = s.Substring(0, dotIndx) & s.Substring(dotIndx + 2)
                                If l > dotIndx + 1 Then
                                    l -= 2
                                ElseIf l > dotIndx Then
                                    l -= 1
                                End If
                            Else
                                ' A lone first character is removed, and the caret moves left only
                                ' if it stood past it.
                                s = s.Substring(0, dotIndx) & s.Substring(dotIndx + 1)
                                If l > dotIndx Then l -= 1
                            End If
                        Else
                            s = s.Substring(0, dotIndx)
                            If l > dotIndx Then l -= 1
                        End If
                    Case sepChars(1)
                        If s.Length > dotIndx + 1 AndAlso s(dotIndx + 1) = sepChars(2) Then
                            s = s.Substring(0, dotIndx) & s.Substring(dotIndx + 2)
                            If l > dotIndx Then l = Math.Max(dotIndx, l - 2)
                        Else
                            If s.Length >= dotIndx + 2 Then
                                ' A lone second character is replaced by the full separator. For
                                ' example, "12B3" with the caret at 3 becomes "12ABC3" with the
                                ' caret at 5, where A, B and C are the separator's characters.
                                s = s.Substring(0, dotIndx) & Common.CodeSeparator & s.Substring(dotIndx + 1)
                            Else
                                s = s.Substring(0, dotIndx) & Common.CodeSeparator
                            End If
                            If l > dotIndx Then l += 2
                            dotIndx = dotIndx + 3
                        End If
                    Case sepChars(2)
                        s = s.Substring(0, dotIndx) & s.Substring(dotIndx + 1)
                        If l > dotIndx Then l -= 1
                    Case Else
                End Select
                ' The search restarts at the same index, because removed characters shift the rest
                ' of the text left onto it.
                dotIndx = s.IndexOfAny(sepChars, dotIndx)
            End While
            ' The flag is still set here, so the nested TextChanged returns at once.
            Me.Text = s
            ' The caret is only set when it is not negative.
            If l >= 0 Then Me.SelectionStart = l
            _IChangingText = False
        End If
    End Sub


    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ' SelectAll is skipped during an alignment change so that any focus event raised then does
        ' not select the text.
        If Not ChangingTextAlign Then
            SelectAll()
        End If
    End Sub

    Public ReadOnly Property ChangingTextAlign() As Boolean
        Get
            Return _ChangingTextAlign
        End Get
    End Property

    ''' <summary>
    ''' Assigns text without alignment, separator rewriting or a TextChanged event.
    ''' </summary>
    Public Sub SetText(ByVal Text As String)
        _IChangingText = True
        Me.Text = Text
        _IChangingText = False
    End Sub

End Class
