' Shows a timed, topmost message whose text may carry <RED> and <B> markup, then fades it out. The
' three-argument Show picks a font and hands off to the two-argument Show. That Show strips the
' tags, records each marked range in the stripped text, and colours or bolds each range through
' the label's selection. Timer1 then lowers the opacity on each tick until the form closes and
' disposes itself. Only the first five pairs of each tag kind are processed.
Partial Public Class TimeMessage
    Inherits BaseFormKryp

    Public Shadows Sub Show(ByVal SecondsToWait As Integer, ByVal Message As String, ByVal FontSize As Single)
        Try
            If lblMsg.StateCommon.Content.Font Is Nothing OrElse lblMsg.StateCommon.Content.Font.Name <> "B Titr" Then
                lblMsg.StateCommon.Content.Font = New Font("B Titr", FontSize, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
            End If
        Catch ex As Exception
            ' If setting the first font throws, Tahoma is tried instead; a second failure is
            ' ignored and the font stays as it was.
            Try
                If lblMsg.StateCommon.Content.Font Is Nothing OrElse lblMsg.StateCommon.Content.Font.Name <> "Tahoma" Then
                    lblMsg.StateCommon.Content.Font = New Font("Tahoma", FontSize, FontStyle.Bold, GraphicsUnit.Point, CType(178, Byte))
                End If
            Catch
            End Try
        End Try
        Show(SecondsToWait, Message)
    End Sub
    Public Shadows Sub Show(ByVal SecondsToWait As Integer, ByVal Message As String)
        lblMsg.Text = Message
        Me.Opacity = 0.95

        ' Opacity falls 0.05 per tick from 0.95 and the form closes once it is below 0.45, so it
        ' lasts at least ten ticks of SecondsToWait*100 ms, about SecondsToWait seconds.
        Timer1.Interval = SecondsToWait * 100
        Dim redEnd As Integer
        Dim tagStart As Integer = lblMsg.Text.IndexOf("<RED>")
        Dim LR(5) As Integer, LL(5) As Integer, IRR As Integer = 0
        ' Each pass strips one <RED>...</RED> pair and records its start and length in the
        ' stripped text; a missing closing tag makes Substring throw. For example,
        ' "a<RED>bc</RED>d" becomes "abcd" with LR=1 and LL=8-1-5=2.
        Do Until (tagStart < 0) OrElse (IRR > 4)
            redEnd = lblMsg.Text.IndexOf("</RED>", tagStart)
            lblMsg.Text = lblMsg.Text.Substring(0, tagStart) & lblMsg.Text.Substring(tagStart + 5, redEnd - tagStart - 5) & lblMsg.Text.Substring(redEnd + 6)
            LR(IRR) = tagStart
            LL(IRR) = redEnd - tagStart - 5
            IRR += 1
            tagStart = lblMsg.Text.IndexOf("<RED>")
        Loop

        Dim LB(5) As Integer, LBL(5) As Integer, IB As Integer = 0
        Dim boldEnd As Integer
        tagStart = lblMsg.Text.IndexOf("<B>")
        Do Until (tagStart < 0) OrElse (IB > 4)
            boldEnd = lblMsg.Text.IndexOf("</B>", tagStart)
            lblMsg.Text = lblMsg.Text.Substring(0, tagStart) & lblMsg.Text.Substring(tagStart + 3, boldEnd - tagStart - 3) & lblMsg.Text.Substring(boldEnd + 4)
            LB(IB) = tagStart
            LBL(IB) = boldEnd - tagStart - 3

            ' Red ranges were measured before <B> (3 chars) and </B> (4 chars) were removed. A
            ' range spanning both tags loses 7, one holding only </B> loses 4, and one holding
            ' only <B> loses 3. Starts after </B> move back 7, and starts between the tags move
            ' back 3. For example, in "<B>ab</B>c" a red range at 9 moves to 2.
            For i As Integer = 0 To IRR - 1
                If LR(i) + LL(i) > boldEnd Then
                    If LR(i) <= tagStart Then
                        LL(i) -= 7
                    ElseIf LR(i) <= boldEnd Then
                        LL(i) -= 4
                    End If
                ElseIf LR(i) + LL(i) > tagStart AndAlso LR(i) <= tagStart Then
                    LL(i) -= 3
                End If
                If LR(i) > boldEnd Then
                    LR(i) -= 7
                ElseIf LR(i) > tagStart Then
                    LR(i) -= 3
                End If
            Next
            IB += 1
            tagStart = lblMsg.Text.IndexOf("<B>")
        Loop

        While IRR > 0
            IRR -= 1
            lblMsg.Select(LR(IRR), LL(IRR))
            lblMsg.SelectionColor = Color.Red
            lblMsg.Select(0, 0)
        End While

        While IB > 0
            IB -= 1
            lblMsg.Select(LB(IB), LBL(IB))
            lblMsg.SelectionFont = New Font(lblMsg.Font.FontFamily, lblMsg.Font.Size, FontStyle.Bold)
            lblMsg.Select(0, 0)
        End While


        Me.TopMost = True
        Timer1.Enabled = True
        MyBase.Show()
        ' Paints the form at once instead of waiting for the message loop.
        Me.Refresh()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity -= 0.05
        If Me.Opacity < 0.45 Then
            Timer1.Enabled = False
            Me.Close()
            Me.Dispose()

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Enabled = False
        Me.Close()
    End Sub
  
    Private Sub TimeMessage_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation doubles the window's left and top, so (100, 50) becomes (200, 100).
        Me.Location = New Point(2 * Me.Left, 2 * Me.Top)
    End Sub

    Private Sub lblMsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMsg.TextChanged

    End Sub
End Class
