Partial Class frmLayerAssist
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayerAssist))
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyLayeringTable = New DevComponents.DotNetBar.ButtonItem()
        Me.gridLayers = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpImportSetup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkSw = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPerm = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPoro = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGR = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnImportCSV = New DevComponents.DotNetBar.ButtonX()
        Me.gridImportData = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartSummaryLayers = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartL = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeL = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartL = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartL = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOptions = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPermOptions = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPermArithmetic = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPermGeometric = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPermHarmonic = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSwOptions = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSwArithmetic = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSwPoroh = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TrackTolerance = New DevComponents.DotNetBar.Controls.Slider()
        Me.udVarLag = New System.Windows.Forms.NumericUpDown()
        Me.lblVarLag = New DevComponents.DotNetBar.LabelX()
        Me.lblNoLayers = New DevComponents.DotNetBar.LabelX()
        Me.txtLayerTolerance = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNoLayers = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblLayerTolerance = New DevComponents.DotNetBar.LabelX()
        Me.cboLayerProperty = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblLayerProperty = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartLayers = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChart = New DevComponents.DotNetBar.Bar()
        Me.cboChartLog = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSize = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSeriesColour = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLayerColour = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLogColour = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpImportSetup.SuspendLayout()
        CType(Me.gridImportData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.chartSummaryLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.udVarLag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.chartLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "smallShortcut.png")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "pdf.png")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(17, DevComponents.DotNetBar.eTooltipColor))
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(610, 647)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(33, 561)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ContextMenuBar1.TabIndex = 5
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyLayeringTable})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyLayeringTable
        '
        Me.btnCopyLayeringTable.ImageIndex = 5
        Me.btnCopyLayeringTable.Name = "btnCopyLayeringTable"
        Me.btnCopyLayeringTable.Text = "Copy Layering Table"
        Me.btnCopyLayeringTable.Tooltip = "Copy Layering Table to Clipboard"
        '
        'gridLayers
        '
        Me.gridLayers.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridLayers.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLayers.AutoClipboard = True
        Me.gridLayers.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridLayers, Me.ctmnuTable)
        Me.gridLayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLayers.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridLayers.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridLayers.Location = New System.Drawing.Point(1, 1)
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Rows.Count = 10001
        Me.gridLayers.Rows.DefaultSize = 17
        Me.gridLayers.Size = New System.Drawing.Size(552, 407)
        Me.gridLayers.TabIndex = 199
        Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(610, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.mnuBar.TabIndex = 4
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        '
        'btnOpen
        '
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnPDF
        '
        Me.btnPDF.Enabled = False
        Me.btnPDF.ImageIndex = 11
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "ButtonItem5"
        Me.btnPDF.Tooltip = "Create Adobe PDF Report"
        '
        'btnExcel
        '
        Me.btnExcel.Enabled = False
        Me.btnExcel.ImageIndex = 10
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "ButtonItem6"
        Me.btnExcel.Tooltip = "Create Microsoft Excel Report"
        '
        'cboAppUnits
        '
        '
        '
        '
        Me.cboAppUnits.ComboWidth = 120
        Me.cboAppUnits.DropDownHeight = 106
        Me.cboAppUnits.ItemHeight = 17
        Me.cboAppUnits.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cboAppUnits.Name = "cboAppUnits"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Oilfield Units"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Metric Units"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        '
        '
        '
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Location = New System.Drawing.Point(14, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(580, 564)
        Me.TabControl1.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpImportSetup)
        Me.TabControlPanel1.Controls.Add(Me.btnImportCSV)
        Me.TabControlPanel1.Controls.Add(Me.gridImportData)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(580, 542)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'grpImportSetup
        '
        Me.grpImportSetup.BackColor = System.Drawing.Color.Transparent
        Me.grpImportSetup.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpImportSetup.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.grpImportSetup.Controls.Add(Me.chkSw)
        Me.grpImportSetup.Controls.Add(Me.chkPerm)
        Me.grpImportSetup.Controls.Add(Me.chkPoro)
        Me.grpImportSetup.Controls.Add(Me.chkGR)
        Me.grpImportSetup.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpImportSetup.Location = New System.Drawing.Point(16, 14)
        Me.grpImportSetup.Name = "grpImportSetup"
        Me.grpImportSetup.Size = New System.Drawing.Size(543, 57)
        '
        '
        '
        Me.grpImportSetup.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpImportSetup.Style.BackColorGradientAngle = 90
        Me.grpImportSetup.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpImportSetup.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpImportSetup.Style.BorderBottomWidth = 1
        Me.grpImportSetup.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpImportSetup.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpImportSetup.Style.BorderLeftWidth = 1
        Me.grpImportSetup.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpImportSetup.Style.BorderRightWidth = 1
        Me.grpImportSetup.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpImportSetup.Style.BorderTopWidth = 1
        Me.grpImportSetup.Style.CornerDiameter = 4
        Me.grpImportSetup.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpImportSetup.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpImportSetup.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpImportSetup.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpImportSetup.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpImportSetup.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpImportSetup.TabIndex = 199
        Me.grpImportSetup.Text = "Import Setup"
        '
        'chkSw
        '
        '
        '
        '
        Me.chkSw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSw.Checked = True
        Me.chkSw.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSw.CheckValue = "Y"
        Me.chkSw.Location = New System.Drawing.Point(389, 3)
        Me.chkSw.Name = "chkSw"
        Me.chkSw.Size = New System.Drawing.Size(120, 17)
        Me.chkSw.TabIndex = 3
        Me.chkSw.Text = "Water Saturation ?"
        '
        'chkPerm
        '
        '
        '
        '
        Me.chkPerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPerm.Checked = True
        Me.chkPerm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerm.CheckValue = "Y"
        Me.chkPerm.Location = New System.Drawing.Point(269, 3)
        Me.chkPerm.Name = "chkPerm"
        Me.chkPerm.Size = New System.Drawing.Size(120, 17)
        Me.chkPerm.TabIndex = 2
        Me.chkPerm.Text = "Permeability ?"
        '
        'chkPoro
        '
        '
        '
        '
        Me.chkPoro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPoro.Checked = True
        Me.chkPoro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPoro.CheckValue = "Y"
        Me.chkPoro.Location = New System.Drawing.Point(149, 3)
        Me.chkPoro.Name = "chkPoro"
        Me.chkPoro.Size = New System.Drawing.Size(120, 17)
        Me.chkPoro.TabIndex = 1
        Me.chkPoro.Text = "Porosity ?"
        '
        'chkGR
        '
        '
        '
        '
        Me.chkGR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGR.Checked = True
        Me.chkGR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGR.CheckValue = "Y"
        Me.chkGR.Location = New System.Drawing.Point(29, 3)
        Me.chkGR.Name = "chkGR"
        Me.chkGR.Size = New System.Drawing.Size(120, 17)
        Me.chkGR.TabIndex = 0
        Me.chkGR.Text = "Gamma Ray ?"
        '
        'btnImportCSV
        '
        Me.btnImportCSV.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnImportCSV.Location = New System.Drawing.Point(465, 498)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSV.TabIndex = 0
        Me.btnImportCSV.Text = "Import CSV"
        '
        'gridImportData
        '
        Me.gridImportData.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridImportData.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridImportData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridImportData.AutoClipboard = True
        Me.gridImportData.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.gridImportData.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridImportData.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridImportData.Location = New System.Drawing.Point(16, 77)
        Me.gridImportData.Name = "gridImportData"
        Me.gridImportData.Rows.Count = 10001
        Me.gridImportData.Rows.DefaultSize = 17
        Me.gridImportData.Size = New System.Drawing.Size(544, 415)
        Me.gridImportData.TabIndex = 198
        Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl2)
        Me.TabControlPanel2.Controls.Add(Me.TrackTolerance)
        Me.TabControlPanel2.Controls.Add(Me.udVarLag)
        Me.TabControlPanel2.Controls.Add(Me.lblVarLag)
        Me.TabControlPanel2.Controls.Add(Me.lblNoLayers)
        Me.TabControlPanel2.Controls.Add(Me.txtLayerTolerance)
        Me.TabControlPanel2.Controls.Add(Me.txtNoLayers)
        Me.TabControlPanel2.Controls.Add(Me.lblLayerTolerance)
        Me.TabControlPanel2.Controls.Add(Me.cboLayerProperty)
        Me.TabControlPanel2.Controls.Add(Me.lblLayerProperty)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(580, 542)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Location = New System.Drawing.Point(8, 101)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(554, 431)
        Me.TabControl2.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl2.TabIndex = 213
        Me.TabControl2.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.chartSummaryLayers)
        Me.TabControlPanel4.Controls.Add(Me.barChartL)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(554, 409)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'chartSummaryLayers
        '
        ChartArea3.Name = "ChartArea1"
        Me.chartSummaryLayers.ChartAreas.Add(ChartArea3)
        Me.chartSummaryLayers.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.chartSummaryLayers.Legends.Add(Legend3)
        Me.chartSummaryLayers.Location = New System.Drawing.Point(1, 26)
        Me.chartSummaryLayers.Name = "chartSummaryLayers"
        Me.chartSummaryLayers.Size = New System.Drawing.Size(552, 382)
        Me.chartSummaryLayers.TabIndex = 15
        Me.chartSummaryLayers.Text = "Chart1"
        '
        'barChartL
        '
        Me.barChartL.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartL.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartL.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartL.Images = Me.ImageList2
        Me.barChartL.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeL, Me.btnCopyChartL, Me.btnSaveChartL, Me.btnOptions})
        Me.barChartL.Location = New System.Drawing.Point(1, 1)
        Me.barChartL.Name = "barChartL"
        Me.barChartL.Size = New System.Drawing.Size(552, 25)
        Me.barChartL.Stretch = True
        Me.barChartL.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.barChartL.TabIndex = 10
        Me.barChartL.TabStop = False
        Me.barChartL.Text = "Bar2"
        '
        'btnMarkerSizeL
        '
        Me.btnMarkerSizeL.Icon = CType(resources.GetObject("btnMarkerSizeL.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeL.Name = "btnMarkerSizeL"
        Me.btnMarkerSizeL.Text = "ButtonItem1"
        Me.btnMarkerSizeL.Tooltip = "Change Marker Size"
        '
        'btnCopyChartL
        '
        Me.btnCopyChartL.BeginGroup = True
        Me.btnCopyChartL.ImageIndex = 5
        Me.btnCopyChartL.Name = "btnCopyChartL"
        Me.btnCopyChartL.Text = "ButtonItem9"
        Me.btnCopyChartL.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartL
        '
        Me.btnSaveChartL.ImageIndex = 2
        Me.btnSaveChartL.Name = "btnSaveChartL"
        Me.btnSaveChartL.Text = "ButtonItem10"
        Me.btnSaveChartL.Tooltip = "Save Chart to File"
        '
        'btnOptions
        '
        Me.btnOptions.BeginGroup = True
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPermOptions, Me.btnSwOptions})
        Me.btnOptions.Text = "Layering Options"
        Me.btnOptions.Tooltip = "Permeability and Water Saturation Layering Options"
        '
        'btnPermOptions
        '
        Me.btnPermOptions.Name = "btnPermOptions"
        Me.btnPermOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPermArithmetic, Me.btnPermGeometric, Me.btnPermHarmonic})
        Me.btnPermOptions.Text = "Permeability Average"
        Me.btnPermOptions.Visible = False
        '
        'btnPermArithmetic
        '
        Me.btnPermArithmetic.Checked = True
        Me.btnPermArithmetic.Name = "btnPermArithmetic"
        Me.btnPermArithmetic.Text = "Thickness Weighted Arithmetic Average"
        '
        'btnPermGeometric
        '
        Me.btnPermGeometric.Name = "btnPermGeometric"
        Me.btnPermGeometric.Text = "Thickness Weighted Geometric Average"
        '
        'btnPermHarmonic
        '
        Me.btnPermHarmonic.Name = "btnPermHarmonic"
        Me.btnPermHarmonic.Text = "Thickness Weighted Harmonic Average"
        '
        'btnSwOptions
        '
        Me.btnSwOptions.Name = "btnSwOptions"
        Me.btnSwOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSwArithmetic, Me.btnSwPoroh})
        Me.btnSwOptions.Text = "Water Saturation Average"
        '
        'btnSwArithmetic
        '
        Me.btnSwArithmetic.Name = "btnSwArithmetic"
        Me.btnSwArithmetic.Text = "Thickness Weighted Average"
        '
        'btnSwPoroh
        '
        Me.btnSwPoroh.Name = "btnSwPoroh"
        Me.btnSwPoroh.Text = "Porosity Thickness Weighted Average"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Layering Chart"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.gridLayers)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(554, 409)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Summary Table"
        '
        'TrackTolerance
        '
        Me.TrackTolerance.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.TrackTolerance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TrackTolerance.LabelVisible = False
        Me.TrackTolerance.Location = New System.Drawing.Point(260, 53)
        Me.TrackTolerance.Maximum = 150
        Me.TrackTolerance.Minimum = 1
        Me.TrackTolerance.Name = "TrackTolerance"
        Me.TrackTolerance.Size = New System.Drawing.Size(303, 32)
        Me.TrackTolerance.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.TrackTolerance.TabIndex = 212
        Me.TrackTolerance.Value = 100
        '
        'udVarLag
        '
        Me.udVarLag.Location = New System.Drawing.Point(159, 14)
        Me.udVarLag.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udVarLag.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udVarLag.Name = "udVarLag"
        Me.udVarLag.Size = New System.Drawing.Size(79, 20)
        Me.udVarLag.TabIndex = 211
        Me.udVarLag.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblVarLag
        '
        Me.lblVarLag.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVarLag.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVarLag.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVarLag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVarLag.Location = New System.Drawing.Point(19, 15)
        Me.lblVarLag.Name = "lblVarLag"
        Me.lblVarLag.PaddingRight = 2
        Me.lblVarLag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVarLag.Size = New System.Drawing.Size(135, 20)
        Me.lblVarLag.TabIndex = 210
        Me.lblVarLag.Text = "Variance Lag Points"
        Me.lblVarLag.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNoLayers
        '
        Me.lblNoLayers.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNoLayers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoLayers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNoLayers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoLayers.Location = New System.Drawing.Point(19, 41)
        Me.lblNoLayers.Name = "lblNoLayers"
        Me.lblNoLayers.PaddingRight = 2
        Me.lblNoLayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNoLayers.Size = New System.Drawing.Size(135, 20)
        Me.lblNoLayers.TabIndex = 200
        Me.lblNoLayers.Text = "Number of Layers"
        Me.lblNoLayers.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLayerTolerance
        '
        Me.txtLayerTolerance.AcceptsReturn = True
        Me.txtLayerTolerance.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtLayerTolerance.Border.Class = "TextBoxBorder"
        Me.txtLayerTolerance.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLayerTolerance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLayerTolerance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLayerTolerance.Location = New System.Drawing.Point(159, 65)
        Me.txtLayerTolerance.MaxLength = 0
        Me.txtLayerTolerance.Name = "txtLayerTolerance"
        Me.txtLayerTolerance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLayerTolerance.Size = New System.Drawing.Size(80, 20)
        Me.txtLayerTolerance.TabIndex = 209
        '
        'txtNoLayers
        '
        Me.txtNoLayers.AcceptsReturn = True
        Me.txtNoLayers.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNoLayers.Border.Class = "TextBoxBorder"
        Me.txtNoLayers.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNoLayers.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoLayers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNoLayers.Location = New System.Drawing.Point(159, 41)
        Me.txtNoLayers.MaxLength = 0
        Me.txtNoLayers.Name = "txtNoLayers"
        Me.txtNoLayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNoLayers.Size = New System.Drawing.Size(80, 20)
        Me.txtNoLayers.TabIndex = 201
        '
        'lblLayerTolerance
        '
        Me.lblLayerTolerance.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLayerTolerance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayerTolerance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLayerTolerance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLayerTolerance.Location = New System.Drawing.Point(19, 65)
        Me.lblLayerTolerance.Name = "lblLayerTolerance"
        Me.lblLayerTolerance.PaddingRight = 2
        Me.lblLayerTolerance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLayerTolerance.Size = New System.Drawing.Size(135, 20)
        Me.lblLayerTolerance.TabIndex = 208
        Me.lblLayerTolerance.Text = "Layer Tolerance"
        Me.lblLayerTolerance.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboLayerProperty
        '
        Me.cboLayerProperty.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayerProperty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayerProperty.ItemHeight = 14
        Me.cboLayerProperty.Location = New System.Drawing.Point(401, 16)
        Me.cboLayerProperty.Name = "cboLayerProperty"
        Me.cboLayerProperty.Size = New System.Drawing.Size(162, 20)
        Me.cboLayerProperty.TabIndex = 204
        Me.cboLayerProperty.TabStop = False
        '
        'lblLayerProperty
        '
        Me.lblLayerProperty.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLayerProperty.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayerProperty.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLayerProperty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLayerProperty.Location = New System.Drawing.Point(260, 15)
        Me.lblLayerProperty.Name = "lblLayerProperty"
        Me.lblLayerProperty.PaddingRight = 2
        Me.lblLayerProperty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLayerProperty.Size = New System.Drawing.Size(135, 20)
        Me.lblLayerProperty.TabIndex = 205
        Me.lblLayerProperty.Text = "Property to Layer"
        Me.lblLayerProperty.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Layering Tables"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.chartLayers)
        Me.TabControlPanel3.Controls.Add(Me.barChart)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(580, 542)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'chartLayers
        '
        ChartArea4.Name = "ChartArea1"
        Me.chartLayers.ChartAreas.Add(ChartArea4)
        Me.chartLayers.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Name = "Legend1"
        Me.chartLayers.Legends.Add(Legend4)
        Me.chartLayers.Location = New System.Drawing.Point(1, 29)
        Me.chartLayers.Name = "chartLayers"
        Me.chartLayers.Size = New System.Drawing.Size(578, 512)
        Me.chartLayers.TabIndex = 209
        Me.chartLayers.Text = "Chart1"
        '
        'barChart
        '
        Me.barChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChart.Images = Me.ImageList2
        Me.barChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboChartLog, Me.btnMarkerSize, Me.btnCopyChart, Me.btnSaveChart, Me.btnSeriesColour})
        Me.barChart.Location = New System.Drawing.Point(1, 1)
        Me.barChart.Name = "barChart"
        Me.barChart.Size = New System.Drawing.Size(578, 28)
        Me.barChart.Stretch = True
        Me.barChart.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.barChart.TabIndex = 208
        Me.barChart.TabStop = False
        Me.barChart.Text = "Bar1"
        '
        'cboChartLog
        '
        '
        '
        '
        Me.cboChartLog.ComboWidth = 160
        Me.cboChartLog.DropDownHeight = 106
        Me.cboChartLog.ItemHeight = 17
        Me.cboChartLog.Name = "cboChartLog"
        Me.cboChartLog.Tooltip = "Select Log to Display"
        '
        'btnMarkerSize
        '
        Me.btnMarkerSize.BeginGroup = True
        Me.btnMarkerSize.Icon = CType(resources.GetObject("btnMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnMarkerSize.Name = "btnMarkerSize"
        Me.btnMarkerSize.Text = "ButtonItem1"
        Me.btnMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnCopyChart
        '
        Me.btnCopyChart.BeginGroup = True
        Me.btnCopyChart.ImageIndex = 5
        Me.btnCopyChart.Name = "btnCopyChart"
        Me.btnCopyChart.Text = "ButtonItem9"
        Me.btnCopyChart.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChart
        '
        Me.btnSaveChart.ImageIndex = 2
        Me.btnSaveChart.Name = "btnSaveChart"
        Me.btnSaveChart.Text = "ButtonItem10"
        Me.btnSaveChart.Tooltip = "Save Chart to File"
        '
        'btnSeriesColour
        '
        Me.btnSeriesColour.BeginGroup = True
        Me.btnSeriesColour.Name = "btnSeriesColour"
        Me.btnSeriesColour.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLayerColour, Me.btnLogColour})
        Me.btnSeriesColour.Text = "Change Series Colour"
        '
        'btnLayerColour
        '
        Me.btnLayerColour.Name = "btnLayerColour"
        Me.btnLayerColour.Text = "Change Layer Series Colour"
        '
        'btnLogColour
        '
        Me.btnLogColour.Name = "btnLogColour"
        Me.btnLogColour.Text = "Change Log Series Colour"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Resultant Layer Charts"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnClose.Location = New System.Drawing.Point(482, 609)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnCalculate.Location = New System.Drawing.Point(372, 609)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 2
        Me.btnCalculate.Text = "Calculate"
        '
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'frmLayerAssist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 647)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLayerAssist"
        Me.Text = APP_NAME
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpImportSetup.ResumeLayout(False)
        CType(Me.gridImportData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.chartSummaryLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.udVarLag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.chartLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
