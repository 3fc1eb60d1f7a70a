' Lays out the item table of a printed factor by writing sizes back into ActiveFactor.
' CalculateDetailRec first decides from the print format whether the tax-related columns are
' printed. It then fits the detail rectangle between the buyer block and the summary,
' payable-alphabet, description and seller-sign sections, and narrows columns until they fit its
' width. It reads BuyerLoc, Margin and those section heights, so they must be set before it runs.
' AddZero is a separate zero-padding helper.
Imports AccWin.AccTools.SharedData
Partial Public Class FactorPrint
    Inherits AccWin.AccTools.BaseFormRad


    ''' <summary>
    ''' Besides setting DetailLoc and the column widths, this can also shrink the heights of the
    ''' four sections below the table.
    ''' </summary>
    Private Sub CalculateDetailRec()

        ' For Tax Calculation
        '-----------------------------
        Dim IsOldFormat = (ActiveFactor.PrintFormat = PrintFormats.OldFormat)
        Dim PrintTax As Boolean

        ' The old format leaves the choice to configuration; every format other than the three
        ' Radif formats prints tax columns.
        If IsOldFormat Then
            PrintTax = AppConfig.Factor.UseNewTax
        Else
            Dim IsRadifFormat = (ActiveFactor.PrintFormat = PrintFormats.BigRadif OrElse ActiveFactor.PrintFormat = PrintFormats.SmallRadif OrElse ActiveFactor.PrintFormat = PrintFormats.SmallRadifNoZowj)
            If IsRadifFormat Then
                PrintTax = False
            Else
                PrintTax = True
            End If

        End If

        '-----------------------------


        With ActiveFactor


            ' DetailLoc starts from Margin but is moved to start under the buyer block at X = 0,
            ' and it takes whatever height the lower sections leave.
            .DetailLoc = .Margin
            .DetailLoc.Y = .BuyerLoc.Bottom
            .DetailLoc.X = 0
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height - .PayableAlphabetLoc.Height - .DescriptionLoc.Height - .SellerSignLoc.Height


            ' This runs when there is no room for the title plus one row. With height 30, title 20
            ' and item 15, rec_hght is -5, and Math.Floor(-5 / 5) gives dr_hght = -1. dr_hght is
            ' never positive here, and each step lowers rec_hght further, so every nested branch
            ' runs. Each of the four lower sections then loses |dr_hght|.
            If .DetailLoc.Height < .DetailTitleHeight + .ItemHeight Then
                Dim rec_hght As Integer = .DetailLoc.Height - .DetailTitleHeight - .ItemHeight
                Dim dr_hght As Double = Math.Floor(rec_hght / 5)
                If rec_hght < 1 Then
                    .DetailLoc.Height -= dr_hght
                    rec_hght += dr_hght
                    If rec_hght < 1 Then
                        .SummaryLoc.Height += dr_hght
                        rec_hght += dr_hght
                        If rec_hght < 1 Then
                            .PayableAlphabetLoc.Height += dr_hght
                            rec_hght += dr_hght
                            If rec_hght < 1 Then
                                .DescriptionLoc.Height += dr_hght
                                rec_hght += dr_hght
                                If rec_hght < 1 Then
                                    .SellerSignLoc.Height += dr_hght
                                    rec_hght += dr_hght
                                End If
                            End If
                        End If
                    End If
                End If

            End If
            ' Height is recomputed from the adjusted section heights. The height used is therefore
            ' the free space plus what was taken from the four sections, which is 4 in the example
            ' above.
            .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height - .PayableAlphabetLoc.Height - .DescriptionLoc.Height - .SellerSignLoc.Height

            ' When these two bands overlap, the payable-alphabet band is not counted as taking
            ' space from the detail area.
            If .PayableAlphabetLoc.IntersectsWith(.SummaryLoc) Then
                .DetailLoc.Height += .PayableAlphabetLoc.Height
            End If


            ' Unless a full page is configured or DefineFactor is set, the table only grows to fit
            ' its rows, plus one extra row when tax is printed. For example, a title of 30, 3 rows
            ' and an item height of 20 with tax gives 30 + 4 * 20 = 110, if the page has that much
            ' space.
            If Not AppConfig.Factor.PrintFullPage AndAlso Not DefineFactor Then
                .DetailLoc.Height = Math.Min(.DetailLoc.Height, .DetailTitleHeight + (MainRow.GetViwAccFactorDetailRows.Length + IIf(PrintTax, 1, 0)) * .ItemHeight)   ' For Tax
            End If

            '---------------------------------------------------
            If IIf(PrintTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + .DescriptionWidth + 5 > .DetailLoc.Width Then
                .DescriptionWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - .ValueWidth - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 5
            End If

            ' Columns are narrowed in a fixed order: description, value, unit, net price, total
            ' price, then the four tax columns. Each column is floored at 5, and 5 is reserved for
            ' every column already floored. For example, take width 200 with tax columns 90, total
            ' 40, net 30, unit 20, value 30 and description 20. Description first computes to -15,
            ' so it is set to 5. Value then becomes 200 - 40 - 30 - 20 - 90 - 10 = 10, which stops
            ' the cascade.
            If .DescriptionWidth < 5 Then
                .DescriptionWidth = 5
                If IIf(PrintTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth + 10 > .DetailLoc.Width Then
                    .ValueWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .UnitWidth - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 10
                End If
                If .ValueWidth < 5 Then
                    .ValueWidth = 5
                    If IIf(PrintTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + .UnitWidth + 15 > .DetailLoc.Width Then
                        .UnitWidth = .DetailLoc.Width - .TotalPriceWidth - .NetPriceWidth - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 15
                    End If
                    If .UnitWidth < 5 Then
                        .UnitWidth = 5
                        If IIf(PrintTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + .NetPriceWidth + 20 > .DetailLoc.Width Then
                            .NetPriceWidth = .DetailLoc.Width - .TotalPriceWidth - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 20
                        End If
                        If .NetPriceWidth < 5 Then
                            .NetPriceWidth = 5
                            If IIf(PrintTax, .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth, 0) + .TotalPriceWidth + 25 > .DetailLoc.Width Then
                                .TotalPriceWidth = .DetailLoc.Width - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - .DiscontWidth - 25
                            End If
                            If .TotalPriceWidth < 5 Then
                                ' Only when tax is printed does narrowing continue into the tax
                                ' columns.
                                If PrintTax Then
                                    .TotalPriceWidth = 5
                                    If .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + .DiscontWidth + 30 > .DetailLoc.Width Then
                                        .DiscontWidth = .DetailLoc.Width - .GrandTotalWidth - .MaliatAvarezWidth - .DiscontTotalWidth - 30
                                    End If
                                    If .DiscontWidth < 5 Then
                                        .DiscontWidth = 5
                                        If .GrandTotalWidth + .MaliatAvarezWidth + .DiscontTotalWidth + 35 > .DetailLoc.Width Then
                                            .DiscontTotalWidth = .DetailLoc.Width - .GrandTotalWidth - .MaliatAvarezWidth - 35
                                        End If
                                        If .DiscontTotalWidth < 5 Then
                                            .DiscontTotalWidth = 5
                                            If .GrandTotalWidth + .MaliatAvarezWidth + 40 > .DetailLoc.Width Then
                                                .MaliatAvarezWidth = .DetailLoc.Width - .GrandTotalWidth - 40
                                            End If
                                            If .MaliatAvarezWidth < 5 Then
                                                .MaliatAvarezWidth = 5
                                                ' GrandTotalWidth is the last step and is not
                                                ' floored at 5.
                                                If .GrandTotalWidth + 45 > .DetailLoc.Width Then
                                                    .GrandTotalWidth = .DetailLoc.Width - 45
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Without tax, total price is pinned at 5.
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
    ''' Pads Number with leading zeros until it is at least len characters long, so AddZero(42, 5)
    ''' gives "00042". A longer value is returned unchanged. A negative number gets zeros before its
    ''' sign: AddZero(-7, 3) gives "0-7".
    ''' </summary>
    Private Function AddZero(ByVal Number As Long, ByVal len As Integer) As String

        Dim tempStr As String = Number.ToString

        While tempStr.Length < len
            tempStr = "0" & tempStr
        End While

        Return tempStr

    End Function

End Class
