Namespace Global.Tools
    ''' <summary>
    ''' Values shared with the tax office's invoice system (سامانه مودیان).
    ''' </summary>
    Public Class Tax
        ''' <summary>
        ''' Subject of an invoice sent to the tax office, as stored in AccFactor.TaxIns: original,
        ''' correction, cancellation, return from sale.
        ''' </summary>
        Public Enum InsStatus
            اصلی = 1
            اصلاحی = 2
            ابطالی = 3
            برگشتی = 4
        End Enum
    End Class

    Public Class [Shared]
        ''' <summary>
        ''' The QR code of Text, dark modules in Dark on Light.
        ''' </summary>
        Public Shared Function GenerateQRCode(ByVal Text As String, ByVal Dark As Color, ByVal Light As Color) As Bitmap
            Using Generator As New QRCoder.QRCodeGenerator
                Using Data As QRCoder.QRCodeData = Generator.CreateQrCode(Text, QRCoder.QRCodeGenerator.ECCLevel.M)
                    Using Code As New QRCoder.QRCode(Data)
                        Return Code.GetGraphic(10, Dark, Light, True)
                    End Using
                End Using
            End Using
        End Function
    End Class
End Namespace
