' Declares the designer-generated half of the POSPrint form: its toolbar, zoom and font menu
' controls, plus the drawing objects and state fields that the rest of the partial class uses. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container before the base form cleans up. The fields keep a right-to-left string
' format, black, gray and hatched brushes and pens, a paper size, calibration offsets and mouse
' and zoom state shared across the form's handlers.
Imports System.ComponentModel
Imports AccWinData.AccTools
Imports AccData
Imports AccWin.AccTools
Imports POS.POSDefault
Imports AccWinData

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class POSPrint
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control below exists before any
    ''' handler or other code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, and only
        ' when the designer actually created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the form's own window and
        ' child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class bind to these controls with Handles
    ''' clauses; replacing a control instance rebinds those handlers automatically.
    ''' </summary>
    Friend WithEvents mnuZoom As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miZoom30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miZoom200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtZoom As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents miFonts As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miFontLable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontValue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontSellerName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontBuyerName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontSummaryText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontSummaryDigit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontPayableText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontPayableDigit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontPayableAlphabet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDescriptionlbl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miFontDetailTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDetailText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontDetailDigit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tspInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miFontNote1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontNote2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontNote3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFontNoteEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miInitialState2 As System.Windows.Forms.ToolStripMenuItem

    Private Const DPM As Double = 3.7795275590551185
    Private MainRow As dsPOS.POSMainRow
    Private DefinePOS As Boolean
    ''' <summary>
    ''' dsMain and dsDefinition are created with the form, so they are never Nothing, while MainRow
    ''' has no initializer and stays Nothing until it is assigned.
    ''' </summary>
    Private dsMain As New dsPOS
    Private _DirectPrint As Boolean = False
    Private dsDefinition As New dsApplication.SmallListsDataTable


#Region "Drawing Planes"

    Private ActivePOS As New POSDefinitionType
    Private Paper As New Size(80, 3276)
    ''' <summary>
    ''' Any text drawn with this format is laid out right to left.
    ''' </summary>
    Dim StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Dim Brsh As New SolidBrush(Color.Black)
    Dim GrayBrsh As New SolidBrush(Color.LightGray)
    ''' <summary>
    ''' The widths 0.2 and 0.3 are fractional, so how thick these lines appear depends on the
    ''' Graphics page unit and scale in use when they are drawn.
    ''' </summary>
    Dim MyPen As New Pen(Color.Black, 0.2F)
    Dim ActivePen As New Pen(Color.Maroon, 1)
    Dim _IsScreen As Boolean = False
    Dim nText As Integer = 0
    ''' <summary>
    ''' The DarkVertical hatch fills with alternating black and white vertical stripes, and pDash
    ''' draws its lines with that same pattern.
    ''' </summary>
    Dim bDash As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DarkVertical, Color.Black, Color.White)
    Dim pDash As New Pen(bDash, 0.3F)
    Dim dt As Integer = 0
    Dim CalibrateX As Integer = 4
    Dim CalibrateY As Integer = 4
#End Region


#Region "Edit POS"

    Public ActiveItem As ActiveItems
    Private MouseDownStart As Point

#End Region

#Region "Multi variable"
    ''' <summary>
    ''' These flags and positions have no owner beyond the form itself. Every mouse, key and paint
    ''' handler that reads or changes them shares the same values.
    ''' </summary>
    Private AbortClick As Boolean = False
    Private Painting As Boolean = False
    Private BypassKey As Boolean = False
    Private OldY As Integer = -1
    Private PreviuseMouseLoc As Point
    Private ZoomRatio As Single = 1
    Private FontSelect As New FontDialog


#End Region


End Class
