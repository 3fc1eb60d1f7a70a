' Tests the ChartType1 user control on a shown form, reaching its inner controls and menu items by
' name. Values go into ChartValues rows, and AddSeries binds a named series to one value column;
' the tests then read the inner Chart. Menu items are found by walking the tool strip's items and
' their drop-downs, and clicking them exercises palettes, the shared text panel for chart and
' legend titles, and the boxes for border widths and shadow offsets.
Imports Xunit
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports AlbeRia

Public Class ChartType1Tests
    ' ChartType1 on a shown form, as a screen that uses it holds it.
    Private Shared Function Host(ByVal c As ChartType1) As Form
        Dim f As New Form With {.Width = 800, .Height = 600}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        ' Processes pending messages so the control finishes loading and laying out before the
        ' test looks.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Find(Of T As Control)(ByVal c As ChartType1, ByVal Name As String) As T
        ' Searches nested controls; a missing name fails at index 0, a wrong type at the cast.
        Return DirectCast(c.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Function MenuItem(ByVal c As ChartType1, ByVal Name As String) As ToolStripItem
        ' Starts with the top-level items; drop-down children are appended as their parents are
        ' passed, so the list is walked breadth first while it grows.
        Dim Items As New List(Of ToolStripItem)(Find(Of ToolStrip)(c, "ToolStrip1").Items.Cast(Of ToolStripItem))
        For i = 0 To Integer.MaxValue
            If Items(i).Name = Name Then Return Items(i)
            If TypeOf Items(i) Is ToolStripDropDownItem Then Items.AddRange(DirectCast(Items(i), ToolStripDropDownItem).DropDownItems.Cast(Of ToolStripItem))
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ShowsTheGivenValuesAsSeries()
        Dim c As New ChartType1
        ' Each row is the axis label, then Value1 and Value2.
        c.ChartValues.Rows.Add("Farvardin", 120D, 80D)
        c.ChartValues.Rows.Add("Ordibehesht", 150D, 95D)
        c.ChartValues.Rows.Add("Khordad", 90D, 110D)
        ' Each series is bound to a value column, and series appear in the order added.
        c.AddSeries("Sales", ChartType1.ValueNames.Value1)
        c.AddSeries("Costs", ChartType1.ValueNames.Value2)
        Using f = Host(c)
            Dim Chart = Find(Of Chart)(c, "Chart1")
            Assert.Equal({"Sales", "Costs"}, Chart.Series.Select(Function(s) s.Name).ToArray)
            Assert.Equal({120.0R, 150.0R, 90.0R}, Chart.Series("Sales").Points.Select(Function(p) p.YValues(0)).ToArray)
            Assert.Equal({80.0R, 95.0R, 110.0R}, Chart.Series("Costs").Points.Select(Function(p) p.YValues(0)).ToArray)
            ' Each series takes its point labels from the rows' first column.
            Assert.Equal("Ordibehesht", Chart.Series("Costs").Points(1).AxisLabel)
        End Using
    End Sub

    <Fact>
    Public Sub PaletteItemSetsThePaletteAndIsTheOnlyOneChecked()
        Dim c As New ChartType1
        Using f = Host(c)
            MenuItem(c, "miColorEarth").PerformClick()
            Assert.Equal(ChartColorPalette.EarthTones, Find(Of Chart)(c, "Chart1").Palette)
            ' The clicked palette item is checked, and clicking another clears it, so only one is
            ' checked.
            Assert.True(DirectCast(MenuItem(c, "miColorEarth"), ToolStripMenuItem).Checked)
            MenuItem(c, "miColorBerry").PerformClick()
            Assert.Equal(ChartColorPalette.Berry, Find(Of Chart)(c, "Chart1").Palette)
            Assert.False(DirectCast(MenuItem(c, "miColorEarth"), ToolStripMenuItem).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TitleTextFollowsTypingCancelRestoresSaveKeeps()
        Dim c As New ChartType1 With {.Title = "Sales 1397"}
        Using f = Host(c)
            Dim Text = Find(Of TextBox)(c, "txtTextValue")
            MenuItem(c, "miTitleText").PerformClick()
            ' The title item opens the text panel preloaded with the current title.
            Assert.True(Find(Of Panel)(c, "pnlText").Visible)
            Assert.Equal("Sales 1397", Text.Text)
            Text.Text = "Costs"
            ' Typing changes the title at once, before Save.
            Assert.Equal("Costs", c.Title)
            Find(Of Button)(c, "btnCancelText").PerformClick()
            ' Cancel puts back the title held when the panel opened, and hides the panel.
            Assert.Equal("Sales 1397", c.Title)
            Assert.False(Find(Of Panel)(c, "pnlText").Visible)

            MenuItem(c, "miTitleText").PerformClick()
            Text.Text = "Costs 1397"
            Find(Of Button)(c, "btnSaveText").PerformClick()
            Assert.Equal("Costs 1397", c.Title)
            ' The legend title uses the same panel and leaves the chart title alone.
            MenuItem(c, "miLegendTitle").PerformClick()
            Text.Text = "Months"
            Find(Of Button)(c, "btnSaveText").PerformClick()
            ' Save writes to whichever title opened the panel.
            Assert.Equal("Months", Find(Of Chart)(c, "Chart1").Legends(0).Title)
            Assert.Equal("Costs 1397", c.Title)
        End Using
    End Sub

    <Fact>
    Public Sub WidthAndShadowBoxesTakeADecimalValue()
        Dim c As New ChartType1
        Using f = Host(c)
            Dim Chart = Find(Of Chart)(c, "Chart1")
            DirectCast(MenuItem(c, "miLegendBorderWidthValue"), ToolStripTextBox).Text = "2.6"
            ' The value is rounded to the nearest whole number: 2.6 gives 3.
            Assert.Equal(3, Chart.Legends(0).BorderWidth)
            DirectCast(MenuItem(c, "miTitleBorderWidthValue"), ToolStripTextBox).Text = "2.6"
            Assert.Equal(3, Chart.Titles(0).BorderWidth)
            DirectCast(MenuItem(c, "miLegendShadowDistValue"), ToolStripTextBox).Text = "7.2"
            ' 7.2 gives 7, rounding down this time, so the boxes round rather than take the
            ' ceiling.
            Assert.Equal(7, Chart.Legends(0).ShadowOffset)
            DirectCast(MenuItem(c, "miTitleShadowDistValue"), ToolStripTextBox).Text = "7.2"
            Assert.Equal(7, Chart.Titles(0).ShadowOffset)
        End Using
    End Sub
End Class
