' Defines the setup types of a point-of-sale receipt layout form, plus some of the form's menu and
' scroll handlers. POSPrintFlags holds the show/hide bits for each receipt part. ActiveItems lists
' the layout elements. POSDefinitionType collects each element's rectangle, the column widths, the
' fonts and the logo path into one value. RowComparer orders detail rows by the sort text of their
' own table's default view. The two reset handlers ask the user to confirm, load one of two
' default layouts, resize the picture and repaint.
Imports FenletorTools
Imports AccData
Imports DorraTia

Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    <Flags>
    Public Enum POSPrintFlags As Long
        None = 0

        ''' <summary>
        ''' Bits 1 to 3 are unused, which leaves the header group starting at bit 4.
        ''' </summary>
        ShowLogo = (1 << 0)

        'These parts can hide because some clients want to reduce primary print layout
        ShowSellerName = (1 << 4)
        ShowFactorNo = (1 << 5)
        ShowDate = (1 << 6)
        ShowTime = (1 << 7)
        ShowDebitName = (1 << 8)

        'ItemsTitle
        ShowCode = (1 << 12)
        ShowTitle = (1 << 13)
        ShowNetPrice = (1 << 14)
        ShowTotalPrice = (1 << 15)
        ShowRequest = (1 << 16)
        ShowUnit = (1 << 17)
        'Summary
        ShowDiscont = (1 << 20)
        ShowPayPos = (1 << 21)
        ShowPayable = (1 << 22)
        ShowAlphaPayable = (1 << 23)
        'Note
        ShowNote1 = (1 << 24)
        ShowNote2 = (1 << 25)
        ShowNote3 = (1 << 26)
        ShowNoteEnd = (1 << 27)
        'BuyerTitle
        ShowBuyerName = (1L << 28)

    End Enum

    ''' <summary>
    ''' Members after None are numbered implicitly from 1 in declaration order, so Margin = 1, Logo
    ''' = 2 and SelectName = 3. Inserting or reordering a member shifts the values of every member
    ''' that follows it.
    ''' </summary>
    Public Enum ActiveItems
        None = 0
        Margin
        Logo
        SelectName

        NumberLbl
        Number
        DateOfLbl
        DateOf
        DebitLbl
        Debit
        TimeLbl
        Time

        TitleItems
        BuyerTitleLbl
        BuyerTitle

        DetailTitleHeight
        ItemHeight
        TotalPriceLine
        NetPriceLine
        UnitLine
        ValueLine
        TitleLine

        Summary
        SumLine
        SumLbl
        Sum
        DiscontLbl
        Discont
        PayPosLbl
        PayPos
        PayableLbl
        Payable
        PayableAlphabet

        DescriptionLbl
        Description
        Note1
        Note2
        Note3
        NoteEnd

    End Enum

    ''' <summary>
    ''' Because this is a Structure, assigning it copies every rectangle and width. Font is a
    ''' reference type, so a copy still shares the same Font objects as the original.
    ''' </summary>
    Public Structure POSDefinitionType

        ''' <summary>
        ''' Decides which receipt parts are drawn at all. The rectangles below can keep their values
        ''' even when their part is hidden.
        ''' </summary>
        Public ShowFlag As POSPrintFlags

        Public Margin As Rectangle

        Public LogoLoc As Rectangle

        Public SellerNameLoc As Rectangle

        Public NumberLblLoc As Rectangle
        Public NumberLoc As Rectangle
        Public DateLblLoc As Rectangle
        Public DateLoc As Rectangle
        Public DebitLblLoc As Rectangle
        Public DebitLoc As Rectangle
        Public TimeLblLoc As Rectangle
        Public TimeLoc As Rectangle

        Public BuyerTitleLblLoc As Rectangle
        Public BuyerTitleLoc As Rectangle

        '---------------------------------------------------------------
        'Details
        Public DetailLoc As Rectangle
        ''' <summary>
        ''' Detail sizes are plain integers, not rectangles: a title row height, a height for each
        ''' item row, and one width per column inside DetailLoc.
        ''' </summary>
        Public DetailTitleHeight As Integer
        Public ItemHeight As Integer
        Public TotalPriceWidth As Integer
        Public NetPriceWidth As Integer
        Public UnitWidth As Integer
        Public ValueWidth As Integer
        Public TitleWidth As Integer
        Public CodeWidth As Integer

        '---------------------------------------------------------------
        'Summary
        Public SummaryLoc As Rectangle
        ''' <summary>
        ''' Width given to the sum area within SummaryLoc.
        ''' </summary>
        Public SumWidth As Integer

        Public SumLblLoc As Rectangle
        Public SumLoc As Rectangle
        Public PayPosLblLoc As Rectangle
        Public PayPosLoc As Rectangle
        Public DiscontLblLoc As Rectangle
        Public DiscontLoc As Rectangle
        Public PayableLblLoc As Rectangle
        Public PayableLoc As Rectangle
        Public PayableAlphabetLoc As Rectangle

        '---------------------------------------------------------------
        'Description
        Public DescriptionLblLoc As Rectangle
        Public DescriptionLoc As Rectangle

        Public Note1Loc As Rectangle
        Public Note2Loc As Rectangle
        Public Note3Loc As Rectangle
        Public NoteEndLoc As Rectangle


        ''' <summary>
        ''' Four fonts declared on one line. Each field stays Nothing until something assigns it.
        ''' </summary>
        Public TitleFont, LableFont, ValueFont, SellerNameFont As Font
        Public BuyerNameFont As Font

        Public DetailTitleFont As Font
        Public DetailTextFont As Font
        Public DetailDigitFont As Font

        Public SummaryTextFont As Font
        Public SummaryDigitFont As Font

        Public PayableTextFont As Font
        Public PayableDigitFont As Font
        Public PayableAlphabetFont As Font

        Public DescriptionLblFont As Font
        Public DescriptionFont As Font

        Public Note1Font As Font
        Public Note2Font As Font
        Public Note3Font As Font
        Public NoteEndFont As Font

        ''' <summary>
        ''' Path text of the logo image, kept beside the ShowLogo flag and LogoLoc.
        ''' </summary>
        Public LogoFile As String

    End Structure

    ''' <summary>
    ''' Orders ViwPOSDetailRow items by the column named in the sort text of the first row's table
    ''' DefaultView. The second row is taken to belong to the same table.
    ''' </summary>
    Public Class RowComparer
        Inherits Comparer(Of dsPOS.ViwPOSDetailRow)

        Public Sub New()

        End Sub
        Public Overrides Function Compare(ByVal param1 As dsPOS.ViwPOSDetailRow, ByVal param2 As dsPOS.ViwPOSDetailRow) As Integer

            ' The trimmed sort text must match one of the cases exactly, with brackets and the
            ' single space before DESC. Any other text falls to ordering by ID ascending,
            ' including an empty sort or a sort on more than one column such as "[OrderCode],
            ' [ID]".
            Select Case param1.Table.DefaultView.Sort.Trim
                Case "[OrderTitle]"
                    If param1.OrderTitle < param2.OrderTitle Then
                        Return -1
                    ElseIf param1.OrderTitle > param2.OrderTitle Then
                        Return 1
                    Else
                        Return 0
                    End If

                ' DESC cases swap the comparison signs. For example, with NetPrice 5 against 3,
                ' "[NetPrice] DESC" returns -1, so the 5 row comes first.
                Case "[OrderTitle] DESC"
                    If param1.OrderTitle > param2.OrderTitle Then
                        Return -1
                    ElseIf param1.OrderTitle < param2.OrderTitle Then
                        Return 1
                    Else
                        Return 0
                    End If
                ' Each case returns 0 for equal values, so the relative order of tied rows is left
                ' to the sorting routine.
                Case "[OrderCode]"
                    If param1.OrderCode < param2.OrderCode Then
                        Return -1
                    ElseIf param1.OrderCode > param2.OrderCode Then
                        Return 1
                    Else
                        Return 0
                    End If

                Case "[OrderCode] DESC"
                    If param1.OrderCode > param2.OrderCode Then
                        Return -1
                    ElseIf param1.OrderCode < param2.OrderCode Then
                        Return 1
                    Else
                        Return 0
                    End If

                Case "[Request]"
                    If param1.Request < param2.Request Then
                        Return -1
                    ElseIf param1.Request > param2.Request Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[Request] DESC"
                    If param1.Request > param2.Request Then
                        Return -1
                    ElseIf param1.Request < param2.Request Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[UnitName]"
                    If param1.UnitName < param2.UnitName Then
                        Return -1
                    ElseIf param1.UnitName > param2.UnitName Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[UnitName] DESC"
                    If param1.UnitName > param2.UnitName Then
                        Return -1
                    ElseIf param1.UnitName < param2.UnitName Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[NetPrice]"
                    If param1.NetPrice < param2.NetPrice Then
                        Return -1
                    ElseIf param1.NetPrice > param2.NetPrice Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[NetPrice] DESC"
                    If param1.NetPrice > param2.NetPrice Then
                        Return -1
                    ElseIf param1.NetPrice < param2.NetPrice Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[TotalPrice]"
                    If param1.TotalPrice < param2.TotalPrice Then
                        Return -1
                    ElseIf param1.TotalPrice > param2.TotalPrice Then
                        Return 1
                    Else
                        Return 0
                    End If
                Case "[TotalPrice] DESC"
                    If param1.TotalPrice > param2.TotalPrice Then
                        Return -1
                    ElseIf param1.TotalPrice < param2.TotalPrice Then
                        Return 1
                    Else
                        Return 0
                    End If
                ' Ordering by ID keeps the result deterministic when no recognised column is set.
                Case Else
                    If param1.ID < param2.ID Then
                        Return -1
                    ElseIf param1.ID > param2.ID Then
                        Return 1
                    Else
                        Return 0
                    End If
            End Select

        End Function
    End Class

#Region "Methods"


    ''' <summary>
    ''' Asks for Yes/No confirmation before anything changes. Choosing No leaves the layout as it
    ''' is.
    ''' </summary>
    Private Sub miInitialState_Click(sender As Object, e As EventArgs) Handles miInitialState.Click

        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" & vbCrLf & vbCrLf & "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbCrLf,
                         "دقت نماييد",
                         MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' The defaults are reloaded first so that SetPictureSize and the repaint that follow
            ' work from the reset layout.
            LoadDefaults()
            SetPictureSize()
            Me.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Shows the same confirmation text as miInitialState_Click but loads the second default layout
    ''' through LoadDefaultsType2.
    ''' </summary>
    Private Sub miInitialState2_Click(sender As Object, e As EventArgs) Handles miInitialState2.Click

        If DalsaTor.Show("آيا مي‌خواهيد همه تغييرات شما در اين فرم از بين بروند؟" & vbCrLf & vbCrLf & "در صورت تاييد نماي ظاهري رسيد فروش به صورت اوليه درمي‌آيد" & vbCrLf,
                "دقت نماييد",
                MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' The steps and their order match the first reset handler. Only the defaults loader
            ' differs.
            LoadDefaultsType2()
            SetPictureSize()
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Writes the scroll event's new and old positions, scroll type and orientation to the tspInfo
    ''' status text on every scroll of pnlMain.
    ''' </summary>
    Private Sub pnlMain_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlMain.Scroll

        tspInfo.Text = " NewValue:" & e.NewValue.ToString & " OldValue:" & e.OldValue.ToString & " Type:" & e.Type.ToString & " Orientation:" & e.ScrollOrientation.ToString

    End Sub


#End Region


End Class
