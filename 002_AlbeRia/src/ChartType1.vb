Imports AlbeRias
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DorraTia

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ChartType1
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents miLegendBorderTypeDot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLegendBorderWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miLegendBorderWidthValue As System.Windows.Forms.ToolStripTextBox

    Private i As Integer

    ''' <summary>
    ''' A Dim at class level is private to the class. This field is an instance field, so each
    ''' ChartType1 on a form keeps its own copy.
    ''' </summary>
    Dim OrigTitleText As String 'عنوان اصلی نمودار هنگام ایجاد آن

    ''' <summary>
    ''' This is an instance field, so two chart panels on the same form do not share one gradient
    ''' selection.
    ''' </summary>
    Private GradientType As GradientSelectionType 'نوع زمینه گرادیانت
End Class
