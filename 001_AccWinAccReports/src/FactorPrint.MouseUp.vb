' Ends drags on pnlPaper and handles the menu and file events of the factor print-layout form.
' When a left-button drag ends, the pixel distance from MouseDownStart is converted to layout
' units. MoveLocation then applies it to whichever ActiveFactor position or width ActiveItem
' selects, and SetLocations redraws. The layout itself is the FormDefinition text. Menu entries
' fill it from dsDefinition rows, and the save and load buttons write it to or read it from .pdef
' files in DefFilePath. Both drop-down menus are rebuilt on each opening after a fixed number of
' leading items, reusing the miNewDef field as a scratch reference; IsAutoPrint makes the form
' print and close as soon as it is shown.
Imports System.ComponentModel
Imports System.IO
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Partial Public Class FactorPrint
    Inherits BaseFormRad


#Region "Properties-Factors"
#End Region

#Region "Properties-GUI"
#End Region

#Region "Methods"

    ''' <summary>
    ''' Ends a drag by turning the pointer distance into a shift of the selected layout element.
    ''' MouseDownStart is shared with the code that starts the drag, and an X of zero means no drag
    ''' is pending. The paths that finish or cancel a drag set it back to zero; the double-click and
    ''' too-short-move exits leave it as it is.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseUp

        ' A start X of 0 reads as no pending drag, so a press exactly on the panel's left edge is
        ' treated the same way.
        If MouseDownStart.X = 0 Then Exit Sub

        ' Any other button cancels the drag and redraws, discarding the movement made so far.
        If e.Button <> MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If

        ' The second click of a double click returns before the start point is cleared, so the
        ' pending start stays in place.
        If e.Clicks > 1 Then Exit Sub ' Double Click

        ' Shows the raw pixel offset, end minus start, in the status strip before any scaling.
        tspInfo.Text = "X:" & e.Location.X - MouseDownStart.X & "   Y:" & e.Location.Y - MouseDownStart.Y
        ' The offset is start minus end, divided by DPM and ZoomRatio to go from screen pixels to
        ' layout units; CInt rounds to the nearest integer, halves to even. Example: start X 200,
        ' end X 150, DPM 4, ZoomRatio 1.25 gives 50 / 4 / 1.25 = 10, so Moved.X is 10, while
        ' dragging to the right gives a negative value.
        Dim Moved As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))
        ' A move too short to reach one unit on either axis returns before the start is cleared,
        ' so a later mouse-up is still measured from the same start point.
        If Moved.X = 0 AndAlso Moved.Y = 0 Then Exit Sub

        MouseDownStart.X = 0
        MouseDownStart.Y = 0

        ' The start has already been cleared, so in design mode or with nothing selected the drag
        ' is dropped without a redraw.
        If DesignMode OrElse ActiveItem = ActiveItems.None Then Exit Sub

        ' Each case shifts only the ActiveFactor members tied to the selected item. An item with
        ' no case here moves nothing, and SetLocations still runs.
        Select Case ActiveItem
            ' Selecting the buyer block moves every buyer value and label together. BuyerSign is
            ' not in this group and moves only through its own case.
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
            Case ActiveItems.DescriptionLine
                ' Column lines change a width, so only the horizontal component is passed.
                MoveLocation(ActiveFactor.DescriptionWidth, Moved.X)
            Case ActiveItems.DetailTitleHeight
                ' Height items take only the vertical component.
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

            Case ActiveItems.Margin
                ' Margin receives the full two-axis offset, like the location items.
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

            ' Unlike the buyer group, the seller group also carries SellerSign along.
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
            ' The summary block drags its totals with it: the Sum, Payable, Avarez, Haml, PrePay,
            ' Discont, SellType and DiscontTotal values with their labels, plus ValueSumLoc.
            ' PayableAlphabetLoc and the width lines stay where they are.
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
        ' Redraws from the updated ActiveFactor values, including after cases that moved nothing.
        SetLocations()
    End Sub

    Private Sub miFullPage_Click(sender As Object, e As EventArgs) Handles miFullPage.Click
        ' The zoom is chosen by SetAutoZoomRatio rather than entered by the user.
        SetAutoZoomRatio()
    End Sub

    Private Sub pnlMain_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlMain.Scroll
        ' Reports the scroll event's old and new positions, type and orientation in the status
        ' strip; nothing else here reacts to scrolling.
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString
    End Sub
#End Region

#Region "Load-Save Definitions"
    ''' <summary>
    ''' Applies a stored definition chosen from the options menu. The item's Tag holds the
    ''' dsDefinition row ID set when the menu was built. That row must still exist, because its
    ''' Description is read without a check. The trimmed Description replaces FormDefinition, and
    ''' then ApplyOptions and SetLocations run in that order.
    ''' </summary>
    Private Sub miNewDef_Click(sender As Object, e As EventArgs)
        ' The shared miNewDef field is pointed at the clicked item and used only as a local
        ' reference here.
        miNewDef = CType(sender, ToolStripMenuItem)
        Dim DefinitionID As Long = CType(miNewDef.Tag, Long)
        FormDefinition = dsDefinition.FindByID(DefinitionID).Description.Trim
        ApplyOptions()
        SetLocations()
    End Sub

    Private Sub miOptions_DropDownOpening(sender As Object, e As EventArgs) Handles miOptions.DropDownOpening
        ' The first six entries are fixed menu items. Everything after them came from an earlier
        ' opening and is removed so rows are not listed twice.
        While miOptions.DropDownItems.Count > 6
            miOptions.DropDownItems.RemoveAt(6)
        End While
        ' Adds one item per dsDefinition row, titled by Title and tagged with the row ID that
        ' miNewDef_Click looks up.
        For Each r As dsApplication.SmallListsRow In dsDefinition
            miNewDef = New ToolStripMenuItem
            miNewDef.Text = r.Title
            miNewDef.Tag = r.ID
            AddHandler miNewDef.Click, AddressOf miNewDef_Click
            miOptions.DropDownItems.Add(miNewDef)
        Next
    End Sub

    Private Sub miOpenDef_Click(sender As Object, e As EventArgs)
        ' Sender is read late-bound. Its Text is the bare file name built in
        ' miFile_DropDownOpening, which btnLoadFile_Click turns back into a full path.
        Me.txtFileName.Text = sender.Text
        ' PerformClick runs the load button's Click handlers, so validation, reading and redrawing
        ' all happen there.
        btnLoadFile.PerformClick()
    End Sub

    Private Sub miFile_DropDownOpening(sender As Object, e As EventArgs)
        ' Keeps the first four fixed entries and drops the file entries left from the previous
        ' opening.
        While miFile.DropDownItems.Count > 4
            miFile.DropDownItems.RemoveAt(4)
        End While
        ' Creating the folder first keeps GetFiles from failing when the folder does not exist
        ' yet.
        If Not Directory.Exists(DefFilePath) Then
            Directory.CreateDirectory(DefFilePath)
        End If

        Dim defFiles() As String = Directory.GetFiles(DefFilePath, "*.pdef")

        For Each fl As String In defFiles
            ' Strips the folder plus its separator (length + 1) and the five-character .pdef
            ' extension. Example: DefFilePath C:\Defs (7 characters) and file C:\Defs\Sample.pdef
            ' (19 characters) give start 8 and length 19 - 7 - 6 = 6, which is Sample. This needs
            ' DefFilePath to have no trailing separator.
            miNewDef = New ToolStripMenuItem With {
                .Text = fl.Substring(DefFilePath.Length + 1, fl.Length - DefFilePath.Length - 6)
            }
            AddHandler miNewDef.Click, AddressOf miOpenDef_Click
            miFile.DropDownItems.Add(miNewDef)
        Next
    End Sub


    Private Sub FactorPrint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' With IsAutoPrint set, the print button's handlers run and the form closes right away,
        ' with no user interaction.
        If IsAutoPrint Then
            btnPrint.PerformClick()
            Me.Close()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Lets the user pick another factor number to show in the layout. The loop repeats only when
    ''' the number does not exist. OK with a valid or unchanged number ends it, and so does
    ''' cancelling.
    ''' </summary>
    Private Sub miSampleForm_Click(sender As Object, e As EventArgs)
        Dim Num As Long = MainRow.Number
        Using objFactor As New Factor
            Using GetNumber As New GetNewNumber
                While GetNumber.ShowDialog(Num, "شماره فاکتور مورد نظر برای نمونه را تعیین کنید:", Num) = DialogResult.OK
                    ' Entering the current number reloads nothing.
                    If MainRow.Number <> Num Then
                        ' The lookup is limited to the current factor's Type. A negative ID means
                        ' no match, and Continue While shows the dialog again.
                        Dim ID As Long = objFactor.GetIDByNumber(Num, CType(MainRow.Type, AccTools.AccTypes.FactorType))
                        If ID < 0 Then
                            DalsaTor.Show(Mid(Me.Text, 5) & " شماره " & Num & " وجود ندارد. لطفاً شماره دیگری انتخاب نمایید.")
                            Continue While
                        End If

                        ' Loads the factor into dsMain; MainRow is replaced and options reapplied
                        ' only if the row is really present afterwards.
                        objFactor.FillByID(ID, dsMain, False)
                        If dsMain.AccFactor.FindByID(ID) IsNot Nothing Then
                            MainRow = dsMain.AccFactor.FindByID(ID)
                            ApplyOptions()
                        End If
                    End If
                    ' Any accepted number ends the loop after a single pass.
                    Exit While
                End While

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes the current FormDefinition to DefFilePath\name.pdef, creating the folder if needed.
    ''' Names shorter than five characters after trimming are rejected with a message.
    ''' </summary>
    Private Sub btnSaveFile_Click(sender As Object, e As EventArgs)
        If Not Directory.Exists(DefFilePath) Then
            Directory.CreateDirectory(DefFilePath)
        End If
        ' The trimmed name is written back to the box, so the user sees the exact name used for
        ' the path.
        txtFileName.Text = txtFileName.Text.Trim
        If txtFileName.Text.Length < 5 Then
            DalsaTor.Show("اسم فایل الگوی چاپ باید بیش از 5 حرف باشد")
            Exit Sub
        End If

        Dim FilePath As String = DefFilePath & "\" & txtFileName.Text & ".pdef"

        ' An existing file is deleted first. If that fails, the error is reported and shown, and
        ' nothing is written, so the old file stays.
        If IO.File.Exists(FilePath) Then
            Try
                File.Delete(FilePath)
            Catch ex As Exception
                Common.ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "", "خطا در حذف فایل" & vbCrLf & FilePath)
                Exit Sub
            End Try
        End If

        Try
            ' With append set to False a fresh file is created, and FormDefinition is written as
            ' one block of text.
            Using sw As TextWriter = New StreamWriter(FilePath, False)
                sw.Write(FormDefinition)
                sw.Close()
                sw.Dispose()
            End Using
            DalsaTor.Show("تعریف چاپ فاکتور در فایل زیر ذخیره شد." & vbCr & vbCr & FilePath)
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "خطا در ایجاد فایل" & vbCrLf & FilePath)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces FormDefinition with a .pdef file's text. It uses the same name rule and path as
    ''' saving, so a name saved there loads back unchanged.
    ''' </summary>
    Private Sub btnLoadFile_Click(sender As Object, e As EventArgs)
        If Not Directory.Exists(DefFilePath) Then
            Directory.CreateDirectory(DefFilePath)
        End If
        txtFileName.Text = txtFileName.Text.Trim
        If txtFileName.Text.Length < 5 Then
            DalsaTor.Show("اسم فایل الگوی چاپ باید بیش از 5 حرف باشد")
            Exit Sub
        End If

        Dim FilePath As String = DefFilePath & "\" & txtFileName.Text & ".pdef"

        ' A missing file only shows a message, and FormDefinition keeps its current value.
        If Not IO.File.Exists(FilePath) Then
            DalsaTor.Show("فایل تعریف چاپ فاکتور در مسیر زیر یافت نشد." & vbCr & vbCr & FilePath)
            Exit Sub
        End If

        Try
            Dim sr As TextReader = New StreamReader(FilePath)
            ' The whole file becomes the new definition, with no check of its content.
            FormDefinition = sr.ReadToEnd
            sr.Close()
            sr.Dispose()
            ' Once the text is replaced, SetPictureSize runs and the form is repainted. If reading
            ' throws, neither happens and the error is reported instead.
            SetPictureSize()
            Me.Refresh()
            DalsaTor.Show("اطلاعات تعریف چاپ فاکتور بازخوانی شد." & vbCr & vbCr & "<B><BLU>" & txtFileName.Text & "</BLU></B>")
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "خطا در خواندن از فایل" & vbCrLf & FilePath)
        End Try
    End Sub
#End Region

#Region "RowCompare"
    Partial Public Class RowComparer
        Inherits Comparer(Of dsFactor.ViwAccFactorDetailRow)

    End Class
#End Region
End Class
