' Drives the SMS form's send button end to end against a local SMS service that a bash script
' starts on port 5086. Each test starts the service with a given credit and fills a names table.
' PressSend then opens the form modally and clicks send from its Shown event, and the test checks
' the form's labels and, in the first test, the messages the service reports as received. The
' service is stopped in Finally, so the port is freed however the asserts end.
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>The send job of FrmSendSMS against the SMS stand-in (stubs/SmsService) on port 5086.</summary>
Public Class SendJob
    ''' <summary>
    ''' Two folders above the test assembly's folder; the stubs scripts are found under it.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", ".."))
    Private Const Key As String = "send-job-test-account"
    Private Const Line As Long = 30001234

    ''' <summary>
    ''' Runs one script of the SMS service with the port, key, line and starting credit in its
    ''' environment, and blocks until the script exits, so a test goes on only after start.sh or
    ''' stop.sh has returned.
    ''' </summary>
    Private Shared Sub StandIn(Script As String, Optional Credit As String = "10")
        Dim Info As New ProcessStartInfo("bash", """" & Path.Combine(Root, "stubs", "SmsService", Script) & """") With {.UseShellExecute = False}
        Info.EnvironmentVariables("SMS_PORT") = "5086"
        Info.EnvironmentVariables("SMS_API_KEY") = Key
        Info.EnvironmentVariables("SMS_LINE") = Line.ToString
        Info.EnvironmentVariables("SMS_CREDIT") = Credit
        Using P = Process.Start(Info)
            P.WaitForExit()
        End Using
    End Sub

    ''' <summary>Presses the send button of FrmSendSMS on the list and gives back its message and remaining credit.</summary>
    Private Shared Function PressSend(Names As DorraTia.dsTemp.NamesDataTable) As String()
        ' Filled inside the Shown handler and read only after ShowDialog returns, which happens
        ' once the handler closes the form.
        Dim Message As String = Nothing, Credit As String = Nothing
        Using Form As New Tools.FrmSendSMS(Key, Line)
            AddHandler Form.Shown, Sub()
                                       ' Find searches nested containers, and indexing 0 throws if
                                       ' the control is missing. PerformClick raises Click
                                       ' synchronously, and the asserts rely on the labels holding
                                       ' the send result when they are read next.
                                       CType(Form.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                       Message = Form.Controls.Find("lblMsg", True)(0).Text
                                       Credit = Form.Controls.Find("lblRemSMS", True)(0).Text
                                       Form.Close()
                                   End Sub
            Form.ShowDialog("«نام» عزیز، مبلغ <<مبلغ>> مانده «مانده»", Names)
        End Using
        Return {Message, Credit}
    End Function

    <Fact>
    Public Sub SendButtonSendsEachMarkedRowItsFilledTemplate()
        StandIn("start.sh")
        Try
            Dim Names As New DorraTia.dsTemp.NamesDataTable
            ' Only the first row is marked, so only Ali should be sent; Reza's row checks that
            ' unmarked rows are skipped.
            Names.Rows.Add(True, "Ali", 1234567.8D, 500D, 9121234567L)
            Names.Rows.Add(False, "Reza", 1D, 2D, 9350000000L)
            Dim Shown = PressSend(Names)
            Dim Message As String = Shown(0), Credit As String = Shown(1)
            Assert.Equal("تعداد «1» پیامک به ارزش «1»پیامک ارسال شد.", Message)
            ' Starting credit 10 less one message gives 9.
            Assert.Equal("9", Credit)
            Using Client As New WebClient With {.Encoding = Text.Encoding.UTF8}
                Client.Headers("X-API-KEY") = Key
                ' Asks the service, with the same key, what it actually received; data is the list
                ' of sent messages.
                Dim Sent = JObject.Parse(Client.DownloadString("http://127.0.0.1:5086/v1/send/live"))("data")
                Assert.Equal(1, Sent.Count)
                Assert.Equal("9121234567", Sent(0)("mobile").ToString)
                Assert.Equal(Line, CLng(Sent(0)("lineNumber")))
                ' The amount 1234567.8 is expected as 1234567 formatted N0 in the current culture,
                ' so the fraction is dropped rather than rounded to 1234568; the remainder 500
                ' goes in as plain 500.
                Assert.Equal("Ali عزیز، مبلغ " & 1234567L.ToString("N0") & " مانده 500", Sent(0)("messageText").ToString)
            End Using
        Finally
            StandIn("stop.sh")
        End Try
    End Sub

    ''' <summary>A list larger than the credit: the row that the panel refuses is not counted as sent, and why it was refused stays shown.</summary>
    <Fact>
    Public Sub ARefusedRowIsNotCountedAsSent()
        ' With a credit of 1 and two marked rows, the first goes out and leaves 0; the second is
        ' refused, and its error stays in the message ahead of the count of 1.
        StandIn("start.sh", "1")
        Try
            Dim Names As New DorraTia.dsTemp.NamesDataTable
            Names.Rows.Add(True, "Ali", 1D, 2D, 9121234567L)
            Names.Rows.Add(True, "Reza", 1D, 2D, 9350000000L)
            Assert.Equal({"خطا در ارسال: Insufficient credit تعداد «1» پیامک به ارزش «1»پیامک ارسال شد.", "0"}, PressSend(Names))
        Finally
            StandIn("stop.sh")
        End Try
    End Sub
End Class
