' Browses drives and folders in a list and previews the selected image file in a picture box, with
' rotate, print and open-with-associated-program actions. The Load handler uses InitialPath to
' choose between browser mode and a bare viewer. LoadList fills lvImages with rows whose Tag marks
' the kind: 0 file, 1 folder, 2 drive, 3 go-up. Selecting a file row previews it through ShowImage
' and LoadImage. Double-click, Enter, Go Up and Home move through folders by rewriting the shared
' CurrentPath and then calling LoadList. The rotate and print buttons are enabled exactly when
' PicMain is visible.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports DorraTia
Public Class ShowDirectoryImage
    ''' <summary>
    ''' Set by the caller before the form loads; Nothing or blank gives a viewer-only form, and Home
    ''' returns to this path.
    ''' </summary>
    Public InitialPath As String
    ''' <summary>
    ''' Folder whose contents are listed; an empty string means the list shows drives. Child names
    ''' are joined to it with a backslash.
    ''' </summary>
    Private CurrentPath As String
    ''' <summary>
    ''' Returns Nothing for an empty path, for a missing file, and for the OutOfMemoryException that
    ''' Image.FromFile raises on files that are not valid images; any other exception reaches the
    ''' caller.
    ''' </summary>
    Public Function LoadImage(ByVal FilePath As String) As Image
        If FilePath = String.Empty Then Return Nothing
        Dim objImg As Image
        Try
            objImg = System.Drawing.Image.FromFile(FilePath)
        Catch e As OutOfMemoryException
            objImg = Nothing
        Catch e As IO.FileNotFoundException
            objImg = Nothing
        End Try

        Return objImg
    End Function
    ''' <summary>
    ''' Returns True only when the file loaded and is now shown, and keeps the rotate and print
    ''' buttons in step with the picture's visibility.
    ''' </summary>
    Public Function ShowImage(ByVal PictureFile As String) As Boolean
        Dim objImg As Image = LoadImage(PictureFile)
        If objImg Is Nothing Then
            PicMain.Visible = False
            btnRotate90.Enabled = PicMain.Visible
            btnPrint.Enabled = PicMain.Visible
            Return False
        Else
            PicMain.Visible = True

            ' Images that fit inside Panel2 are shown at natural size, and larger ones fill the
            ' panel and are zoomed with aspect kept: with a 400x300 panel, a 350x250 image uses
            ' AutoSize and a 500x250 image uses Zoom.
            If objImg.Width <= Panel2.Width AndAlso objImg.Height <= Panel2.Height Then
                PicMain.Dock = DockStyle.None
                PicMain.SizeMode = PictureBoxSizeMode.AutoSize
            Else
                PicMain.Dock = DockStyle.Fill
                PicMain.SizeMode = PictureBoxSizeMode.Zoom

            End If
            ' The old image is disposed only after the box holds the new one, and never when it is
            ' the same instance, so the box never shows a disposed image.
            Dim oldImg As Image = PicMain.Image
            PicMain.Image = objImg
            If oldImg IsNot Nothing AndAlso oldImg IsNot objImg Then oldImg.Dispose()
            btnRotate90.Enabled = PicMain.Visible
            btnPrint.Enabled = PicMain.Visible
            Return True


        End If
    End Function

    Private Sub btnRotate90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate90.Click
        If PicMain.Visible Then
            ' Shift rotates a quarter turn counterclockwise (270 degrees clockwise); otherwise it
            ' rotates a quarter turn clockwise.
            If My.Computer.Keyboard.ShiftKeyDown Then
                PicMain.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
            Else
                PicMain.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            End If
            ' RotateFlip changes the bitmap in place, so SizeMode is set to another value and back
            ' to make the box lay out the swapped width and height again.
            Dim s As PictureBoxSizeMode = PicMain.SizeMode
            PicMain.SizeMode = PictureBoxSizeMode.StretchImage
            PicMain.SizeMode = s
            Me.Refresh()
        End If
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The printer chosen in the dialog is passed to the document, and the preview then draws
        ' its pages through the PrintPage handler.
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.Owner = Me
            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The image is shrunk to the printable width first, then to the printable height, keeping
        ' its aspect ratio. For example, 2000x1000 on an 800x1100 area becomes 800x400, and the
        ' height check then leaves it unchanged.
        Dim orgWidth, orgHeight, prWidth, prHeight As Integer
        orgWidth = PicMain.Image.Width
        orgHeight = PicMain.Image.Height
        'Version with printer orientation defined
        If e.PageSettings.Landscape = False Then
            prWidth = CInt(e.PageSettings.PrintableArea.Width)
            prHeight = CInt(e.PageSettings.PrintableArea.Height)
        Else
            prWidth = CInt(e.PageSettings.PrintableArea.Height)
            prHeight = CInt(e.PageSettings.PrintableArea.Width)
        End If

        If orgWidth > prWidth Then
            orgHeight = CInt((orgHeight * prWidth) / orgWidth)
            orgWidth = prWidth
        End If

        If orgHeight > prHeight Then
            orgWidth = CInt((orgWidth * prHeight) / orgHeight)
            orgHeight = prHeight
        End If

        ' One page is drawn at the top-left of the printable area; HasMorePages is never set, so
        ' printing ends after this page.
        e.Graphics.DrawImage(PicMain.Image, e.PageSettings.PrintableArea.Location.X, e.PageSettings.PrintableArea.Location.Y, CSng(orgWidth), CSng(orgHeight))
    End Sub

    ''' <summary>
    ''' Rebuilds the list for Path. The go-up check reads CurrentPath, so callers pass CurrentPath
    ''' as Path.
    ''' </summary>
    Private Sub LoadList(ByVal Path As String)
        Dim objdate As DorraTia.PersianDate
        Me.Cursor = Cursors.WaitCursor
        lvImages.Items.Clear()
        Dim lv As ListViewItem
        If Path <> "" Then
            ' Go Up is off only at a UNC share root. For "\\server\share" the first backslash
            ' after index 3 is at 8, the same as the last one, so it is disabled.
            ' "\\server\share\dir" keeps it enabled, as does every local path.
            btnGoUp.Enabled = (CurrentPath.StartsWith("\\") = False OrElse CurrentPath.IndexOf("\", 3) <> CurrentPath.LastIndexOf("\"))
            If btnGoUp.Enabled Then
                ' This row has no second column, so the comparer keeps it above all other rows.
                lv = lvImages.Items.Add("**[سطح بالاتر]**")
                lv.Tag = 3
            End If

            Try
            ' Folders are added before files, but the sorter set in Load places each row by its
            ' date text, so folders and files can mix.
            For Each dir As String In System.IO.Directory.GetDirectories(Path)
                lv = lvImages.Items.Add(dir.Substring(dir.LastIndexOf("\") + 1))
                lv.Tag = 1
                ' The creation date becomes column 1, the column the sorter compares as text.
                objdate = New DorraTia.PersianDate(My.Computer.FileSystem.GetDirectoryInfo(dir).CreationTime)
                lv.SubItems.Add(objdate.Value(True, False, True, "-"))
                lv.ToolTipText = dir
            Next
            For Each file As String In System.IO.Directory.GetFiles(Path)
                lv = lvImages.Items.Add(file.Substring(file.LastIndexOf("\") + 1))
                lv.Tag = 0
                objdate = New DorraTia.PersianDate(My.Computer.FileSystem.GetFileInfo(file).CreationTime)
                lv.SubItems.Add(objdate.Value(True, False, True, "-"))
                ' The tooltip shows the file size in kilobytes with two decimals, for example 2560
                ' bytes gives 2.50KB.
                lv.ToolTipText = (My.Computer.FileSystem.GetFileInfo(file).Length / 1024).ToString("N2") & "KB"
            Next
            Catch ex As UnauthorizedAccessException
                ' A folder that cannot be read is listed as far as it could be read.
            End Try
        Else
            ' Drives that are not ready are skipped. The drive name, such as C:\, goes into column
            ' 1 and becomes CurrentPath when the row is opened.
            For Each dr As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                If dr.IsReady Then
                    lv = lvImages.Items.Add(dr.VolumeLabel)
                    lv.Tag = 2
                    lv.SubItems.Add(dr.Name)
                    lv.ToolTipText = (dr.AvailableFreeSpace / 1024 / 1024).ToString("N2") & " KB "
                End If
            Next
        End If
        ' The count includes the go-up row, for example "(12)C:\Photos".
        lblPath.Text = "(" & lvImages.Items.Count & ")" & Path
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ShowImage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            ' Without an initial path, the list, toolbar and label are hidden and Panel2 fills the
            ' form, leaving only ShowImage to drive the form.
            If InitialPath Is Nothing OrElse InitialPath.Trim.Length <= 0 Then
                lvImages.Visible = False
                ToolStrip1.Visible = False
                Panel2.Dock = DockStyle.Fill
                lblPath.Visible = False
            Else
                lvImages.Visible = True
                ToolStrip1.Visible = True
                Panel2.Dock = DockStyle.Right
                lblPath.Visible = True
                CurrentPath = InitialPath.Trim
                lvImages.ListViewItemSorter = New ListViewItemComparer(1, lvImages.Sorting)
                LoadList(CurrentPath)
            End If
        End If

    End Sub

    Private Sub lvImages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvImages.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the double-click logic, which does not use the mouse arguments.
            lvImages_MouseDoubleClick(sender, Nothing)
        End If
    End Sub

    Private Sub lvImages_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvImages.MouseDoubleClick
        If lvImages.FocusedItem IsNot Nothing Then

            Select Case CInt(lvImages.FocusedItem.Tag)
                Case 0
                    miShowWithAssosiated_Click(sender, e)
                Case 1 'Directory
                    PicMain.Visible = False
                    ' A backslash is added only when missing, so a drive root such as C:\ does not
                    ' get a doubled separator.
                    If Not CurrentPath.EndsWith("\") Then CurrentPath &= "\"
                    CurrentPath &= lvImages.FocusedItem.Text
                    LoadList(CurrentPath)
                Case 2 'Drive
                    PicMain.Visible = False
                    CurrentPath = lvImages.FocusedItem.SubItems(1).Text
                    LoadList(CurrentPath)
                Case 3 'Go Up
                    btnGoUp_Click(sender, e)
            End Select
        Else
            PicMain.Visible = False
        End If
        btnRotate90.Enabled = PicMain.Visible
        btnPrint.Enabled = PicMain.Visible
    End Sub

    Private Sub lvImages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImages.SelectedIndexChanged
        btnRefresh.Visible = True
        ' Only file rows are previewed; folder, drive and go-up rows hide the picture.
        If lvImages.FocusedItem IsNot Nothing AndAlso CInt(lvImages.FocusedItem.Tag) = 0 Then
            ShowImage(CurrentPath & "\" & lvImages.FocusedItem.Text)
        Else
            PicMain.Visible = False
        End If
        btnRotate90.Enabled = PicMain.Visible
        btnPrint.Enabled = PicMain.Visible
    End Sub

    ''' <summary>
    ''' Opens the focused file with its associated program, waits until that program is idle, then
    ''' tries to bring it to the front.
    ''' </summary>
    Private Sub miShowWithAssosiated_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowWithAssosiated.Click
        Dim p As Process = New System.Diagnostics.Process()
        p.StartInfo.UseShellExecute = True
        p.StartInfo.RedirectStandardOutput = False
        p.StartInfo.FileName = CurrentPath & "\" & lvImages.FocusedItem.Text

        Try
            ' Start can fail on files with no associated program; the error goes to
            ' azExceptionShow.Show with an explanatory message.
            If p.Start() Then p.WaitForInputIdle()
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "بنا به دلايلي امكان نمايش فايل نيست." & vbNewLine & vbTab & "1- ممكن است فايل انتخاب شده، تصوير نباشد." & vbNewLine & "2- ممكن است برنامه مناسبي براي نمايش فايل وجود نداشته باشد ")
        End Try

        Try
            ' Failures here are ignored, for example when no new process was started and p.Id
            ' throws.
            AppActivate(p.Id)
        Catch ex As Exception

        End Try
        p.Dispose()

    End Sub

    Private Sub btnGoUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoUp.Click
        PicMain.Visible = False
        ' On a UNC path the last segment is removed unless the path is already at the share root.
        If CurrentPath.StartsWith("\\") Then
            If CurrentPath.IndexOf("\", 3) <> CurrentPath.LastIndexOf("\") Then
                CurrentPath = CurrentPath.Substring(0, CurrentPath.LastIndexOf("\"))
            Else
                btnGoUp.Enabled = False
            End If
        Else
            ' On a local path, "C:\Photos\2020" (last backslash at 9) becomes "C:\Photos", while
            ' "C:\Photos" (last backslash at 2) goes straight to the drive list.
            If CurrentPath.LastIndexOf("\") > 2 Then
                CurrentPath = CurrentPath.Substring(0, CurrentPath.LastIndexOf("\"))
                If CurrentPath.Length <= 3 Then CurrentPath &= "\"
            Else
                CurrentPath = ""
                btnGoUp.Enabled = False
            End If
        End If

        LoadList(CurrentPath)
        btnRotate90.Enabled = PicMain.Visible
        btnPrint.Enabled = PicMain.Visible
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        PicMain.Visible = False
        CurrentPath = InitialPath
        LoadList(CurrentPath)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        LoadList(CurrentPath)
    End Sub

    Private Sub lvImages_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImages.SizeChanged
        ' The name column takes the list width left after the date column, minus 20 pixels.
        chName.Width = lvImages.Width - chCreationDate.Width - 20
    End Sub

    ''' <summary>
    ''' Compares the text of one column as strings, so dates are ordered by their formatted text and
    ''' not by date value.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        Public col As Integer
        Public sorting As SortOrder
        Public Sub New()
            col = 0
            sorting = SortOrder.Ascending
        End Sub
        Public Sub New(ByVal column As Integer)
            col = column
            sorting = SortOrder.Ascending
        End Sub
        Public Sub New(ByVal column As Integer, ByVal Order As SortOrder)
            col = column
            sorting = Order
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
               Implements IComparer.Compare


            ' Rows without a second column, such as the Go Up row, sort before every other row.
            If CType(x, ListViewItem).SubItems.Count > 1 AndAlso CType(y, ListViewItem).SubItems.Count > 1 Then

                If sorting = SortOrder.Ascending Then
                    Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
                Else
                    Return String.Compare(CType(y, ListViewItem).SubItems(col).Text, CType(x, ListViewItem).SubItems(col).Text)
                End If
            Else
                ' False sorts before True, so a row with only one column comes first in either
                ' direction, and two such rows compare equal.
                Return (CType(x, ListViewItem).SubItems.Count > 1).CompareTo(CType(y, ListViewItem).SubItems.Count > 1)
            End If
        End Function
    End Class

    Private Sub lvImages_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvImages.ColumnClick
        Try
            ' Clicking the current sort column reverses its direction; another column starts with
            ' the list's Sorting value. Assigning a new sorter makes the list sort again.
            If CType(lvImages.ListViewItemSorter, ListViewItemComparer).col = e.Column Then
                Select Case CType(lvImages.ListViewItemSorter, ListViewItemComparer).sorting
                    Case SortOrder.Ascending
                        lvImages.ListViewItemSorter = New ListViewItemComparer(e.Column, SortOrder.Descending)
                    Case SortOrder.Descending
                        lvImages.ListViewItemSorter = New ListViewItemComparer(e.Column, SortOrder.Ascending)
                End Select
            Else
                lvImages.ListViewItemSorter = New ListViewItemComparer(e.Column, lvImages.Sorting)
            End If
        Catch ex As Exception
            ' This is reached when the current sorter is missing or is not a ListViewItemComparer.
            lvImages.ListViewItemSorter = New ListViewItemComparer(e.Column, lvImages.Sorting)
        End Try
    End Sub
End Class
