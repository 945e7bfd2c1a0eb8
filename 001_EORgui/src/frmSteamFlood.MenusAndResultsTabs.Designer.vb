Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSteamFlood))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'txtTitle
        '
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(204, 14)
        Me.txtTitle.MaxLength = 0
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.Size = New System.Drawing.Size(555, 20)
        Me.txtTitle.TabIndex = 0
        '
        'cboIDHT
        '
        Me.cboIDHT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cboIDHT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIDHT, True)
        Me.cboIDHT.Location = New System.Drawing.Point(204, 39)
        Me.cboIDHT.Name = "cboIDHT"
        Me.cboIDHT.Size = New System.Drawing.Size(555, 21)
        Me.cboIDHT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIDHT.TabIndex = 1
        '
        'cboISTAB
        '
        Me.cboISTAB.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboISTAB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboISTAB, True)
        Me.cboISTAB.ItemHeight = 14
        Me.cboISTAB.Location = New System.Drawing.Point(204, 114)
        Me.cboISTAB.Name = "cboISTAB"
        Me.cboISTAB.Size = New System.Drawing.Size(555, 20)
        Me.cboISTAB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboISTAB.TabIndex = 4
        '
        'cboIWRIS
        '
        Me.cboIWRIS.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIWRIS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIWRIS, True)
        Me.cboIWRIS.ItemHeight = 14
        Me.cboIWRIS.Location = New System.Drawing.Point(204, 64)
        Me.cboIWRIS.Name = "cboIWRIS"
        Me.cboIWRIS.Size = New System.Drawing.Size(555, 20)
        Me.cboIWRIS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIWRIS.TabIndex = 2
        '
        'cboIECON
        '
        Me.cboIECON.DisplayMember = "Text"
        Me.cboIECON.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIECON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIECON.FormattingEnabled = True
        Highlighter1.SetHighlightOnFocus(Me.cboIECON, True)
        Me.cboIECON.ItemHeight = 14
        Me.cboIECON.Location = New System.Drawing.Point(204, 190)
        Me.cboIECON.Name = "cboIECON"
        Me.cboIECON.Size = New System.Drawing.Size(555, 20)
        Me.cboIECON.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIECON.TabIndex = 187
        Me.cboIECON.Visible = False
        '
        'ImageList2
        '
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
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnScreen, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(774, 25)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 5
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
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cboIECON)
        Me.PanelEx1.Controls.Add(Me.lblEconomics)
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.cboIRES)
        Me.PanelEx1.Controls.Add(Me.lblIWRIT)
        Me.PanelEx1.Controls.Add(Me.lblIRES)
        Me.PanelEx1.Controls.Add(Me.cboIWRIT)
        Me.PanelEx1.Controls.Add(Me.cboIHTX)
        Me.PanelEx1.Controls.Add(Me.lblIDHT)
        Me.PanelEx1.Controls.Add(Me.lblIHTX)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Controls.Add(Me.cboIDHT)
        Me.PanelEx1.Controls.Add(Me.cboISTAB)
        Me.PanelEx1.Controls.Add(Me.lblIWRIS)
        Me.PanelEx1.Controls.Add(Me.lblISTAB)
        Me.PanelEx1.Controls.Add(Me.cboIWRIS)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(774, 690)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 181
        '
        'lblEconomics
        '
        Me.lblEconomics.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEconomics.BackgroundStyle.PaddingBottom = 1
        Me.lblEconomics.BackgroundStyle.PaddingLeft = 1
        Me.lblEconomics.BackgroundStyle.PaddingRight = 1
        Me.lblEconomics.BackgroundStyle.PaddingTop = 1
        Me.lblEconomics.Location = New System.Drawing.Point(27, 190)
        Me.lblEconomics.Name = "lblEconomics"
        Me.lblEconomics.Size = New System.Drawing.Size(171, 20)
        Me.lblEconomics.TabIndex = 188
        Me.lblEconomics.Text = "Economic Calculations ?"
        Me.lblEconomics.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblEconomics.Visible = False
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(15, 653)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(141, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 185
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuCopyProfile, Me.ctmnuCopyChartPrediction, Me.ctmnuSaveChartPrediction, Me.ctmnuCopyEconomics1, Me.ctmnuCopyEconomics2, Me.ctmnuCopyChartEconomics, Me.ctmnuSaveChartEconomics})
        Me.ctmnuTable.Text = "Context Menu"
        '
        'ctmnuCopyProfile
        '
        Me.ctmnuCopyProfile.ImageIndex = 5
        Me.ctmnuCopyProfile.Name = "ctmnuCopyProfile"
        Me.ctmnuCopyProfile.Text = "Copy Profile Results Table"
        Me.ctmnuCopyProfile.Tooltip = "Copy Profile Results Table to Clipboard"
        '
        'ctmnuCopyChartPrediction
        '
        Me.ctmnuCopyChartPrediction.BeginGroup = True
        Me.ctmnuCopyChartPrediction.ImageIndex = 8
        Me.ctmnuCopyChartPrediction.Name = "ctmnuCopyChartPrediction"
        Me.ctmnuCopyChartPrediction.Text = "Copy Profile Results Chart to Clipboard"
        Me.ctmnuCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartPrediction
        '
        Me.ctmnuSaveChartPrediction.ImageIndex = 2
        Me.ctmnuSaveChartPrediction.Name = "ctmnuSaveChartPrediction"
        Me.ctmnuSaveChartPrediction.Text = "Save Profile Results Chart to File"
        Me.ctmnuSaveChartPrediction.Tooltip = "Save Profile Results Chart to File"
        '
        'ctmnuCopyEconomics1
        '
        Me.ctmnuCopyEconomics1.BeginGroup = True
        Me.ctmnuCopyEconomics1.ImageIndex = 5
        Me.ctmnuCopyEconomics1.Name = "ctmnuCopyEconomics1"
        Me.ctmnuCopyEconomics1.Text = "Copy Economic Results Table"
        Me.ctmnuCopyEconomics1.Tooltip = "Copy Economic Results Table to Clipboard"
        '
        'ctmnuCopyEconomics2
        '
        Me.ctmnuCopyEconomics2.ImageIndex = 5
        Me.ctmnuCopyEconomics2.Name = "ctmnuCopyEconomics2"
        Me.ctmnuCopyEconomics2.Text = "Copy Economic Summary Table"
        Me.ctmnuCopyEconomics2.Tooltip = "Copy Economic Summary Table to Clipboard"
        '
        'ctmnuCopyChartEconomics
        '
        Me.ctmnuCopyChartEconomics.BeginGroup = True
        Me.ctmnuCopyChartEconomics.ImageIndex = 8
        Me.ctmnuCopyChartEconomics.Name = "ctmnuCopyChartEconomics"
        Me.ctmnuCopyChartEconomics.Text = "Copy Economic Results Chart to Clipboard"
        Me.ctmnuCopyChartEconomics.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartEconomics
        '
        Me.ctmnuSaveChartEconomics.ImageIndex = 2
        Me.ctmnuSaveChartEconomics.Name = "ctmnuSaveChartEconomics"
        Me.ctmnuSaveChartEconomics.Text = "Save Economic Results Chart to File"
        Me.ctmnuSaveChartEconomics.Tooltip = "Save Economic Results Chart to File"
        '
        'gridEconomicResults
        '
        Me.gridEconomicResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicResults.AutoClipboard = True
        Me.gridEconomicResults.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicResults.ColumnInfo = "42,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicResults, Me.ctmnuTable)
        Me.gridEconomicResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicResults.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicResults.Name = "gridEconomicResults"
        Me.gridEconomicResults.Rows.Count = 11
        Me.gridEconomicResults.Rows.DefaultSize = 19
        Me.gridEconomicResults.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicResults.Size = New System.Drawing.Size(741, 348)
        Me.gridEconomicResults.StyleInfo = resources.GetString("gridEconomicResults.StyleInfo")
        Me.gridEconomicResults.TabIndex = 16
        Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'chartEconomics
        '
        Me.chartEconomics.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.chartEconomics.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartEconomics, Me.ctmnuTable)
        Me.chartEconomics.Location = New System.Drawing.Point(4, 5)
        Me.chartEconomics.Name = "chartEconomics"
        Me.chartEconomics.Size = New System.Drawing.Size(735, 313)
        Me.chartEconomics.TabIndex = 177
        Me.chartEconomics.Text = "Chart1"
        Me.chartEconomics.Visible = False
        '
        'gridEconomicSummary
        '
        Me.gridEconomicSummary.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicSummary.AutoClipboard = True
        Me.gridEconomicSummary.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicSummary.ColumnInfo = "4,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicSummary, Me.ctmnuTable)
        Me.gridEconomicSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicSummary.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicSummary.Name = "gridEconomicSummary"
        Me.gridEconomicSummary.Rows.Count = 44
        Me.gridEconomicSummary.Rows.DefaultSize = 19
        Me.gridEconomicSummary.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicSummary.Size = New System.Drawing.Size(741, 348)
        Me.gridEconomicSummary.StyleInfo = resources.GetString("gridEconomicSummary.StyleInfo")
        Me.gridEconomicSummary.TabIndex = 17
        Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridProfiles
        '
        Me.gridProfiles.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridProfiles.AutoClipboard = True
        Me.gridProfiles.ColumnInfo = "24,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridProfiles, Me.ctmnuTable)
        Me.gridProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridProfiles.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.Location = New System.Drawing.Point(1, 1)
        Me.gridProfiles.Name = "gridProfiles"
        Me.gridProfiles.Rows.Count = 11
        Me.gridProfiles.Rows.DefaultSize = 19
        Me.gridProfiles.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridProfiles.Size = New System.Drawing.Size(741, 348)
        Me.gridProfiles.StyleInfo = resources.GetString("gridProfiles.StyleInfo")
        Me.gridProfiles.TabIndex = 15
        Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'ChartPrediction
        '
        Me.ChartPrediction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "Default"
        Me.ChartPrediction.ChartAreas.Add(ChartArea3)
        Me.ContextMenuBar1.SetContextMenuEx(Me.ChartPrediction, Me.ctmnuTable)
        Legend1.Name = "Default"
        Me.ChartPrediction.Legends.Add(Legend1)
        Me.ChartPrediction.Location = New System.Drawing.Point(3, 3)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(737, 317)
        Me.ChartPrediction.TabIndex = 173
        Me.ChartPrediction.Text = "Chart1"
        Me.ChartPrediction.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 221)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(747, 420)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControl1.TabIndex = 179
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabControl4)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(747, 398)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabControl4
        '
        Me.TabControl4.BackColor = System.Drawing.Color.Transparent
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl4.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl4.Controls.Add(Me.TabControlPanel13)
        Me.TabControl4.Controls.Add(Me.TabControlPanel18)
        Me.TabControl4.Controls.Add(Me.TabControlPanel14)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(745, 396)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControl4.TabIndex = 1
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem8)
        Me.TabControl4.Tabs.Add(Me.TabItem16)
        Me.TabControl4.Tabs.Add(Me.TabEconomicResults)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.txtboxResults)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 1
        Me.TabControlPanel13.TabItem = Me.TabItem8
        '
        'txtboxResults
        '
        Me.txtboxResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxResults.Location = New System.Drawing.Point(1, 1)
        Me.txtboxResults.Name = "txtboxResults"
        Me.txtboxResults.Size = New System.Drawing.Size(743, 372)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel13
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Main Results"
        '
        'TabControlPanel18
        '
        Me.TabControlPanel18.Controls.Add(Me.TabControl6)
        Me.TabControlPanel18.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel18.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel18.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel18.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel18.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel18.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel18.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel18.Style.GradientAngle = 90
        Me.TabControlPanel18.TabIndex = 2
        Me.TabControlPanel18.TabItem = Me.TabItem16
        '
        'TabControl6
        '
        Me.TabControl6.CanReorderTabs = True
        Me.TabControl6.Controls.Add(Me.TabControlPanel19)
        Me.TabControl6.Controls.Add(Me.TabControlPanel20)
        Me.TabControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl6.Location = New System.Drawing.Point(1, 1)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl6.SelectedTabIndex = 1
        Me.TabControl6.Size = New System.Drawing.Size(743, 372)
        Me.TabControl6.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControl6.TabIndex = 17
        Me.TabControl6.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl6.Tabs.Add(Me.TabItem14)
        Me.TabControl6.Tabs.Add(Me.TabItem15)
        Me.TabControl6.Text = "TabControl4"
        '
        'TabControlPanel20
        '
        Me.TabControlPanel20.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel20.Controls.Add(Me.cboPredictionChart)
        Me.TabControlPanel20.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel20.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel20.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel20.Name = "TabControlPanel20"
        Me.TabControlPanel20.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel20.Size = New System.Drawing.Size(743, 350)
        Me.TabControlPanel20.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel20.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel20.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel20.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel20.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel20.Style.GradientAngle = 90
        Me.TabControlPanel20.TabIndex = 2
        Me.TabControlPanel20.TabItem = Me.TabItem15
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPredictionChart.DisplayMember = "Text"
        Me.cboPredictionChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPredictionChart.FormattingEnabled = True
        Me.cboPredictionChart.ItemHeight = 14
        Me.cboPredictionChart.Location = New System.Drawing.Point(505, 326)
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Size = New System.Drawing.Size(235, 20)
        Me.cboPredictionChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboPredictionChart.TabIndex = 171
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(334, 326)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectChart.TabIndex = 172
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem15
        '
        Me.TabItem15.AttachedControl = Me.TabControlPanel20
        Me.TabItem15.Name = "TabItem15"
        Me.TabItem15.Text = "Charts"
        '
        'TabControlPanel19
        '
        Me.TabControlPanel19.Controls.Add(Me.gridProfiles)
        Me.TabControlPanel19.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel19.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel19.Name = "TabControlPanel19"
        Me.TabControlPanel19.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel19.Size = New System.Drawing.Size(743, 350)
        Me.TabControlPanel19.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel19.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel19.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel19.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel19.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel19.Style.GradientAngle = 90
        Me.TabControlPanel19.TabIndex = 1
        Me.TabControlPanel19.TabItem = Me.TabItem14
        '
        'TabItem14
        '
        Me.TabItem14.AttachedControl = Me.TabControlPanel19
        Me.TabItem14.Name = "TabItem14"
        Me.TabItem14.Text = "Table Results"
        '
        'TabItem16
        '
        Me.TabItem16.AttachedControl = Me.TabControlPanel18
        Me.TabItem16.Name = "TabItem16"
        Me.TabItem16.Text = "Profile Results"
        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.TabControl5)
        Me.TabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel14.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 3
        Me.TabControlPanel14.TabItem = Me.TabEconomicResults
        '
        'TabControl5
        '
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.Controls.Add(Me.TabControlPanel15)
        Me.TabControl5.Controls.Add(Me.TabControlPanel17)
        Me.TabControl5.Controls.Add(Me.TabControlPanel16)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(743, 372)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControl5.TabIndex = 19
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem9)
        Me.TabControl5.Tabs.Add(Me.TabItem13)
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.gridEconomicResults)
        Me.TabControlPanel15.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel15.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel15.Size = New System.Drawing.Size(743, 350)
        Me.TabControlPanel15.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel15.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel15.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel15.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel15.Style.GradientAngle = 90
        Me.TabControlPanel15.TabIndex = 1
        Me.TabControlPanel15.TabItem = Me.TabItem9
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel15
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Annual Results"
        '
        'TabControlPanel17
        '
        Me.TabControlPanel17.Controls.Add(Me.gridEconomicSummary)
        Me.TabControlPanel17.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel17.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel17.Size = New System.Drawing.Size(743, 350)
        Me.TabControlPanel17.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel17.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel17.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel17.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel17.Style.GradientAngle = 90
        Me.TabControlPanel17.TabIndex = 2
        Me.TabControlPanel17.TabItem = Me.TabItem13
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel17
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Summary Results"
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.chkEconCutoff)
        Me.TabControlPanel16.Controls.Add(Me.LabelX5)
        Me.TabControlPanel16.Controls.Add(Me.chartEconomics)
        Me.TabControlPanel16.Controls.Add(Me.cboEcoChart)
        Me.TabControlPanel16.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel16.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel16.Size = New System.Drawing.Size(743, 350)
        Me.TabControlPanel16.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel16.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel16.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel16.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel16.Style.GradientAngle = 90
        Me.TabControlPanel16.TabIndex = 3
        Me.TabControlPanel16.TabItem = Me.TabItem11
        '
        'chkEconCutoff
        '
        Me.chkEconCutoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEconCutoff.BackColor = System.Drawing.Color.Transparent
        Me.chkEconCutoff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEconCutoff.Checked = True
    End Sub
End Class
