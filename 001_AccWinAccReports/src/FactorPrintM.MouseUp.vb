' Lets the user lay out a printed invoice on screen and keep those layouts as named definitions.
' The user drags items on the paper panel with the left button; the drag distance is converted
' into layout units and added to one position, or a group of positions, of ActiveFactor, and
' SetLocations then redraws. The Options menu lists stored definitions from dsDefinition, and the
' File menu lists .pdef files in DefFilePath. Both kinds of entry replace FormDefinition, which
' the save and load buttons write to and read from disk. The sample command reloads a different
' invoice through ApplyOptions so the layout can be previewed against real data.
Imports System.IO
Imports System.Windows.Forms.Control
Imports CrystalDecisions.CrystalReports.Engine

Imports CrystalDecisions.Shared
Imports AccWin.AccTools
Imports AccWin.AccTools.Ajax
Imports DorraTia
Imports DorraTia.AzFunctions
Imports AccWin.AccTools.AccFunctions
Imports System.Collections.Generic
Imports System.ComponentModel
Imports AccWinData
Imports AccWin.AccTools.AccTypes
Imports Telerik.WinControls.UI
Imports System.Drawing

Partial Public Class FactorPrintM
    Inherits BaseFormRad

    ''' <summary>
    ''' Ends a drag that was started on the paper panel. MouseDownStart.X equal to zero means no
    ''' drag is in progress, so a mouse-up with no matching press does nothing.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlPaper.MouseUp
        If MouseDownStart.X = 0 Then Exit Sub
        ' A mouse-up from any button other than the left one cancels the drag. It clears the start
        ' marker and redraws, so items shown in a provisional place go back to their stored
        ' locations.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If
        ' A double click ends here and leaves MouseDownStart as it is, so the next single-click
        ' release is still measured from that start point.
        If e.Clicks > 1 Then Exit Sub
        ' The status strip shows the raw pixel offset from the press point, before any scaling, so
        ' the user can see how far the pointer travelled.
        tspInfo.Text = "X:" & e.Location.X - MouseDownStart.X & "   Y:" & e.Location.Y - MouseDownStart.Y
        ' Moved is start minus end, divided by DPM and then by ZoomRatio, which turns screen
        ' pixels into layout units independent of zoom. For example, a start X of 300, an end X of
        ' 260, DPM 4 and ZoomRatio 2 give (300-260)/4/2 = 5. Dragging left or up gives positive
        ' values, and CInt rounds fractional results to the nearest whole number.
        Dim Moved As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))

        ' A drag too short to reach one layout unit returns before the start point is cleared, so
        ' the drag keeps going and a later release is measured from the original press.
        If Moved.X = 0 AndAlso Moved.Y = 0 Then Exit Sub
        MouseDownStart.X = 0
        MouseDownStart.Y = 0
        ' The start point is cleared before this check, so in design mode, or when nothing is
        ' selected, the drag still ends but no location changes.
        If DesignMode OrElse ActiveItem = ActiveItems.None Then Exit Sub

        ' Each case maps the selected item to the ActiveFactor field or fields it controls. Later
        ' cases follow one pattern: Loc fields take the whole Point, Line cases take only Moved.X
        ' for a column width, and the height cases take only Moved.Y.
        Select Case ActiveItem
            ' Selecting the buyer block moves the buyer name together with every buyer value and
            ' label, so the block keeps its internal arrangement. BuyerSignLoc is not in this
            ' group and moves only through its own BuyerSign case.
            Case ActiveItems.Buyer
                MoveLocation(ActiveFactor.BuyerLoc, Moved)
                MoveLocation(ActiveFactor.BuyerAddressLoc, Moved)
                MoveLocation(ActiveFactor.BuyerAddressLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerEmailLoc, Moved)
                MoveLocation(ActiveFactor.BuyerEmailLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerFaxLoc, Moved)
                MoveLocation(ActiveFactor.BuyerFaxLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, Moved)
                MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerTelLoc, Moved)
                MoveLocation(ActiveFactor.BuyerTelLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerTitleLoc, Moved)
                MoveLocation(ActiveFactor.BuyerTitleLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerWebLoc, Moved)
                MoveLocation(ActiveFactor.BuyerWebLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerShenasLoc, Moved)
                MoveLocation(ActiveFactor.BuyerShenasLblLoc, Moved)
                MoveLocation(ActiveFactor.BuyerPostiLoc, Moved)
                MoveLocation(ActiveFactor.BuyerPostiLblLoc, Moved)

            ' The cases from here to the Seller block each move a single field, letting the user
            ' fine-tune one element inside a block that was first placed as a group.
            Case ActiveItems.BuyerAddress
                MoveLocation(ActiveFactor.BuyerAddressLoc, Moved)

            Case ActiveItems.BuyerAddressLbl
                MoveLocation(ActiveFactor.BuyerAddressLblLoc, Moved)

            Case ActiveItems.BuyerEmail
                MoveLocation(ActiveFactor.BuyerEmailLoc, Moved)

            Case ActiveItems.BuyerEmailLbl
                MoveLocation(ActiveFactor.BuyerEmailLblLoc, Moved)

            Case ActiveItems.BuyerFax
                MoveLocation(ActiveFactor.BuyerFaxLoc, Moved)

            Case ActiveItems.BuyerFaxLbl
                MoveLocation(ActiveFactor.BuyerFaxLblLoc, Moved)

            Case ActiveItems.BuyerFinancialCode
                MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, Moved)

            Case ActiveItems.BuyerFinancialCodeLbl
                MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, Moved)

            Case ActiveItems.BuyerSign
                MoveLocation(ActiveFactor.BuyerSignLoc, Moved)

            Case ActiveItems.BuyerTel
                MoveLocation(ActiveFactor.BuyerTelLoc, Moved)

            Case ActiveItems.BuyerTelLbl
                MoveLocation(ActiveFactor.BuyerTelLblLoc, Moved)

            Case ActiveItems.BuyerTitle
                MoveLocation(ActiveFactor.BuyerTitleLoc, Moved)

            Case ActiveItems.BuyerTitleLbl
                MoveLocation(ActiveFactor.BuyerTitleLblLoc, Moved)

            Case ActiveItems.BuyerWeb
                MoveLocation(ActiveFactor.BuyerWebLoc, Moved)

            Case ActiveItems.BuyerWebLbl
                MoveLocation(ActiveFactor.BuyerWebLblLoc, Moved)

            Case ActiveItems.BuyerShenas
                MoveLocation(ActiveFactor.BuyerShenasLoc, Moved)

            Case ActiveItems.BuyerShenasLbl
                MoveLocation(ActiveFactor.BuyerShenasLblLoc, Moved)

            Case ActiveItems.BuyerPosti
                MoveLocation(ActiveFactor.BuyerPostiLoc, Moved)

            Case ActiveItems.BuyerPostiLbl
                MoveLocation(ActiveFactor.BuyerPostiLblLoc, Moved)

            Case ActiveItems.DateOf
                MoveLocation(ActiveFactor.DateLoc, Moved)

            Case ActiveItems.DateOfLbl
                MoveLocation(ActiveFactor.DateLblLoc, Moved)

            Case ActiveItems.Description
                MoveLocation(ActiveFactor.DescriptionLoc, Moved)

            Case ActiveItems.DescriptionLbl
                MoveLocation(ActiveFactor.DescriptionLblLoc, Moved)

            ' Column separators are dragged sideways only, so just the horizontal component
            ' changes the column width. Vertical movement is ignored.
            Case ActiveItems.DescriptionLine
                MoveLocation(ActiveFactor.DescriptionWidth, Moved.X)

            ' The height of the detail title row changes only with vertical movement. ItemHeight
            ' below works the same way for each detail row.
            Case ActiveItems.DetailTitleHeight
                MoveLocation(ActiveFactor.DetailTitleHeight, Moved.Y)

            Case ActiveItems.Avarez
                MoveLocation(ActiveFactor.AvarezLoc, Moved)

            Case ActiveItems.AvarezLbl
                MoveLocation(ActiveFactor.AvarezLblLoc, Moved)

            Case ActiveItems.Haml
                MoveLocation(ActiveFactor.HamlLoc, Moved)

            Case ActiveItems.HamlLbl
                MoveLocation(ActiveFactor.HamlLblLoc, Moved)

            Case ActiveItems.PrePay
                MoveLocation(ActiveFactor.PrePayLoc, Moved)

            Case ActiveItems.PrePayLbl
                MoveLocation(ActiveFactor.PrePayLblLoc, Moved)

            Case ActiveItems.Discont
                MoveLocation(ActiveFactor.DiscontLoc, Moved)

            Case ActiveItems.DiscontLbl
                MoveLocation(ActiveFactor.DiscontLblLoc, Moved)

            Case ActiveItems.DiscontTotal
                MoveLocation(ActiveFactor.DiscontTotalLoc, Moved)

            Case ActiveItems.DiscontTotalLbl
                MoveLocation(ActiveFactor.DiscontTotalLblLoc, Moved)

            Case ActiveItems.ItemHeight
                MoveLocation(ActiveFactor.ItemHeight, Moved.Y)

            Case ActiveItems.Logo
                MoveLocation(ActiveFactor.LogoLoc, Moved)

            ' Margin takes the whole Point, so one drag can shift both the horizontal and the
            ' vertical page margin.
            Case ActiveItems.Margin
                MoveLocation(ActiveFactor.Margin, Moved)

            Case ActiveItems.NetPriceLine
                MoveLocation(ActiveFactor.NetPriceWidth, Moved.X)

            Case ActiveItems.ZowjKolLine
                MoveLocation(ActiveFactor.ZowjKolWidth, Moved.X)

            Case ActiveItems.ZowjInUnitLine
                MoveLocation(ActiveFactor.ZowjInUnitLineWidth, Moved.X)

            Case ActiveItems.WidthLine
                MoveLocation(ActiveFactor.WidthWidth, Moved.X)

            Case ActiveItems.LenghtLine
                MoveLocation(ActiveFactor.LenghtWidth, Moved.X)

            Case ActiveItems.HeighLine
                MoveLocation(ActiveFactor.HeighWidth, Moved.X)

            Case ActiveItems.Number
                MoveLocation(ActiveFactor.NumberLoc, Moved)

            Case ActiveItems.NumberLbl
                MoveLocation(ActiveFactor.NumberLblLoc, Moved)

            Case ActiveItems.TaxStatusLbl
                MoveLocation(ActiveFactor.TaxStatusLblLoc, Moved)

            Case ActiveItems.TaxStatus
                MoveLocation(ActiveFactor.TaxStatusLoc, Moved)

            Case ActiveItems.TaxidLbl
                MoveLocation(ActiveFactor.TaxidLblLoc, Moved)

            Case ActiveItems.Taxid
                MoveLocation(ActiveFactor.TaxidLoc, Moved)

            Case ActiveItems.IrTaxidLbl
                MoveLocation(ActiveFactor.IrTaxidLblLoc, Moved)

            Case ActiveItems.IrTaxid
                MoveLocation(ActiveFactor.IrTaxidLoc, Moved)

            Case ActiveItems.IrTaxNumLbl
                MoveLocation(ActiveFactor.IrTaxNumLblLoc, Moved)

            Case ActiveItems.IrTaxNum
                MoveLocation(ActiveFactor.IrTaxNumLoc, Moved)

            Case ActiveItems.TaxRefLbl
                MoveLocation(ActiveFactor.TaxRefLblLoc, Moved)

            Case ActiveItems.TaxRef
                MoveLocation(ActiveFactor.TaxRefLoc, Moved)

            Case ActiveItems.TaxFormTypeLbl
                MoveLocation(ActiveFactor.TaxFormTypeLblLoc, Moved)

            Case ActiveItems.TaxFormType
                MoveLocation(ActiveFactor.TaxFormTypeLoc, Moved)

            Case ActiveItems.TolidAzLbl
                MoveLocation(ActiveFactor.TolidAzLblLoc, Moved)

            Case ActiveItems.TolidAz
                MoveLocation(ActiveFactor.TolidAzLoc, Moved)

            Case ActiveItems.TolidLbl
                MoveLocation(ActiveFactor.TolidLblLoc, Moved)

            Case ActiveItems.Tolid
                MoveLocation(ActiveFactor.TolidLoc, Moved)

            Case ActiveItems.Payable
                MoveLocation(ActiveFactor.PayableLoc, Moved)

            Case ActiveItems.PayableAlphabet
                MoveLocation(ActiveFactor.PayableAlphabetLoc, Moved)

            Case ActiveItems.PayableLbl
                MoveLocation(ActiveFactor.PayableLblLoc, Moved)

            ' Selecting the seller block moves the seller name with all seller values and labels.
            ' Unlike the buyer group, it also includes SellerSignLoc.
            Case ActiveItems.Seller
                MoveLocation(ActiveFactor.SellerLoc, Moved)
                MoveLocation(ActiveFactor.SellerAddressLoc, Moved)
                MoveLocation(ActiveFactor.SellerAddressLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerEmailLoc, Moved)
                MoveLocation(ActiveFactor.SellerEmailLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerFaxLoc, Moved)
                MoveLocation(ActiveFactor.SellerFaxLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerFinancialCodeLoc, Moved)
                MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerSignLoc, Moved)
                MoveLocation(ActiveFactor.SellerTelLoc, Moved)
                MoveLocation(ActiveFactor.SellerTelLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerTitleLoc, Moved)
                MoveLocation(ActiveFactor.SellerTitleLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerWebLoc, Moved)
                MoveLocation(ActiveFactor.SellerWebLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerShenasLoc, Moved)
                MoveLocation(ActiveFactor.SellerShenasLblLoc, Moved)
                MoveLocation(ActiveFactor.SellerPostiLoc, Moved)
                MoveLocation(ActiveFactor.SellerPostiLblLoc, Moved)

            Case ActiveItems.SellerAddress
                MoveLocation(ActiveFactor.SellerAddressLoc, Moved)

            Case ActiveItems.SellerAddressLbl
                MoveLocation(ActiveFactor.SellerAddressLblLoc, Moved)

            Case ActiveItems.SellerEmail
                MoveLocation(ActiveFactor.SellerEmailLoc, Moved)

            Case ActiveItems.SellerEmailLbl
                MoveLocation(ActiveFactor.SellerEmailLblLoc, Moved)

            Case ActiveItems.SellerFax
                MoveLocation(ActiveFactor.SellerFaxLoc, Moved)

            Case ActiveItems.SellerFaxLbl
                MoveLocation(ActiveFactor.SellerFaxLblLoc, Moved)

            Case ActiveItems.SellerFinancialCode
                MoveLocation(ActiveFactor.SellerFinancialCodeLoc, Moved)

            Case ActiveItems.SellerFinancialCodeLbl
                MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, Moved)

            Case ActiveItems.SellerSign
                MoveLocation(ActiveFactor.SellerSignLoc, Moved)

            Case ActiveItems.SellerTel
                MoveLocation(ActiveFactor.SellerTelLoc, Moved)

            Case ActiveItems.SellerTelLbl
                MoveLocation(ActiveFactor.SellerTelLblLoc, Moved)

            Case ActiveItems.SellerTitlelbl
                MoveLocation(ActiveFactor.SellerTitleLblLoc, Moved)

            Case ActiveItems.SellerTitle
                MoveLocation(ActiveFactor.SellerTitleLoc, Moved)

            Case ActiveItems.SellerWeb
                MoveLocation(ActiveFactor.SellerWebLoc, Moved)

            Case ActiveItems.SellerWebLbl
                MoveLocation(ActiveFactor.SellerWebLblLoc, Moved)

            Case ActiveItems.SellerShenas
                MoveLocation(ActiveFactor.SellerShenasLoc, Moved)

            Case ActiveItems.SellerShenasLbl
                MoveLocation(ActiveFactor.SellerShenasLblLoc, Moved)

            Case ActiveItems.SellerPosti
                MoveLocation(ActiveFactor.SellerPostiLoc, Moved)

            Case ActiveItems.SellerPostiLbl
                MoveLocation(ActiveFactor.SellerPostiLblLoc, Moved)

            Case ActiveItems.SellType
                MoveLocation(ActiveFactor.SellTypeLoc, Moved)

            Case ActiveItems.ValueSum
                MoveLocation(ActiveFactor.ValueSumLoc, Moved)

            Case ActiveItems.SellTypeLbl
                MoveLocation(ActiveFactor.SellTypeLblLoc, Moved)

            Case ActiveItems.Sum
                MoveLocation(ActiveFactor.SumLoc, Moved)

            Case ActiveItems.SumLbl
                MoveLocation(ActiveFactor.SumLblLoc, Moved)

            Case ActiveItems.SumLine
                MoveLocation(ActiveFactor.SumWidth, Moved.X)

            ' Selecting the summary area moves the summary box and every total, tax, discount,
            ' prepayment, payable and sale-type field listed here by the same amount. They stay
            ' aligned with each other, but the fields keep their own stored positions.
            Case ActiveItems.Summary
                MoveLocation(ActiveFactor.SummaryLoc, Moved)
                MoveLocation(ActiveFactor.SumLoc, Moved)
                MoveLocation(ActiveFactor.SumLblLoc, Moved)
                MoveLocation(ActiveFactor.PayableLoc, Moved)
                MoveLocation(ActiveFactor.PayableLblLoc, Moved)
                MoveLocation(ActiveFactor.AvarezLoc, Moved)
                MoveLocation(ActiveFactor.AvarezLblLoc, Moved)
                MoveLocation(ActiveFactor.HamlLoc, Moved)
                MoveLocation(ActiveFactor.HamlLblLoc, Moved)
                MoveLocation(ActiveFactor.PrePayLoc, Moved)
                MoveLocation(ActiveFactor.PrePayLblLoc, Moved)
                MoveLocation(ActiveFactor.DiscontLoc, Moved)
                MoveLocation(ActiveFactor.DiscontLblLoc, Moved)
                MoveLocation(ActiveFactor.ValueSumLoc, Moved)
                MoveLocation(ActiveFactor.SellTypeLoc, Moved)
                MoveLocation(ActiveFactor.SellTypeLblLoc, Moved)
                MoveLocation(ActiveFactor.DiscontTotalLoc, Moved)
                MoveLocation(ActiveFactor.DiscontTotalLblLoc, Moved)

            Case ActiveItems.Title
                MoveLocation(ActiveFactor.TitleLoc, Moved)
            Case ActiveItems.GrandTotalLine
                MoveLocation(ActiveFactor.GrandTotalWidth, Moved.X)
            Case ActiveItems.MaliatAvarezLine
                MoveLocation(ActiveFactor.MaliatAvarezWidth, Moved.X)
            Case ActiveItems.DiscontTotalLine
                MoveLocation(ActiveFactor.DiscontTotalWidth, Moved.X)
            Case ActiveItems.DiscontLine
                MoveLocation(ActiveFactor.DiscontWidth, Moved.X)
            Case ActiveItems.TotalPriceLine
                MoveLocation(ActiveFactor.TotalPriceWidth, Moved.X)
            Case ActiveItems.UnitLine
                MoveLocation(ActiveFactor.UnitWidth, Moved.X)
            Case ActiveItems.ValueLine
                MoveLocation(ActiveFactor.ValueWidth, Moved.X)
        End Select
        ' Redraws only after a location was applied. Every path that returns earlier leaves the
        ' display as it was.
        SetLocations()

    End Sub


    ''' <summary>
    ''' Recomputes the zoom so the whole page fits the view.
    ''' </summary>
    Private Sub miFullPage_Click(sender As Object, e As EventArgs) Handles miFullPage.Click
        SetAutoZoomRatio()
    End Sub

    ''' <summary>
    ''' Shows the details of each scroll event of the main panel in the status strip. Nothing in the
    ''' layout changes.
    ''' </summary>
    Private Sub pnlMain_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles pnlMain.Scroll
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString()
    End Sub

    ''' <summary>
    ''' Handles the definition entries that miOptions_DropDownOpening adds to the menu. The clicked
    ''' item's Tag holds the ID of its dsDefinition row, and that row's trimmed Description becomes
    ''' the active FormDefinition.
    ''' </summary>
    Private Sub miNewDef_Click(sender As Object, e As EventArgs)
        miNewDef = DirectCast(sender, ToolStripMenuItem)
        Dim id As Long = CLng(miNewDef.Tag)
        FormDefinition = dsDefinition.FindByID(id).Description.Trim
        ' ApplyOptions runs before SetLocations so the new definition is applied to the current
        ' invoice row before items are placed on the paper.
        ApplyOptions(FactorRow)
        SetLocations()
    End Sub

    ''' <summary>
    ''' Rebuilds the dynamic part of the Options menu each time it opens. The first six items are
    ''' fixed, and everything after them is removed so entries do not pile up from earlier openings.
    ''' </summary>
    Private Sub miOptions_DropDownOpening(sender As Object, e As EventArgs) Handles miOptions.DropDownOpening
        While miOptions.DropDownItems.Count > 6
            miOptions.DropDownItems.RemoveAt(6)
        End While

        ' Adds one entry for each row in dsDefinition, showing its Title and keeping its ID in Tag
        ' for miNewDef_Click. With no rows, only the six fixed items remain.
        For Each def As AccWinData.dsApplication.SmallListsRow In dsDefinition
            miNewDef = New ToolStripMenuItem()
            miNewDef.Text = def.Title
            miNewDef.Tag = def.ID
            AddHandler miNewDef.Click, AddressOf miNewDef_Click
            miOptions.DropDownItems.Add(miNewDef)
        Next
    End Sub

    ''' <summary>
    ''' Puts the clicked file entry's name into the file name box and runs the load button's click
    ''' handler. The entry therefore goes through the same length check, existence check and error
    ''' handling as a typed name.
    ''' </summary>
    Private Sub miOpenDef_Click(ByVal sender As Object, ByVal e As EventArgs)
        txtFileName.Text = sender.Text
        btnLoadFile.PerformClick()
    End Sub


    ''' <summary>
    ''' Rebuilds the File menu's list of saved layout files each time it opens. The first four items
    ''' are fixed, and entries from earlier openings are removed.
    ''' </summary>
    Private Sub miFile_DropDownOpening(sender As Object, e As EventArgs)
        While miFile.DropDownItems.Count > 4
            miFile.DropDownItems.RemoveAt(4)
        End While
        ' The folder is created if it is missing, so GetFiles does not throw on a first run. An
        ' empty folder adds no entries.
        If Not Directory.Exists(DefFilePath) Then Directory.CreateDirectory(DefFilePath)
        Dim ListOfFiles() As String
        ListOfFiles = Directory.GetFiles(DefFilePath, "*.pdef")

        For Each def As String In ListOfFiles
            miNewDef = New ToolStripMenuItem()
            ' Strips the folder path, its separator and the ".pdef" extension, leaving the bare
            ' name. For example, with DefFilePath "C:\Defs" (length 7) and file "C:\Defs\abc.pdef"
            ' (length 16), Substring(8, 16-7-6) gives "abc". This assumes DefFilePath has no
            ' trailing separator.
            miNewDef.Text = def.Substring(DefFilePath.Length + 1, def.Length - DefFilePath.Length - 6)
            AddHandler miNewDef.Click, AddressOf miOpenDef_Click
            miFile.DropDownItems.Add(miNewDef)
        Next
    End Sub

    ''' <summary>
    ''' In auto-print mode the form prints right after it is shown and then closes, so the user
    ''' never interacts with it. Otherwise showing the form does nothing extra.
    ''' </summary>
    Private Sub FactorPrintM_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If IsAutoPrint Then
            btnPrint.PerformClick()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Asks for another invoice number of the same DefineType to preview the layout with, starting
    ''' from the current invoice's number.
    ''' </summary>
    Private Sub miSampleForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ActiveNumber As Long
        ActiveNumber = FactorRow.Number
        Using DB As New Factor
            Using NewNum As New GetNewNumber
                ' The dialog repeats while the user confirms a number that has no invoice.
                ' Cancelling ends the loop. Entering the current invoice's number also ends it,
                ' with no reload.
                Do While NewNum.ShowDialog(ActiveNumber, "شماره فاکتور مورد نظر برای نمونه را تعیین کنید:", ActiveNumber) = Windows.Forms.DialogResult.OK
                    If FactorRow.Number <> ActiveNumber Then
                        ' GetIDByNumber returns a negative ID when no invoice has that number. The
                        ' message then uses the form title from its fifth character onward, and
                        ' Continue Do asks again.
                        Dim id As Long = DB.GetIDByNumber(ActiveNumber, DefineType)
                        If id < 0 Then
                            dalsaTor.Show(Me.Text.Substring(4) & " شماره " & ActiveNumber & " وجود ندارد. لطفاً شماره دیگری انتخاب نمایید.")
                            Continue Do
                        Else
                            ' The invoice is loaded into dsMain first and then looked up in its
                            ' AccFactor table. FactorRow and the applied options change only if
                            ' that row is really there afterwards.
                            DB.FindByID(id, dsMain)
                            If dsMain.AccFactor.FindByID(id) IsNot Nothing Then
                                FactorRow = dsMain.AccFactor.FindByID(id)
                                ApplyOptions(FactorRow)
                            End If
                        End If
                    End If
                    Exit Do
                Loop
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Saves the current FormDefinition text to DefFilePath under the typed name with a .pdef
    ''' extension. Surrounding spaces are trimmed first, and names shorter than five characters are
    ''' rejected.
    ''' </summary>
    Private Sub btnSaveFile_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Directory.Exists(DefFilePath) Then Directory.CreateDirectory(DefFilePath)
        txtFileName.Text = txtFileName.Text.Trim
        If txtFileName.Text.Length < 5 Then
            dalsaTor.Show("اسم فایل الگوی چاپ باید بیش از 5 حرف باشد")
            Exit Sub
        End If
        Dim FileName As String = DefFilePath & "\" & Me.txtFileName.Text & ".pdef"
        ' Any existing file with that name is deleted before writing. If the delete fails, the
        ' error is reported and shown, and the save stops before anything is written.
        If File.Exists(FileName) Then
            Try
                File.Delete(FileName)
            Catch ex As Exception
                Common.ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "", "خطا در حذف فایل" & vbCrLf & FileName)
                Exit Sub
            End Try
        End If
        Try
            ' With append set to False, StreamWriter creates the file fresh. The Using block
            ' disposes the writer even if Write throws, and the Catch below then reports the
            ' failure.
            Using w As TextWriter = New StreamWriter(FileName, False)
                w.Write(FormDefinition)
                w.Close()
                w.Dispose()
            End Using
            dalsaTor.Show("تعریف چاپ فاکتور در فایل زیر ذخیره شد." & vbCr & vbCr & FileName)
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "خطا در ایجاد فایل" & vbCrLf & FileName)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a layout from DefFilePath\name.pdef into FormDefinition. It uses the same trimming and
    ''' length rule as saving, and reports a missing file instead of throwing.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Directory.Exists(DefFilePath) Then Directory.CreateDirectory(DefFilePath)
        txtFileName.Text = txtFileName.Text.Trim
        If txtFileName.Text.Length < 5 Then
            dalsaTor.Show("اسم فایل الگوی چاپ باید بیش از 5 حرف باشد")
            Exit Sub
        End If
        Dim FileName As String = DefFilePath & "\" & Me.txtFileName.Text & ".pdef"
        If Not File.Exists(FileName) Then
            dalsaTor.Show("فایل تعریف چاپ فاکتور در مسیر زیر یافت نشد." & vbCr & vbCr & FileName)
            Exit Sub
        End If
        Try
            Using r As TextReader = New StreamReader(FileName)
                ' The whole file replaces FormDefinition. SetPictureSize and Refresh then run so
                ' the paper size and drawing match the loaded definition before the confirmation
                ' appears.
                FormDefinition = r.ReadToEnd()
                SetPictureSize()
                Refresh()
                r.Close()
                r.Dispose()
            End Using

            dalsaTor.Show("اطلاعات تعریف چاپ فاکتور بازخوانی شد." & vbCr & vbCr & "<B><BLU>" & txtFileName.Text & "</BLU></B>")
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "خطا در خواندن از فایل" & vbCrLf & FileName)
        End Try
    End Sub


    Partial Public Class RowComparer
        Inherits Comparer(Of dsFactor.ViwAccFactorDetailRow)

    End Class

End Class
