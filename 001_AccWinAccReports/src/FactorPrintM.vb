' Declares the state of a WinForms form, built on BaseFormRad, that works with AccFactorRow
' records from a dsFactor dataset and with the comma-separated strings kept in Def and DefaultDef.
' Tool strip buttons, a drop-down, a text box and menu items sit beside the drawing tools,
' right-to-left text format, zoom ratio, mouse tracking and image fields. Because these are
' instance fields, every handler on one form shares them. The constructor only builds the designer
' controls, and Dispose releases the designer container before handing off to the base form.
Imports System.IO
Imports System.Drawing.Printing
Imports AccWin.AccTools
Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FactorPrintM
    Inherits AccWin.AccTools.BaseFormRad

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miSampleForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLoadFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents miFile As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtFileName As ToolStripTextBox
    Friend WithEvents فرمت1ToolStripMenuItem As ToolStripMenuItem

#Region "0.1.Variables"
    Dim FactorRow As AccWinData.dsFactor.AccFactorRow
    Dim DefineFactor As Boolean
    ''' <summary>
    ''' The ReadOnly dataset is created along with the form. Its reference cannot be reassigned, but
    ''' its tables and rows can still change.
    ''' </summary>
    ReadOnly dsMain As New AccWinData.dsFactor
    Dim DefineType As AccTypes.FactorType
    Dim DefineTypeAdd As Integer = 20
    Dim IsAutoPrint As Boolean
    ReadOnly dsDefinition As New AccWinData.dsApplication.SmallListsDataTable

    ''' <summary>
    ''' FactorRows starts as Nothing, so any code that reads it before it is assigned must check for
    ''' that. FactorIndex starts at the first position, 0.
    ''' </summary>
    Dim FactorRows As AccWinData.dsFactor.AccFactorRow() = Nothing
    Dim FactorIndex As Integer = 0
    Dim ActiveFactor As FactorDefinitionType = Nothing
    ''' <summary>
    ''' Def starts with three empty strings. The two entries of DefaultDef are identical texts, so
    ''' either index gives the same string.
    ''' </summary>
    Dim Def As String() = {"", "", ""}
    Dim DefaultDef As String() = {"5242879,6;6;281;198,258;0;22;22,83;0;103;8,26;0;30;5,0;0;25;5,26;6;24;5,0;6;25;5,0;23;281;31,120;28;120;7,100;29;27;5,69;29;30;5,241;41;20;5,124;41;116;12,100;35;10;5,56;35;43;5,43;35;16;5,0;35;42;5,100;41;25;5,0;41;99;5,100;47;25;5,0;47;99;5,0;54;281;30,240;60;40;5,120;59;120;7,100;60;27;5,69;60;30;5,240;72;11;5,120;72;120;11,100;66;10;5,56;66;43;5,43;66;10;5,0;66;42;5,100;72;25;5,0;72;99;5,100;78;25;5,0;78;99;5,0;84;281;65,13,7,33,20,15,20,81,29,0;149;281;21,42,6;191;9;10,0;191;5;10,42;156;50;7,0;156;42;7,42;163;50;7,0;163;42;7,245;151;24;10,144;151;100;10,76;160;205;10,261;170;20;8,0;170;261;8,0;180;140;20,141;180;140;20,B Titr;14;Bold;Point;1,B Nazanin;10;Bold;Point;1,B Koodak;10;Bold;Point;1,Segoe UI;11.25;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,Segoe UI;9.75;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;14;Bold;Point;1,Segoe UI;12;Bold;Point;178,B Koodak;12;Bold;Point;1,,,42;187;5;10,1;187;5;10,42;149;50;7,0;149;42;7,33,20,33,20,16;183;5;10,7;183;5;10,297,210,0,0,0,0,0,43;29;25;5,12;29;30;5,241;35;20;5,210;35;30;5,43;60;25;5,12;60;30;5,240;66;20;5,210;66;30;5,241;29;40;5,90;151;50;10,-984833,/,True,42;153;50;10,1;153;41;10,-1644806,0,220;0;35;5,165;0;55;5,123;10;22;5,104;15;55;5,220;18;35;5,165;18;55;5,220;12;35;5,195;12;25;5,220;6;35;5,165;6;55;5,49;12;32;2,80;10;42;5,26;12;30;5,0;12;25;5,26;18;22;5,0;18;25;5,", "5242879,6;6;281;198,258;0;22;22,83;0;103;8,26;0;30;5,0;0;25;5,26;6;24;5,0;6;25;5,0;23;281;31,120;28;120;7,100;29;27;5,69;29;30;5,241;41;20;5,124;41;116;12,100;35;10;5,56;35;43;5,43;35;16;5,0;35;42;5,100;41;25;5,0;41;99;5,100;47;25;5,0;47;99;5,0;54;281;30,240;60;40;5,120;59;120;7,100;60;27;5,69;60;30;5,240;72;11;5,120;72;120;11,100;66;10;5,56;66;43;5,43;66;10;5,0;66;42;5,100;72;25;5,0;72;99;5,100;78;25;5,0;78;99;5,0;84;281;65,13,7,33,20,15,20,81,29,0;149;281;21,42,6;191;9;10,0;191;5;10,42;156;50;7,0;156;42;7,42;163;50;7,0;163;42;7,245;151;24;10,144;151;100;10,76;160;205;10,261;170;20;8,0;170;261;8,0;180;140;20,141;180;140;20,B Titr;14;Bold;Point;1,B Nazanin;10;Bold;Point;1,B Koodak;10;Bold;Point;1,Segoe UI;11.25;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,Segoe UI;9.75;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;14;Bold;Point;1,Segoe UI;12;Bold;Point;178,B Koodak;12;Bold;Point;1,,,42;187;5;10,1;187;5;10,42;149;50;7,0;149;42;7,33,20,33,20,16;183;5;10,7;183;5;10,297,210,0,0,0,0,0,43;29;25;5,12;29;30;5,241;35;20;5,210;35;30;5,43;60;25;5,12;60;30;5,240;66;20;5,210;66;30;5,241;29;40;5,90;151;50;10,-984833,/,True,42;153;50;10,1;153;41;10,-1644806,0,220;0;35;5,165;0;55;5,123;10;22;5,104;15;55;5,220;18;35;5,165;18;55;5,220;12;35;5,195;12;25;5,220;6;35;5,165;6;55;5,49;12;32;2,80;10;42;5,26;12;30;5,0;12;25;5,26;18;22;5,0;18;25;5,"}

    Dim CreatedFrom As String = String.Empty
    Dim CreatedTo As String = String.Empty
    Dim TaxIns As String = String.Empty
    Dim TaxStatus As String = String.Empty
    Dim IrNumber As Long = 0

    ''' <summary>
    ''' Size takes width and then height, so Paper is 210 wide and 148 tall.
    ''' </summary>
    Dim Paper As New Size(210, 148)

    ''' <summary>
    ''' Text drawn with this StringFormat runs right to left.
    ''' </summary>
    Dim StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)

    ''' <summary>
    ''' The brushes and pens are created once with the form rather than on each draw. Here Brsh is
    ''' solid black and GrayBrsh is light gray.
    ''' </summary>
    Dim Brsh As New SolidBrush(Color.Black)
    Dim GrayBrsh As New SolidBrush(Color.LightGray)

    ''' <summary>
    ''' MyPen is black and 0.5 wide, while ActivePen is maroon and 1 wide, so lines drawn with the
    ''' two pens differ in both colour and weight.
    ''' </summary>
    Dim MyPen As New Pen(Color.Black, 0.5)
    Dim ActivePen As New Pen(Color.Maroon, 1)
    Dim _IsScreen As Boolean = False
    Dim nText As Integer = 0

    ''' <summary>
    ''' Sign, header and logo each get a MemoryStream field alongside an Image field, and all six
    ''' start as Nothing.
    ''' </summary>
    Dim SignPictureBytes As MemoryStream = Nothing
    Dim SignImage As Image = Nothing
    Dim HeaderPictureBytes As MemoryStream = Nothing
    Dim HeaderImage As Image = Nothing
    Dim LogoPictureBytes As MemoryStream = Nothing
    Dim logoImage As Image = Nothing
    Dim dt As Integer = 0

#End Region
#Region "0.3.Variables"
    Public ActiveItem As ActiveItems
    Dim MouseDownStart As Point
    Dim AbortClick As Boolean = False
    Dim Painting As Boolean = False
    Dim BypassKey As Boolean = False
    ''' <summary>
    ''' As a multiplier, a starting value of 1 means no scaling until it is changed.
    ''' </summary>
    Dim ZoomRatio As Single = 1
    ''' <summary>
    ''' A single FontDialog is created with the form and reused, rather than one being built each
    ''' time a font is chosen.
    ''' </summary>
    Dim FontSelect As New FontDialog
    Private OldY As Integer = -1
    Private PreviuseMouseLoc As Point
    Dim ActiveID As Long = 0
    Friend WithEvents miNewDef As ToolStripMenuItem

#End Region

    ''' <summary>
    ''' The path is built at construction by appending "\FactorPrint" to Application.StartupPath.
    ''' For example, a startup path of C:\App gives C:\App\FactorPrint.
    ''' </summary>
    ReadOnly DefFilePath As String = Application.StartupPath & "\FactorPrint"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is not called when components is Nothing.
        ' It also runs only when disposing is True, which is the explicit dispose path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose is called whether or not components was disposed, so the base form
        ' always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
