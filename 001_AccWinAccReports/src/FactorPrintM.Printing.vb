' Lays out and prints a multi-page invoice form (FactorPrintM) on a paper panel. Load picks a
' stored definition or defaults, then ApplyOptions reshapes ActiveFactor's layout before the panel
' is sized and zoomed. Printing maps the paper size to a printer paper kind, then repeats
' PrintPage once per page, using cbPageNumber.SelectedIndex as the shared page cursor. LiftBuyer,
' MoveUpSummary and SetPictureSize are Shared so FactorPrint can reuse them on its own definition
' and panels.
Imports System.Drawing.Drawing2D
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports System.Drawing.Printing
Imports AccWin.Tax

Partial Public Class FactorPrintM
    Inherits AccTools.BaseFormRad

  ''' <summary>
  ''' Multiplier from Paper units to panel pixels; a 210-wide paper at zoom 1 gives CInt(210 * DPM)
  ''' = 794 pixels.
  ''' </summary>
  Private Const DPM As Double = 3.7795275590551185

#Region "Fileds"


#End Region

#Region "Form Events"
  Private Sub FactorPrintM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Outside definition mode the form only previews and prints, so the font menu and save button
    ' are taken off the toolbar.
    If Not DefineFactor Then
      'Remove fonts menu when nor definigs factor
      Me.ToolStrip1.Items.Remove(Me.miFonts)
      Me.ToolStrip1.Items.Remove(Me.btnSave)
    End If
    If dsDefinition.Count > 0 Then
      ' The definition whose Type equals DefineType + DefineTypeAdd is used, and the first match
      ' wins; with no rows or no match, LoadDefalts(1) supplies the layout.
      Dim rows = dsDefinition.Select("Type=" & (DefineType + DefineTypeAdd).ToString)
      If rows.Length > 0 Then
        ActiveID = rows(0)("ID")
        FormDefinition = dsDefinition.FindByID(ActiveID).Description.Trim
      Else
        LoadDefalts(1)
      End If
    Else
      LoadDefalts(1)
    End If
    ' The configured background is applied only when its alpha differs from Transparent's alpha.
    If System.Drawing.Color.FromArgb(SharedData.AppConfig.Visuals.Background.Color1).A <> Color.Transparent.A Then
      Me.BackColor = System.Drawing.Color.FromArgb(SharedData.AppConfig.Visuals.Background.Color1)
    End If
    Me.WindowState = FormWindowState.Maximized

    ' ApplyOptions must run before SetPictureSize and SetAutoZoomRatio so they work on the
    ' adjusted layout.
    ApplyOptions(FactorRow)
    SetPictureSize()
    SetAutoZoomRatio()

    Me.WindowState = FormWindowState.Maximized


  End Sub


  Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

    PrintDialog1.AllowCurrentPage = True
    PrintDialog1.AllowSelection = False
    PrintDialog1.AllowSomePages = True
    PrintDialog1.PrinterSettings.FromPage = 1
    PrintDialog1.PrinterSettings.MinimumPage = 1
    CalculatePages()
    ' The page count is the sum of ForeColor and BackColor on the last AccFactor row, read after
    ' CalculatePages; it bounds the dialog's page range.
    Dim PageNumber As Integer = dsMain.AccFactor(dsMain.AccFactor.Count - 1).ForeColor + dsMain.AccFactor(dsMain.AccFactor.Count - 1).BackColor
    PrintDialog1.PrinterSettings.MaximumPage = PageNumber
    PrintDialog1.PrinterSettings.ToPage = PageNumber
    PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
    Dim ChosenKind As PaperKind = PaperKind.A4


    ' Paper is matched against exact sizes in both orientations; 210 x 148 becomes A5 landscape,
    ' and anything unmatched becomes a custom size.
    If Me.Paper.Width = 148 AndAlso Me.Paper.Height = 210 Then
      ChosenKind = PaperKind.A5
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
    ElseIf Me.Paper.Width = 210 AndAlso Me.Paper.Height = 148 Then
      ChosenKind = PaperKind.A5
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
    ElseIf Me.Paper.Width = 210 AndAlso Me.Paper.Height = 297 Then
      ChosenKind = PaperKind.A4
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
    ElseIf Me.Paper.Width = 297 AndAlso Me.Paper.Height = 210 Then
      ChosenKind = PaperKind.A4
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
    ElseIf Me.Paper.Width = 297 AndAlso Me.Paper.Height = 420 Then
      ChosenKind = PaperKind.A3
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
    Else
      ChosenKind = PaperKind.Custom
      ' PaperSize takes hundredths of an inch, so millimetres are scaled by 100 / 25.4; 100 mm
      ' gives 394.
      PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("Custom", CInt(Paper.Width * 100 / 25.4), CInt(Paper.Height * 100 / 25.4))
      PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = False
    End If


    ' The first printer paper of the chosen kind replaces the default size; if the printer lists
    ' none, the size set above stays.
    For Each item As System.Drawing.Printing.PaperSize In PrintDialog1.PrinterSettings.PaperSizes
      If item.Kind = ChosenKind Then
        PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize = item
        Exit For
      End If
    Next

    If IsAutoPrint Then
      PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
      ' The page takes the paper and orientation set above (Mono keeps the document's own).
      PrintDocument1.DefaultPageSettings = PrintDocument1.PrinterSettings.DefaultPageSettings
      PrintDocument1.Print()
    Else
      If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.DefaultPageSettings = PrintDocument1.PrinterSettings.DefaultPageSettings
        If PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
          ' The page cursor is reset to the first page to print, because PrintPage advances from
          ' its current value; SomePages maps FromPage 2 to index 1.
          If cbPageNumber.SelectedIndex <> 0 Then cbPageNumber.SelectedIndex = 0
        ElseIf PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
          If cbPageNumber.SelectedIndex <> PrintDialog1.PrinterSettings.FromPage - 1 Then cbPageNumber.SelectedIndex = PrintDialog1.PrinterSettings.FromPage - 1
        ElseIf PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.CurrentPage Then
        End If
        PrintDocument1.Print()
      End If
    End If
  End Sub

  Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
    ' Each PrintPage event draws one page and then decides whether another follows.
    DrawItems(e.Graphics, False)
    Dim PageNumber As Integer = dsMain.AccFactor(dsMain.AccFactor.Count - 1).ForeColor + dsMain.AccFactor(dsMain.AccFactor.Count - 1).BackColor
    If PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
      ' With 3 pages and AllPages, indexes 0 and 1 ask for more and index 2 ends the job, so three
      ' pages print.
      e.HasMorePages = (cbPageNumber.SelectedIndex < (PageNumber - 1))
    ElseIf PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
      e.HasMorePages = cbPageNumber.SelectedIndex < PrintDocument1.PrinterSettings.ToPage - 1
    ElseIf PrintDocument1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.CurrentPage Then
      e.HasMorePages = False
    End If
    ' Advancing the combo box is what moves the next event to the next page.
    If e.HasMorePages Then cbPageNumber.SelectedIndex += 1
  End Sub

