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
    ''' Ends a drag by moving the active part, or its whole group, by the mouse travel converted to
    ''' layout units, then redraws.
    ''' </summary>
    Private Sub pnlPaper_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlPaper.MouseUp

        If MouseDownStart.X = 0 Then Exit Sub

        ' Releasing any button other than the left one cancels the pending drag and redraws.
        If e.Button <> MouseButtons.Left Then
            MouseDownStart.X = 0
            SetLocations()
            Exit Sub
        End If

        ' A double click leaves MouseDownStart as it is, so the press stays pending.
        If e.Clicks > 1 Then Exit Sub ' Double Click

        ' Shows the raw pixel travel as end minus start, the opposite sign of the delta computed
        ' below.
        tspInfo.Text = "X:" & e.Location.X - MouseDownStart.X & "   Y:" & e.Location.Y - MouseDownStart.Y
        ' The delta is start minus end, so dragging right or down gives negative components.
        Dim MousesLocation As New Point(CInt((MouseDownStart.X - e.Location.X) / DPM / ZoomRatio), CInt((MouseDownStart.Y - e.Location.Y) / DPM / ZoomRatio))
        ' Travel under half a layout unit rounds to zero. This returns before the press is
        ' cleared, so the drag stays pending. At zoom 1, a 1 pixel move is 0.26 and is ignored.
        If MousesLocation.X = 0 AndAlso MousesLocation.Y = 0 Then Exit Sub

        ' Cleared only once a nonzero delta is known. A release that falls inside the rounding
        ' band keeps the original start point.
        MouseDownStart.X = 0
        MouseDownStart.Y = 0

        ' Checked after clearing, so a drag in design mode or with nothing selected is used up
        ' without moving anything.
        If DesignMode OrElse ActiveItem = ActiveItems.None Then Exit Sub

        Select Case ActiveItem
            ' Moves every buyer field and label together so they keep their spacing. The buyer
            ' signature is not in this group; only BuyerSign moves it.
            Case ActiveItems.Buyer
                MoveLocation(ActiveFactor.BuyerLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerAddressLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerAddressLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerEmailLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerEmailLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerFaxLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerFaxLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerTelLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerTelLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerTitleLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerTitleLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerWebLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerWebLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerShenasLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerShenasLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerPostiLoc, MousesLocation)
                MoveLocation(ActiveFactor.BuyerPostiLblLoc, MousesLocation)
            Case ActiveItems.BuyerAddress
                MoveLocation(ActiveFactor.BuyerAddressLoc, MousesLocation)
            Case ActiveItems.BuyerAddressLbl
                MoveLocation(ActiveFactor.BuyerAddressLblLoc, MousesLocation)
            Case ActiveItems.BuyerEmail
                MoveLocation(ActiveFactor.BuyerEmailLoc, MousesLocation)
            Case ActiveItems.BuyerEmailLbl
                MoveLocation(ActiveFactor.BuyerEmailLblLoc, MousesLocation)
            Case ActiveItems.BuyerFax
                MoveLocation(ActiveFactor.BuyerFaxLoc, MousesLocation)
            Case ActiveItems.BuyerFaxLbl
                MoveLocation(ActiveFactor.BuyerFaxLblLoc, MousesLocation)
            Case ActiveItems.BuyerFinancialCode
                MoveLocation(ActiveFactor.BuyerFinancialCodeLoc, MousesLocation)
            Case ActiveItems.BuyerFinancialCodeLbl
                MoveLocation(ActiveFactor.BuyerFinancialCodeLblLoc, MousesLocation)
            Case ActiveItems.BuyerSign
                MoveLocation(ActiveFactor.BuyerSignLoc, MousesLocation)
            Case ActiveItems.BuyerTel
                MoveLocation(ActiveFactor.BuyerTelLoc, MousesLocation)
            Case ActiveItems.BuyerTelLbl
                MoveLocation(ActiveFactor.BuyerTelLblLoc, MousesLocation)
            Case ActiveItems.BuyerTitle
                MoveLocation(ActiveFactor.BuyerTitleLoc, MousesLocation)
            Case ActiveItems.BuyerTitleLbl
                MoveLocation(ActiveFactor.BuyerTitleLblLoc, MousesLocation)
            Case ActiveItems.BuyerWeb
                MoveLocation(ActiveFactor.BuyerWebLoc, MousesLocation)
            Case ActiveItems.BuyerWebLbl
                MoveLocation(ActiveFactor.BuyerWebLblLoc, MousesLocation)
            Case ActiveItems.BuyerShenas
                MoveLocation(ActiveFactor.BuyerShenasLoc, MousesLocation)
            Case ActiveItems.BuyerShenasLbl
                MoveLocation(ActiveFactor.BuyerShenasLblLoc, MousesLocation)
            Case ActiveItems.BuyerPosti
                MoveLocation(ActiveFactor.BuyerPostiLoc, MousesLocation)
            Case ActiveItems.BuyerPostiLbl
                MoveLocation(ActiveFactor.BuyerPostiLblLoc, MousesLocation)
            Case ActiveItems.DateOf
                MoveLocation(ActiveFactor.DateLoc, MousesLocation)
            Case ActiveItems.DateOfLbl
                MoveLocation(ActiveFactor.DateLblLoc, MousesLocation)
            Case ActiveItems.Description
                MoveLocation(ActiveFactor.DescriptionLoc, MousesLocation)
            Case ActiveItems.DescriptionLbl
                MoveLocation(ActiveFactor.DescriptionLblLoc, MousesLocation)
            Case ActiveItems.DescriptionLine
                ' Column widths take only the X travel and heights only the Y travel; vertical
                ' movement is ignored for a width.
                MoveLocation(ActiveFactor.DescriptionWidth, MousesLocation.X)
            Case ActiveItems.DetailTitleHeight
                MoveLocation(ActiveFactor.DetailTitleHeight, MousesLocation.Y)
            Case ActiveItems.Avarez
                MoveLocation(ActiveFactor.AvarezLoc, MousesLocation)
            Case ActiveItems.AvarezLbl
                MoveLocation(ActiveFactor.AvarezLblLoc, MousesLocation)
            Case ActiveItems.Haml
                MoveLocation(ActiveFactor.HamlLoc, MousesLocation)
            Case ActiveItems.HamlLbl
                MoveLocation(ActiveFactor.HamlLblLoc, MousesLocation)
            Case ActiveItems.PrePay
                MoveLocation(ActiveFactor.PrePayLoc, MousesLocation)
            Case ActiveItems.PrePayLbl
                MoveLocation(ActiveFactor.PrePayLblLoc, MousesLocation)
            Case ActiveItems.Discont
                MoveLocation(ActiveFactor.DiscontLoc, MousesLocation)
            Case ActiveItems.DiscontLbl
                MoveLocation(ActiveFactor.DiscontLblLoc, MousesLocation)

            Case ActiveItems.DiscontTotal
                MoveLocation(ActiveFactor.DiscontTotalLoc, MousesLocation)
            Case ActiveItems.DiscontTotalLbl
                MoveLocation(ActiveFactor.DiscontTotalLblLoc, MousesLocation)

            Case ActiveItems.ItemHeight
                MoveLocation(ActiveFactor.ItemHeight, MousesLocation.Y)

            Case ActiveItems.Logo
                MoveLocation(ActiveFactor.LogoLoc, MousesLocation)

            Case ActiveItems.Margin
                ' The margin takes both axes of the travel, unlike the widths.
                MoveLocation(ActiveFactor.Margin, MousesLocation)

            Case ActiveItems.NetPriceLine
                MoveLocation(ActiveFactor.NetPriceWidth, MousesLocation.X)

            Case ActiveItems.ZowjKolLine
                MoveLocation(ActiveFactor.ZowjKolWidth, MousesLocation.X)

            Case ActiveItems.ZowjInUnitLine
                MoveLocation(ActiveFactor.ZowjInUnitLineWidth, MousesLocation.X)

            Case ActiveItems.WidthLine
                MoveLocation(ActiveFactor.WidthWidth, MousesLocation.X)

            Case ActiveItems.LenghtLine
                MoveLocation(ActiveFactor.LenghtWidth, MousesLocation.X)

            Case ActiveItems.HeighLine
                MoveLocation(ActiveFactor.HeighWidth, MousesLocation.X)

            Case ActiveItems.Number
                MoveLocation(ActiveFactor.NumberLoc, MousesLocation)
            Case ActiveItems.NumberLbl
                MoveLocation(ActiveFactor.NumberLblLoc, MousesLocation)


            Case ActiveItems.TaxStatusLbl
                MoveLocation(ActiveFactor.TaxStatusLblLoc, MousesLocation)
            Case ActiveItems.TaxStatus
                MoveLocation(ActiveFactor.TaxStatusLoc, MousesLocation)

            Case ActiveItems.TaxidLbl
                MoveLocation(ActiveFactor.TaxidLblLoc, MousesLocation)
            Case ActiveItems.Taxid
                MoveLocation(ActiveFactor.TaxidLoc, MousesLocation)

            Case ActiveItems.IrTaxidLbl
                MoveLocation(ActiveFactor.IrTaxidLblLoc, MousesLocation)
            Case ActiveItems.IrTaxid
                MoveLocation(ActiveFactor.IrTaxidLoc, MousesLocation)

            Case ActiveItems.IrTaxNumLbl
                MoveLocation(ActiveFactor.IrTaxNumLblLoc, MousesLocation)
            Case ActiveItems.IrTaxNum
                MoveLocation(ActiveFactor.IrTaxNumLoc, MousesLocation)

            Case ActiveItems.TaxRefLbl
                MoveLocation(ActiveFactor.TaxRefLblLoc, MousesLocation)
            Case ActiveItems.TaxRef
                MoveLocation(ActiveFactor.TaxRefLoc, MousesLocation)

            Case ActiveItems.TaxFormTypeLbl
                MoveLocation(ActiveFactor.TaxFormTypeLblLoc, MousesLocation)
            Case ActiveItems.TaxFormType
                MoveLocation(ActiveFactor.TaxFormTypeLoc, MousesLocation)
            Case ActiveItems.TolidAzLbl
                MoveLocation(ActiveFactor.TolidAzLblLoc, MousesLocation)
            Case ActiveItems.TolidAz
                MoveLocation(ActiveFactor.TolidAzLoc, MousesLocation)
            Case ActiveItems.TolidLbl
                MoveLocation(ActiveFactor.TolidLblLoc, MousesLocation)
            Case ActiveItems.Tolid
                MoveLocation(ActiveFactor.TolidLoc, MousesLocation)

            Case ActiveItems.Payable
                MoveLocation(ActiveFactor.PayableLoc, MousesLocation)
            Case ActiveItems.PayableAlphabet
                MoveLocation(ActiveFactor.PayableAlphabetLoc, MousesLocation)
            Case ActiveItems.PayableLbl
                MoveLocation(ActiveFactor.PayableLblLoc, MousesLocation)

            ' Moves every seller field and label together. Unlike the buyer group, this includes
            ' the seller signature.
            Case ActiveItems.Seller
                MoveLocation(ActiveFactor.SellerLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerAddressLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerAddressLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerEmailLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerEmailLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerFaxLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerFaxLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerFinancialCodeLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerSignLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerTelLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerTelLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerTitleLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerTitleLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerWebLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerWebLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerShenasLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerShenasLblLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerPostiLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellerPostiLblLoc, MousesLocation)
            Case ActiveItems.SellerAddress
                MoveLocation(ActiveFactor.SellerAddressLoc, MousesLocation)
            Case ActiveItems.SellerAddressLbl
                MoveLocation(ActiveFactor.SellerAddressLblLoc, MousesLocation)
            Case ActiveItems.SellerEmail
                MoveLocation(ActiveFactor.SellerEmailLoc, MousesLocation)
            Case ActiveItems.SellerEmailLbl
                MoveLocation(ActiveFactor.SellerEmailLblLoc, MousesLocation)
            Case ActiveItems.SellerFax
                MoveLocation(ActiveFactor.SellerFaxLoc, MousesLocation)
            Case ActiveItems.SellerFaxLbl
                MoveLocation(ActiveFactor.SellerFaxLblLoc, MousesLocation)
            Case ActiveItems.SellerFinancialCode
                MoveLocation(ActiveFactor.SellerFinancialCodeLoc, MousesLocation)
            Case ActiveItems.SellerFinancialCodeLbl
                MoveLocation(ActiveFactor.SellerFinancialCodeLblLoc, MousesLocation)
            Case ActiveItems.SellerSign
                MoveLocation(ActiveFactor.SellerSignLoc, MousesLocation)
            Case ActiveItems.SellerTel
                MoveLocation(ActiveFactor.SellerTelLoc, MousesLocation)
            Case ActiveItems.SellerTelLbl
                MoveLocation(ActiveFactor.SellerTelLblLoc, MousesLocation)
            Case ActiveItems.SellerTitlelbl
                MoveLocation(ActiveFactor.SellerTitleLblLoc, MousesLocation)
            Case ActiveItems.SellerTitle
                MoveLocation(ActiveFactor.SellerTitleLoc, MousesLocation)
            Case ActiveItems.SellerWeb
                MoveLocation(ActiveFactor.SellerWebLoc, MousesLocation)
            Case ActiveItems.SellerWebLbl
                MoveLocation(ActiveFactor.SellerWebLblLoc, MousesLocation)
            Case ActiveItems.SellerShenas
                MoveLocation(ActiveFactor.SellerShenasLoc, MousesLocation)
            Case ActiveItems.SellerShenasLbl
                MoveLocation(ActiveFactor.SellerShenasLblLoc, MousesLocation)
            Case ActiveItems.SellerPosti
                MoveLocation(ActiveFactor.SellerPostiLoc, MousesLocation)
            Case ActiveItems.SellerPostiLbl
                MoveLocation(ActiveFactor.SellerPostiLblLoc, MousesLocation)

            Case ActiveItems.SellType
                MoveLocation(ActiveFactor.SellTypeLoc, MousesLocation)
            Case ActiveItems.ValueSum
                MoveLocation(ActiveFactor.ValueSumLoc, MousesLocation)
            Case ActiveItems.SellTypeLbl
                MoveLocation(ActiveFactor.SellTypeLblLoc, MousesLocation)
            Case ActiveItems.Sum
                MoveLocation(ActiveFactor.SumLoc, MousesLocation)
            Case ActiveItems.SumLbl
                MoveLocation(ActiveFactor.SumLblLoc, MousesLocation)
            Case ActiveItems.SumLine
                MoveLocation(ActiveFactor.SumWidth, MousesLocation.X)
            ' Moves the summary block with all its totals and labels so they keep their relative
            ' positions. PayableAlphabet and the total column widths are not in this group.
            Case ActiveItems.Summary
                MoveLocation(ActiveFactor.SummaryLoc, MousesLocation)
                MoveLocation(ActiveFactor.SumLoc, MousesLocation)
                MoveLocation(ActiveFactor.SumLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.PayableLoc, MousesLocation)
                MoveLocation(ActiveFactor.PayableLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.AvarezLoc, MousesLocation)
                MoveLocation(ActiveFactor.AvarezLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.HamlLoc, MousesLocation)
                MoveLocation(ActiveFactor.HamlLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.PrePayLoc, MousesLocation)
                MoveLocation(ActiveFactor.PrePayLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.DiscontLoc, MousesLocation)
                MoveLocation(ActiveFactor.DiscontLblLoc, MousesLocation)


                MoveLocation(ActiveFactor.ValueSumLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellTypeLoc, MousesLocation)
                MoveLocation(ActiveFactor.SellTypeLblLoc, MousesLocation)

                MoveLocation(ActiveFactor.DiscontTotalLoc, MousesLocation)
                MoveLocation(ActiveFactor.DiscontTotalLblLoc, MousesLocation)

            Case ActiveItems.Title
                MoveLocation(ActiveFactor.TitleLoc, MousesLocation)
            Case ActiveItems.GrandTotalLine
                MoveLocation(ActiveFactor.GrandTotalWidth, MousesLocation.X)
            Case ActiveItems.MaliatAvarezLine
                MoveLocation(ActiveFactor.MaliatAvarezWidth, MousesLocation.X)

            Case ActiveItems.DiscontTotalLine
                MoveLocation(ActiveFactor.DiscontTotalWidth, MousesLocation.X)
            Case ActiveItems.DiscontLine
                MoveLocation(ActiveFactor.DiscontWidth, MousesLocation.X)

            Case ActiveItems.TotalPriceLine
                MoveLocation(ActiveFactor.TotalPriceWidth, MousesLocation.X)
            Case ActiveItems.UnitLine
                MoveLocation(ActiveFactor.UnitWidth, MousesLocation.X)
            Case ActiveItems.ValueLine
                MoveLocation(ActiveFactor.ValueWidth, MousesLocation.X)
        End Select
        ' Redraws from ActiveFactor after any change, or after none when no case matched.
        SetLocations()
    End Sub

    Private Sub miFullPage_Click(sender As Object, e As EventArgs) Handles miFullPage.Click
        SetAutoZoomRatio()
    End Sub

    ''' <summary>
    ''' Only reports the scroll values in the status bar; it changes no layout.
    ''' </summary>
    Private Sub pnlMain_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlMain.Scroll
        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString
    End Sub
