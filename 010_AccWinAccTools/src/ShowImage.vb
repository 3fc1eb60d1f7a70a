' Displays an image in a modal viewer where it can be rotated, flipped, printed through a preview,
' or opened in the shell's associated program, and offers a shared helper that asks the user for a
' size-limited image file and puts it into a PictureBox. Images come from a byte array first and a
' file path second. The shared LoadedFile holds the path that the double-click handler later hands
' to the shell, so each load by path, and each call to ShowDialog, replaces it for every caller.
Imports System.Drawing.Printing
Imports DorraTia
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Public Class ShowImage

    ''' <summary>
    ''' Set by ShowDialog before the form loads, so the Load handler can start printing at once.
    ''' </summary>
    Dim AutoPrint As Boolean = False


    Private Shared LoadedFile As String

    ''' <summary>
    ''' Returns Nothing for an empty path, a missing file, a zero-length file, or content that GDI+
    ''' rejects as an image. Only in the last case has LoadedFile already been replaced.
    ''' </summary>
    Public Shared Function LoadImage(ByVal FilePath As String) As Image
        If FilePath = String.Empty Then Return Nothing
        If Not File.Exists(FilePath) Then Return Nothing
        If Not (New FileInfo(FilePath)).Length > 0 Then Return Nothing

        LoadedFile = FilePath
        Try
            Return Image.FromFile(FilePath)
        Catch ex As OutOfMemoryException
            Return Nothing
        Catch ex As FileNotFoundException

            Return Nothing
        End Try
    End Function

    Public Shared Function LoadImage(ByRef ImageBytes() As Byte) As Image
        Try
            ' The stream stays open for the lifetime of the image, as GDI+ reads from it later.
            Dim ImageStream As MemoryStream = New MemoryStream(ImageBytes)
            Return Image.FromStream(ImageStream)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Tries the bytes first and falls back to the file, so either argument alone is enough. If
    ''' neither yields an image, a message is shown and Cancel is returned without opening the form.
    ''' </summary>
    Public Shadows Function ShowDialog(ByRef ImageBytes() As Byte, ByVal PictureFile As String, Optional ByVal DoPrint As Boolean = False) As DialogResult
        AutoPrint = DoPrint
        LoadedFile = PictureFile
        Dim TmpImage As Image = LoadImage(ImageBytes)
        If TmpImage Is Nothing Then
            TmpImage = LoadImage(PictureFile)
        End If

        If TmpImage Is Nothing Then
            DalsaTor.Show("فايل داده شده تصوير نيست", "توجه")
            Return DialogResult.Cancel
        End If
        ' An image that fits inside Panel2 is shown at its natural size. A larger one fills the
        ' panel and is scaled down with its aspect ratio kept.
        If TmpImage.Width <= Panel2.Width AndAlso TmpImage.Height <= Panel2.Height Then
            PicMain.Dock = DockStyle.None
            PicMain.SizeMode = PictureBoxSizeMode.AutoSize
        Else
            PicMain.Dock = DockStyle.Fill
            PicMain.SizeMode = PictureBoxSizeMode.Zoom
        End If
        If PicMain.Image IsNot Nothing Then PicMain.Image.Dispose()
        PicMain.Image = TmpImage
        Return MyBase.ShowDialog()
    End Function


    Private Sub btnRotate90_Click(sender As Object, e As EventArgs) Handles btnRotate90.Click
        If My.Computer.Keyboard.ShiftKeyDown Then
            PicMain.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        Else
            PicMain.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If

        ' Switching SizeMode away and back makes the PictureBox size and lay itself out again.
        ' This matters in AutoSize mode, where a 90-degree turn swaps the width and height.
        Dim PicMode As PictureBoxSizeMode = PicMain.SizeMode
        PicMain.SizeMode = PictureBoxSizeMode.StretchImage
        PicMain.SizeMode = PicMode
        Refresh()
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click


        ' The user picks a printer first, and the preview then renders the page with those
        ' settings.
        If PrintDialog1.ShowDialog = DialogResult.OK Then

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings


            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.Owner = Me
            PrintPreviewDialog1.ShowDialog()

        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim Width As Integer = PicMain.Image.Width
        Dim Height As Integer = PicMain.Image.Height

        Dim PageWidth As Integer
        Dim PageHeight As Integer

        ' In landscape the printable area is swapped so that PageWidth follows the rotated page.
        If e.PageSettings.Landscape = False Then
            PageWidth = CInt(e.PageSettings.PrintableArea.Width)
            PageHeight = CInt(e.PageSettings.PrintableArea.Height)
        Else
            PageWidth = CInt(e.PageSettings.PrintableArea.Height)
            PageHeight = CInt(e.PageSettings.PrintableArea.Width)
        End If

        ' Scales to fit while keeping the aspect ratio. For example, a 2000x1000 image on an
        ' 800x1100 area becomes 800x400, and the second check then leaves it unchanged. Image
        ' pixels are used directly as page units.
        If Width > PageWidth Then
            Height = CInt((Height * PageWidth) / Width)
            Width = PageWidth
        End If
        If Height > PageHeight Then
            Width = CInt((Width * PageHeight) / Height)
            Height = PageHeight
        End If


        e.Graphics.DrawImage(PicMain.Image, e.PageSettings.PrintableArea.Location.X, e.PageSettings.PrintableArea.Location.Y, Width, Height)


    End Sub

    ''' <summary>
    ''' Load runs inside ShowDialog, after AutoPrint has been set.
    ''' </summary>
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If AutoPrint Then btnPrint.PerformClick()
    End Sub


    Private Sub PicMain_DoubleClick(sender As Object, e As EventArgs) Handles PicMain.DoubleClick
        Dim myprocess As Process = New Process()
        ' Shell execution opens the file in the program registered for its type.
        myprocess.StartInfo.UseShellExecute = True
        myprocess.StartInfo.RedirectStandardOutput = False
        myprocess.StartInfo.FileName = LoadedFile
        Try
            If myprocess.Start() Then myprocess.WaitForInputIdle()
        Catch ex As Exception
            azExceptionShow.Show(ex, "عدم امكان نمايش فايل انتخاب شده", "بنا به دلايلي امكان نمايش فايل نيست." & vbCrLf &
                                 vbTab & "1- ممكن است فايل انتخاب شده، تصوير نباشد." & vbCrLf &
                                 vbTab & "2- ممكن است برنامه مناسبي براي نمايش فايل وجود نداشته باشد ")
        End Try
        ' Errors are ignored here, for example when no process was started or it has no window to
        ' activate.
        Try
            AppActivate(myprocess.Id)

        Catch ex As Exception

        End Try
        myprocess.Dispose()

    End Sub

    Private Sub btnShowWithAssociated_Click(sender As Object, e As EventArgs)
        PicMain_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Loops until the user cancels, which returns an empty string, or picks a file that is within
    ''' the size limit and loads as an image. That image replaces the old one in pic, which is
    ''' disposed, and the chosen path is returned.
    ''' </summary>
    Shared Function SelecImage(ByRef pic As PictureBox, ByVal InitialPath As String,
                               ByVal MaxSizeKB As Integer) As String
        Dim OpenDialog = New OpenFileDialog()
        OpenDialog.InitialDirectory = Application.StartupPath
        OpenDialog.FileName = InitialPath
        OpenDialog.DefaultExt = "JPG"
        OpenDialog.Filter = "Image Files(*.BMP,*.JPG,*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
        Do
            ' The keyboard setting is switched only while the dialog is open and is restored on
            ' both exits.
            Language.Keyboard = Language.Keyboards.Translation
            If OpenDialog.ShowDialog = DialogResult.Cancel Then
                Language.Keyboard = Language.Keyboards.English
                OpenDialog.Dispose()
                Return ""
            End If
            Language.Keyboard = Language.Keyboards.English

            ' The limit is in kilobytes of 1024 bytes. With MaxSizeKB = 200, a 250,000-byte file
            ' is over the 204,800-byte limit and is reported as 244KB.
            If (FileLen(OpenDialog.FileName) > 1024 * MaxSizeKB) Then
                DalsaTor.Show("اندازه فایل تصویر انتخابی نباید بیش از " & MaxSizeKB & "KB ‌باشد." & vbCr & vbCr & "فایل انتخاب شده " & (FileLen(OpenDialog.FileName) / 1024).ToString("#") & "KB ‌است.")

            Else
                Dim NewImage As Image = LoadImage(OpenDialog.FileName)
                If NewImage Is Nothing Then
                    DalsaTor.Show("فايل داده شده تصوير نيست", "توجه")
                Else
                    If pic.Image IsNot Nothing Then pic.Image.Dispose()
                    pic.Image = NewImage
                    Exit Do
                End If
            End If

        Loop

        Dim FPath = OpenDialog.FileName
        OpenDialog.Dispose()
        Return FPath

    End Function

    Private Sub btnFlipX_Click(sender As Object, e As EventArgs) Handles btnFlipX.Click
        PicMain.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)

        Dim PicMode As PictureBoxSizeMode = PicMain.SizeMode
        PicMain.SizeMode = PictureBoxSizeMode.StretchImage
        PicMain.SizeMode = PicMode
        Refresh()
    End Sub

    Private Sub btnFlipY_Click(sender As Object, e As EventArgs) Handles btnFlipY.Click
        ' Rotating by 180 degrees and then flipping horizontally gives a vertical flip.
        PicMain.Image.RotateFlip(RotateFlipType.Rotate180FlipX)

        Dim PicMode As PictureBoxSizeMode = PicMain.SizeMode
        PicMain.SizeMode = PictureBoxSizeMode.StretchImage
        PicMain.SizeMode = PicMode
        Refresh()
    End Sub
End Class
