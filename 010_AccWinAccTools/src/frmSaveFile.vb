' Presents a save-file dialog built from a folder tree and a file list. The tree starts with named
' quick folders and every drive. Selecting a node lists its subfolders as children and its files
' in the list, and double-clicking a file copies its name into the name box. Pressing save runs
' the checks in CanSaveFile, then joins the selected node's path (or InitialDirectory when nothing
' is selected) with the name. It creates the file to confirm it can be written and returns OK with
' SelectedFilePath set. Clicking a column header sorts the list through the nested comparer, which
' keeps the column and direction in two fields.
Imports System.IO

Public Class frmSaveFile
    Inherits BaseFormRad

    Public Property Filter As String
    Public Property FilterIndex As Integer = 0
    Public Property FileName As String
    Public Property InitialDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    Public Property TitleText As String
    Public Property DefaultExt As String = ""
    Public Property AddExtension As Boolean = True
    Public Property OverwritePrompt As Boolean = True
    Public Property CheckPathExists As Boolean = True
    Public Property CheckFileExists As Boolean = False
    Public Property RestoreDirectory As Boolean = True
    Public Property CreatePrompt As Boolean = False
    Public Property ValidateNames As Boolean = True
    Public Property SelectedFilePath As String
    ''' <summary>
    ''' sortColumn starts at -1, which matches no column, so the first header click always counts as
    ''' a new column and sorts ascending.
    ''' </summary>
    Private sortAscending As Boolean = True
    Private sortColumn As Integer = -1
    ''' <summary>
    ''' Each value becomes the Tag of a root tree node, and that Tag is the path that selection
    ''' lists and that saving joins with the file name.
    ''' </summary>
    Private quickFolders As New Dictionary(Of String, String) From {
        {"Desktop", Environment.GetFolderPath(Environment.SpecialFolder.Desktop)},
        {"Downloads", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")},
        {"Documents", Environment.GetFolderPath(Environment.SpecialFolder.Personal)},
        {"Pictures", Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)},
        {"Music", Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)},
        {"Videos", Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)}
    }

    Public Sub New()
        InitializeComponent()
        LoadDrives()
    End Sub

    Private Sub LoadDrives()
        tvFolders.RightToLeftLayout = False
        tvFolders.RightToLeft = RightToLeft.No

        tvFolders.Nodes.Clear()
        For Each item In quickFolders
            Dim node As New TreeNode(item.Key)
            node.Tag = item.Value
            ' The placeholder child gives each root node an expand arrow before its folder is
            ' read; its real children are filled in only when the node is selected.
            node.Nodes.Add("...")
            tvFolders.Nodes.Add(node)
        Next
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            Dim node As New TreeNode(drive.Name)
            node.Tag = drive.Name
            node.Nodes.Add("...")
            tvFolders.Nodes.Add(node)
        Next
    End Sub

    Private Sub tvFolders_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvFolders.AfterSelect
        lvFiles.RightToLeftLayout = False
        lvFiles.RightToLeft = RightToLeft.No

        lvFiles.Items.Clear()
        If e.Node.Tag Is Nothing Then Return
        Dim selectedPath As String = e.Node.Tag.ToString()
        ' Clearing the children first drops the placeholder and any earlier listing, so selecting
        ' a folder again rebuilds its subfolders instead of adding them twice.
        e.Node.Nodes.Clear()
        Try
            For Each dir As String In Directory.GetDirectories(selectedPath)
                Dim node As New TreeNode(Path.GetFileName(dir))
                node.Tag = dir
                node.Nodes.Add("...")
                e.Node.Nodes.Add(node)
            Next

            For Each file As String In Directory.GetFiles(selectedPath)
                Dim fileInfo As New FileInfo(file)
                Dim item As New ListViewItem(fileInfo.Name)
                ' The date and size texts written here are the formats the comparer parses back
                ' for columns 1 and 2, so a change to one needs a matching change to the other.
                item.SubItems.Add(fileInfo.LastWriteTime.ToString("yyyy/MM/dd HH:mm"))
                item.SubItems.Add(fileInfo.Length.ToString("N0") & " بایت")
                lvFiles.Items.Add(item)
            Next
        Catch ex As Exception
            ' خطا در دسترسی به پوشه نادیده گرفته می‌شود
        End Try
    End Sub
    Private Sub lvFiles_DoubleClick(sender As Object, e As EventArgs) Handles lvFiles.DoubleClick
        If lvFiles.SelectedItems.Count > 0 Then
            ' Only the name is copied, and the folder stays whichever node is selected in the
            ' tree.
            txtName.Text = lvFiles.SelectedItems(0).Text
        End If
    End Sub

    Private Sub lvFiles_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvFiles.ColumnClick
        ' For example, clicking the size column twice sorts ascending, then descending, and
        ' clicking the date column next starts again at ascending.
        If e.Column = sortColumn Then
            sortAscending = Not sortAscending
        Else
            sortColumn = e.Column
            sortAscending = True
        End If
        ' Assigning a new sorter makes the list sort itself at once.
        lvFiles.ListViewItemSorter = New ListViewItemComparer(e.Column, sortAscending)
    End Sub
    Private Function CanSaveFile() As Boolean
        ' The name is checked against the characters invalid in a file name, so a name containing
        ' a path separator is rejected while ValidateNames is on.
        If ValidateNames AndAlso txtName.Text.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            MessageBox.Show("نام فایل نامعتبر است!", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' DefaultExt is appended as is, so it needs its dot: "report" with ".txt" gives
        ' "report.txt". This runs before the checks below, which therefore see the name as saved.
        If AddExtension AndAlso Not Path.HasExtension(txtName.Text) AndAlso Not String.IsNullOrEmpty(DefaultExt) Then
            txtName.Text &= DefaultExt
        End If

        ' btnSave_Click repeats this same expression, so both must stay in step or the checked
        ' path and the saved path could differ.
        Dim selectedPath As String = If(tvFolders.SelectedNode?.Tag?.ToString(), InitialDirectory)
        Dim fullPath As String = Path.Combine(selectedPath, txtName.Text)

        If CheckFileExists AndAlso Not File.Exists(fullPath) Then
            MessageBox.Show("فایل انتخاب شده وجود ندارد!", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Answering Yes falls through to True, and the file is later truncated by btnSave_Click.
        If OverwritePrompt AndAlso File.Exists(fullPath) Then
            Dim result = MessageBox.Show("فایل وجود دارد. بازنویسی شود؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If result = DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not CanSaveFile() Then Return

        Dim selectedPath As String = If(tvFolders.SelectedNode?.Tag?.ToString(), InitialDirectory)
        ' txtName already carries any extension that CanSaveFile appended, so this is the path
        ' that was checked.
        SelectedFilePath = Path.Combine(selectedPath, txtName.Text)

        Try
            ' FileMode.Create makes a new file or truncates an existing one to zero length, and
            ' the stream closes at once, leaving an empty file at SelectedFilePath.
            Using stream As New FileStream(SelectedFilePath, FileMode.Create)
                ' فقط برای بررسی امکان ایجاد فایل
            End Using

            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On failure the dialog stays open with its result unchanged, so the user can pick
            ' another name or folder.
            MessageBox.Show("خطا در ذخیره فایل: " & ex.Message, "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Class ListViewItemComparer
        Implements IComparer
        Private col As Integer
        Private asc As Boolean

        Public Sub New(column As Integer, ascending As Boolean)
            col = column
            asc = ascending
        End Sub

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim item1 As ListViewItem = CType(x, ListViewItem)
            Dim item2 As ListViewItem = CType(y, ListViewItem)
            Dim result As Integer

            Select Case col
                Case 1 ' ستون تاریخ
                    Dim date1 As DateTime = DateTime.Parse(item1.SubItems(col).Text)
                    Dim date2 As DateTime = DateTime.Parse(item2.SubItems(col).Text)
                    result = date1.CompareTo(date2)

                Case 2 ' ستون حجم
                    ' NumberStyles.Number accepts the group separators written by "N0", so "1,234
                    ' بایت" becomes 1234 once the suffix is removed.
                    Dim size1 As Long = Long.Parse(item1.SubItems(col).Text.Replace(" بایت", ""), Globalization.NumberStyles.Number)
                    Dim size2 As Long = Long.Parse(item2.SubItems(col).Text.Replace(" بایت", ""), Globalization.NumberStyles.Number)
                    result = size1.CompareTo(size2)

                Case Else
                    result = String.Compare(item1.SubItems(col).Text, item2.SubItems(col).Text)
            End Select

            ' Descending order negates the result, so items compared as 1 ascending compare as -1
            ' descending.
            Return If(asc, result, -result)
        End Function
    End Class

End Class
