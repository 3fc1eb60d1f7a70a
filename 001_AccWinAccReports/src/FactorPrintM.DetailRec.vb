' Sizes the item table of each printed factor and works out how many pages all the factors need.
' CalculatePages walks FactorRows and sets the form's FactorRow to each one, loading it into
' dsMain when it is missing. It then calls CalculateDetailRec, which fits DetailLoc and the column
' widths into ActiveFactor's margins and may shrink the sections below the table. The page count
' comes from how many item rows fit in DetailLoc. Counts and offsets are written onto each
' AccFactorRow, and the page combo box is rebuilt from the total.
Imports AccWinData.dsFactor
Imports AccWin.AccTools
Imports System.Drawing.Printing
Imports Telerik.WinControls.Data
Imports AccWinData
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad

    ''' <summary>
    ''' ActiveFactor.PrintFormat, the index of PaperMargins.cbPrintFormat: 0 takes the layout and
    ''' the tax columns from the settings; 1 and 3 are the one-column (Iranian) layout, the rest
    ''' two-column (Darman); 1, 2 and 5 never show the new tax columns, 3, 4 and 6 always do; of the
    ''' two-column ones only 5 and 6 show the province name.
    ''' </summary>
    Public Enum PrintFormatE
        SarlovhaBeHameMaliatat = 0
        StandardeMotevaseteRiyal = 1
        StandardeArzeShKh = 2
        Standard2 = 3
        Standard3 = 4
        StandardA4 = 5
        Standard4 = 6
    End Enum

    ''' <summary>
    ''' Places DetailLoc under the buyer block and sizes its height from what the lower sections
    ''' leave. It may shrink those sections, may trim the table to its rows, and then narrows
    ''' columns until their widths fit. ActiveFactor is changed in place, and CalculatePages reads
    ''' DetailLoc right after this call.
    ''' </summary>
    Private Sub CalculateDetailRec(ByVal FactorRow As dsFactor.AccFactorRow)
        ' True when an extra tax row is counted under the items. For each PrintFormatE value this
        ' gives the same answer as the test in CalculatePages, so both methods count the same
        ' rows.
        Dim NewTaxInDetail As Boolean = If(ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat,
                                           SharedData.AppConfig.Factor.UseNewTax,
                                           If(ActiveFactor.PrintFormat = PrintFormatE.StandardeArzeShKh OrElse
                                           ActiveFactor.PrintFormat = PrintFormatE.StandardeMotevaseteRiyal OrElse
                                           ActiveFactor.PrintFormat = PrintFormatE.StandardA4,
                                           False, True))
        With ActiveFactor
            .DetailLoc = .Margin
            ' The block starts right under the buyer section and spans the margin width from X 0.
            ' Its height is whatever the sections stacked below it leave.
            .DetailLoc.Y = .BuyerLoc.Bottom
            .DetailLoc.X = 0
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height - .PayableAlphabetLoc.Height -
                                .DescriptionLoc.Height - .SellerSignLoc.Height

            ' When not even the title and one item fit, each of the four lower sections gives up a
            ' fifth of the shortfall. RemainHeight and HeaderForAdd are both negative here, so
            ' adding them keeps RemainHeight below 1 and every nested branch runs. Example: height
            ' 40, title 30 and item 20 give RemainHeight -10 and HeaderForAdd -2. Summary,
            ' PayableAlphabet, Description and SellerSign each lose 2, and the recalculation below
            ' yields 48.
            If .DetailLoc.Height < .DetailTitleHeight + .ItemHeight Then
                Dim RemainHeight As Integer = .DetailLoc.Height - .DetailTitleHeight - .ItemHeight
                Dim HeaderForAdd As Double = RemainHeight / 5
                If RemainHeight < 1 Then
                    .DetailLoc.Height -= HeaderForAdd
                    RemainHeight += HeaderForAdd
                    If RemainHeight < 1 Then
                        .SummaryLoc.Height += HeaderForAdd
                        RemainHeight += HeaderForAdd
                        If RemainHeight < 1 Then
                            .PayableAlphabetLoc.Height += HeaderForAdd
                            RemainHeight += HeaderForAdd
                            If RemainHeight < 1 Then
                                .DescriptionLoc.Height += HeaderForAdd
                                RemainHeight += HeaderForAdd
                                If RemainHeight < 1 Then
                                    .SellerSignLoc.Height += HeaderForAdd
                                    RemainHeight += HeaderForAdd
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Recomputing from the shrunk sections replaces the change made to DetailLoc.Height in
            ' the block above.
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height - .PayableAlphabetLoc.Height -
                                .DescriptionLoc.Height - .SellerSignLoc.Height
            ' When PayableAlphabetLoc overlaps SummaryLoc, its height was subtracted although it
            ' shares space with the summary, so that height is given back to the table.
            If .PayableAlphabetLoc.IntersectsWith(.SummaryLoc) Then .DetailLoc.Height += .PayableAlphabetLoc.Height

            ' Unless PrintFullPage is set or DefineFactor is on, the table is cut down to its
            ' content: the title plus one ItemHeight per detail row and one for the tax row.
            ' Example: title 30, item 20 and 3 rows plus the tax row give 30 + 4 * 20 = 110, used
            ' when that is less than the space left.
            If Not SharedData.AppConfig.Factor.PrintFullPage AndAlso Not DefineFactor _
                Then .DetailLoc.Height = Math.Min(.DetailLoc.Height,
                                                  .DetailTitleHeight +
                                                  (FactorRow.GetViwAccFactorDetailRows.Length +
                                                   IIf(NewTaxInDetail, 1, 0)) * .ItemHeight)

            ' Columns shrink in a fixed order: Description, Value, Unit, NetPrice, TotalPrice, and
            ' then, only with the tax row, Discont, DiscontTotal, MaliatAvarez and GrandTotal.
            ' Each column takes what is left, and once it drops under 5 it is pinned at 5 and the
            ' next column is cut. The reserved constant grows by 5 for each pinned column, on top
            ' of a 5-unit margin. Example: width 300, other columns 280 and Description 60 give
            ' 345 > 300, so Description becomes 15.
            If (.GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth +
                .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .DescriptionWidth + 5) > .DetailLoc.Width Then
                .DescriptionWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - .ValueWidth -
                                    .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 5
            End If

            If .DescriptionWidth < 5 Then
                .DescriptionWidth = 5
                If (.GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth +
                    .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + 10) > .DetailLoc.Width Then
                    .ValueWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - .GrandTotalWidth -
                                  .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 10
                End If
                If .ValueWidth < 5 Then
                    .ValueWidth = 5
                    If (.GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth +
                        .TotalPriceWidth + .NetPriceWidth + .UnitWidth + 15) > .DetailLoc.Width Then
                        .UnitWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .GrandTotalWidth -
                                     .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 15
                    End If
                    If .UnitWidth < 5 Then
                        .UnitWidth = 5
                        If (.GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth +
                            .TotalPriceWidth + .NetPriceWidth + 20) > .DetailLoc.Width Then
                            .NetPriceWidth = .DetailLoc.Width - .TotalPriceWidth - .GrandTotalWidth - .MaliatAvarezWidth -
                                             .DiscontTotalWidth - .DiscontWidth - 20
                        End If
                        If .NetPriceWidth < 5 Then
                            .NetPriceWidth = 5
                            If (.GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + .TotalPriceWidth + 25) _
                                    > .DetailLoc.Width Then
                                .TotalPriceWidth = .DetailLoc.Width - .GrandTotalWidth - .MaliatAvarezWidth -
                                                   .DiscontTotalWidth - .DiscontWidth - 25
                            End If
                            If .TotalPriceWidth < 5 Then
                                ' Without the tax row the cascade stops here with TotalPriceWidth
                                ' at 5, whether or not the columns still overflow.
                                If NewTaxInDetail Then
                                    .TotalPriceWidth = 5
                                    If .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + 30 >
                                       .DetailLoc.Width Then _
                                        .DiscontWidth = .DetailLoc.Width - .GrandTotalWidth - .MaliatAvarezWidth -
                                                        .DiscontTotalWidth - 30
                                    If .DiscontWidth < 5 Then
                                        .DiscontWidth = 5
                                        If .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + 35 > _
                                            .DetailLoc.Width Then _
                                            .DiscontTotalWidth = .DetailLoc.Width - .GrandTotalWidth -
                                                                 .MaliatAvarezWidth - 35
                                        If .DiscontTotalWidth < 5 Then
                                            .DiscontTotalWidth = 5
                                            If .GrandTotalWidth + .MaliatAvarezWidth + 40 > .DetailLoc.Width Then _
                                                .MaliatAvarezWidth = .DetailLoc.Width - .GrandTotalWidth - 40
                                            If .MaliatAvarezWidth < 5 Then
                                                .MaliatAvarezWidth = 5
                                                ' GrandTotalWidth is cut last and is given no lower
                                                ' bound of 5.
                                                If .GrandTotalWidth + 45 > .DetailLoc.Width Then _
                                                    .GrandTotalWidth = .DetailLoc.Width - 45
                                            End If
                                        End If
                                    End If
                                Else
                                    .TotalPriceWidth = 5
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Left-pads the decimal text of Number with zeros up to len characters. AddZero(42, 5) gives
    ''' "00042", and text already len characters or longer comes back unchanged.
    ''' </summary>
    Private Function AddZero(ByVal Number As Long, ByVal len As Integer) As String
        Dim StrNum As String = Number.ToString()
        While StrNum.Length < len
            StrNum = "0" & StrNum
        End While
        Return StrNum
    End Function

	''' <summary>
	''' Runs CalculateDetailRec for each row of FactorRows and counts the pages its items need,
	''' adding the tax row as one more item. When more than two pages are needed, every page but the
	''' last is assumed to hold more rows than the last.
	''' </summary>
	Private Sub CalculatePages()
        ' This is the same tax-row test as in CalculateDetailRec, written with other comparisons.
        Dim NewTaxInDetail As Boolean = If(ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat,
                                           SharedData.AppConfig.Factor.UseNewTax,
                                           If(ActiveFactor.PrintFormat = PrintFormatE.StandardeArzeShKh OrElse
                                           ActiveFactor.PrintFormat = PrintFormatE.Standard2,
                                           ActiveFactor.PrintFormat = PrintFormatE.Standard2,
                                           ActiveFactor.PrintFormat = PrintFormatE.Standard3 Or
                                           ActiveFactor.PrintFormat = PrintFormatE.Standard4))
        Dim TotalPageCount As Integer = 0
        With ActiveFactor
            Using Factor As New Factor
                For Each CurrentRow As dsFactor.AccFactorRow In FactorRows
                    ' FactorRow is the form's field rather than a local, so it ends up holding the
                    ' last row of FactorRows. When the row is not in dsMain, Factor.FindByID is
                    ' called with dsMain and the lookup is repeated.
                    FactorRow = dsMain.AccFactor.FindByID(CurrentRow.ID)
                    If FactorRow Is Nothing Then
                        Factor.FindByID(CurrentRow.ID, dsMain)
                        FactorRow = dsMain.AccFactor.FindByID(CurrentRow.ID)
                    End If
                    CalculateDetailRec(FactorRow)
                    Dim DetailRows() As ViwAccFactorDetailRow = FactorRow.GetViwAccFactorDetailRows()
                    Dim DetailText As String = ""

                    'Calculate page count
                    Dim MaxDetailItem As Integer = Math.Floor((.DetailLoc.Height - .DetailTitleHeight) / .ItemHeight)
                    ' If not one item fits, the message goes to tspHelp and the method leaves at
                    ' once. The Using block still disposes Factor, rows already handled keep their
                    ' new counts, and the page list is not rebuilt.
                    If MaxDetailItem <= 0 Then
                        tspHelp.Text = "وضعیت موجود غیر قابل قبول است. - در این وضعیت، كالاها غیر قابل چاپ هستند."
                        Exit Sub
                    End If

                    ' Example: 25 rows plus the tax row with MaxDetailItem 10 give Ceiling(26 /
                    ' 10) = 3. With no rows and no tax row, the result 0 is raised to 1.
                    Dim PageCount As Integer = Math.Ceiling((DetailRows.Length + IIf(NewTaxInDetail, 1, 0)) / MaxDetailItem)
                    If PageCount <= 0 Then _
                        PageCount = 1
                    ' This is the height a page gets when no summary, payable or description
                    ' sections sit below the table. The seller sign is taken off when it repeats
                    ' on every page.
                    Dim RemainHieght As Integer = .Margin.Height - .DetailLoc.Top - 1
                    If SharedData.AppConfig.Factor.ShowSignAllPage Then RemainHieght -= .SellerSignLoc.Height
                    Dim RemainDetailHeight As Integer = .DetailLoc.Height
                    ' With more than two pages, all but the last page use the taller space, and
                    ' the last one holds at most MaxDetailItem rows. Example: 26 items,
                    ' NewMaxDetailItem 15 and MaxDetailItem 10 give Ceiling(26 / 15) = 2, but 26 -
                    ' 15 = 11 exceeds 10, so the count becomes 3.
                    If PageCount > 2 Then
                        'ReCalculate MaxDetail
                        Dim NewMaxDetailItem As Integer = Math.Floor((RemainHieght - .DetailTitleHeight) / .ItemHeight)
                        ' When not even one item fits in that space, the count is taken from the
                        ' index currently selected in cbPageNumber.
                        If NewMaxDetailItem <= 0 Then
                            'Can not add Sign
                            PageCount = cbPageNumber.SelectedIndex

                        Else
                            PageCount = Math.Ceiling((DetailRows.Length + IIf(NewTaxInDetail, 1, 0)) / NewMaxDetailItem)
                            If (DetailRows.Length + IIf(NewTaxInDetail, 1, 0) - (PageCount - 1) * NewMaxDetailItem) >
                               MaxDetailItem Then _
                                PageCount += 1
                        End If
                    End If

                    ' The row's BackColor field carries this factor's page count, and ForeColor
                    ' carries the pages of the factors before it. For factors of 2, 1 and 3 pages,
                    ' ForeColor becomes 0, 2 and 3 and the total is 6.
                    FactorRow.BackColor = PageCount
                    FactorRow.ForeColor = TotalPageCount
                    TotalPageCount += PageCount
                Next
            End Using
        End With
        ' The list is rebuilt only when its item count differs from the total, so an unchanged
        ' count keeps the current selection. The label reads "of N" and each item reads "page n".
        If cbPageNumber.Items.Count <> TotalPageCount Then
            lblPageCount.Text = String.Format("از {0:d}", TotalPageCount)
            cbPageNumber.Items.Clear()
            ' Navigation is disabled only for exactly one page. A total of 0 leaves it enabled
            ' with an empty list.
            If TotalPageCount = 1 Then
                cbPageNumber.Enabled = False
                btnPageNext.Enabled = False
                btnPagePrev.Enabled = False
            Else
                cbPageNumber.Enabled = True
                btnPageNext.Enabled = True
                btnPagePrev.Enabled = True
            End If
            For nNumber As Integer = 1 To TotalPageCount
                cbPageNumber.Items.Add(String.Format("صفحه {0}", nNumber))
            Next
            If cbPageNumber.SelectedIndex <> 0 Then cbPageNumber.SelectedIndex = 0

        End If
    End Sub

End Class