#End Region

#Region "Methods"
  'Picture
  Public Sub SetLocations()
    pnlPaper.Refresh()

  End Sub
  Public Sub SetPictureSize()
    ' Passes this form's panels, client size, paper and zoom to the shared overload.
    SetPictureSize(pnlPaper, pnlMain, Me.ClientSize, Paper, ZoomRatio)
  End Sub
  ''' <summary>
  ''' Sizes and centres the paper panel of FactorPrintM or FactorPrint in its main panel; ClientSize
  ''' is the form's.
  ''' </summary>
  Friend Shared Sub SetPictureSize(ByVal pnlPaper As Panel, ByVal pnlMain As Panel, ByVal ClientSize As Size, ByVal Paper As Size, ByVal ZoomRatio As Single)

    ' Panel size is paper size times DPM times zoom; 210 x 297 at zoom 1 gives 794 x 1123.
    pnlPaper.Width = CInt(Paper.Width * DPM * ZoomRatio)
    pnlPaper.Height = CInt(Paper.Height * DPM * ZoomRatio)

    If pnlPaper.Width > ClientSize.Width Then
      pnlPaper.Top = 0
    Else
      ' A panel no wider than the client area is centred in pnlMain; with pnlMain 1000 wide and
      ' the panel 794, Left is 103. Negative offsets are clamped to 0.
      pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
      If pnlPaper.Left <> Math.Round((pnlMain.Width - pnlPaper.Width) / 2) Then
        pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
      End If
      If pnlPaper.Left < 0 Then pnlPaper.Left = 0
    End If

    If pnlPaper.Height > ClientSize.Height Then
      pnlPaper.Top = 0
    Else
      ' Vertical centring works the same way, with the offset clamped at 0.
      pnlPaper.Top = CInt((pnlMain.Height - pnlPaper.Height) / 2)
      If pnlPaper.Top <> Math.Round((pnlMain.Height - pnlPaper.Height) / 2) Then
        pnlPaper.Left = CInt((pnlMain.Width - pnlPaper.Width) / 2)
      End If
      If pnlPaper.Top < 0 Then pnlPaper.Top = 0
    End If


  End Sub
  Private Sub ApplyOptions(ByVal FactorRow As AccWinData.dsFactor.AccFactorRow)


    If Me.DefineFactor Then

    Else
      With ActiveFactor
        Dim RemoveHeight As Integer
        ' LiftBuyer runs first because the detail grid starts at BuyerLoc.Bottom.
        LiftBuyer(ActiveFactor)

        .DetailLoc = .Margin
        .DetailLoc.Y = .BuyerLoc.Bottom
        .DetailLoc.X = 0

        ' The detail area gets the margin height left after its top offset and the summary,
        ' amount-in-words, description and seller-sign blocks.
        .DetailLoc.Height = .Margin.Height - .DetailLoc.Top - .SummaryLoc.Height - .PayableAlphabetLoc.Height - .DescriptionLoc.Height - .SellerSignLoc.Height


        If Not SharedData.AppConfig.Factor.PrintFullPage AndAlso Not DefineFactor Then
          Dim ShowTaxRow As Boolean

          ' The tax row follows UseNewTax for SarlovhaBeHameMaliatat, is never added for the three
          ' standard formats, and is always added otherwise.
          If ActiveFactor.PrintFormat = PrintFormatE.SarlovhaBeHameMaliatat Then
            ShowTaxRow = SharedData.AppConfig.Factor.UseNewTax
          ElseIf ActiveFactor.PrintFormat = PrintFormatE.StandardeMotevaseteRiyal OrElse ActiveFactor.PrintFormat = PrintFormatE.StandardeArzeShKh OrElse ActiveFactor.PrintFormat = PrintFormatE.StandardA4 Then
            ShowTaxRow = False
          Else
            ShowTaxRow = True
          End If
          ' The grid shrinks to fit its rows: title 30, five rows plus a tax row and ItemHeight 20
          ' give 150 if that is below the space computed above.
          .DetailLoc.Height = Math.Min(.DetailLoc.Height, .DetailTitleHeight + (FactorRow.GetViwAccFactorDetailRows().Length + IIf(ShowTaxRow, 1, 0)) * .ItemHeight)

          If SharedData.AppConfig.Factor.ShowSignAllPage Then
            .DetailLoc.Height -= .SellerSignLoc.Height
          End If

          ' The summary is pulled up to one pixel below the grid; a summary top of 600 and a grid
          ' bottom of 450 move it up 149.
          RemoveHeight = .SummaryLoc.Top - .DetailLoc.Bottom - 1
          MoveUpSummary(RemoveHeight)
        End If
      End With
    End If



  End Sub
  Private Sub MoveUpSummary(ByVal MoveUp As Integer)
    ' Applies the shift to this form's ActiveFactor.
    MoveUpSummary(ActiveFactor, MoveUp)
  End Sub
  ''' <summary>
  ''' Lifts the buyer block of Def by the seller block's height when the seller is not printed
  ''' (FactorPrint and FactorPrintM).
  ''' </summary>
  Friend Shared Sub LiftBuyer(ByRef Def As FactorDefinitionType)
    ' Def is ByRef, so the shifts change the caller's definition; a second call would shift the
    ' blocks again.
    With Def
      Dim RemoveHeight As Integer = 0
      ' When the seller is printed, RemoveHeight stays 0 and the assignments below leave every
      ' position unchanged.
      If SharedData.AppConfig.Factor.PrintSeller = False Then
        RemoveHeight = Def.SellerLoc.Height
      End If
      .BuyerLoc.Y -= RemoveHeight
      .BuyerTitleLblLoc.Y -= RemoveHeight
      .BuyerTitleLoc.Y -= RemoveHeight

      .BuyerFinancialCodeLblLoc.Y -= RemoveHeight
      .BuyerFinancialCodeLoc.Y -= RemoveHeight

      .BuyerAddressLblLoc.Y -= RemoveHeight
      .BuyerAddressLoc.Y -= RemoveHeight

      .BuyerTelLblLoc.Y -= RemoveHeight
      .BuyerTelLoc.Y -= RemoveHeight

      .BuyerFaxLblLoc.Y -= RemoveHeight
      .BuyerFaxLoc.Y -= RemoveHeight

      .BuyerEmailLblLoc.Y -= RemoveHeight
      .BuyerEmailLoc.Y -= RemoveHeight

      .BuyerWebLblLoc.Y -= RemoveHeight
      .BuyerWebLoc.Y -= RemoveHeight

      .BuyerPostiLblLoc.Y -= RemoveHeight
      .BuyerPostiLoc.Y -= RemoveHeight

      .BuyerShenasLblLoc.Y -= RemoveHeight
      .BuyerShenasLoc.Y -= RemoveHeight
    End With
  End Sub
  ''' <summary>Moves the summary blocks of Def up by MoveUp (FactorPrint and FactorPrintM).</summary>
  Friend Shared Sub MoveUpSummary(ByRef Def As FactorDefinitionType, ByVal MoveUp As Integer)

    With Def
      .SummaryLoc.Y -= MoveUp
      .SumLblLoc.Y -= MoveUp
      .SumLoc.Y -= MoveUp

      .AvarezLblLoc.Y -= MoveUp
      .AvarezLoc.Y -= MoveUp

      .DiscontTotalLoc.Y -= MoveUp
      .DiscontTotalLblLoc.Y -= MoveUp

      .HamlLblLoc.Y -= MoveUp
      .HamlLoc.Y -= MoveUp

      .PrePayLblLoc.Y -= MoveUp
      .PrePayLoc.Y -= MoveUp

      .DiscontLblLoc.Y -= MoveUp
      .DiscontLoc.Y -= MoveUp

      .PayableLblLoc.Y -= MoveUp
      .PayableLoc.Y -= MoveUp

      .ValueSumLoc.Y -= MoveUp

      .SellTypeLblLoc.Y -= MoveUp
      .SellTypeLoc.Y -= MoveUp

      ' Amount-in-words and description blocks move only when they sit below the detail top, so
      ' blocks placed above the grid keep their position; both signature blocks always move.
      If .PayableAlphabetLoc.Y > .DetailLoc.Y Then .PayableAlphabetLoc.Y -= MoveUp
      If .DescriptionLblLoc.Y > .DetailLoc.Y Then .DescriptionLblLoc.Y -= MoveUp
      If .DescriptionLoc.Y > .DetailLoc.Y Then .DescriptionLoc.Y -= MoveUp
      .SellerSignLoc.Y -= MoveUp
      .BuyerSignLoc.Y -= MoveUp

    End With

  End Sub


#End Region


End Class