#End Region

#Region "Load-Save Definitions"
    ''' <summary>
    ''' The Tag holds the stored layout's ID, set when the menu was built. Its Description replaces
    ''' the current layout before the options are applied and the parts are redrawn.
    ''' </summary>
    Private Sub miNewDef_Click(sender As Object, e As EventArgs)
        ' The shared field is reused: here it points at the clicked item, and during menu building
        ' at the item being added.
        miNewDef = CType(sender, ToolStripMenuItem)
        Dim DefinitionID As Long = CType(miNewDef.Tag, Long)
        FormDefinition = dsDefinition.FindByID(DefinitionID).Description.Trim
        ApplyOptions()
        SetLocations()
    End Sub

    Private Sub miOptions_DropDownOpening(sender As Object, e As EventArgs) Handles miOptions.DropDownOpening
        ' The first six items are fixed entries. Everything after them is rebuilt on each opening,
        ' so the list follows dsDefinition and repeated openings add no duplicates.
        While miOptions.DropDownItems.Count > 6
            miOptions.DropDownItems.RemoveAt(6)
        End While
        For Each r As dsApplication.SmallListsRow In dsDefinition
            miNewDef = New ToolStripMenuItem
            miNewDef.Text = r.Title
            miNewDef.Tag = r.ID
            AddHandler miNewDef.Click, AddressOf miNewDef_Click
            miOptions.DropDownItems.Add(miNewDef)
        Next
    End Sub

    Private Sub miOpenDef_Click(sender As Object, e As EventArgs)
        ' Late-bound read of the sender's Text. It holds the bare file name, which the load
        ' handler turns back into a full .pdef path.
        Me.txtFileName.Text = sender.Text
        btnLoadFile.PerformClick()
    End Sub

    Private Sub miFile_DropDownOpening(sender As Object, e As EventArgs)
        ' The first four items are fixed entries. The file list after them is rebuilt on each
        ' opening.
        While miFile.DropDownItems.Count > 4
            miFile.DropDownItems.RemoveAt(4)
        End While
        If Not Directory.Exists(DefFilePath) Then
            Directory.CreateDirectory(DefFilePath)
        End If

        ' Only files with the .pdef extension in the layout folder are listed, matching the
        ' extension that save and load add.
        Dim defFiles() As String = Directory.GetFiles(DefFilePath, "*.pdef")

        For Each fl As String In defFiles
            ' Strips the folder, its separator and ".pdef". With DefFilePath "C:\Defs" (7 chars)
            ' and "C:\Defs\Invoice.pdef" (20 chars), Substring(8, 7) gives "Invoice". This assumes
            ' DefFilePath has no trailing separator.
            miNewDef = New ToolStripMenuItem With {
                .Text = fl.Substring(DefFilePath.Length + 1, fl.Length - DefFilePath.Length - 6)
            }
            AddHandler miNewDef.Click, AddressOf miOpenDef_Click
            miFile.DropDownItems.Add(miNewDef)
        Next
    End Sub


    ''' <summary>
    ''' Printing from Shown means the form is already displayed before the print click runs; the
    ''' form then closes at once.
    ''' </summary>
    Private Sub FactorPrint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If IsAutoPrint Then
            btnPrint.PerformClick()
            Me.Close()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Asks for another invoice number to use as the sample. It repeats while the number does not
    ''' exist and stops on cancel or on a loaded number.
    ''' </summary>
    Private Sub miSampleForm_Click(sender As Object, e As EventArgs)
        Dim Num As Long = MainRow.Number
        Using objFactor As New Factor
            Using GetNumber As New GetNewNumber
                While GetNumber.ShowDialog(Num, "شماره فاکتور مورد نظر برای نمونه را تعیین کنید:", Num) = DialogResult.OK
                    ' Entering the current number ends the loop without reloading.
                    If MainRow.Number <> Num Then
                        Dim ID As Long = objFactor.GetIDByNumber(Num, CType(MainRow.Type, AccTools.AccTypes.FactorType))
                        ' A negative ID means no invoice of this type has that number; the prompt
                        ' is shown again.
                        If ID < 0 Then
                            DalsaTor.Show(Mid(Me.Text, 5) & " شماره " & Num & " وجود ندارد. لطفاً شماره دیگری انتخاب نمایید.")
                            Continue While
                        End If

                        objFactor.FillByID(ID, dsMain, False)
                        ' MainRow is replaced only if the fill actually produced the row, so a
                        ' failed load keeps the previous sample.
                        If dsMain.AccFactor.FindByID(ID) IsNot Nothing Then
                            MainRow = dsMain.AccFactor.FindByID(ID)
                            ApplyOptions()
                        End If
                    End If
                    Exit While
                End While

            End Using
        End Using
    End Sub

    Private Sub btnSaveFile_Click(sender As Object, e As EventArgs)
        If Not Directory.Exists(DefFilePath) Then
            Directory.CreateDirectory(DefFilePath)
        End If
        txtFileName.Text = txtFileName.Text.Trim
        ' Names shorter than five characters after trimming are rejected. Save and load share this
        ' rule.
        If txtFileName.Text.Length < 5 Then
            DalsaTor.Show("اسم فایل الگوی چاپ باید بیش از 5 حرف باشد")
            Exit Sub
        End If

        ' The path is built the same way in save and load, so a name saved here loads with the
        ' same text and appears in the file menu.
        Dim FilePath As String = DefFilePath & "\" & txtFileName.Text & ".pdef"

        ' An existing file is deleted first. If the delete fails, the save stops and the old file
        ' stays.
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
            ' The file holds exactly the FormDefinition text, which the load handler assigns back
            ' unchanged.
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

        If Not IO.File.Exists(FilePath) Then
            DalsaTor.Show("فایل تعریف چاپ فاکتور در مسیر زیر یافت نشد." & vbCr & vbCr & FilePath)
            Exit Sub
        End If

        Try
            Dim sr As TextReader = New StreamReader(FilePath)
            ' Assigned before SetPictureSize and Refresh, so both work on the loaded layout.
            FormDefinition = sr.ReadToEnd
            sr.Close()
            sr.Dispose()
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
