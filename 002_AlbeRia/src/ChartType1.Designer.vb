Partial Class ChartType1
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title11 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartType1))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartValuesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsoChart = New AlbeRia.dsChart()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnSaveImage = New System.Windows.Forms.ToolStripButton()
        Me.ddPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrintOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ddChart = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miColorPalette = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorSemitransparent = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorLight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorBerry = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorBright = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorPastel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorBrightPastel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorChocolate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorEarth = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorFire = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColorSeaGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi3D = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi3DShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mi3DOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ddTitle = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miTitleShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFontSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFontShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFontEmboss = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFontEmbed = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleFontFrame = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleLoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleLocTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleLocRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleLocLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleLocBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleShadowColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleShadowDist = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleShadowDistValue = New System.Windows.Forms.ToolStripTextBox()
        Me.miTitleBorder = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderType = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeNotSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeSolid = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeDash = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeDashDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeDashDotDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderTypeDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBorderWidthValue = New System.Windows.Forms.ToolStripTextBox()
        Me.miTitleBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBackColorFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBackColorSecond = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleBackColorType = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleTextAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleTextAlignRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleTextAlignCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTitleTextAlignLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miLegendShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTitleText = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTitleFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendLoc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendLocTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendLocRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendLocLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendLocBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendShadowColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendShadowDist = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendShadowDistValue = New System.Windows.Forms.ToolStripTextBox()
        Me.miLegendBorder = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderType = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeNotSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeSolid = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeDash = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeDashDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeDashDotDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderTypeDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBorderWidthValue = New System.Windows.Forms.ToolStripTextBox()
        Me.miLegendBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBackColorFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBackColorSecond = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendBackColorType = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTextAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTextAlignRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTextAlignCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miLegendTextAlignLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ddSeries = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.txtTextValue = New System.Windows.Forms.TextBox()
        Me.btnSaveText = New System.Windows.Forms.Button()
        Me.lblTextTitle = New System.Windows.Forms.Label()
        Me.btnCancelText = New System.Windows.Forms.Button()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.pnlSeriesOption = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.cmColorGradient = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miGradiantNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantLeftRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantTopBottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantDiagonalLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantDiagonalRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantHorizontalCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGradiantVerticalCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtSeriesText = New System.Windows.Forms.TextBox()
        Me.cbSeriesChangeName = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.lblSeriesGradiant = New System.Windows.Forms.Label()
        Me.pnlSeriesColor2 = New System.Windows.Forms.Panel()
        Me.pnlSeriesColor1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.btnSeriesChartType = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDefaultOptions = New System.Windows.Forms.Button()
        Me.btnResetOptions = New System.Windows.Forms.Button()
        Me.btnSaveOptions = New System.Windows.Forms.Button()
        Me.btnCancelOptions = New System.Windows.Forms.Button()
        Me.pnl3DOption = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txt3DWallWidth = New DorraTia.azNumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txt3DPointGap = New DorraTia.azNumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txt3DPointDepth = New DorraTia.azNumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txt3DPerspective = New DorraTia.azNumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cb3DRightAngle = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rb3DLightStyleRealistic = New System.Windows.Forms.RadioButton()
        Me.rb3DLightStyleSimple = New System.Windows.Forms.RadioButton()
        Me.rb3DLightStyleNone = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt3DRotation = New DorraTia.azNumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt3DInclination = New DorraTia.azNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblOptionTitle = New System.Windows.Forms.Label()
        Me.cmChartType = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.نقطهايToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypePoint = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeFastPoint = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeBubble = New System.Windows.Forms.ToolStripMenuItem()
        Me.خطمستقيمToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeSpline = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStepLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeFastLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.نوارافقيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedBar100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ستونيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedColumn100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.پيوستهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeSplineArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStackedArea100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.كيكگردToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypePie = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeDoughnut = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeCandlestick = New System.Windows.Forms.ToolStripMenuItem()
        Me.محدودهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeRange = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeSplineRange = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeRangeBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeRangeColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeRadar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypePolar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeErrorBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeBoxPlot = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeRenko = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeTreeLineBreak = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeKagi = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypePointAndFigure = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypeFunnel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miChartTypePyramid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartValuesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsoChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.pnlSeriesOption.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.cmColorGradient.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl3DOption.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.txt3DWallWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.txt3DPointGap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.txt3DPointDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.txt3DPerspective, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txt3DRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txt3DInclination, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmChartType.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        ChartArea8.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea8.AxisX.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea8.AxisX.InterlacedColor = System.Drawing.Color.WhiteSmoke
        ChartArea8.AxisX.Interval = 1.0R
        ChartArea8.AxisX.IsLabelAutoFit = False
        ChartArea8.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea8.AxisX.LabelAutoFitStyle = CType(((((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep45) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep90) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea8.AxisX.LabelStyle.Angle = -40
        ChartArea8.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ChartArea8.AxisX.LabelStyle.Interval = 1.0R
        ChartArea8.AxisX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisY.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea8.AxisY.InterlacedColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea8.AxisY.IsInterlaced = True
        ChartArea8.AxisY.LabelAutoFitStyle = CType(((((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep30) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep45) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.LabelsAngleStep90) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea8.AxisY.LabelStyle.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        ChartArea8.AxisY.LabelStyle.Format = "#,#"
        ChartArea8.AxisY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisY.MinorGrid.Enabled = True
        ChartArea8.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisY2.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea8.BackColor = System.Drawing.Color.Lavender
        ChartArea8.Name = "ChartArea1"
        ChartArea8.ShadowOffset = 5
        Me.Chart1.ChartAreas.Add(ChartArea8)
        Me.Chart1.DataSource = Me.ChartValuesBindingSource
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend8.Alignment = System.Drawing.StringAlignment.Center
        Legend8.AutoFitMinFontSize = 5
        Legend8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Legend8.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        Legend8.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend8.HeaderSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.Line
        Legend8.Name = "Legend1"
        Legend8.ShadowOffset = 5
        Legend8.TitleAlignment = System.Drawing.StringAlignment.Near
        Legend8.TitleBackColor = System.Drawing.Color.LightSteelBlue
        Legend8.TitleFont = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Legend8.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Legend8.TitleSeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Chart1.Legends.Add(Legend8)
        Me.Chart1.Location = New System.Drawing.Point(0, 51)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Series15.ChartArea = "ChartArea1"
        Series15.CustomProperties = "DrawingStyle=Cylinder"
        Series15.Legend = "Legend1"
        Series15.MarkerBorderColor = System.Drawing.Color.LightSeaGreen
        Series15.Name = "Series1"
        Series15.ShadowOffset = 2
        Me.Chart1.Series.Add(Series15)
        Me.Chart1.Size = New System.Drawing.Size(472, 465)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        Title11.Alignment = System.Drawing.ContentAlignment.BottomCenter
        Title11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Title11.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        Title11.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Title11.DockedToChartArea = "ChartArea1"
        Title11.Font = New System.Drawing.Font("B Jadid", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Title11.ForeColor = System.Drawing.Color.RoyalBlue
        Title11.IsDockedInsideChartArea = False
        Title11.Name = "Title11"
        Title11.ShadowColor = System.Drawing.Color.DarkGray
        Title11.ShadowOffset = 5
        Title11.Text = "نمودار نمونه"
        Title11.TextStyle = System.Windows.Forms.DataVisualization.Charting.TextStyle.Emboss
        Me.Chart1.Titles.Add(Title11)
        '
        'ChartValuesBindingSource
        '
        Me.ChartValuesBindingSource.DataMember = "ChartValues"
        Me.ChartValuesBindingSource.DataSource = Me.dsoChart
        '
        'dsoChart
        '
        Me.dsoChart.DataSetName = "dsChart"
        Me.dsoChart.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.btnSaveImage, Me.ddPrint, Me.ddChart, Me.ddTitle, Me.ToolStripButton1, Me.ddSeries})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(704, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.White
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(53, 22)
        Me.btnClose.Text = "بستن"
        '
        'btnSaveImage
        '
        Me.btnSaveImage.Image = My.Resources.Resources.Save
        Me.btnSaveImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveImage.Name = "btnSaveImage"
        Me.btnSaveImage.Size = New System.Drawing.Size(89, 22)
        Me.btnSaveImage.Text = "ذخيره تصوير"
        '
        'ddPrint
        '
        Me.ddPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPrint, Me.miPrintOptions, Me.miPrintPreview})
        Me.ddPrint.Image = My.Resources.Resources.print2
        Me.ddPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ddPrint.Name = "ddPrint"
        Me.ddPrint.ShowDropDownArrow = False
        Me.ddPrint.Size = New System.Drawing.Size(48, 22)
        Me.ddPrint.Text = "چاپ"
        '
        'miPrint
        '
        Me.miPrint.Image = My.Resources.Resources.PRINT
        Me.miPrint.Name = "miPrint"
        Me.miPrint.Size = New System.Drawing.Size(155, 22)
        Me.miPrint.Text = "چاپ"
        '
        'miPrintOptions
        '
        Me.miPrintOptions.Name = "miPrintOptions"
        Me.miPrintOptions.Size = New System.Drawing.Size(155, 22)
        Me.miPrintOptions.Text = "تنظيمات چاپ"
        '
        'miPrintPreview
        '
        Me.miPrintPreview.Name = "miPrintPreview"
        Me.miPrintPreview.Size = New System.Drawing.Size(155, 22)
        Me.miPrintPreview.Text = "پيش نمايش چاپ"
        '
        'ddChart
        '
        Me.ddChart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miColorPalette, Me.mi3D})
        Me.ddChart.Image = My.Resources.Resources.GRAPH07
        Me.ddChart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ddChart.Name = "ddChart"
        Me.ddChart.ShowDropDownArrow = False
        Me.ddChart.Size = New System.Drawing.Size(58, 22)
        Me.ddChart.Text = "نمودار"
        '
        'miColorPalette
        '
        Me.miColorPalette.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miColorNone, Me.miColorGray, Me.miColorSemitransparent, Me.miColorLight, Me.miColorExcel, Me.miColorBerry, Me.miColorBright, Me.miColorPastel, Me.miColorBrightPastel, Me.miColorChocolate, Me.miColorEarth, Me.miColorFire, Me.miColorSeaGreen})
        Me.miColorPalette.Image = My.Resources.Resources.PICTURE
        Me.miColorPalette.Name = "miColorPalette"
        Me.miColorPalette.Size = New System.Drawing.Size(122, 22)
        Me.miColorPalette.Text = "طيف رنگ"
        '
        'miColorNone
        '
        Me.miColorNone.Image = My.Resources.Resources.gcNone
        Me.miColorNone.Name = "miColorNone"
        Me.miColorNone.Size = New System.Drawing.Size(147, 22)
        Me.miColorNone.Text = "پيش فرض"
        '
        'miColorGray
        '
        Me.miColorGray.Image = CType(resources.GetObject("miColorGray.Image"), System.Drawing.Image)
        Me.miColorGray.Name = "miColorGray"
        Me.miColorGray.Size = New System.Drawing.Size(147, 22)
        Me.miColorGray.Text = "خاكستري"
        '
        'miColorSemitransparent
        '
        Me.miColorSemitransparent.Image = CType(resources.GetObject("miColorSemitransparent.Image"), System.Drawing.Image)
        Me.miColorSemitransparent.Name = "miColorSemitransparent"
        Me.miColorSemitransparent.Size = New System.Drawing.Size(147, 22)
        Me.miColorSemitransparent.Text = "نيمه شفاف"
        '
        'miColorLight
        '
        Me.miColorLight.Image = CType(resources.GetObject("miColorLight.Image"), System.Drawing.Image)
        Me.miColorLight.Name = "miColorLight"
        Me.miColorLight.Size = New System.Drawing.Size(147, 22)
        Me.miColorLight.Text = "كمرنگ"
        '
        'miColorExcel
        '
        Me.miColorExcel.Image = CType(resources.GetObject("miColorExcel.Image"), System.Drawing.Image)
        Me.miColorExcel.Name = "miColorExcel"
        Me.miColorExcel.Size = New System.Drawing.Size(147, 22)
        Me.miColorExcel.Text = "اكسل"
        '
        'miColorBerry
        '
        Me.miColorBerry.Image = CType(resources.GetObject("miColorBerry.Image"), System.Drawing.Image)
        Me.miColorBerry.Name = "miColorBerry"
        Me.miColorBerry.Size = New System.Drawing.Size(147, 22)
        Me.miColorBerry.Text = "توت فرنگي"
        '
        'miColorBright
        '
        Me.miColorBright.Image = CType(resources.GetObject("miColorBright.Image"), System.Drawing.Image)
        Me.miColorBright.Name = "miColorBright"
        Me.miColorBright.Size = New System.Drawing.Size(147, 22)
        Me.miColorBright.Text = "روشن"
        '
        'miColorPastel
        '
        Me.miColorPastel.Image = CType(resources.GetObject("miColorPastel.Image"), System.Drawing.Image)
        Me.miColorPastel.Name = "miColorPastel"
        Me.miColorPastel.Size = New System.Drawing.Size(147, 22)
        Me.miColorPastel.Text = "پاستيلي"
        '
        'miColorBrightPastel
        '
        Me.miColorBrightPastel.Image = CType(resources.GetObject("miColorBrightPastel.Image"), System.Drawing.Image)
        Me.miColorBrightPastel.Name = "miColorBrightPastel"
        Me.miColorBrightPastel.Size = New System.Drawing.Size(147, 22)
        Me.miColorBrightPastel.Text = "پاستيلي روشن "
        '
        'miColorChocolate
        '
        Me.miColorChocolate.Image = CType(resources.GetObject("miColorChocolate.Image"), System.Drawing.Image)
        Me.miColorChocolate.Name = "miColorChocolate"
        Me.miColorChocolate.Size = New System.Drawing.Size(147, 22)
        Me.miColorChocolate.Text = "شكلاتي"
        '
        'miColorEarth
        '
        Me.miColorEarth.Image = CType(resources.GetObject("miColorEarth.Image"), System.Drawing.Image)
        Me.miColorEarth.Name = "miColorEarth"
        Me.miColorEarth.Size = New System.Drawing.Size(147, 22)
        Me.miColorEarth.Text = "زميني"
        '
        'miColorFire
        '
        Me.miColorFire.Image = CType(resources.GetObject("miColorFire.Image"), System.Drawing.Image)
        Me.miColorFire.Name = "miColorFire"
        Me.miColorFire.Size = New System.Drawing.Size(147, 22)
        Me.miColorFire.Text = "آتش"
        '
        'miColorSeaGreen
        '
        Me.miColorSeaGreen.Image = CType(resources.GetObject("miColorSeaGreen.Image"), System.Drawing.Image)
        Me.miColorSeaGreen.Name = "miColorSeaGreen"
        Me.miColorSeaGreen.Size = New System.Drawing.Size(147, 22)
        Me.miColorSeaGreen.Text = "سبز دريايي"
        '
        'mi3D
        '
        Me.mi3D.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mi3DShow, Me.mi3DOptions})
        Me.mi3D.Name = "mi3D"
        Me.mi3D.Size = New System.Drawing.Size(122, 22)
        Me.mi3D.Text = "سه بعدي"
        '
        'mi3DShow
        '
        Me.mi3DShow.Name = "mi3DShow"
        Me.mi3DShow.Size = New System.Drawing.Size(145, 22)
        Me.mi3DShow.Text = "نمايش 3 بعدي"
        '
        'mi3DOptions
        '
        Me.mi3DOptions.Name = "mi3DOptions"
        Me.mi3DOptions.Size = New System.Drawing.Size(145, 22)
        Me.mi3DOptions.Text = "تنظيمات"
        '
        'ddTitle
        '
        Me.ddTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleShow, Me.miTitleText, Me.miTitleFont, Me.miTitleLoc, Me.miTitleShadow, Me.miTitleBorder, Me.miTitleBackColor, Me.miTitleTextAlign})
        Me.ddTitle.Image = CType(resources.GetObject("ddTitle.Image"), System.Drawing.Image)
        Me.ddTitle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ddTitle.Name = "ddTitle"
        Me.ddTitle.ShowDropDownArrow = False
        Me.ddTitle.Size = New System.Drawing.Size(55, 22)
        Me.ddTitle.Text = "عنوان"
        '
        'miTitleShow
        '
        Me.miTitleShow.Checked = True
        Me.miTitleShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miTitleShow.Name = "miTitleShow"
        Me.miTitleShow.Size = New System.Drawing.Size(155, 22)
        Me.miTitleShow.Text = "نمايش عنوان"
        '
        'miTitleText
        '
        Me.miTitleText.Name = "miTitleText"
        Me.miTitleText.Size = New System.Drawing.Size(155, 22)
        Me.miTitleText.Text = "تغيير متن عنوان"
        '
        'miTitleFont
        '
        Me.miTitleFont.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleFontSelect, Me.miTitleFontShadow, Me.miTitleFontEmboss, Me.miTitleFontEmbed, Me.miTitleFontFrame})
        Me.miTitleFont.Name = "miTitleFont"
        Me.miTitleFont.Size = New System.Drawing.Size(155, 22)
        Me.miTitleFont.Text = "قلم"
        '
        'miTitleFontSelect
        '
        Me.miTitleFontSelect.Name = "miTitleFontSelect"
        Me.miTitleFontSelect.Size = New System.Drawing.Size(157, 22)
        Me.miTitleFontSelect.Text = "انتخاب قلم و رنگ"
        '
        'miTitleFontShadow
        '
        Me.miTitleFontShadow.Checked = True
        Me.miTitleFontShadow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miTitleFontShadow.Name = "miTitleFontShadow"
        Me.miTitleFontShadow.Size = New System.Drawing.Size(157, 22)
        Me.miTitleFontShadow.Text = "سايه"
        '
        'miTitleFontEmboss
        '
        Me.miTitleFontEmboss.Name = "miTitleFontEmboss"
        Me.miTitleFontEmboss.Size = New System.Drawing.Size(157, 22)
        Me.miTitleFontEmboss.Text = "برجسته"
        '
        'miTitleFontEmbed
        '
        Me.miTitleFontEmbed.Name = "miTitleFontEmbed"
        Me.miTitleFontEmbed.Size = New System.Drawing.Size(157, 22)
        Me.miTitleFontEmbed.Text = "حكاكي"
        '
        'miTitleFontFrame
        '
        Me.miTitleFontFrame.Name = "miTitleFontFrame"
        Me.miTitleFontFrame.Size = New System.Drawing.Size(157, 22)
        Me.miTitleFontFrame.Text = "توخالي"
        '
        'miTitleLoc
        '
        Me.miTitleLoc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleLocTop, Me.miTitleLocRight, Me.miTitleLocLeft, Me.miTitleLocBottom})
        Me.miTitleLoc.Name = "miTitleLoc"
        Me.miTitleLoc.Size = New System.Drawing.Size(155, 22)
        Me.miTitleLoc.Text = "محل"
        '
        'miTitleLocTop
        '
        Me.miTitleLocTop.Checked = True
        Me.miTitleLocTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miTitleLocTop.Name = "miTitleLocTop"
        Me.miTitleLocTop.Size = New System.Drawing.Size(102, 22)
        Me.miTitleLocTop.Text = "بالا"
        '
        'miTitleLocRight
        '
        Me.miTitleLocRight.Name = "miTitleLocRight"
        Me.miTitleLocRight.Size = New System.Drawing.Size(102, 22)
        Me.miTitleLocRight.Text = "راست"
        '
        'miTitleLocLeft
        '
        Me.miTitleLocLeft.Name = "miTitleLocLeft"
        Me.miTitleLocLeft.Size = New System.Drawing.Size(102, 22)
        Me.miTitleLocLeft.Text = "چپ"
        '
        'miTitleLocBottom
        '
        Me.miTitleLocBottom.Name = "miTitleLocBottom"
        Me.miTitleLocBottom.Size = New System.Drawing.Size(102, 22)
        Me.miTitleLocBottom.Text = "پايين"
        '
        'miTitleShadow
        '
        Me.miTitleShadow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleShadowColor, Me.miTitleShadowDist})
        Me.miTitleShadow.Name = "miTitleShadow"
        Me.miTitleShadow.Size = New System.Drawing.Size(155, 22)
        Me.miTitleShadow.Text = "سايه"
        '
        'miTitleShadowColor
        '
        Me.miTitleShadowColor.Name = "miTitleShadowColor"
        Me.miTitleShadowColor.Size = New System.Drawing.Size(105, 22)
        Me.miTitleShadowColor.Text = "رنگ"
        '
        'miTitleShadowDist
        '
        Me.miTitleShadowDist.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleShadowDistValue})
        Me.miTitleShadowDist.Name = "miTitleShadowDist"
        Me.miTitleShadowDist.Size = New System.Drawing.Size(105, 22)
        Me.miTitleShadowDist.Text = "فاصله"
        Me.miTitleShadowDist.ToolTipText = "اندازه سايه عنوان"
        '
        'miTitleShadowDistValue
        '
        Me.miTitleShadowDistValue.Name = "miTitleShadowDistValue"
        Me.miTitleShadowDistValue.Size = New System.Drawing.Size(100, 23)
        Me.miTitleShadowDistValue.Text = "5"
        '
        'miTitleBorder
        '
        Me.miTitleBorder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleBorderColor, Me.miTitleBorderType, Me.miTitleBorderWidth})
        Me.miTitleBorder.Name = "miTitleBorder"
        Me.miTitleBorder.Size = New System.Drawing.Size(155, 22)
        Me.miTitleBorder.Text = "كادر"
        '
        'miTitleBorderColor
        '
        Me.miTitleBorderColor.Name = "miTitleBorderColor"
        Me.miTitleBorderColor.Size = New System.Drawing.Size(100, 22)
        Me.miTitleBorderColor.Text = "رنگ"
        '
        'miTitleBorderType
        '
        Me.miTitleBorderType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleBorderTypeNotSet, Me.miTitleBorderTypeSolid, Me.miTitleBorderTypeDash, Me.miTitleBorderTypeDashDot, Me.miTitleBorderTypeDashDotDot, Me.miTitleBorderTypeDot})
        Me.miTitleBorderType.Name = "miTitleBorderType"
        Me.miTitleBorderType.Size = New System.Drawing.Size(100, 22)
        Me.miTitleBorderType.Text = "نوع"
        '
        'miTitleBorderTypeNotSet
        '
        Me.miTitleBorderTypeNotSet.Name = "miTitleBorderTypeNotSet"
        Me.miTitleBorderTypeNotSet.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeNotSet.Text = "خالي (بدون كادر)"
        '
        'miTitleBorderTypeSolid
        '
        Me.miTitleBorderTypeSolid.Name = "miTitleBorderTypeSolid"
        Me.miTitleBorderTypeSolid.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeSolid.Text = "ساده (ممتد)"
        '
        'miTitleBorderTypeDash
        '
        Me.miTitleBorderTypeDash.Name = "miTitleBorderTypeDash"
        Me.miTitleBorderTypeDash.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeDash.Text = "خط - خط"
        '
        'miTitleBorderTypeDashDot
        '
        Me.miTitleBorderTypeDashDot.Name = "miTitleBorderTypeDashDot"
        Me.miTitleBorderTypeDashDot.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeDashDot.Text = "خط - نقطه"
        '
        'miTitleBorderTypeDashDotDot
        '
        Me.miTitleBorderTypeDashDotDot.Name = "miTitleBorderTypeDashDotDot"
        Me.miTitleBorderTypeDashDotDot.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeDashDotDot.Text = "خط - نقطه - نقطه"
        '
        'miTitleBorderTypeDot
        '
        Me.miTitleBorderTypeDot.Name = "miTitleBorderTypeDot"
        Me.miTitleBorderTypeDot.Size = New System.Drawing.Size(165, 22)
        Me.miTitleBorderTypeDot.Text = "نقطه - نقطه"
        '
        'miTitleBorderWidth
        '
        Me.miTitleBorderWidth.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleBorderWidthValue})
        Me.miTitleBorderWidth.Name = "miTitleBorderWidth"
        Me.miTitleBorderWidth.Size = New System.Drawing.Size(100, 22)
        Me.miTitleBorderWidth.Text = "اندازه"
        Me.miTitleBorderWidth.ToolTipText = "اندازه قطر كادر عنوان"
        '
        'miTitleBorderWidthValue
        '
        Me.miTitleBorderWidthValue.Name = "miTitleBorderWidthValue"
        Me.miTitleBorderWidthValue.Size = New System.Drawing.Size(100, 23)
        Me.miTitleBorderWidthValue.Text = "1"
        Me.miTitleBorderWidthValue.ToolTipText = "اندازه قطر كادر عنوان"
        '
        'miTitleBackColor
        '
        Me.miTitleBackColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleBackColorFirst, Me.miTitleBackColorSecond, Me.miTitleBackColorType})
        Me.miTitleBackColor.Name = "miTitleBackColor"
        Me.miTitleBackColor.Size = New System.Drawing.Size(155, 22)
        Me.miTitleBackColor.Text = "رنگ زمينه"
        '
        'miTitleBackColorFirst
        '
        Me.miTitleBackColorFirst.Name = "miTitleBackColorFirst"
        Me.miTitleBackColorFirst.Size = New System.Drawing.Size(126, 22)
        Me.miTitleBackColorFirst.Text = "رنگ اول"
        '
        'miTitleBackColorSecond
        '
        Me.miTitleBackColorSecond.Name = "miTitleBackColorSecond"
        Me.miTitleBackColorSecond.Size = New System.Drawing.Size(126, 22)
        Me.miTitleBackColorSecond.Text = "رنگ دوم"
        '
        'miTitleBackColorType
        '
        Me.miTitleBackColorType.Name = "miTitleBackColorType"
        Me.miTitleBackColorType.Size = New System.Drawing.Size(126, 22)
        Me.miTitleBackColorType.Text = "نوع نمايش"
        '
        'miTitleTextAlign
        '
        Me.miTitleTextAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTitleTextAlignRight, Me.miTitleTextAlignCenter, Me.miTitleTextAlignLeft})
        Me.miTitleTextAlign.Name = "miTitleTextAlign"
        Me.miTitleTextAlign.Size = New System.Drawing.Size(155, 22)
        Me.miTitleTextAlign.Text = "محل متن در كادر"
        '
        'miTitleTextAlignRight
        '
        Me.miTitleTextAlignRight.Name = "miTitleTextAlignRight"
        Me.miTitleTextAlignRight.Size = New System.Drawing.Size(102, 22)
        Me.miTitleTextAlignRight.Text = "راست"
        '
        'miTitleTextAlignCenter
        '
        Me.miTitleTextAlignCenter.Checked = True
        Me.miTitleTextAlignCenter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miTitleTextAlignCenter.Name = "miTitleTextAlignCenter"
        Me.miTitleTextAlignCenter.Size = New System.Drawing.Size(102, 22)
        Me.miTitleTextAlignCenter.Text = "وسط"
        '
        'miTitleTextAlignLeft
        '
        Me.miTitleTextAlignLeft.Name = "miTitleTextAlignLeft"
        Me.miTitleTextAlignLeft.Size = New System.Drawing.Size(102, 22)
        Me.miTitleTextAlignLeft.Text = "چپ"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendShow, Me.miLegendTitle, Me.miLegendFont, Me.miLegendLoc, Me.miLegendShadow, Me.miLegendBorder, Me.miLegendBackColor, Me.miLegendTextAlign})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripButton1.Text = "راهنماي نمودار"
        '
        'miLegendShow
        '
        Me.miLegendShow.Checked = True
        Me.miLegendShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miLegendShow.Name = "miLegendShow"
        Me.miLegendShow.Size = New System.Drawing.Size(138, 22)
        Me.miLegendShow.Text = "نمايش راهنما"
        '
        'miLegendTitle
        '
        Me.miLegendTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendTitleText, Me.miLegendTitleFont})
        Me.miLegendTitle.Name = "miLegendTitle"
        Me.miLegendTitle.Size = New System.Drawing.Size(138, 22)
        Me.miLegendTitle.Text = "عنوان راهنما"
        '
        'miLegendTitleText
        '
        Me.miLegendTitleText.Name = "miLegendTitleText"
        Me.miLegendTitleText.Size = New System.Drawing.Size(122, 22)
        Me.miLegendTitleText.Text = "متن"
        '
        'miLegendTitleFont
        '
        Me.miLegendTitleFont.Name = "miLegendTitleFont"
        Me.miLegendTitleFont.Size = New System.Drawing.Size(122, 22)
        Me.miLegendTitleFont.Text = "قلم و رنگ"
        '
        'miLegendFont
        '
        Me.miLegendFont.Name = "miLegendFont"
        Me.miLegendFont.Size = New System.Drawing.Size(138, 22)
        Me.miLegendFont.Text = "قلم رنگ"
        '
        'miLegendLoc
        '
        Me.miLegendLoc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendLocTop, Me.miLegendLocRight, Me.miLegendLocLeft, Me.miLegendLocBottom})
        Me.miLegendLoc.Name = "miLegendLoc"
        Me.miLegendLoc.Size = New System.Drawing.Size(138, 22)
        Me.miLegendLoc.Text = "محل"
        '
        'miLegendLocTop
        '
        Me.miLegendLocTop.Name = "miLegendLocTop"
        Me.miLegendLocTop.Size = New System.Drawing.Size(102, 22)
        Me.miLegendLocTop.Text = "بالا"
        '
        'miLegendLocRight
        '
        Me.miLegendLocRight.Name = "miLegendLocRight"
        Me.miLegendLocRight.Size = New System.Drawing.Size(102, 22)
        Me.miLegendLocRight.Text = "راست"
        '
        'miLegendLocLeft
        '
        Me.miLegendLocLeft.Name = "miLegendLocLeft"
        Me.miLegendLocLeft.Size = New System.Drawing.Size(102, 22)
        Me.miLegendLocLeft.Text = "چپ"
        '
        'miLegendLocBottom
        '
        Me.miLegendLocBottom.Checked = True
        Me.miLegendLocBottom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miLegendLocBottom.Name = "miLegendLocBottom"
        Me.miLegendLocBottom.Size = New System.Drawing.Size(102, 22)
        Me.miLegendLocBottom.Text = "پايين"
        '
        'miLegendShadow
        '
        Me.miLegendShadow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendShadowColor, Me.miLegendShadowDist})
        Me.miLegendShadow.Name = "miLegendShadow"
        Me.miLegendShadow.Size = New System.Drawing.Size(138, 22)
        Me.miLegendShadow.Text = "سايه"
        '
        'miLegendShadowColor
        '
        Me.miLegendShadowColor.Name = "miLegendShadowColor"
        Me.miLegendShadowColor.Size = New System.Drawing.Size(105, 22)
        Me.miLegendShadowColor.Text = "رنگ"
        '
        'miLegendShadowDist
        '
        Me.miLegendShadowDist.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendShadowDistValue})
        Me.miLegendShadowDist.Name = "miLegendShadowDist"
        Me.miLegendShadowDist.Size = New System.Drawing.Size(105, 22)
        Me.miLegendShadowDist.Text = "فاصله"
        '
        'miLegendShadowDistValue
        '
        Me.miLegendShadowDistValue.Name = "miLegendShadowDistValue"
        Me.miLegendShadowDistValue.Size = New System.Drawing.Size(100, 23)
        Me.miLegendShadowDistValue.Text = "5"
        '
        'miLegendBorder
        '
        Me.miLegendBorder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendBorderColor, Me.miLegendBorderType, Me.miLegendBorderWidth})
        Me.miLegendBorder.Name = "miLegendBorder"
        Me.miLegendBorder.Size = New System.Drawing.Size(138, 22)
        Me.miLegendBorder.Text = "كادر"
        '
        'miLegendBorderColor
        '
        Me.miLegendBorderColor.Name = "miLegendBorderColor"
        Me.miLegendBorderColor.Size = New System.Drawing.Size(100, 22)
        Me.miLegendBorderColor.Text = "رنگ"
        '
        'miLegendBorderType
        '
        Me.miLegendBorderType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendBorderTypeNotSet, Me.miLegendBorderTypeSolid, Me.miLegendBorderTypeDash, Me.miLegendBorderTypeDashDot, Me.miLegendBorderTypeDashDotDot, Me.miLegendBorderTypeDot})
        Me.miLegendBorderType.Name = "miLegendBorderType"
        Me.miLegendBorderType.Size = New System.Drawing.Size(100, 22)
        Me.miLegendBorderType.Text = "نوع"
        '
        'miLegendBorderTypeNotSet
        '
        Me.miLegendBorderTypeNotSet.Checked = True
        Me.miLegendBorderTypeNotSet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miLegendBorderTypeNotSet.Name = "miLegendBorderTypeNotSet"
        Me.miLegendBorderTypeNotSet.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeNotSet.Text = "خالي (بدون كادر)"
        '
        'miLegendBorderTypeSolid
        '
        Me.miLegendBorderTypeSolid.Name = "miLegendBorderTypeSolid"
        Me.miLegendBorderTypeSolid.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeSolid.Text = "ساده (ممتد)"
        '
        'miLegendBorderTypeDash
        '
        Me.miLegendBorderTypeDash.Name = "miLegendBorderTypeDash"
        Me.miLegendBorderTypeDash.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeDash.Text = "خط - خط"
        '
        'miLegendBorderTypeDashDot
        '
        Me.miLegendBorderTypeDashDot.Name = "miLegendBorderTypeDashDot"
        Me.miLegendBorderTypeDashDot.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeDashDot.Text = "خط - نقطه"
        '
        'miLegendBorderTypeDashDotDot
        '
        Me.miLegendBorderTypeDashDotDot.Name = "miLegendBorderTypeDashDotDot"
        Me.miLegendBorderTypeDashDotDot.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeDashDotDot.Text = "خط - نقطه - نقطه"
        '
        'miLegendBorderTypeDot
        '
        Me.miLegendBorderTypeDot.Name = "miLegendBorderTypeDot"
        Me.miLegendBorderTypeDot.Size = New System.Drawing.Size(165, 22)
        Me.miLegendBorderTypeDot.Text = "نقطه - نقطه"
        '
        'miLegendBorderWidth
        '
        Me.miLegendBorderWidth.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendBorderWidthValue})
        Me.miLegendBorderWidth.Name = "miLegendBorderWidth"
        Me.miLegendBorderWidth.Size = New System.Drawing.Size(100, 22)
        Me.miLegendBorderWidth.Text = "اندازه"
        '
        'miLegendBorderWidthValue
        '
        Me.miLegendBorderWidthValue.Name = "miLegendBorderWidthValue"
        Me.miLegendBorderWidthValue.Size = New System.Drawing.Size(152, 23)
        Me.miLegendBorderWidthValue.Text = "1"
        '
        'miLegendBackColor
        '
        Me.miLegendBackColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendBackColorFirst, Me.miLegendBackColorSecond, Me.miLegendBackColorType})
        Me.miLegendBackColor.Name = "miLegendBackColor"
        Me.miLegendBackColor.Size = New System.Drawing.Size(138, 22)
        Me.miLegendBackColor.Text = "رنگ زمينه"
        '
        'miLegendBackColorFirst
        '
        Me.miLegendBackColorFirst.Name = "miLegendBackColorFirst"
        Me.miLegendBackColorFirst.Size = New System.Drawing.Size(126, 22)
        Me.miLegendBackColorFirst.Text = "رنگ اول"
        '
        'miLegendBackColorSecond
        '
        Me.miLegendBackColorSecond.Name = "miLegendBackColorSecond"
        Me.miLegendBackColorSecond.Size = New System.Drawing.Size(126, 22)
        Me.miLegendBackColorSecond.Text = "رنگ دوم"
        '
        'miLegendBackColorType
        '
        Me.miLegendBackColorType.Name = "miLegendBackColorType"
        Me.miLegendBackColorType.Size = New System.Drawing.Size(126, 22)
        Me.miLegendBackColorType.Text = "نوع نمايش"
        '
        'miLegendTextAlign
        '
        Me.miLegendTextAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miLegendTextAlignRight, Me.miLegendTextAlignCenter, Me.miLegendTextAlignLeft})
        Me.miLegendTextAlign.Name = "miLegendTextAlign"
        Me.miLegendTextAlign.Size = New System.Drawing.Size(138, 22)
        Me.miLegendTextAlign.Text = "محل متن"
        '
        'miLegendTextAlignRight
        '
        Me.miLegendTextAlignRight.Name = "miLegendTextAlignRight"
        Me.miLegendTextAlignRight.Size = New System.Drawing.Size(102, 22)
        Me.miLegendTextAlignRight.Text = "دور"
        '
        'miLegendTextAlignCenter
        '
        Me.miLegendTextAlignCenter.Checked = True
        Me.miLegendTextAlignCenter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miLegendTextAlignCenter.Name = "miLegendTextAlignCenter"
        Me.miLegendTextAlignCenter.Size = New System.Drawing.Size(102, 22)
        Me.miLegendTextAlignCenter.Text = "وسط"
        '
        'miLegendTextAlignLeft
        '
        Me.miLegendTextAlignLeft.Name = "miLegendTextAlignLeft"
        Me.miLegendTextAlignLeft.Size = New System.Drawing.Size(102, 22)
        Me.miLegendTextAlignLeft.Text = "نزديك"
        '
        'ddSeries
        '
        Me.ddSeries.Image = CType(resources.GetObject("ddSeries.Image"), System.Drawing.Image)
        Me.ddSeries.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ddSeries.Name = "ddSeries"
        Me.ddSeries.Size = New System.Drawing.Size(69, 22)
        Me.ddSeries.Text = "سري‌ها"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "jpg"
        Me.SaveFileDialog1.Filter = "Image Files|*.JPG;*.JPEG;*.BMP;*.EMF;*.EXIF;*.GIF;*.PNG;*.TIFF;*.WMF"
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        '
        'FontDialog1
        '
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.MinSize = 5
        Me.FontDialog1.ShowApply = True
        Me.FontDialog1.ShowColor = True
        '
        'pnlText
        '
        Me.pnlText.Controls.Add(Me.txtTextValue)
        Me.pnlText.Controls.Add(Me.btnSaveText)
        Me.pnlText.Controls.Add(Me.lblTextTitle)
        Me.pnlText.Controls.Add(Me.btnCancelText)
        Me.pnlText.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlText.Location = New System.Drawing.Point(0, 25)
        Me.pnlText.Margin = New System.Windows.Forms.Padding(5)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
        Me.pnlText.Size = New System.Drawing.Size(472, 26)
        Me.pnlText.TabIndex = 2
        Me.pnlText.Visible = False
        '
        'txtTextValue
        '
        Me.txtTextValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTextValue.Location = New System.Drawing.Point(69, 1)
        Me.txtTextValue.MaxLength = 1000
        Me.txtTextValue.Name = "txtTextValue"
        Me.txtTextValue.Size = New System.Drawing.Size(321, 20)
        Me.txtTextValue.TabIndex = 1
        Me.txtTextValue.Text = "سيسي"
        '
        'btnSaveText
        '
        Me.btnSaveText.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSaveText.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveText.ForeColor = System.Drawing.Color.Black
        Me.btnSaveText.Image = My.Resources.Resources.Ok
        Me.btnSaveText.Location = New System.Drawing.Point(37, 1)
        Me.btnSaveText.Name = "btnSaveText"
        Me.btnSaveText.Size = New System.Drawing.Size(32, 24)
        Me.btnSaveText.TabIndex = 2
        Me.btnSaveText.Text = "&ت"
        Me.btnSaveText.UseVisualStyleBackColor = True
        '
        'lblTextTitle
        '
        Me.lblTextTitle.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTextTitle.Location = New System.Drawing.Point(390, 1)
        Me.lblTextTitle.Name = "lblTextTitle"
        Me.lblTextTitle.Size = New System.Drawing.Size(77, 24)
        Me.lblTextTitle.TabIndex = 0
        Me.lblTextTitle.Text = "متن عنوان:"
        Me.lblTextTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelText
        '
        Me.btnCancelText.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancelText.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancelText.ForeColor = System.Drawing.Color.Black
        Me.btnCancelText.Image = My.Resources.Resources.Cancel
        Me.btnCancelText.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancelText.Location = New System.Drawing.Point(5, 1)
        Me.btnCancelText.Name = "btnCancelText"
        Me.btnCancelText.Size = New System.Drawing.Size(32, 24)
        Me.btnCancelText.TabIndex = 3
        Me.btnCancelText.Text = "&ن"
        Me.btnCancelText.UseVisualStyleBackColor = True
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.pnlSeriesOption)
        Me.pnlOptions.Controls.Add(Me.Panel3)
        Me.pnlOptions.Controls.Add(Me.pnl3DOption)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOptions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlOptions.Location = New System.Drawing.Point(472, 25)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(232, 491)
        Me.pnlOptions.TabIndex = 3
        Me.pnlOptions.Visible = False
        '
        'pnlSeriesOption
        '
        Me.pnlSeriesOption.AutoScroll = True
        Me.pnlSeriesOption.Controls.Add(Me.Panel9)
        Me.pnlSeriesOption.Controls.Add(Me.Panel16)
        Me.pnlSeriesOption.Controls.Add(Me.Panel15)
        Me.pnlSeriesOption.Controls.Add(Me.Label8)
        Me.pnlSeriesOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSeriesOption.Location = New System.Drawing.Point(0, 270)
        Me.pnlSeriesOption.Name = "pnlSeriesOption"
        Me.pnlSeriesOption.Size = New System.Drawing.Size(232, 225)
        Me.pnlSeriesOption.TabIndex = 4
        Me.pnlSeriesOption.Visible = False
        '
        'Panel9
        '
        Me.Panel9.ContextMenuStrip = Me.cmColorGradient
        Me.Panel9.Controls.Add(Me.txtSeriesText)
        Me.Panel9.Controls.Add(Me.cbSeriesChangeName)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 94)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel9.Size = New System.Drawing.Size(232, 32)
        Me.Panel9.TabIndex = 10
        '
        'cmColorGradient
        '
        Me.cmColorGradient.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miGradiantNone, Me.miGradiantLeftRight, Me.miGradiantTopBottom, Me.miGradiantCenter, Me.miGradiantDiagonalLeft, Me.miGradiantDiagonalRight, Me.miGradiantHorizontalCenter, Me.miGradiantVerticalCenter})
        Me.cmColorGradient.Name = "cmColorGradient"
        Me.cmColorGradient.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmColorGradient.Size = New System.Drawing.Size(216, 180)
        '
        'miGradiantNone
        '
        Me.miGradiantNone.Name = "miGradiantNone"
        Me.miGradiantNone.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantNone.Text = "بدون جلوه"
        '
        'miGradiantLeftRight
        '
        Me.miGradiantLeftRight.Name = "miGradiantLeftRight"
        Me.miGradiantLeftRight.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantLeftRight.Text = "راست به چپ"
        '
        'miGradiantTopBottom
        '
        Me.miGradiantTopBottom.Name = "miGradiantTopBottom"
        Me.miGradiantTopBottom.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantTopBottom.Text = "بالا به پايين"
        '
        'miGradiantCenter
        '
        Me.miGradiantCenter.Name = "miGradiantCenter"
        Me.miGradiantCenter.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantCenter.Text = "مركز به محيط"
        '
        'miGradiantDiagonalLeft
        '
        Me.miGradiantDiagonalLeft.Name = "miGradiantDiagonalLeft"
        Me.miGradiantDiagonalLeft.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantDiagonalLeft.Text = "قطري چپ-بالا به راست-پايين"
        '
        'miGradiantDiagonalRight
        '
        Me.miGradiantDiagonalRight.Name = "miGradiantDiagonalRight"
        Me.miGradiantDiagonalRight.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantDiagonalRight.Text = "قطري راست-بالا به چپ-پايين"
        '
        'miGradiantHorizontalCenter
        '
        Me.miGradiantHorizontalCenter.Name = "miGradiantHorizontalCenter"
        Me.miGradiantHorizontalCenter.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantHorizontalCenter.Text = "مركزي افقي"
        '
        'miGradiantVerticalCenter
        '
        Me.miGradiantVerticalCenter.Name = "miGradiantVerticalCenter"
        Me.miGradiantVerticalCenter.Size = New System.Drawing.Size(215, 22)
        Me.miGradiantVerticalCenter.Text = "مركزي عمودي"
        '
        'txtSeriesText
        '
        Me.txtSeriesText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeriesText.Enabled = False
        Me.txtSeriesText.Location = New System.Drawing.Point(1, 1)
        Me.txtSeriesText.Multiline = True
        Me.txtSeriesText.Name = "txtSeriesText"
        Me.txtSeriesText.Size = New System.Drawing.Size(158, 30)
        Me.txtSeriesText.TabIndex = 3
        '
        'cbSeriesChangeName
        '
        Me.cbSeriesChangeName.AutoSize = True
        Me.cbSeriesChangeName.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbSeriesChangeName.Location = New System.Drawing.Point(159, 1)
        Me.cbSeriesChangeName.Name = "cbSeriesChangeName"
        Me.cbSeriesChangeName.Size = New System.Drawing.Size(72, 30)
        Me.cbSeriesChangeName.TabIndex = 4
        Me.cbSeriesChangeName.Text = "تغيير نام:"
        Me.cbSeriesChangeName.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.ContextMenuStrip = Me.cmColorGradient
        Me.Panel16.Controls.Add(Me.lblSeriesGradiant)
        Me.Panel16.Controls.Add(Me.pnlSeriesColor2)
        Me.Panel16.Controls.Add(Me.pnlSeriesColor1)
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 62)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel16.Size = New System.Drawing.Size(232, 32)
        Me.Panel16.TabIndex = 1
        '
        'lblSeriesGradiant
        '
        Me.lblSeriesGradiant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSeriesGradiant.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSeriesGradiant.ForeColor = System.Drawing.Color.Black
        Me.lblSeriesGradiant.Location = New System.Drawing.Point(1, 1)
        Me.lblSeriesGradiant.Name = "lblSeriesGradiant"
        Me.lblSeriesGradiant.Size = New System.Drawing.Size(100, 30)
        Me.lblSeriesGradiant.TabIndex = 4
        Me.lblSeriesGradiant.Text = "انتخاب جلوه‌"
        Me.lblSeriesGradiant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSeriesColor2
        '
        Me.pnlSeriesColor2.BackColor = System.Drawing.Color.Lime
        Me.pnlSeriesColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeriesColor2.ContextMenuStrip = Me.cmColorGradient
        Me.pnlSeriesColor2.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeriesColor2.Location = New System.Drawing.Point(101, 1)
        Me.pnlSeriesColor2.Name = "pnlSeriesColor2"
        Me.pnlSeriesColor2.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlSeriesColor2.Size = New System.Drawing.Size(30, 30)
        Me.pnlSeriesColor2.TabIndex = 5
        '
        'pnlSeriesColor1
        '
        Me.pnlSeriesColor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlSeriesColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeriesColor1.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSeriesColor1.Location = New System.Drawing.Point(131, 1)
        Me.pnlSeriesColor1.Name = "pnlSeriesColor1"
        Me.pnlSeriesColor1.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlSeriesColor1.Size = New System.Drawing.Size(30, 30)
        Me.pnlSeriesColor1.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(161, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 30)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "رنگ:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.btnSeriesChartType)
        Me.Panel15.Controls.Add(Me.Label13)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 30)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel15.Size = New System.Drawing.Size(232, 32)
        Me.Panel15.TabIndex = 2
        '
        'btnSeriesChartType
        '
        Me.btnSeriesChartType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSeriesChartType.Location = New System.Drawing.Point(1, 1)
        Me.btnSeriesChartType.Name = "btnSeriesChartType"
        Me.btnSeriesChartType.Size = New System.Drawing.Size(160, 30)
        Me.btnSeriesChartType.TabIndex = 4
        Me.btnSeriesChartType.Text = "ستوني"
        Me.btnSeriesChartType.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Location = New System.Drawing.Point(161, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 30)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "نوع نمودار:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 30)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "تنظيمات سري‌ها"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.btnDefaultOptions)
        Me.Panel3.Controls.Add(Me.btnResetOptions)
        Me.Panel3.Controls.Add(Me.btnSaveOptions)
        Me.Panel3.Controls.Add(Me.btnCancelOptions)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 453)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel3.Size = New System.Drawing.Size(232, 38)
        Me.Panel3.TabIndex = 3
        '
        'btnDefaultOptions
        '
        Me.btnDefaultOptions.AutoSize = True
        Me.btnDefaultOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDefaultOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDefaultOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDefaultOptions.Location = New System.Drawing.Point(53, 3)
        Me.btnDefaultOptions.Name = "btnDefaultOptions"
        Me.btnDefaultOptions.Size = New System.Drawing.Size(59, 28)
        Me.btnDefaultOptions.TabIndex = 7
        Me.btnDefaultOptions.Text = "پيش فرض"
        Me.btnDefaultOptions.UseVisualStyleBackColor = True
        '
        'btnResetOptions
        '
        Me.btnResetOptions.AutoSize = True
        Me.btnResetOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnResetOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnResetOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnResetOptions.Location = New System.Drawing.Point(112, 3)
        Me.btnResetOptions.Name = "btnResetOptions"
        Me.btnResetOptions.Size = New System.Drawing.Size(69, 28)
        Me.btnResetOptions.TabIndex = 6
        Me.btnResetOptions.Text = "مقادير اوليه"
        Me.btnResetOptions.UseVisualStyleBackColor = True
        '
        'btnSaveOptions
        '
        Me.btnSaveOptions.AutoSize = True
        Me.btnSaveOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnSaveOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveOptions.Location = New System.Drawing.Point(181, 3)
        Me.btnSaveOptions.Name = "btnSaveOptions"
        Me.btnSaveOptions.Size = New System.Drawing.Size(44, 28)
        Me.btnSaveOptions.TabIndex = 4
        Me.btnSaveOptions.Text = "ذ&خيره"
        Me.btnSaveOptions.UseVisualStyleBackColor = True
        '
        'btnCancelOptions
        '
        Me.btnCancelOptions.AutoSize = True
        Me.btnCancelOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnCancelOptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancelOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnCancelOptions.Location = New System.Drawing.Point(3, 3)
        Me.btnCancelOptions.Name = "btnCancelOptions"
        Me.btnCancelOptions.Size = New System.Drawing.Size(50, 28)
        Me.btnCancelOptions.TabIndex = 5
        Me.btnCancelOptions.Text = "ا&نصراف"
        Me.btnCancelOptions.UseVisualStyleBackColor = True
        '
        'pnl3DOption
        '
        Me.pnl3DOption.AutoScroll = True
        Me.pnl3DOption.Controls.Add(Me.Panel8)
        Me.pnl3DOption.Controls.Add(Me.Panel7)
        Me.pnl3DOption.Controls.Add(Me.Panel6)
        Me.pnl3DOption.Controls.Add(Me.Panel5)
        Me.pnl3DOption.Controls.Add(Me.Panel4)
        Me.pnl3DOption.Controls.Add(Me.Panel2)
        Me.pnl3DOption.Controls.Add(Me.Panel1)
        Me.pnl3DOption.Controls.Add(Me.lblOptionTitle)
        Me.pnl3DOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl3DOption.Location = New System.Drawing.Point(0, 0)
        Me.pnl3DOption.Name = "pnl3DOption"
        Me.pnl3DOption.Size = New System.Drawing.Size(232, 270)
        Me.pnl3DOption.TabIndex = 2
        Me.pnl3DOption.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txt3DWallWidth)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 222)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel8.Size = New System.Drawing.Size(232, 32)
        Me.Panel8.TabIndex = 7
        '
        'txt3DWallWidth
        '
        Me.txt3DWallWidth.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DWallWidth.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DWallWidth.Location = New System.Drawing.Point(99, 1)
        Me.txt3DWallWidth.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.txt3DWallWidth.Name = "txt3DWallWidth"
        Me.txt3DWallWidth.Size = New System.Drawing.Size(55, 32)
        Me.txt3DWallWidth.TabIndex = 15
        Me.txt3DWallWidth.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(154, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 30)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "قطر ديواره:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txt3DPointGap)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 190)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel7.Size = New System.Drawing.Size(232, 32)
        Me.Panel7.TabIndex = 6
        '
        'txt3DPointGap
        '
        Me.txt3DPointGap.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DPointGap.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DPointGap.Location = New System.Drawing.Point(99, 1)
        Me.txt3DPointGap.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.txt3DPointGap.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.txt3DPointGap.Name = "txt3DPointGap"
        Me.txt3DPointGap.Size = New System.Drawing.Size(55, 32)
        Me.txt3DPointGap.TabIndex = 15
        Me.txt3DPointGap.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(154, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 30)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "فاصله‌ها:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txt3DPointDepth)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 158)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel6.Size = New System.Drawing.Size(232, 32)
        Me.Panel6.TabIndex = 5
        '
        'txt3DPointDepth
        '
        Me.txt3DPointDepth.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DPointDepth.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DPointDepth.Location = New System.Drawing.Point(99, 1)
        Me.txt3DPointDepth.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.txt3DPointDepth.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.txt3DPointDepth.Name = "txt3DPointDepth"
        Me.txt3DPointDepth.Size = New System.Drawing.Size(55, 32)
        Me.txt3DPointDepth.TabIndex = 15
        Me.txt3DPointDepth.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(154, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 30)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "عمق:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txt3DPerspective)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.cb3DRightAngle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 126)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel5.Size = New System.Drawing.Size(232, 32)
        Me.Panel5.TabIndex = 4
        '
        'txt3DPerspective
        '
        Me.txt3DPerspective.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DPerspective.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DPerspective.Location = New System.Drawing.Point(39, 1)
        Me.txt3DPerspective.Name = "txt3DPerspective"
        Me.txt3DPerspective.Size = New System.Drawing.Size(55, 32)
        Me.txt3DPerspective.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(94, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 30)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "زاويه ديد:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cb3DRightAngle
        '
        Me.cb3DRightAngle.AutoSize = True
        Me.cb3DRightAngle.Dock = System.Windows.Forms.DockStyle.Right
        Me.cb3DRightAngle.Location = New System.Drawing.Point(159, 1)
        Me.cb3DRightAngle.Name = "cb3DRightAngle"
        Me.cb3DRightAngle.Size = New System.Drawing.Size(72, 30)
        Me.cb3DRightAngle.TabIndex = 0
        Me.cb3DRightAngle.Text = "ديد ساده"
        Me.cb3DRightAngle.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rb3DLightStyleRealistic)
        Me.Panel4.Controls.Add(Me.rb3DLightStyleSimple)
        Me.Panel4.Controls.Add(Me.rb3DLightStyleNone)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 94)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel4.Size = New System.Drawing.Size(232, 32)
        Me.Panel4.TabIndex = 3
        '
        'rb3DLightStyleRealistic
        '
        Me.rb3DLightStyleRealistic.AutoSize = True
        Me.rb3DLightStyleRealistic.Dock = System.Windows.Forms.DockStyle.Right
        Me.rb3DLightStyleRealistic.Location = New System.Drawing.Point(1, 1)
        Me.rb3DLightStyleRealistic.Name = "rb3DLightStyleRealistic"
        Me.rb3DLightStyleRealistic.Size = New System.Drawing.Size(56, 30)
        Me.rb3DLightStyleRealistic.TabIndex = 19
        Me.rb3DLightStyleRealistic.TabStop = True
        Me.rb3DLightStyleRealistic.Text = "واقعي"
        Me.rb3DLightStyleRealistic.UseVisualStyleBackColor = True
        '
        'rb3DLightStyleSimple
        '
        Me.rb3DLightStyleSimple.AutoSize = True
        Me.rb3DLightStyleSimple.Dock = System.Windows.Forms.DockStyle.Right
        Me.rb3DLightStyleSimple.Location = New System.Drawing.Point(57, 1)
        Me.rb3DLightStyleSimple.Name = "rb3DLightStyleSimple"
        Me.rb3DLightStyleSimple.Size = New System.Drawing.Size(51, 30)
        Me.rb3DLightStyleSimple.TabIndex = 17
        Me.rb3DLightStyleSimple.TabStop = True
        Me.rb3DLightStyleSimple.Text = "ساده"
        Me.rb3DLightStyleSimple.UseVisualStyleBackColor = True
        '
        'rb3DLightStyleNone
        '
        Me.rb3DLightStyleNone.AutoSize = True
        Me.rb3DLightStyleNone.Dock = System.Windows.Forms.DockStyle.Right
        Me.rb3DLightStyleNone.Location = New System.Drawing.Point(108, 1)
        Me.rb3DLightStyleNone.Name = "rb3DLightStyleNone"
        Me.rb3DLightStyleNone.Size = New System.Drawing.Size(46, 30)
        Me.rb3DLightStyleNone.TabIndex = 18
        Me.rb3DLightStyleNone.TabStop = True
        Me.rb3DLightStyleNone.Text = "خير"
        Me.rb3DLightStyleNone.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(154, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 30)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "نور پردازي:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txt3DRotation)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel2.Size = New System.Drawing.Size(232, 32)
        Me.Panel2.TabIndex = 2
        '
        'txt3DRotation
        '
        Me.txt3DRotation.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DRotation.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DRotation.Location = New System.Drawing.Point(99, 1)
        Me.txt3DRotation.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.txt3DRotation.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.txt3DRotation.Name = "txt3DRotation"
        Me.txt3DRotation.Size = New System.Drawing.Size(55, 32)
        Me.txt3DRotation.TabIndex = 15
        Me.txt3DRotation.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(154, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 30)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "چرخش:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txt3DInclination)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(232, 32)
        Me.Panel1.TabIndex = 1
        '
        'txt3DInclination
        '
        Me.txt3DInclination.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt3DInclination.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txt3DInclination.Location = New System.Drawing.Point(99, 1)
        Me.txt3DInclination.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.txt3DInclination.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.txt3DInclination.Name = "txt3DInclination"
        Me.txt3DInclination.Size = New System.Drawing.Size(55, 32)
        Me.txt3DInclination.TabIndex = 14
        Me.txt3DInclination.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(154, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 30)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "شيب:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOptionTitle
        '
        Me.lblOptionTitle.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblOptionTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOptionTitle.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblOptionTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblOptionTitle.Name = "lblOptionTitle"
        Me.lblOptionTitle.Size = New System.Drawing.Size(232, 30)
        Me.lblOptionTitle.TabIndex = 8
        Me.lblOptionTitle.Text = "تنظيمات نمودار سه بعدي"
        Me.lblOptionTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmChartType
        '
        Me.cmChartType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.نقطهايToolStripMenuItem, Me.خطمستقيمToolStripMenuItem, Me.نوارافقيToolStripMenuItem, Me.ستونيToolStripMenuItem, Me.پيوستهToolStripMenuItem, Me.كيكگردToolStripMenuItem, Me.miChartTypeStock, Me.miChartTypeCandlestick, Me.محدودهToolStripMenuItem, Me.miChartTypeRangeBar, Me.miChartTypeRangeColumn, Me.miChartTypeRadar, Me.miChartTypePolar, Me.miChartTypeErrorBar, Me.miChartTypeBoxPlot, Me.miChartTypeRenko, Me.miChartTypeTreeLineBreak, Me.miChartTypeKagi, Me.miChartTypePointAndFigure, Me.miChartTypeFunnel, Me.miChartTypePyramid})
        Me.cmChartType.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.cmChartType.Name = "cmChartType"
        Me.cmChartType.Size = New System.Drawing.Size(158, 466)
        '
        'نقطهايToolStripMenuItem
        '
        Me.نقطهايToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypePoint, Me.miChartTypeFastPoint, Me.miChartTypeBubble})
        Me.نقطهايToolStripMenuItem.Name = "نقطهايToolStripMenuItem"
        Me.نقطهايToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.نقطهايToolStripMenuItem.Text = "نقطه‌اي"
        '
        'miChartTypePoint
        '
        Me.miChartTypePoint.Name = "miChartTypePoint"
        Me.miChartTypePoint.Size = New System.Drawing.Size(102, 22)
        Me.miChartTypePoint.Text = "ساده"
        '
        'miChartTypeFastPoint
        '
        Me.miChartTypeFastPoint.Name = "miChartTypeFastPoint"
        Me.miChartTypeFastPoint.Size = New System.Drawing.Size(102, 22)
        Me.miChartTypeFastPoint.Text = "سريع"
        '
        'miChartTypeBubble
        '
        Me.miChartTypeBubble.Name = "miChartTypeBubble"
        Me.miChartTypeBubble.Size = New System.Drawing.Size(102, 22)
        Me.miChartTypeBubble.Text = "حبابي"
        '
        'خطمستقيمToolStripMenuItem
        '
        Me.خطمستقيمToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypeLine, Me.miChartTypeSpline, Me.miChartTypeStepLine, Me.miChartTypeFastLine})
        Me.خطمستقيمToolStripMenuItem.Name = "خطمستقيمToolStripMenuItem"
        Me.خطمستقيمToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.خطمستقيمToolStripMenuItem.Text = "خط"
        '
        'miChartTypeLine
        '
        Me.miChartTypeLine.Name = "miChartTypeLine"
        Me.miChartTypeLine.Size = New System.Drawing.Size(122, 22)
        Me.miChartTypeLine.Text = "مستقيم"
        '
        'miChartTypeSpline
        '
        Me.miChartTypeSpline.Name = "miChartTypeSpline"
        Me.miChartTypeSpline.Size = New System.Drawing.Size(122, 22)
        Me.miChartTypeSpline.Text = "منحني"
        '
        'miChartTypeStepLine
        '
        Me.miChartTypeStepLine.Name = "miChartTypeStepLine"
        Me.miChartTypeStepLine.Size = New System.Drawing.Size(122, 22)
        Me.miChartTypeStepLine.Text = "گام به گام"
        '
        'miChartTypeFastLine
        '
        Me.miChartTypeFastLine.Name = "miChartTypeFastLine"
        Me.miChartTypeFastLine.Size = New System.Drawing.Size(122, 22)
        Me.miChartTypeFastLine.Text = "سريع"
        '
        'نوارافقيToolStripMenuItem
        '
        Me.نوارافقيToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypeBar, Me.miChartTypeStackedBar, Me.miChartTypeStackedBar100})
        Me.نوارافقيToolStripMenuItem.Name = "نوارافقيToolStripMenuItem"
        Me.نوارافقيToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.نوارافقيToolStripMenuItem.Text = "افقي"
        '
        'miChartTypeBar
        '
        Me.miChartTypeBar.Name = "miChartTypeBar"
        Me.miChartTypeBar.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeBar.Text = "ساده"
        '
        'miChartTypeStackedBar
        '
        Me.miChartTypeStackedBar.Name = "miChartTypeStackedBar"
        Me.miChartTypeStackedBar.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedBar.Text = "روي هم"
        '
        'miChartTypeStackedBar100
        '
        Me.miChartTypeStackedBar100.Name = "miChartTypeStackedBar100"
        Me.miChartTypeStackedBar100.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedBar100.Text = "روي هم 100%"
        '
        'ستونيToolStripMenuItem
        '
        Me.ستونيToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypeColumn, Me.miChartTypeStackedColumn, Me.miChartTypeStackedColumn100})
        Me.ستونيToolStripMenuItem.Name = "ستونيToolStripMenuItem"
        Me.ستونيToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ستونيToolStripMenuItem.Text = "ستوني"
        '
        'miChartTypeColumn
        '
        Me.miChartTypeColumn.Name = "miChartTypeColumn"
        Me.miChartTypeColumn.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeColumn.Text = "ساده"
        '
        'miChartTypeStackedColumn
        '
        Me.miChartTypeStackedColumn.Name = "miChartTypeStackedColumn"
        Me.miChartTypeStackedColumn.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedColumn.Text = "روي هم"
        '
        'miChartTypeStackedColumn100
        '
        Me.miChartTypeStackedColumn100.Name = "miChartTypeStackedColumn100"
        Me.miChartTypeStackedColumn100.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedColumn100.Text = "روي هم 100%"
        '
        'پيوستهToolStripMenuItem
        '
        Me.پيوستهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypeArea, Me.miChartTypeSplineArea, Me.miChartTypeStackedArea, Me.miChartTypeStackedArea100})
        Me.پيوستهToolStripMenuItem.Name = "پيوستهToolStripMenuItem"
        Me.پيوستهToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.پيوستهToolStripMenuItem.Text = "پيوسته"
        '
        'miChartTypeArea
        '
        Me.miChartTypeArea.Name = "miChartTypeArea"
        Me.miChartTypeArea.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeArea.Text = "ساده"
        '
        'miChartTypeSplineArea
        '
        Me.miChartTypeSplineArea.Name = "miChartTypeSplineArea"
        Me.miChartTypeSplineArea.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeSplineArea.Text = "منحني"
        '
        'miChartTypeStackedArea
        '
        Me.miChartTypeStackedArea.Name = "miChartTypeStackedArea"
        Me.miChartTypeStackedArea.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedArea.Text = "روي هم"
        '
        'miChartTypeStackedArea100
        '
        Me.miChartTypeStackedArea100.Name = "miChartTypeStackedArea100"
        Me.miChartTypeStackedArea100.Size = New System.Drawing.Size(137, 22)
        Me.miChartTypeStackedArea100.Text = "روي هم 100%"
        '
        'كيكگردToolStripMenuItem
        '
        Me.كيكگردToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypePie, Me.miChartTypeDoughnut})
        Me.كيكگردToolStripMenuItem.Name = "كيكگردToolStripMenuItem"
        Me.كيكگردToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.كيكگردToolStripMenuItem.Text = "گرد"
        '
        'miChartTypePie
        '
        Me.miChartTypePie.Name = "miChartTypePie"
        Me.miChartTypePie.Size = New System.Drawing.Size(115, 22)
        Me.miChartTypePie.Text = "كلوچه‌اي"
        '
        'miChartTypeDoughnut
        '
        Me.miChartTypeDoughnut.Name = "miChartTypeDoughnut"
        Me.miChartTypeDoughnut.Size = New System.Drawing.Size(115, 22)
        Me.miChartTypeDoughnut.Text = "حلقه‌اي"
        '
        'miChartTypeStock
        '
        Me.miChartTypeStock.Name = "miChartTypeStock"
        Me.miChartTypeStock.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeStock.Text = "موجودي"
        '
        'miChartTypeCandlestick
        '
        Me.miChartTypeCandlestick.Name = "miChartTypeCandlestick"
        Me.miChartTypeCandlestick.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeCandlestick.Text = "شمعدان"
        '
        'محدودهToolStripMenuItem
        '
        Me.محدودهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miChartTypeRange, Me.miChartTypeSplineRange})
        Me.محدودهToolStripMenuItem.Name = "محدودهToolStripMenuItem"
        Me.محدودهToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.محدودهToolStripMenuItem.Text = "محدوده"
        '
        'miChartTypeRange
        '
        Me.miChartTypeRange.Name = "miChartTypeRange"
        Me.miChartTypeRange.Size = New System.Drawing.Size(106, 22)
        Me.miChartTypeRange.Text = "ساده"
        '
        'miChartTypeSplineRange
        '
        Me.miChartTypeSplineRange.Name = "miChartTypeSplineRange"
        Me.miChartTypeSplineRange.Size = New System.Drawing.Size(106, 22)
        Me.miChartTypeSplineRange.Text = "منحني"
        '
        'miChartTypeRangeBar
        '
        Me.miChartTypeRangeBar.Name = "miChartTypeRangeBar"
        Me.miChartTypeRangeBar.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeRangeBar.Text = "نوار در محدوده"
        '
        'miChartTypeRangeColumn
        '
        Me.miChartTypeRangeColumn.Name = "miChartTypeRangeColumn"
        Me.miChartTypeRangeColumn.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeRangeColumn.Text = "ستون در محدوده"
        '
        'miChartTypeRadar
        '
        Me.miChartTypeRadar.Name = "miChartTypeRadar"
        Me.miChartTypeRadar.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeRadar.Text = "راداري"
        '
        'miChartTypePolar
        '
        Me.miChartTypePolar.Name = "miChartTypePolar"
        Me.miChartTypePolar.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypePolar.Text = "قطبي"
        '
        'miChartTypeErrorBar
        '
        Me.miChartTypeErrorBar.Name = "miChartTypeErrorBar"
        Me.miChartTypeErrorBar.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeErrorBar.Text = "نوار خطا"
        '
        'miChartTypeBoxPlot
        '
        Me.miChartTypeBoxPlot.Name = "miChartTypeBoxPlot"
        Me.miChartTypeBoxPlot.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeBoxPlot.Text = "جعبه‌اي"
        '
        'miChartTypeRenko
        '
        Me.miChartTypeRenko.Name = "miChartTypeRenko"
        Me.miChartTypeRenko.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeRenko.Text = "رنكو (Renko)"
        '
        'miChartTypeTreeLineBreak
        '
        Me.miChartTypeTreeLineBreak.Name = "miChartTypeTreeLineBreak"
        Me.miChartTypeTreeLineBreak.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeTreeLineBreak.Text = "ThreeLineBreak"
        '
        'miChartTypeKagi
        '
        Me.miChartTypeKagi.Name = "miChartTypeKagi"
        Me.miChartTypeKagi.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeKagi.Text = "Kagi"
        '
        'miChartTypePointAndFigure
        '
        Me.miChartTypePointAndFigure.Name = "miChartTypePointAndFigure"
        Me.miChartTypePointAndFigure.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypePointAndFigure.Text = "PointAndFigure"
        '
        'miChartTypeFunnel
        '
        Me.miChartTypeFunnel.Name = "miChartTypeFunnel"
        Me.miChartTypeFunnel.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypeFunnel.Text = "قيفي"
        '
        'miChartTypePyramid
        '
        Me.miChartTypePyramid.Name = "miChartTypePyramid"
        Me.miChartTypePyramid.Size = New System.Drawing.Size(157, 22)
        Me.miChartTypePyramid.Text = "هرمي"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        '
        'ChartType1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.pnlText)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ChartType1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(704, 516)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartValuesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsoChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlSeriesOption.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.cmColorGradient.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnl3DOption.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.txt3DWallWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.txt3DPointGap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.txt3DPointDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.txt3DPerspective, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.txt3DRotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txt3DInclination, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmChartType.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
