' Declares the state of a form built on BaseFormRad that works with AccWinData.dsFactor rows and
' draws with GDI+ objects: toolbar controls, drawing brushes and pens, layout definition strings,
' paper and zoom values, and mouse tracking fields. The constructor wires up the controls through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form. Every other member here is a field, so code elsewhere in the class does the reading and
' writing of this shared state.
Imports AccWin.AccTools
Imports AccWinData.dsFactor

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FactorPrint
    Inherits BaseFormRad

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handler methods attach to these controls with Handles clauses; each
    ''' field is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miSampleForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLoadFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents miFile As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtFileName As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' The menu item keeps its non-ASCII name exactly as declared; any Handles clause must repeat
    ''' the same identifier.
    ''' </summary>
    Friend WithEvents فرمت1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Parameters"
    Private Const DPM As Double = 3.7795275590551185
    Private MainRow As AccFactorRow
    Private DefineFactor As Boolean
    Private dsMain As New AccWinData.dsFactor
    Private DefineType As AccTools.AccTypes.FactorType
    Private DefineTypeAdd As Integer = 20
    Private IsAutoPrint As Boolean
    Private dsDefinition As New AccWinData.dsApplication.SmallListsDataTable
    ''' <summary>
    ''' MultiFactorRows starts as Nothing while MultiFactorIndex starts at 0, so code stepping
    ''' through it must test for Nothing before indexing.
    ''' </summary>
    Private MultiFactorRows() As AccFactorRow = Nothing
    Private MultiFactorIndex As Integer = 0
    Private ActiveFactor As FactorPrintM.FactorDefinitionType = Nothing
    ''' <summary>
    ''' Def has three slots, but DefaultDef has only two, so DefaultDef can be indexed with 0 or 1
    ''' only; index 2 throws IndexOutOfRangeException.
    ''' </summary>
    Private Def() As String = {"", "", ""}
    ''' <summary>
    ''' Each entry is one comma-separated list; its items are either semicolon-separated numbers or
    ''' semicolon-separated font descriptions of name, size, style, unit and one more number.
    ''' </summary>
    Private DefaultDef() As String = {"5242879,6;6;281;198,258;0;22;22,83;0;103;8,26;0;30;5,0;0;25;5,26;6;24;5,0;6;25;5,0;23;281;31,120;28;120;7,100;29;27;5,69;29;30;5,241;41;20;5,124;41;116;12,100;35;10;5,56;35;43;5,43;35;16;5,0;35;42;5,100;41;25;5,0;41;99;5,100;47;25;5,0;47;99;5,0;54;281;30,240;60;40;5,120;59;120;7,100;60;27;5,69;60;30;5,240;72;11;5,120;72;120;11,100;66;10;5,56;66;43;5,43;66;10;5,0;66;42;5,100;72;25;5,0;72;99;5,100;78;25;5,0;78;99;5,0;84;281;65,13,7,33,20,15,20,81,29,0;149;281;21,42,6;191;9;10,0;191;5;10,42;156;50;7,0;156;42;7,42;163;50;7,0;163;42;7,245;151;24;10,144;151;100;10,76;160;205;10,261;170;20;8,0;170;261;8,0;180;140;20,141;180;140;20,B Titr;14;Bold;Point;1,B Nazanin;10;Bold;Point;1,B Koodak;10;Bold;Point;1,Segoe UI;11.25;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,Segoe UI;9.75;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;14;Bold;Point;1,Segoe UI;12;Bold;Point;178,B Koodak;12;Bold;Point;1,,,42;187;5;10,1;187;5;10,42;149;50;7,0;149;42;7,33,20,33,20,16;183;5;10,7;183;5;10,297,210,0,0,0,0,0,43;29;25;5,12;29;30;5,241;35;20;5,210;35;30;5,43;60;25;5,12;60;30;5,240;66;20;5,210;66;30;5,241;29;40;5,90;151;50;10,-984833,/,True,42;153;50;10,1;153;41;10,-1644806,0,220;0;35;5,165;0;55;5,123;10;22;5,104;15;55;5,220;18;35;5,165;18;55;5,220;12;35;5,195;12;25;5,220;6;35;5,165;6;55;5,49;12;32;2,80;10;42;5,26;12;30;5,0;12;25;5,26;18;22;5,0;18;25;5,",
                                 "5242879,6;6;281;198,258;0;22;22,83;0;103;8,26;0;30;5,0;0;25;5,26;6;24;5,0;6;25;5,0;23;281;31,120;28;120;7,100;29;27;5,69;29;30;5,241;41;20;5,124;41;116;12,100;35;10;5,56;35;43;5,43;35;16;5,0;35;42;5,100;41;25;5,0;41;99;5,100;47;25;5,0;47;99;5,0;54;281;30,240;60;40;5,120;59;120;7,100;60;27;5,69;60;30;5,240;72;11;5,120;72;120;11,100;66;10;5,56;66;43;5,43;66;10;5,0;66;42;5,100;72;25;5,0;72;99;5,100;78;25;5,0;78;99;5,0;84;281;65,13,7,33,20,15,20,81,29,0;149;281;21,42,6;191;9;10,0;191;5;10,42;156;50;7,0;156;42;7,42;163;50;7,0;163;42;7,245;151;24;10,144;151;100;10,76;160;205;10,261;170;20;8,0;170;261;8,0;180;140;20,141;180;140;20,B Titr;14;Bold;Point;1,B Nazanin;10;Bold;Point;1,B Koodak;10;Bold;Point;1,Segoe UI;11.25;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,Segoe UI;9.75;Bold;Point;178,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;12;Bold;Point;1,B Koodak;14;Bold;Point;1,B Koodak;14;Bold;Point;1,Segoe UI;12;Bold;Point;178,B Koodak;12;Bold;Point;1,,,42;187;5;10,1;187;5;10,42;149;50;7,0;149;42;7,33,20,33,20,16;183;5;10,7;183;5;10,297,210,0,0,0,0,0,43;29;25;5,12;29;30;5,241;35;20;5,210;35;30;5,43;60;25;5,12;60;30;5,240;66;20;5,210;66;30;5,241;29;40;5,90;151;50;10,-984833,/,True,42;153;50;10,1;153;41;10,-1644806,0,220;0;35;5,165;0;55;5,123;10;22;5,104;15;55;5,220;18;35;5,165;18;55;5,220;12;35;5,195;12;25;5,220;6;35;5,165;6;55;5,49;12;32;2,80;10;42;5,26;12;30;5,0;12;25;5,26;18;22;5,0;18;25;5,"}
    ''' <summary>
    ''' These values start empty or zero, so reading them before they are assigned gives
    ''' String.Empty or 0, not Nothing.
    ''' </summary>
    Private CreatedFrom As String = String.Empty
    Private CreatedTo As String = String.Empty
    Private TaxIns As String = String.Empty
    Private TaxStatus As String = String.Empty
    Private IrNumber As Long = 0
    Private Paper As New Size(210, 148)
    ''' <summary>
    ''' Strings drawn with this format run from right to left; the brushes and pens below are made
    ''' once per form and shared by every drawing call.
    ''' </summary>
    Private StrFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Private Brsh As New SolidBrush(Color.Black)
    Private GrayBrsh As New SolidBrush(Color.LightGray)
    Private MyPen As New Pen(Color.Black, 0.5)
    Private ActivePen As New Pen(Color.Maroon, 1)
    Private PageCount As Integer = 1
    ''' <summary>
    ''' The mouse and paint fields share state between events: MouseDownStart and PreviuseMouseLoc
    ''' keep earlier pointer positions, and ZoomRatio 1 means no scaling.
    ''' </summary>
    Dim _IsScreen As Boolean = False
    Private nText As Integer = 0, dt As Integer = 0
    Public ActiveItem As ActiveItems
    Dim MouseDownStart As Point
    Dim AbortClick As Boolean = False
    Dim Painting As Boolean = False
    Dim BypassKey As Boolean = False
    Dim ZoomRatio As Single = 1
    Dim FontSelect As New FontDialog
    ''' <summary>
    ''' OldY starts at -1, a value no non-negative coordinate can equal, so the first comparison
    ''' never matches.
    ''' </summary>
    Dim OldY As Integer = -1
    Dim PreviuseMouseLoc As Point
    Private ActiveID As Long = 0
#End Region

#Region "New Def"
    Friend WithEvents miNewDef As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The folder path is joined with a fixed backslash and has no trailing separator, so any file
    ''' name added to it needs its own separator.
    ''' </summary>
    Private ReadOnly DefFilePath As String = System.Windows.Forms.Application.StartupPath + "\FactorPrint"
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls stay Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True, but MyBase.Dispose is
        ' called in both cases so the base form always finishes its own cleanup.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
