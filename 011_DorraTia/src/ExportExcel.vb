Imports System.IO
Imports System.Data
Imports System.Text
Imports System.Threading
Imports System.Security.Permissions
Imports System.Xml

Public Class ExportExcel

    ''' <summary>
    ''' Shows a save dialog and writes dt as XML (first filter) or Excel (any other). Returns True
    ''' when the user cancels the dialog.
    ''' </summary>
    Public Shared Function ReviewBeforeExport(ByRef dt As DataTable, ByVal TableName As String, ByVal InitialDirectory As String) As Boolean
        Dim dlgSave As New SaveFileDialog
        dlgSave.InitialDirectory = InitialDirectory
        dlgSave.OverwritePrompt = True 'Confirm overwrite
        dlgSave.CheckFileExists = False
        dlgSave.CheckPathExists = True
            dlgSave.RestoreDirectory = True 'Restore previously selected directory
            dlgSave.Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."
            ' Characters Windows forbids in file names become spaces so the suggested name is
            ' accepted, e.g. "Sales/Q1" becomes "Sales Q1".
            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            dlgSave.FileName = TableName & ".xls"
            dlgSave.DefaultExt = "xls"
            dlgSave.Filter = "XML files (*.XML)|*.xml|Excel files (*.XLS)|*.xls"
            ' FilterIndex is 1-based, so 2 picks the Excel entry, matching the .xls default name.
            dlgSave.FilterIndex = 2
            dlgSave.AddExtension = True

        If dlgSave.ShowDialog = DialogResult.OK Then
            If dlgSave.FileName <> "" Then
                ' Index 1 is the XML entry of Filter, so reordering Filter changes which export
                ' runs.
                If dlgSave.FilterIndex = 1 Then
                    ExportXML(dlgSave.FileName, dt)
                Else
                    Return mExportExel(dlgSave.FileName, dt)
                End If
            End If
        End If
        dlgSave.Dispose()
        Return True
    End Function

    Public Shared Function ExportXML(ByVal FileName As String, ByVal dt As DataTable) As Boolean
        Dim XMLwriter As New XmlTextWriter(FileName, Encoding.UTF8)
        XMLwriter.Formatting = Formatting.Indented
        ' IgnoreSchema writes rows only, so reading the file back needs a table whose columns are
        ' already defined.
        dt.WriteXml(XMLwriter, XmlWriteMode.IgnoreSchema, False)
        XMLwriter.Close()
        DalsaTor.Show("تعداد «" & dt.Rows.Count & "» سطر با موفقيت ذخيره شد.")
        Return True
    End Function

    Private Shared Function mExportExel(ByVal FileName As String, ByVal dt As DataTable) As Boolean
        ' OpenView has the library open the saved file once the export ends.
        Dim AppExcelExport As New Spire.DataExport.XLS.CellExport With { _
                          .ActionAfterExport = Spire.DataExport.Common.ActionType.OpenView, _
                          .AutoFitColWidth = True}
        With AppExcelExport
            With AppExcelExport.DataFormats
                .CultureName = "fa-IR"
                ' These patterns group thousands and keep two decimals, e.g. 1234567.5 becomes
                ' 1,234,567.50.
                .Currency = "#,###,##0.00"
                .DateTime = "yyyy-M-d H:mm"
                .Float = "#,###,##0.00"
                .Integer = "#,###,##0"
                .Time = "H:mm"
            End With
            With AppExcelExport.SheetOptions
                .AggregateFormat.Font.Name = "B Koodak Bold" 'aggregate text format 
                .CustomDataFormat.Font.Name = "B Koodak Bold" 'custom text format 
                .DefaultFont.Name = "Arial" 'default text format 
                .FooterFormat.Font.Name = "B Titr" 'footer text format 
                .HeaderFormat.Font.Name = "B Titr" 'header text format 
                With .HyperlinkFormat ' hyperlink text format 
                    .Font.Color = Spire.DataExport.XLS.CellColor.Blue
                    .Font.Name = "B Trafic"
                    .Font.Underline = Spire.DataExport.XLS.XlsFontUnderline.Single
                End With
                With .NoteFormat 'note text format 
                    .Alignment.Horizontal = Spire.DataExport.XLS.HorizontalAlignment.Center
                    .Alignment.Vertical = Spire.DataExport.XLS.VerticalAlignment.Top
                    .Font.Bold = True
                    .Font.Name = "Tahoma"
                    .Font.Size = 8
                End With
                .TitlesFormat.Font.Bold = True 'titles format 
                .TitlesFormat.Font.Name = "B Titr"
            End With
            'vars 
            .FileName = FileName
            .DataSource = Spire.DataExport.Common.ExportSource.DataTable
            .DataTable = dt
            Dim numDeci, perDeci, curDeci As String
            ' The thread culture's decimal separators are saved here, set to "." only while
            ' SaveToFile runs, and restored below, so the caller's culture is unchanged
            ' afterwards.
            With Thread.CurrentThread.CurrentCulture.NumberFormat
                numDeci = .NumberDecimalSeparator
                perDeci = .PercentDecimalSeparator
                curDeci = .CurrencyDecimalSeparator

                .NumberDecimalSeparator = "."
                .PercentDecimalSeparator = "."
                .CurrencyDecimalSeparator = "."
            End With
            ' Any exception from the save is caught here so the separator restore below always
            ' runs.
            Try
                .SaveToFile()
            Catch ex As Exception
            End Try
            With Thread.CurrentThread.CurrentCulture.NumberFormat
                .NumberDecimalSeparator = numDeci
                .PercentDecimalSeparator = perDeci
                .CurrencyDecimalSeparator = curDeci
            End With

            Return True
        End With
    End Function

End Class
