' Sends one plain-text email through a shared SmtpClient and MailMessage set up from
' SharedData.AppConfig.Email, optionally letting the user edit the recipients, subject and body in
' SendMailForm first. The client and message are shared by all calls, so each call clears and
' refills their recipient and attachment lists. Failures are reported through Common.ReportErrors,
' shown to the user, and make SendMail return False. A SendCompleted handler on the client reports
' its error and releases the message's attachments.
Imports System.Net
Imports System.Net.Mail
Public Class Email
    Public Shared MailSent As Boolean = True
    ''' <summary>
    ''' One client and one message serve every call, so each send overwrites the settings left by
    ''' the one before.
    ''' </summary>
    Private Shared WithEvents Client As New SmtpClient
    Private Shared msg As New MailMessage
    Public Shared Function SendMail(ByVal FileName As String, ByVal ToEmail As String, ByVal Subject As String, ByVal Body As String, Optional ByVal ShowDialog As Boolean = False) As Boolean
        Dim CC As String = ""
        Dim BCC As String = ""
        Dim Frm As New SendMailForm
        If ShowDialog Then
            Frm.To = ToEmail
            Frm.CC = ""
            Frm.BCC = ""
            Frm.Subject = Subject
            Frm.Body = Body
            ' Any result but OK returns False without sending; the form is disposed on both paths.
            If Not Frm.ShowDialog() = DialogResult.OK Then Frm.Dispose() : Return False
            ToEmail = Frm.To
            CC = Frm.CC
            BCC = Frm.BCC
            Subject = Frm.Subject
            Body = Frm.Body
        End If
        Frm.Dispose()
        Dim fromMail As New MailAddress(SharedData.AppConfig.Email.EMail, SharedData.AppConfig.Email.Name)

        Dim credentials As New NetworkCredential(SharedData.AppConfig.Email.UserName, SharedData.AppConfig.Email.Password)
        Dim att As System.Net.Mail.Attachment = Nothing
        ' An empty FileName sends no attachment; the attachment is built outside the Try, so an
        ' exception here bypasses the handlers below.
        If Not FileName = "" Then att = New Attachment(FileName, "application/octet-stream")
        Try
            Client.Host = SharedData.AppConfig.Email.SMTP
            Client.Port = SharedData.AppConfig.Email.PortSMTP
            ' The configured timeout is in seconds and SmtpClient expects milliseconds: 30 becomes
            ' 30000.
            Client.Timeout = SharedData.AppConfig.Email.Timeout * 1000
            Client.DeliveryMethod = SmtpDeliveryMethod.Network
            Client.EnableSsl = SharedData.AppConfig.Email.UseSSL
            If SharedData.AppConfig.Email.LoginOnSend Then
                Client.Credentials = credentials
            End If
            msg.From = fromMail
            ' "a@x; b@y;;" splits into "a@x", " b@y", "" and "", so blank entries are skipped and
            ' the rest are added untrimmed.
            Dim addresses() As String = ToEmail.Split(";"c)
            msg.To.Clear()
            msg.CC.Clear()
            msg.Bcc.Clear()
            For Each address As String In addresses
                If address.Trim.Length > 0 Then msg.To.Add(address)
            Next
            addresses = CC.Split(";"c)
            For Each address As String In addresses
                If address.Trim.Length > 0 Then msg.CC.Add(address)
            Next
            addresses = BCC.Split(";"c)
            For Each address As String In addresses
                If address.Trim.Length > 0 Then msg.Bcc.Add(address)
            Next
            msg.Subject = Subject
            msg.SubjectEncoding = System.Text.Encoding.UTF8
            msg.IsBodyHtml = False
            msg.Body = Body
            msg.BodyEncoding = System.Text.Encoding.UTF8
            ' Clearing before adding means only this call's file is attached.
            msg.Attachments.Clear()
            If Not att Is Nothing Then
                Dim disposition As System.Net.Mime.ContentDisposition = att.ContentDisposition
                ' The file's own creation, write and access times are copied into the attachment's
                ' Content-Disposition header.
                disposition.CreationDate = System.IO.File.GetCreationTime(FileName)
                disposition.ModificationDate = System.IO.File.GetLastWriteTime(FileName)
                disposition.ReadDate = System.IO.File.GetLastAccessTime(FileName)
                msg.Attachments.Add(att)
            End If
            Client.Send(msg)
            MailSent = True

            Dim TF As New TimeMessage()
            If FileName <> "" Then
                TF.Show(20, "فایل " & FileName & " به " & ToEmail & "  ارسال شد.")
            Else
                TF.Show(10, "ایمیل ارسال شد.")
            End If
            ' After a successful send the attachment is released and removed, so the shared
            ' message does not keep holding the file.
            If msg.Attachments.Count > 0 Then
                msg.Attachments(0).Dispose()
            End If
            msg.Attachments.Clear()
        Catch ex As SmtpException
            Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "", "خطا در ارسال پست الکترونیکی به :" & ToEmail & vbCrLf & "سایت ارسال یافت نشد.")
            Return False

        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "خطا", "خطا در ارسال پست الکترونیکی به :" & ToEmail)
            Return False
        Finally
            If att IsNot Nothing Then att.Dispose()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs when the client raises SendCompleted; UserState is shown as the recipient text, and a
    ''' cancelled send returns before attachments are released.
    ''' </summary>
    Private Shared Sub SendCompletedCallback(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles Client.SendCompleted
        Dim userToken As String = CStr(e.UserState)
        If (e.Cancelled = True) Then
            Return
        End If
        If Not (e.Error Is Nothing) Then
            DorraTia.DalsaTor.Show("ارسال نامه الکترونیکی به «" & userToken & "» با خطا مواجه شد." & vbCrLf & vbCrLf & "اطلاعات فنی:" & vbCrLf & e.Error.ToString)
        End If
        For Each att As Attachment In msg.Attachments
            att.Dispose()
        Next
        msg.Attachments.Clear()
        MailSent = True
    End Sub
End Class
