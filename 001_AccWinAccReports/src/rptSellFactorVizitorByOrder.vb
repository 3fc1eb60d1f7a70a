' Wraps a second Crystal Reports layout as a typed ReportClass. It has the same ten sections and
' twenty-three parameters, at the same positions, as rptSellFactorVizitorByBuyerOrder. The
' resource-name properties identify the embedded .rpt, and each read-only accessor indexes into
' ReportDefinition.Sections or DataDefinition.ParameterFields of the loaded report. These indices
' only hold while the .rpt keeps its current order. A change to sections or parameters in the
' layout has to be reflected here, and in the other class if both layouts must stay aligned.
Option Explicit On
Option Strict On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System

Public Class rptSellFactorVizitorByOrder
  Inherits ReportClass

  ''' <summary>
  ''' Nothing is done here; ReportClass handles setup.
  ''' </summary>
  Public Sub New()
  End Sub

  Public Overrides Property ResourceName() As String
    Get
      ' This is the file name only; FullResourceName prepends the namespace to it.
      Return "rptSellFactorVizitorByOrder.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      ' The value always reads True, since assignments are dropped.
      Return True
    End Get
    Set
      'Do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      ' The name is the namespace-qualified form of ResourceName. Both strings change together if
      ' the file or the namespace is renamed.
      Return "AccWin.AccReports.rptSellFactorVizitorByOrder.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Each section is reached by its position in the layout, not by name. The attributes hide the
  ''' accessor from the property grid and from designer serialization.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The page header is at index 1.
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Indices and names do not match. The header named 2 is at index 2 and the one named 1 is at
      ' index 3, while the footers named 1 and 2 sit at 5 and 6.
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Section3 is index 4, between the two group headers and the two group footers.
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The report footers are indices 7 and 8.
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(8)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The page footer is index 9, the tenth and last section. A layout with fewer sections fails
      ' on this read.
      Return Me.ReportDefinition.Sections(9)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_PrintDate() As CrystalDecisions.Shared.IParameterField
    Get
      ' Parameter fields are read by position as well. Indices 0 to 4 are the non-font fields, and
      ' 5 to 22 form six font triples: 5 + 6 × 3 = 23 fields.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_CoTitle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_Banner() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
    Get
      ' DateFrom is index 3 and DateTo is index 4. Reordering them in the .rpt would swap the
      ' bounds returned here without any error.
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_NumFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The Num triple is ordered Name, Style, Size: 5, 6, 7.
      Return Me.DataDefinition.ParameterFields(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_NumFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(6)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_NumFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(7)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TitleFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The Title triple uses the same order: 8, 9, 10.
      Return Me.DataDefinition.ParameterFields(8)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TitleFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(9)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TitleFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(10)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_MainTitleFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The MainTitle triple switches to Name, Size, Style, so Size is 12 and Style is 13. The
      ' following triples keep this switched order.
      Return Me.DataDefinition.ParameterFields(11)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_MainTitleFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(12)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_MainTitleFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(13)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_CoNameFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The CoName triple is at 14, 15 and 16.
      Return Me.DataDefinition.ParameterFields(14)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_CoNameFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(15)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_CoNameFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(16)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TextFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The Text triple occupies 17, 18 and 19.
      Return Me.DataDefinition.ParameterFields(17)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TextFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(18)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_TextFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(19)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_SumFontName() As CrystalDecisions.Shared.IParameterField
    Get
      ' The Sum triple closes the list at 20, 21 and 22.
      Return Me.DataDefinition.ParameterFields(20)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_SumFontSize() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(21)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_SumFontStyle() As CrystalDecisions.Shared.IParameterField
    Get
      ' Index 22 is the final parameter. A new parameter needs an accessor here, and inserting one
      ' before the end moves every later index.
      Return Me.DataDefinition.ParameterFields(22)
    End Get
  End Property

End Class
