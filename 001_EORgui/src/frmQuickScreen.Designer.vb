Partial Class frmQuickScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuickScreen))
        ChartArea1 = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Legend1 = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtPERM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTemperature = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboComposition = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboThickness = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboFormation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtOilSaturation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.chartRadar = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridScreen = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpThermalMechanical = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblCombustion = New DevComponents.DotNetBar.LabelX()
        Me.lblCombustion0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.lblSteam = New DevComponents.DotNetBar.LabelX()
        Me.lblSteam0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpEnhancedWaterflooding = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblASP = New DevComponents.DotNetBar.LabelX()
        Me.lblASP0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lblPolymer = New DevComponents.DotNetBar.LabelX()
        Me.lblPolymer0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpGasInjection = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblImmiscible = New DevComponents.DotNetBar.LabelX()
        Me.lblImmiscible0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCarbonDioxide = New DevComponents.DotNetBar.LabelX()
        Me.lblCarbonDioxide0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblHydrocarbon = New DevComponents.DotNetBar.LabelX()
        Me.lblHydrocarbon0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblNitrogen = New DevComponents.DotNetBar.LabelX()
        Me.lblNitrogen0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblPERM = New DevComponents.DotNetBar.LabelX()
        Me.lblTemperature = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.lblComposition = New DevComponents.DotNetBar.LabelX()
        Me.lblThickness = New DevComponents.DotNetBar.LabelX()
        Me.lblFormation = New DevComponents.DotNetBar.LabelX()
        Me.lblOilSaturation = New DevComponents.DotNetBar.LabelX()
        Me.lblVISO = New DevComponents.DotNetBar.LabelX()
        Me.lblAPI = New DevComponents.DotNetBar.LabelX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartRadar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.gridScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpThermalMechanical.SuspendLayout()
        Me.grpEnhancedWaterflooding.SuspendLayout()
        Me.grpGasInjection.SuspendLayout()
        Me.SuspendLayout()
        'Highlighter1
        Me.Highlighter1.ContainerControl = Me
        'txtPERM
        Me.txtPERM.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPERM, True)
        Me.txtPERM.Location = New System.Drawing.Point(711, 98)
        Me.txtPERM.Name = "txtPERM"
        Me.txtPERM.Size = New System.Drawing.Size(85, 20)
        Me.txtPERM.TabIndex = 9
        'txtTemperature
        Me.txtTemperature.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTemperature, True)
        Me.txtTemperature.Location = New System.Drawing.Point(711, 72)
        Me.txtTemperature.Name = "txtTemperature"
        Me.txtTemperature.Size = New System.Drawing.Size(85, 20)
        Me.txtTemperature.TabIndex = 8
        'txtDepth
        Me.txtDepth.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDepth, True)
        Me.txtDepth.Location = New System.Drawing.Point(711, 46)
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(85, 20)
        Me.txtDepth.TabIndex = 7
        'cboComposition
        Me.cboComposition.DisplayMember = "Text"
        Me.cboComposition.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboComposition.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboComposition, True)
        Me.cboComposition.ItemHeight = 14
        Me.cboComposition.Location = New System.Drawing.Point(399, 98)
        Me.cboComposition.Name = "cboComposition"
        Me.cboComposition.Size = New System.Drawing.Size(135, 20)
        Me.cboComposition.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboComposition.TabIndex = 6
        'cboThickness
        Me.cboThickness.DisplayMember = "Text"
        Me.cboThickness.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboThickness.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboThickness, True)
        Me.cboThickness.ItemHeight = 14
        Me.cboThickness.Location = New System.Drawing.Point(399, 72)
        Me.cboThickness.Name = "cboThickness"
        Me.cboThickness.Size = New System.Drawing.Size(135, 20)
        Me.cboThickness.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboThickness.TabIndex = 5
        'cboFormation
        Me.cboFormation.DisplayMember = "Text"
        Me.cboFormation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboFormation.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboFormation, True)
        Me.cboFormation.ItemHeight = 14
        Me.cboFormation.Location = New System.Drawing.Point(399, 46)
        Me.cboFormation.Name = "cboFormation"
        Me.cboFormation.Size = New System.Drawing.Size(135, 20)
        Me.cboFormation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboFormation.TabIndex = 4
        'txtOilSaturation
        Me.txtOilSaturation.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilSaturation, True)
        Me.txtOilSaturation.Location = New System.Drawing.Point(187, 98)
        Me.txtOilSaturation.Name = "txtOilSaturation"
        Me.txtOilSaturation.Size = New System.Drawing.Size(85, 20)
        Me.txtOilSaturation.TabIndex = 3
        'txtVISO
        Me.txtVISO.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISO, True)
        Me.txtVISO.Location = New System.Drawing.Point(187, 72)
        Me.txtVISO.Name = "txtVISO"
        Me.txtVISO.Size = New System.Drawing.Size(85, 20)
        Me.txtVISO.TabIndex = 2
        'txtAPI
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(187, 46)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 1
        'txtTitle
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(187, 20)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(610, 20)
        Me.txtTitle.TabIndex = 0
        'ImageList2
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "shortcut.ico")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "Computer16.ico")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        'ErrorProvider1
        Me.ErrorProvider1.ContainerControl = Me
        'mnuBar
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnScreen, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(831, 25)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 5
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        'btnRecentFile
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        'btnOpen
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        'btnSave
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        'btnNew
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        'btnScreen
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        'btnExit
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.txtPERM)
        Me.PanelEx1.Controls.Add(Me.lblPERM)
        Me.PanelEx1.Controls.Add(Me.txtTemperature)
        Me.PanelEx1.Controls.Add(Me.lblTemperature)
        Me.PanelEx1.Controls.Add(Me.txtDepth)
        Me.PanelEx1.Controls.Add(Me.LabelX8)
        Me.PanelEx1.Controls.Add(Me.cboComposition)
        Me.PanelEx1.Controls.Add(Me.lblComposition)
        Me.PanelEx1.Controls.Add(Me.cboThickness)
        Me.PanelEx1.Controls.Add(Me.lblThickness)
        Me.PanelEx1.Controls.Add(Me.cboFormation)
        Me.PanelEx1.Controls.Add(Me.lblFormation)
        Me.PanelEx1.Controls.Add(Me.lblOilSaturation)
        Me.PanelEx1.Controls.Add(Me.txtOilSaturation)
        Me.PanelEx1.Controls.Add(Me.lblVISO)
        Me.PanelEx1.Controls.Add(Me.txtVISO)
        Me.PanelEx1.Controls.Add(Me.lblAPI)
        Me.PanelEx1.Controls.Add(Me.txtAPI)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(831, 623)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 6
        'ContextMenuBar1
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(227, 587)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(141, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 184
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        'ctmnuTable
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuCopyChartPrediction, Me.ctmnuSaveChartPrediction})
        Me.ctmnuTable.Text = "Context Menu"
        'ctmnuCopyChartPrediction
        Me.ctmnuCopyChartPrediction.ImageIndex = 5
        Me.ctmnuCopyChartPrediction.Name = "ctmnuCopyChartPrediction"
        Me.ctmnuCopyChartPrediction.Text = "Copy Chart to Clipboard"
        Me.ctmnuCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        'ctmnuSaveChartPrediction
        Me.ctmnuSaveChartPrediction.ImageIndex = 2
        Me.ctmnuSaveChartPrediction.Name = "ctmnuSaveChartPrediction"
        Me.ctmnuSaveChartPrediction.Text = "Save Chart to File"
        Me.ctmnuSaveChartPrediction.Tooltip = "Save Chart to File"
        'chartRadar
        Me.chartRadar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "Default"
        Me.chartRadar.ChartAreas.Add(ChartArea1)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartRadar, Me.ctmnuTable)
        Legend1.Name = "Default"
        Me.chartRadar.Legends.Add(Legend1)
        Me.chartRadar.Location = New System.Drawing.Point(6, 4)
        Me.chartRadar.Name = "chartRadar"
        Series1.ChartArea = "Default"
        Series1.Legend = "Default"
        Series1.Name = "Default"
        Me.chartRadar.Series.Add(Series1)
        Me.chartRadar.Size = New System.Drawing.Size(570, 413)
        Me.chartRadar.TabIndex = 174
        Me.chartRadar.Text = "Chart1"
        Me.chartRadar.Visible = False
        'btnClose
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(707, 587)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        'btnCalculate
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(595, 587)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 10
        Me.btnCalculate.Text = "Calculate"
        'TabControl1
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(16, 130)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 443)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl1.TabIndex = 183
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        'TabControlPanel2
        Me.TabControlPanel2.Controls.Add(Me.gridScreen)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(800, 421)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        'gridScreen
        Me.gridScreen.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridScreen.AutoClipboard = True
        Me.gridScreen.ColumnInfo = "9,1,0,0,0,85,Columns:"
        Me.gridScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridScreen.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridScreen.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridScreen.Location = New System.Drawing.Point(1, 1)
        Me.gridScreen.Name = "gridScreen"
        Me.gridScreen.Rows.Count = 10
        Me.gridScreen.Rows.DefaultSize = 17
        Me.gridScreen.ShowSort = False
        Me.gridScreen.Size = New System.Drawing.Size(798, 419)
        Me.gridScreen.TabIndex = 16
        Me.gridScreen.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        'TabItem2
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Detail"
        'TabControlPanel1
        Me.TabControlPanel1.Controls.Add(Me.chartRadar)
        Me.TabControlPanel1.Controls.Add(Me.grpThermalMechanical)
        Me.TabControlPanel1.Controls.Add(Me.grpEnhancedWaterflooding)
        Me.TabControlPanel1.Controls.Add(Me.grpGasInjection)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(800, 421)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 0
        Me.TabControlPanel1.TabItem = Me.TabItem1
        'grpThermalMechanical
        Me.grpThermalMechanical.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpThermalMechanical.BackColor = System.Drawing.Color.Transparent
        Me.grpThermalMechanical.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpThermalMechanical.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpThermalMechanical.Controls.Add(Me.lblCombustion)
        Me.grpThermalMechanical.Controls.Add(Me.lblCombustion0)
        Me.grpThermalMechanical.Controls.Add(Me.LabelX11)
        Me.grpThermalMechanical.Controls.Add(Me.lblSteam)
        Me.grpThermalMechanical.Controls.Add(Me.lblSteam0)
        Me.grpThermalMechanical.Location = New System.Drawing.Point(582, 287)
        Me.grpThermalMechanical.Name = "grpThermalMechanical"
        Me.grpThermalMechanical.Size = New System.Drawing.Size(207, 106)
        Me.grpThermalMechanical.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpThermalMechanical.Style.BackColorGradientAngle = 90
        Me.grpThermalMechanical.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpThermalMechanical.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpThermalMechanical.Style.BorderBottomWidth = 1
        Me.grpThermalMechanical.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpThermalMechanical.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpThermalMechanical.Style.BorderLeftWidth = 1
        Me.grpThermalMechanical.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpThermalMechanical.Style.BorderRightWidth = 1
        Me.grpThermalMechanical.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpThermalMechanical.Style.BorderTopWidth = 1
        Me.grpThermalMechanical.Style.Class = ""
        Me.grpThermalMechanical.Style.CornerDiameter = 4
        Me.grpThermalMechanical.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpThermalMechanical.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpThermalMechanical.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpThermalMechanical.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpThermalMechanical.StyleMouseDown.Class = ""
        Me.grpThermalMechanical.StyleMouseOver.Class = ""
        Me.grpThermalMechanical.TabIndex = 3
        Me.grpThermalMechanical.Text = "Thermal - Mechanical Methods"
        'lblCombustion
        Me.lblCombustion.BackgroundStyle.Class = ""
        Me.lblCombustion.BackgroundStyle.PaddingBottom = 1
        Me.lblCombustion.BackgroundStyle.PaddingLeft = 1
        Me.lblCombustion.BackgroundStyle.PaddingRight = 1
        Me.lblCombustion.BackgroundStyle.PaddingTop = 1
        Me.lblCombustion.Location = New System.Drawing.Point(19, 55)
        Me.lblCombustion.Name = "lblCombustion"
        Me.lblCombustion.Size = New System.Drawing.Size(85, 20)
        Me.lblCombustion.TabIndex = 176
        Me.lblCombustion.Text = "Combustion"
        Me.lblCombustion.TextAlignment = System.Drawing.StringAlignment.Far
        'lblCombustion0
        Me.lblCombustion0.Border.Class = "TextBoxBorder"
        Me.lblCombustion0.Location = New System.Drawing.Point(110, 55)
        Me.lblCombustion0.Name = "lblCombustion0"
        Me.lblCombustion0.Size = New System.Drawing.Size(85, 20)
        Me.lblCombustion0.TabIndex = 175
        'LabelX11
        Me.LabelX11.BackgroundStyle.Class = "TextBoxBorder"
        Me.LabelX11.BackgroundStyle.PaddingBottom = 1
        Me.LabelX11.BackgroundStyle.PaddingLeft = 1
        Me.LabelX11.BackgroundStyle.PaddingRight = 1
        Me.LabelX11.BackgroundStyle.PaddingTop = 1
        Me.LabelX11.Location = New System.Drawing.Point(110, 3)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(85, 20)
        Me.LabelX11.TabIndex = 174
        Me.LabelX11.Text = "Criteria Fit"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        'lblSteam
        Me.lblSteam.BackgroundStyle.Class = ""
        Me.lblSteam.BackgroundStyle.PaddingBottom = 1
        Me.lblSteam.BackgroundStyle.PaddingLeft = 1
        Me.lblSteam.BackgroundStyle.PaddingRight = 1
        Me.lblSteam.BackgroundStyle.PaddingTop = 1
        Me.lblSteam.Location = New System.Drawing.Point(19, 29)
        Me.lblSteam.Name = "lblSteam"
        Me.lblSteam.Size = New System.Drawing.Size(85, 20)
        Me.lblSteam.TabIndex = 173
        Me.lblSteam.Text = "Steam"
        Me.lblSteam.TextAlignment = System.Drawing.StringAlignment.Far
        'lblSteam0
        Me.lblSteam0.Border.Class = "TextBoxBorder"
        Me.lblSteam0.Location = New System.Drawing.Point(110, 29)
        Me.lblSteam0.Name = "lblSteam0"
        Me.lblSteam0.Size = New System.Drawing.Size(85, 20)
        Me.lblSteam0.TabIndex = 172
        'grpEnhancedWaterflooding
        Me.grpEnhancedWaterflooding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpEnhancedWaterflooding.BackColor = System.Drawing.Color.Transparent
        Me.grpEnhancedWaterflooding.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpEnhancedWaterflooding.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpEnhancedWaterflooding.Controls.Add(Me.lblASP)
        Me.grpEnhancedWaterflooding.Controls.Add(Me.lblASP0)
        Me.grpEnhancedWaterflooding.Controls.Add(Me.LabelX7)
        Me.grpEnhancedWaterflooding.Controls.Add(Me.lblPolymer)
        Me.grpEnhancedWaterflooding.Controls.Add(Me.lblPolymer0)
        Me.grpEnhancedWaterflooding.Location = New System.Drawing.Point(582, 175)
        Me.grpEnhancedWaterflooding.Name = "grpEnhancedWaterflooding"
        Me.grpEnhancedWaterflooding.Size = New System.Drawing.Size(207, 106)
        Me.grpEnhancedWaterflooding.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpEnhancedWaterflooding.Style.BackColorGradientAngle = 90
        Me.grpEnhancedWaterflooding.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpEnhancedWaterflooding.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnhancedWaterflooding.Style.BorderBottomWidth = 1
        Me.grpEnhancedWaterflooding.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpEnhancedWaterflooding.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnhancedWaterflooding.Style.BorderLeftWidth = 1
        Me.grpEnhancedWaterflooding.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnhancedWaterflooding.Style.BorderRightWidth = 1
        Me.grpEnhancedWaterflooding.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnhancedWaterflooding.Style.BorderTopWidth = 1
        Me.grpEnhancedWaterflooding.Style.Class = ""
        Me.grpEnhancedWaterflooding.Style.CornerDiameter = 4
        Me.grpEnhancedWaterflooding.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpEnhancedWaterflooding.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpEnhancedWaterflooding.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpEnhancedWaterflooding.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpEnhancedWaterflooding.StyleMouseDown.Class = ""
        Me.grpEnhancedWaterflooding.StyleMouseOver.Class = ""
        Me.grpEnhancedWaterflooding.TabIndex = 2
        Me.grpEnhancedWaterflooding.Text = "Enhanced Waterflooding Methods"
        'lblASP
        Me.lblASP.BackgroundStyle.Class = ""
        Me.lblASP.BackgroundStyle.PaddingBottom = 1
        Me.lblASP.BackgroundStyle.PaddingLeft = 1
        Me.lblASP.BackgroundStyle.PaddingRight = 1
        Me.lblASP.BackgroundStyle.PaddingTop = 1
        Me.lblASP.Location = New System.Drawing.Point(19, 55)
        Me.lblASP.Name = "lblASP"
        Me.lblASP.Size = New System.Drawing.Size(85, 20)
        Me.lblASP.TabIndex = 176
        Me.lblASP.Text = "SP / ASP"
        Me.lblASP.TextAlignment = System.Drawing.StringAlignment.Far
        'lblASP0
        Me.lblASP0.Border.Class = "TextBoxBorder"
        Me.lblASP0.Location = New System.Drawing.Point(110, 55)
        Me.lblASP0.Name = "lblASP0"
        Me.lblASP0.Size = New System.Drawing.Size(85, 20)
        Me.lblASP0.TabIndex = 175
        'LabelX7
        Me.LabelX7.BackgroundStyle.Class = "TextBoxBorder"
        Me.LabelX7.BackgroundStyle.PaddingBottom = 1
        Me.LabelX7.BackgroundStyle.PaddingLeft = 1
        Me.LabelX7.BackgroundStyle.PaddingRight = 1
        Me.LabelX7.BackgroundStyle.PaddingTop = 1
        Me.LabelX7.Location = New System.Drawing.Point(110, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(85, 20)
        Me.LabelX7.TabIndex = 174
        Me.LabelX7.Text = "Criteria Fit"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        'lblPolymer
        Me.lblPolymer.BackgroundStyle.Class = ""
        Me.lblPolymer.BackgroundStyle.PaddingBottom = 1
        Me.lblPolymer.BackgroundStyle.PaddingLeft = 1
        Me.lblPolymer.BackgroundStyle.PaddingRight = 1
        Me.lblPolymer.BackgroundStyle.PaddingTop = 1
        Me.lblPolymer.Location = New System.Drawing.Point(19, 29)
        Me.lblPolymer.Name = "lblPolymer"
        Me.lblPolymer.Size = New System.Drawing.Size(85, 20)
        Me.lblPolymer.TabIndex = 173
        Me.lblPolymer.Text = "Polymer"
        Me.lblPolymer.TextAlignment = System.Drawing.StringAlignment.Far
        'lblPolymer0
        Me.lblPolymer0.Border.Class = "TextBoxBorder"
        Me.lblPolymer0.Location = New System.Drawing.Point(110, 29)
        Me.lblPolymer0.Name = "lblPolymer0"
        Me.lblPolymer0.Size = New System.Drawing.Size(85, 20)
        Me.lblPolymer0.TabIndex = 172
        'grpGasInjection
        Me.grpGasInjection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpGasInjection.BackColor = System.Drawing.Color.Transparent
        Me.grpGasInjection.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpGasInjection.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpGasInjection.Controls.Add(Me.lblImmiscible)
        Me.grpGasInjection.Controls.Add(Me.lblImmiscible0)
        Me.grpGasInjection.Controls.Add(Me.lblCarbonDioxide)
        Me.grpGasInjection.Controls.Add(Me.lblCarbonDioxide0)
        Me.grpGasInjection.Controls.Add(Me.lblHydrocarbon)
        Me.grpGasInjection.Controls.Add(Me.lblHydrocarbon0)
        Me.grpGasInjection.Controls.Add(Me.LabelX2)
        Me.grpGasInjection.Controls.Add(Me.lblNitrogen)
        Me.grpGasInjection.Controls.Add(Me.lblNitrogen0)
        Me.grpGasInjection.Location = New System.Drawing.Point(582, 11)
        Me.grpGasInjection.Name = "grpGasInjection"
        Me.grpGasInjection.Size = New System.Drawing.Size(208, 158)
        Me.grpGasInjection.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpGasInjection.Style.BackColorGradientAngle = 90
        Me.grpGasInjection.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpGasInjection.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInjection.Style.BorderBottomWidth = 1
        Me.grpGasInjection.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpGasInjection.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInjection.Style.BorderLeftWidth = 1
        Me.grpGasInjection.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInjection.Style.BorderRightWidth = 1
        Me.grpGasInjection.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInjection.Style.BorderTopWidth = 1
        Me.grpGasInjection.Style.Class = ""
        Me.grpGasInjection.Style.CornerDiameter = 4
        Me.grpGasInjection.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpGasInjection.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpGasInjection.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpGasInjection.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpGasInjection.StyleMouseDown.Class = ""
        Me.grpGasInjection.StyleMouseOver.Class = ""
        Me.grpGasInjection.TabIndex = 1
        Me.grpGasInjection.Text = "Gas Injection Methods"
        'lblImmiscible
        Me.lblImmiscible.BackgroundStyle.Class = ""
        Me.lblImmiscible.BackgroundStyle.PaddingBottom = 1
        Me.lblImmiscible.BackgroundStyle.PaddingLeft = 1
        Me.lblImmiscible.BackgroundStyle.PaddingRight = 1
        Me.lblImmiscible.BackgroundStyle.PaddingTop = 1
        Me.lblImmiscible.Location = New System.Drawing.Point(19, 107)
        Me.lblImmiscible.Name = "lblImmiscible"
        Me.lblImmiscible.Size = New System.Drawing.Size(85, 20)
        Me.lblImmiscible.TabIndex = 175
        Me.lblImmiscible.Text = "Immiscible"
        Me.lblImmiscible.TextAlignment = System.Drawing.StringAlignment.Far
        'lblImmiscible0
        Me.lblImmiscible0.Border.Class = "TextBoxBorder"
        Me.lblImmiscible0.Location = New System.Drawing.Point(110, 107)
        Me.lblImmiscible0.Name = "lblImmiscible0"
        Me.lblImmiscible0.Size = New System.Drawing.Size(85, 20)
        Me.lblImmiscible0.TabIndex = 174
        'lblCarbonDioxide
        Me.lblCarbonDioxide.BackgroundStyle.Class = ""
        Me.lblCarbonDioxide.BackgroundStyle.PaddingBottom = 1
        Me.lblCarbonDioxide.BackgroundStyle.PaddingLeft = 1
        Me.lblCarbonDioxide.BackgroundStyle.PaddingRight = 1
        Me.lblCarbonDioxide.BackgroundStyle.PaddingTop = 1
        Me.lblCarbonDioxide.Location = New System.Drawing.Point(19, 81)
        Me.lblCarbonDioxide.Name = "lblCarbonDioxide"
        Me.lblCarbonDioxide.Size = New System.Drawing.Size(85, 20)
        Me.lblCarbonDioxide.TabIndex = 173
        Me.lblCarbonDioxide.Text = "Carbon Dioxide"
        Me.lblCarbonDioxide.TextAlignment = System.Drawing.StringAlignment.Far
        'lblCarbonDioxide0
        Me.lblCarbonDioxide0.Border.Class = "TextBoxBorder"
        Me.lblCarbonDioxide0.Location = New System.Drawing.Point(110, 81)
        Me.lblCarbonDioxide0.Name = "lblCarbonDioxide0"
        Me.lblCarbonDioxide0.Size = New System.Drawing.Size(85, 20)
        Me.lblCarbonDioxide0.TabIndex = 172
        'lblHydrocarbon
        Me.lblHydrocarbon.BackgroundStyle.Class = ""
        Me.lblHydrocarbon.BackgroundStyle.PaddingBottom = 1
        Me.lblHydrocarbon.BackgroundStyle.PaddingLeft = 1
        Me.lblHydrocarbon.BackgroundStyle.PaddingRight = 1
        Me.lblHydrocarbon.BackgroundStyle.PaddingTop = 1
        Me.lblHydrocarbon.Location = New System.Drawing.Point(19, 55)
        Me.lblHydrocarbon.Name = "lblHydrocarbon"
        Me.lblHydrocarbon.Size = New System.Drawing.Size(85, 20)
        Me.lblHydrocarbon.TabIndex = 171
        Me.lblHydrocarbon.Text = "Hydrocarbon"
        Me.lblHydrocarbon.TextAlignment = System.Drawing.StringAlignment.Far
        'lblHydrocarbon0
        Me.lblHydrocarbon0.Border.Class = "TextBoxBorder"
        Me.lblHydrocarbon0.Location = New System.Drawing.Point(110, 55)
        Me.lblHydrocarbon0.Name = "lblHydrocarbon0"
        Me.lblHydrocarbon0.Size = New System.Drawing.Size(85, 20)
        Me.lblHydrocarbon0.TabIndex = 170
        'LabelX2
        Me.LabelX2.BackgroundStyle.Class = "TextBoxBorder"
        Me.LabelX2.BackgroundStyle.PaddingBottom = 1
        Me.LabelX2.BackgroundStyle.PaddingLeft = 1
        Me.LabelX2.BackgroundStyle.PaddingRight = 1
        Me.LabelX2.BackgroundStyle.PaddingTop = 1
        Me.LabelX2.Location = New System.Drawing.Point(110, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(85, 20)
        Me.LabelX2.TabIndex = 169
        Me.LabelX2.Text = "Criteria Fit"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblNitrogen
        Me.lblNitrogen.BackgroundStyle.Class = ""
        Me.lblNitrogen.BackgroundStyle.PaddingBottom = 1
        Me.lblNitrogen.BackgroundStyle.PaddingLeft = 1
        Me.lblNitrogen.BackgroundStyle.PaddingRight = 1
        Me.lblNitrogen.BackgroundStyle.PaddingTop = 1
        Me.lblNitrogen.Location = New System.Drawing.Point(19, 29)
        Me.lblNitrogen.Name = "lblNitrogen"
        Me.lblNitrogen.Size = New System.Drawing.Size(85, 20)
        Me.lblNitrogen.TabIndex = 168
        Me.lblNitrogen.Text = "Nitrogen"
        Me.lblNitrogen.TextAlignment = System.Drawing.StringAlignment.Far
        'lblNitrogen0
        Me.lblNitrogen0.Border.Class = "TextBoxBorder"
        Me.lblNitrogen0.Location = New System.Drawing.Point(110, 29)
        Me.lblNitrogen0.Name = "lblNitrogen0"
        Me.lblNitrogen0.Size = New System.Drawing.Size(85, 20)
        Me.lblNitrogen0.TabIndex = 167
        'TabItem1
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Summary Screening"
        'lblPERM
        Me.lblPERM.BackgroundStyle.Class = ""
        Me.lblPERM.BackgroundStyle.PaddingBottom = 1
        Me.lblPERM.BackgroundStyle.PaddingLeft = 1
        Me.lblPERM.BackgroundStyle.PaddingRight = 1
        Me.lblPERM.BackgroundStyle.PaddingTop = 1
        Me.lblPERM.Location = New System.Drawing.Point(540, 98)
        Me.lblPERM.Name = "lblPERM"
        Me.lblPERM.Size = New System.Drawing.Size(165, 20)
        Me.lblPERM.TabIndex = 181
        Me.lblPERM.Text = "Permeability [mD]"
        Me.lblPERM.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTemperature
        Me.lblTemperature.BackgroundStyle.Class = ""
        Me.lblTemperature.BackgroundStyle.PaddingBottom = 1
        Me.lblTemperature.BackgroundStyle.PaddingLeft = 1
        Me.lblTemperature.BackgroundStyle.PaddingRight = 1
        Me.lblTemperature.BackgroundStyle.PaddingTop = 1
        Me.lblTemperature.Location = New System.Drawing.Point(540, 72)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(165, 20)
        Me.lblTemperature.TabIndex = 179
        Me.lblTemperature.Text = "Temperature [deg F]"
        Me.lblTemperature.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX8
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.PaddingBottom = 1
        Me.LabelX8.BackgroundStyle.PaddingLeft = 1
        Me.LabelX8.BackgroundStyle.PaddingRight = 1
        Me.LabelX8.BackgroundStyle.PaddingTop = 1
        Me.LabelX8.Location = New System.Drawing.Point(540, 46)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(165, 20)
        Me.LabelX8.TabIndex = 177
        Me.LabelX8.Text = "Depth [feet]"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'lblComposition
        Me.lblComposition.BackgroundStyle.Class = ""
        Me.lblComposition.Location = New System.Drawing.Point(278, 98)
        Me.lblComposition.Name = "lblComposition"
        Me.lblComposition.Size = New System.Drawing.Size(115, 20)
        Me.lblComposition.TabIndex = 175
        Me.lblComposition.Text = "Composition"
        Me.lblComposition.TextAlignment = System.Drawing.StringAlignment.Far
        'lblThickness
        Me.lblThickness.BackgroundStyle.Class = ""
        Me.lblThickness.BackgroundStyle.PaddingBottom = 1
        Me.lblThickness.BackgroundStyle.PaddingLeft = 1
        Me.lblThickness.BackgroundStyle.PaddingRight = 1
        Me.lblThickness.BackgroundStyle.PaddingTop = 1
        Me.lblThickness.Location = New System.Drawing.Point(278, 72)
        Me.lblThickness.Name = "lblThickness"
        Me.lblThickness.Size = New System.Drawing.Size(115, 20)
        Me.lblThickness.TabIndex = 173
        Me.lblThickness.Text = "Thickness"
        Me.lblThickness.TextAlignment = System.Drawing.StringAlignment.Far
        'lblFormation
        Me.lblFormation.BackgroundStyle.Class = ""
        Me.lblFormation.BackgroundStyle.PaddingBottom = 1
        Me.lblFormation.BackgroundStyle.PaddingLeft = 1
        Me.lblFormation.BackgroundStyle.PaddingRight = 1
        Me.lblFormation.BackgroundStyle.PaddingTop = 1
        Me.lblFormation.Location = New System.Drawing.Point(278, 46)
        Me.lblFormation.Name = "lblFormation"
        Me.lblFormation.Size = New System.Drawing.Size(115, 20)
        Me.lblFormation.TabIndex = 171
        Me.lblFormation.Text = "Formation"
        Me.lblFormation.TextAlignment = System.Drawing.StringAlignment.Far
        'lblOilSaturation
        Me.lblOilSaturation.BackgroundStyle.Class = ""
        Me.lblOilSaturation.BackgroundStyle.PaddingBottom = 1
        Me.lblOilSaturation.BackgroundStyle.PaddingLeft = 1
        Me.lblOilSaturation.BackgroundStyle.PaddingRight = 1
        Me.lblOilSaturation.BackgroundStyle.PaddingTop = 1
        Me.lblOilSaturation.Location = New System.Drawing.Point(16, 98)
        Me.lblOilSaturation.Name = "lblOilSaturation"
        Me.lblOilSaturation.Size = New System.Drawing.Size(165, 20)
        Me.lblOilSaturation.TabIndex = 170
        Me.lblOilSaturation.Text = "Oil Saturation, fraction"
        Me.lblOilSaturation.TextAlignment = System.Drawing.StringAlignment.Far
        'lblVISO
        Me.lblVISO.BackgroundStyle.Class = ""
        Me.lblVISO.BackgroundStyle.PaddingBottom = 1
        Me.lblVISO.BackgroundStyle.PaddingLeft = 1
        Me.lblVISO.BackgroundStyle.PaddingRight = 1
        Me.lblVISO.BackgroundStyle.PaddingTop = 1
        Me.lblVISO.Location = New System.Drawing.Point(16, 72)
        Me.lblVISO.Name = "lblVISO"
        Me.lblVISO.Size = New System.Drawing.Size(165, 20)
        Me.lblVISO.TabIndex = 168
        Me.lblVISO.Text = "Oil viscosity [cP]"
        Me.lblVISO.TextAlignment = System.Drawing.StringAlignment.Far
        'lblAPI
        Me.lblAPI.BackgroundStyle.Class = ""
        Me.lblAPI.Location = New System.Drawing.Point(16, 46)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(165, 20)
        Me.lblAPI.TabIndex = 166
        Me.lblAPI.Text = "API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTitle
        Me.lblTitle.BackgroundStyle.Class = ""
        Me.lblTitle.BackgroundStyle.PaddingBottom = 1
        Me.lblTitle.BackgroundStyle.PaddingLeft = 1
        Me.lblTitle.BackgroundStyle.PaddingRight = 1
        Me.lblTitle.BackgroundStyle.PaddingTop = 1
        Me.lblTitle.Location = New System.Drawing.Point(16, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(165, 20)
        Me.lblTitle.TabIndex = 164
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        'frmQuickScreen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 648)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuickScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartRadar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.gridScreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpThermalMechanical.ResumeLayout(False)
        Me.grpEnhancedWaterflooding.ResumeLayout(False)
        Me.grpGasInjection.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
