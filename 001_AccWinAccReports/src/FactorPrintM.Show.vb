''' <summary>
''' Handlers and the default layouts of the layout designer.
''' </summary>
Partial Public Class FactorPrintM

    ''' <summary>
    ''' Default layout 1 or 2 (miInitialState, miInitialState2, or no stored layout).
    ''' </summary>
    Private Sub LoadDefalts(ByVal Index As Integer)
        FormDefinition = DefaultDef(Math.Min(Math.Max(Index, 1), DefaultDef.Length) - 1)
    End Sub

    ''' <summary>
    ''' Selects the item under the press recorded in MouseDownStart, unless a drag has begun.
    ''' </summary>
    Private Sub pnlPaper_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pnlPaper.Click
        If Not DefineFactor OrElse AbortClick Then Exit Sub
        Dim P As New Point(CInt(MouseDownStart.X / DPM / ZoomRatio) - ActiveFactor.Margin.Left, CInt(MouseDownStart.Y / DPM / ZoomRatio) - ActiveFactor.Margin.Top)
        ActiveItem = CType(HitTest(ActiveFactor, GetType(ActiveItems), P), ActiveItems)
        pnlPaper.Focus()
        pnlPaper.Refresh()
    End Sub

    ''' <summary>
    ''' The paper takes the focus, so the arrow keys move the selected item.
    ''' </summary>
    Private Sub FactorPrintM_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        pnlPaper.Focus()
    End Sub

    Private Sub FactorPrintM_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        For Each d As IDisposable In New IDisposable() {SignImage, HeaderImage, logoImage, SignPictureBytes, HeaderPictureBytes, LogoPictureBytes}
            If d IsNot Nothing Then d.Dispose()
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opens Rows (invoices of Type) one after another with the stored layout; AutoPrint prints
    ''' them once shown and closes.
    ''' </summary>
    Public Overloads Sub Show(ByVal Rows As AccWinData.dsFactor.AccFactorRow(), ByVal Type As AccTypes.FactorType, ByVal AutoPrint As Boolean)
        Using DB As New Factor
            DB.FindByID(Rows(0).ID, dsMain)
        End Using
        FactorRow = dsMain.AccFactor.FindByID(Rows(0).ID)
        If FactorRow Is Nothing Then Exit Sub
        FactorRows = Rows
        DefineType = Type
        IsAutoPrint = AutoPrint
        dsDefinition.Merge(Common.GetSmallList(DefineType + DefineTypeAdd))
        MyBase.Show()
    End Sub
End Class
