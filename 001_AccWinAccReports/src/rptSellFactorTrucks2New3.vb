''' <summary>
''' Strongly typed Crystal Reports class bound to the embedded definition
''' rptSellFactorTrucks2New3.rpt, which the engine locates through the overridden resource name
''' properties. Apart from the constructor and those name properties, every member is a read-only
''' shortcut into the loaded definition. Each one returns a section from ReportDefinition.Sections
''' or a parameter field from DataDefinition.ParameterFields by a fixed zero-based position. Those
''' positions must match the order of sections and parameters stored in the .rpt, so editing the
''' layout or reordering parameters there means renumbering these accessors.
''' </summary>
Public Class rptSellFactorTrucks2New3
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        ' Adds no setup of its own; every property below reads from the definition the base class
        ' manages, each time it is read.
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            ' Short name of the embedded .rpt; the setter discards any assignment, so every
            ' instance reports the same name.
            Return "rptSellFactorTrucks2New3.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Always True whatever is assigned, since the setter ignores its value like the other
            ' overridden properties here.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Fully qualified manifest resource name used to find the embedded .rpt in this
            ' assembly; it has to match the name the build gives the resource, which in a VB
            ' project is the root namespace followed by the file name, so renaming either means
            ' updating this string.
            Return "AccWin.AccReports.rptSellFactorTrucks2New3.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Both attributes are repeated on every accessor in this class: each is hidden from the
    ''' property grid and never serialized by the designer, because its value is computed from the
    ''' loaded definition rather than stored.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0 of ReportDefinition.Sections; the section accessors take consecutive indices
            ' 0 to 10 in the order the sections are stored in the .rpt, not in the order their
            ' names suggest.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Nothing is cached here: every read indexes the collection again.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection4 comes before GroupHeaderSection2 in the stored order, so the
            ' number in a name says nothing about its position; only the index decides which
            ' section is returned.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3, directly after the other group header; swapping these two indices would
            ' silently hand callers the wrong group header.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 at index 4 lies between the group headers and GroupFooterSection1 in the
            ' stored order.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5; any section inserted before this point in the designer shifts it and every
            ' later accessor by one.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The two report footer sections sit at indices 7 and 8 with their numbers reversed,
            ' the same pattern as the group headers.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The highest section index used is 10, so the definition must hold at least 11
            ' sections; with only 10, reading this property fails while indices 0 to 9 still work.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
     <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PrintDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter accessors index DataDefinition.ParameterFields, whose order is the
            ' parameter order stored in the .rpt; index 0 is PrintDate only while that order
            ' holds, and the accessor's name is never checked against the field's own name.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CoTitle() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 1; a caller setting a value through this accessor affects whichever field sits
            ' at position 1, even if the parameters were renamed or moved in the designer.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Title() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Note() As CrystalDecisions.Shared.IParameterField
        Get
            ' Indices 0 to 10 are single parameters with no repeating pattern between them, so
            ' each needs its own accessor and index.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Banner() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Description() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_LetterEnd() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ShowOrderDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ShowPrice() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 8, between ShowOrderDate at 7 and ShowSellType at 9; the three accessors read
            ' the collection the same way and differ only in index.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ShowSellType() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Additional() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 10 ends the single parameters; the font parameters that follow start at index
            ' 11.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NumFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' From index 11 onward the parameters come in six groups of three, one per font
            ' prefix, each starting with its FontName field; group k starts at 11 + 3k, so the Sum
            ' group (k = 5) starts at 11 + 15 = 26.
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NumFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            ' In the Num and Title groups Style comes second and Size third, so NumFontStyle is 12
            ' and NumFontSize is 13.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NumFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TitleFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Title group, k = 1: 11 + 3 = 14 for its FontName field.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TitleFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            ' Style stays in second place in this group, at 15, with Size at 16.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TitleFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_MainTitleFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' MainTitle group, k = 2: 11 + 6 = 17 for FontName.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_MainTitleFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            ' From the MainTitle group on, Size comes before Style, so MainTitleFontSize is 18 and
            ' MainTitleFontStyle 19, the reverse of the Num and Title groups; copying an accessor
            ' between groups without checking this swaps the two fields.
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_MainTitleFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CoNameFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' CoName group, k = 3: 11 + 9 = 20, with Size at 21 and Style at 22.
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CoNameFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CoNameFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TextFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Text group, k = 4: 11 + 12 = 23, followed by Size at 24 and Style at 25.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TextFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TextFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_SumFontName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Sum group, k = 5: FontName at 26, Size at 27 and Style at 28.
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_SumFontSize() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
      <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_SumFontStyle() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 28 is the highest parameter index used, so the definition must hold at least
            ' 29 parameter fields for every accessor here to resolve; adding a parameter at the
            ' end of the list leaves these indices valid, while inserting one earlier shifts every
            ' later accessor.
            Return Me.DataDefinition.ParameterFields(28)
        End Get
    End Property

End Class
