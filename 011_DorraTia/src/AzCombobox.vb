''' <summary>
''' A combo box that offers suggest-and-append completion from its own items and rewrites typed text
''' into a standard form, keeping the caret where it was. One flag keeps the text handler from
''' running again while it writes Text, and Searchable switches between an editable box and a
''' list-only one.
''' </summary>
<CLSCompliant(True)> Public Class AzCombobox : Inherits ComboBox
    Public Sub New()
        AutoCompleteMode = Windows.Forms.AutoCompleteMode.SuggestAppend
        AutoCompleteSource = Windows.Forms.AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Assigning Text inside the handler raises TextChanged again, so this flag stops that nested
    ''' call from rewriting a second time.
    ''' </summary>
    Dim iChangingText As Boolean = False
    Private Sub me_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' Setting StandardText to False turns the rewriting off entirely.
        If iChangingText OrElse Not StandardText Then Exit Sub
        iChangingText = True
        ' The text passes through StandardText, then ReversNumFromStandardText, and is written
        ' back only if the result differs.
        Dim itxt As String = Language.StandardText(Me.Text, False)
        itxt = Language.ReversNumFromStandardText(itxt)
        If itxt <> Me.Text Then
            Dim i As Integer = Me.SelectionStart
            Me.Text = itxt
            ' The caret is put back only when it lies inside the new text; a caret at 0 is left
            ' where the assignment puts it.
            If i > 0 AndAlso i <= itxt.Length Then Me.SelectionStart = i
        End If
        iChangingText = False
    End Sub

    Public Property StandardText As Boolean = True

    Public Property Searchable As Boolean
        Get
            ' Simple and DropDown both count as searchable; only DropDownList does not.
            Return Me.DropDownStyle <> Windows.Forms.ComboBoxStyle.DropDownList
        End Get
        Set(value As Boolean)
            If value = True Then
                Me.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDown
            Else
                Me.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList
            End If
        End Set
    End Property

End Class
