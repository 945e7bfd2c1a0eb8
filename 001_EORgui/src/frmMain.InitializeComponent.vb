Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.c1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.AboutButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.F1HelpButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.btnScreenCapture = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnTileHorizontal = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnTileVertical = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnCascade = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.ExitButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.DocumentModifiedLabel = New C1.Win.C1Ribbon.RibbonLabel()
        Me.TabPanelPredictionCharts = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtFieldName4 = New System.Windows.Forms.TextBox()
        Me.lblFieldName4 = New System.Windows.Forms.Label()
        Me.cboChartPred = New System.Windows.Forms.ComboBox()
        Me.lblChartPred = New System.Windows.Forms.Label()
        Me.TabPanelOil = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtOilSG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblOilSG = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtODensSC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblODensSC = New DevComponents.DotNetBar.LabelX()
        Me.txtAPIGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblAPIGravity = New DevComponents.DotNetBar.LabelX()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.cboPVTChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.clrpckrPVTMarker = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.cboPVTMarkerStyle = New DevComponents.DotNetBar.ComboBoxItem()
        Me.cboPVTMarkerSize = New DevComponents.DotNetBar.ComboBoxItem()
        Me.clrpckrPVTSeries = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.btnCopyPVTChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSavePVTChart = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.NavigationPane = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.SideBar1 = New DevComponents.DotNetBar.SideBar()
        Me.SideBarPanelItem7 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnQuickScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreenHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem1 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuC02Execute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuC02Help = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem4 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuPolymerExecute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuPolymerHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem2 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuChemicalExecute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuChemicalHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem3 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuInsituExecute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuInsituHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem5 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuSteamExecute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSteamHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem6 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.mnuInfillExecute = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuInfillHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chtPropertyGrid = New DevComponents.DotNetBar.AdvPropertyGrid()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.C1CommandHolder1 = New C1.Win.C1Command.C1CommandHolder()
        Me.mnuFile = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink2 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuExit = New C1.Win.C1Command.C1Command()
        Me.mnuHelp = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink6 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuHelpAbout = New C1.Win.C1Command.C1Command()
        Me.mnuWindow = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink21 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuTileHorizontal = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink20 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuTileVertical = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink22 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuCascade = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink23 = New C1.Win.C1Command.C1CommandLink()
        Me.C1CommandMdiList1 = New C1.Win.C1Command.C1CommandMdiList()
        Me.mnuOptions = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink28 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuChartAppear = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink18 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuChartOpt = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink29 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuAxisFontSize = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink30 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegend = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink24 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendFontSize = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink31 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendType = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink25 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendTypeRow = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink32 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendTypeCol = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink33 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendTypeTable = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink17 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendPosition = New C1.Win.C1Command.C1CommandMenu()
        Me.C1CommandLink26 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendTop = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink34 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendBottom = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink35 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendLeft = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink36 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendRight = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink37 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendNear = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink38 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendCenter = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink39 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendFar = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink40 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendInside = New C1.Win.C1Command.C1Command()
        Me.C1CommandLink41 = New C1.Win.C1Command.C1CommandLink()
        Me.mnuLegendOutside = New C1.Win.C1Command.C1Command()
        Me.fdlgText = New System.Windows.Forms.FontDialog()
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPanelPredictionCharts.SuspendLayout()
        Me.TabPanelOil.SuspendLayout()
        Me.NavigationPane.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.NavigationPanePanel2.SuspendLayout()
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1Ribbon1
        '
        Me.c1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.c1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.c1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.c1Ribbon1.Name = "c1Ribbon1"
        Me.c1Ribbon1.QatHolder = Me.RibbonQat1
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnScreenCapture)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.ExitButton)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnTileHorizontal)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnTileVertical)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnCascade)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.RibbonSeparator1)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.RibbonSeparator2)
        Me.c1Ribbon1.Size = New System.Drawing.Size(1272, 51)
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.DropDownWidth = 370
        Me.RibbonApplicationMenu1.LargeImage = CType(resources.GetObject("RibbonApplicationMenu1.LargeImage"), System.Drawing.Image)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Items.Add(Me.AboutButton)
        Me.RibbonConfigToolBar1.Items.Add(Me.F1HelpButton)
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'AboutButton
        '
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.SmallImage = CType(resources.GetObject("AboutButton.SmallImage"), System.Drawing.Image)
        Me.AboutButton.Text = "About"
        Me.AboutButton.ToolTip = "About EORgui"
        '
        'F1HelpButton
        '
        Me.F1HelpButton.Name = "F1HelpButton"
        Me.F1HelpButton.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.F1HelpButton.SmallImage = CType(resources.GetObject("F1HelpButton.SmallImage"), System.Drawing.Image)
        Me.F1HelpButton.ToolTip = "Help"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ItemLinks.Add(Me.btnScreenCapture)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonSeparator1)
        Me.RibbonQat1.ItemLinks.Add(Me.btnTileHorizontal)
        Me.RibbonQat1.ItemLinks.Add(Me.btnTileVertical)
        Me.RibbonQat1.ItemLinks.Add(Me.btnCascade)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonSeparator2)
        Me.RibbonQat1.ItemLinks.Add(Me.ExitButton)
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'btnScreenCapture
        '
        Me.btnScreenCapture.Name = "btnScreenCapture"
        Me.btnScreenCapture.SmallImage = CType(resources.GetObject("btnScreenCapture.SmallImage"), System.Drawing.Image)
        Me.btnScreenCapture.Text = "Screen Capture"
        Me.btnScreenCapture.ToolTip = "Screen Capture"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'btnTileHorizontal
        '
        Me.btnTileHorizontal.Name = "btnTileHorizontal"
        Me.btnTileHorizontal.SmallImage = CType(resources.GetObject("btnTileHorizontal.SmallImage"), System.Drawing.Image)
        Me.btnTileHorizontal.Text = "Button"
        Me.btnTileHorizontal.ToolTip = "Tile Horizontal"
        '
        'btnTileVertical
        '
        Me.btnTileVertical.Name = "btnTileVertical"
        Me.btnTileVertical.SmallImage = CType(resources.GetObject("btnTileVertical.SmallImage"), System.Drawing.Image)
        Me.btnTileVertical.Text = "Button"
        Me.btnTileVertical.ToolTip = "TileVertical"
        '
        'btnCascade
        '
        Me.btnCascade.Name = "btnCascade"
        Me.btnCascade.SmallImage = CType(resources.GetObject("btnCascade.SmallImage"), System.Drawing.Image)
        Me.btnCascade.Text = "Button"
        Me.btnCascade.ToolTip = "Cascade"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'ExitButton
        '
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.SmallImage = CType(resources.GetObject("ExitButton.SmallImage"), System.Drawing.Image)
        Me.ExitButton.Text = "Exit UKFields"
        Me.ExitButton.ToolTip = "Exit EORgui"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.DocumentModifiedLabel)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 791)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneWidth = 100
        Me.C1StatusBar1.Size = New System.Drawing.Size(1272, 23)
        '
        'DocumentModifiedLabel
        '
        Me.DocumentModifiedLabel.Name = "DocumentModifiedLabel"
        '
        'TabPanelPredictionCharts
        '
        Me.TabPanelPredictionCharts.Controls.Add(Me.txtFieldName4)
        Me.TabPanelPredictionCharts.Controls.Add(Me.lblFieldName4)
        Me.TabPanelPredictionCharts.Controls.Add(Me.cboChartPred)
        Me.TabPanelPredictionCharts.Controls.Add(Me.lblChartPred)
        Me.TabPanelPredictionCharts.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelPredictionCharts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelPredictionCharts.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelPredictionCharts.Name = "TabPanelPredictionCharts"
        Me.TabPanelPredictionCharts.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelPredictionCharts.Size = New System.Drawing.Size(1017, 756)
        Me.TabPanelPredictionCharts.Style.BackColor1.Color = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.TabPanelPredictionCharts.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelPredictionCharts.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPanelPredictionCharts.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelPredictionCharts.Style.GradientAngle = 90
        Me.TabPanelPredictionCharts.TabIndex = 4
        '
        'txtFieldName4
        '
        Me.txtFieldName4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFieldName4.Location = New System.Drawing.Point(223, 719)
        Me.txtFieldName4.Name = "txtFieldName4"
        Me.txtFieldName4.Size = New System.Drawing.Size(205, 20)
        Me.txtFieldName4.TabIndex = 18
        Me.txtFieldName4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFieldName4
        '
        Me.lblFieldName4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFieldName4.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldName4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFieldName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblFieldName4.Location = New System.Drawing.Point(13, 719)
        Me.lblFieldName4.Name = "lblFieldName4"
        Me.lblFieldName4.Size = New System.Drawing.Size(205, 21)
        Me.lblFieldName4.TabIndex = 19
        Me.lblFieldName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboChartPred
        '
        Me.cboChartPred.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboChartPred.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChartPred.Location = New System.Drawing.Point(790, 719)
        Me.cboChartPred.Name = "cboChartPred"
        Me.cboChartPred.Size = New System.Drawing.Size(215, 21)
        Me.cboChartPred.TabIndex = 17
        '
        'lblChartPred
        '
        Me.lblChartPred.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChartPred.BackColor = System.Drawing.Color.Transparent
        Me.lblChartPred.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblChartPred.Location = New System.Drawing.Point(625, 719)
        Me.lblChartPred.Name = "lblChartPred"
        Me.lblChartPred.Size = New System.Drawing.Size(160, 23)
        Me.lblChartPred.TabIndex = 16
        Me.lblChartPred.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPanelOil
        '
        Me.TabPanelOil.Controls.Add(Me.txtOilSG)
        Me.TabPanelOil.Controls.Add(Me.lblOilSG)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX8)
        Me.TabPanelOil.Controls.Add(Me.LabelX11)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX7)
        Me.TabPanelOil.Controls.Add(Me.LabelX10)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX6)
        Me.TabPanelOil.Controls.Add(Me.LabelX9)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX5)
        Me.TabPanelOil.Controls.Add(Me.LabelX8)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX4)
        Me.TabPanelOil.Controls.Add(Me.LabelX7)
        Me.TabPanelOil.Controls.Add(Me.TextBoxX3)
        Me.TabPanelOil.Controls.Add(Me.LabelX5)
        Me.TabPanelOil.Controls.Add(Me.txtODensSC)
        Me.TabPanelOil.Controls.Add(Me.lblODensSC)
        Me.TabPanelOil.Controls.Add(Me.txtAPIGravity)
        Me.TabPanelOil.Controls.Add(Me.lblAPIGravity)
        Me.TabPanelOil.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelOil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelOil.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelOil.Name = "TabPanelOil"
        Me.TabPanelOil.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelOil.Size = New System.Drawing.Size(600, 298)
        Me.TabPanelOil.Style.BackColor1.Color = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.TabPanelOil.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelOil.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPanelOil.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelOil.Style.GradientAngle = 90
        Me.TabPanelOil.TabIndex = 2
        '
        'txtOilSG
        '
        Me.txtOilSG.Border.Class = "TextBoxBorder"
        Me.txtOilSG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilSG.Location = New System.Drawing.Point(350, 44)
        Me.txtOilSG.Name = "txtOilSG"
        Me.txtOilSG.Size = New System.Drawing.Size(115, 20)
        Me.txtOilSG.TabIndex = 36
        '
        'lblOilSG
        '
        Me.lblOilSG.BackColor = System.Drawing.Color.Transparent
        Me.lblOilSG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilSG.Location = New System.Drawing.Point(88, 43)
        Me.lblOilSG.Name = "lblOilSG"
        Me.lblOilSG.Size = New System.Drawing.Size(256, 20)
        Me.lblOilSG.TabIndex = 35
        Me.lblOilSG.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX8.Location = New System.Drawing.Point(350, 260)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX8.TabIndex = 34
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(88, 260)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(256, 20)
        Me.LabelX11.TabIndex = 33
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX7
        '
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX7.Location = New System.Drawing.Point(350, 234)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX7.TabIndex = 32
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(88, 234)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(256, 20)
        Me.LabelX10.TabIndex = 31
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX6
        '
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX6.Location = New System.Drawing.Point(350, 197)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX6.TabIndex = 30
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(88, 197)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(256, 20)
        Me.LabelX9.TabIndex = 29
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX5
        '
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.Location = New System.Drawing.Point(350, 171)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX5.TabIndex = 28
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(88, 171)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(256, 20)
        Me.LabelX8.TabIndex = 27
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX4.Location = New System.Drawing.Point(350, 133)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX4.TabIndex = 26
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(88, 133)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(256, 20)
        Me.LabelX7.TabIndex = 25
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX3.Location = New System.Drawing.Point(350, 107)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxX3.TabIndex = 24
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(88, 107)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(256, 20)
        Me.LabelX5.TabIndex = 23
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtODensSC
        '
        Me.txtODensSC.Border.Class = "TextBoxBorder"
        Me.txtODensSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtODensSC.Location = New System.Drawing.Point(350, 70)
        Me.txtODensSC.Name = "txtODensSC"
        Me.txtODensSC.Size = New System.Drawing.Size(115, 20)
        Me.txtODensSC.TabIndex = 22
        '
        'lblODensSC
        '
        Me.lblODensSC.BackColor = System.Drawing.Color.Transparent
        Me.lblODensSC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblODensSC.Location = New System.Drawing.Point(88, 70)
        Me.lblODensSC.Name = "lblODensSC"
        Me.lblODensSC.Size = New System.Drawing.Size(256, 20)
        Me.lblODensSC.TabIndex = 21
        Me.lblODensSC.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAPIGravity
        '
        Me.txtAPIGravity.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity.Location = New System.Drawing.Point(350, 18)
        Me.txtAPIGravity.Name = "txtAPIGravity"
        Me.txtAPIGravity.Size = New System.Drawing.Size(115, 20)
        Me.txtAPIGravity.TabIndex = 20
        '
        'lblAPIGravity
        '
        Me.lblAPIGravity.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity.Location = New System.Drawing.Point(88, 17)
        Me.lblAPIGravity.Name = "lblAPIGravity"
        Me.lblAPIGravity.Size = New System.Drawing.Size(256, 20)
        Me.lblAPIGravity.TabIndex = 19
        Me.lblAPIGravity.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPVTChart, Me.clrpckrPVTMarker, Me.cboPVTMarkerStyle, Me.cboPVTMarkerSize, Me.clrpckrPVTSeries, Me.btnCopyPVTChart, Me.btnSavePVTChart})
        Me.ButtonItem2.Text = "Select PVT Chart"
        '
        'cboPVTChart
        '
        Me.cboPVTChart.Caption = "Chart Type"
        Me.cboPVTChart.ComboWidth = 250
        Me.cboPVTChart.DropDownHeight = 106
        Me.cboPVTChart.ItemHeight = 17
        Me.cboPVTChart.Name = "cboPVTChart"
        Me.cboPVTChart.Tooltip = "Select Chart Type"
        '
        'clrpckrPVTMarker
        '
        Me.clrpckrPVTMarker.BeginGroup = True
        Me.clrpckrPVTMarker.Name = "clrpckrPVTMarker"
        Me.clrpckrPVTMarker.Text = "Select Marker Series Colour"
        '
        'cboPVTMarkerStyle
        '
        Me.cboPVTMarkerStyle.Caption = "Set Marker Style"
        Me.cboPVTMarkerStyle.DropDownHeight = 106
        Me.cboPVTMarkerStyle.ItemHeight = 17
        Me.cboPVTMarkerStyle.Name = "cboPVTMarkerStyle"
        '
        'cboPVTMarkerSize
        '
        Me.cboPVTMarkerSize.Caption = "Set Marker Size"
        Me.cboPVTMarkerSize.DropDownHeight = 106
        Me.cboPVTMarkerSize.ItemHeight = 17
        Me.cboPVTMarkerSize.Name = "cboPVTMarkerSize"
        '
        'clrpckrPVTSeries
        '
        Me.clrpckrPVTSeries.Name = "clrpckrPVTSeries"
        Me.clrpckrPVTSeries.Text = "Select Line Series Colour"
        '
        'btnCopyPVTChart
        '
        Me.btnCopyPVTChart.BeginGroup = True
        Me.btnCopyPVTChart.ImageIndex = 4
        Me.btnCopyPVTChart.Name = "btnCopyPVTChart"
        Me.btnCopyPVTChart.Text = "Copy Chart to Clipboard"
        '
        'btnSavePVTChart
        '
        Me.btnSavePVTChart.ImageIndex = 2
        Me.btnSavePVTChart.Name = "btnSavePVTChart"
        Me.btnSavePVTChart.Text = "Save Chart as...."
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(17, DevComponents.DotNetBar.eTooltipColor))
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = CType(7, DevComponents.DotNetBar.eStyle)
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(43, 87, 154))
        '
        'NavigationPane
        '
        Me.NavigationPane.CanCollapse = True
        Me.NavigationPane.ConfigureAddRemoveVisible = False
        Me.NavigationPane.ConfigureItemVisible = False
        Me.NavigationPane.ConfigureNavOptionsVisible = False
        Me.NavigationPane.ConfigureShowHideVisible = False
        Me.NavigationPane.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavigationPane.Images = Me.ImageList2
        Me.NavigationPane.ItemPaddingBottom = 2
        Me.NavigationPane.ItemPaddingTop = 2
        Me.NavigationPane.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem3})
        Me.NavigationPane.Location = New System.Drawing.Point(0, 51)
        Me.NavigationPane.Name = "NavigationPane"
        Me.NavigationPane.NavigationBarHeight = 33
        Me.NavigationPane.Size = New System.Drawing.Size(250, 740)
        Me.NavigationPane.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.NavigationPane.TabIndex = 19
        '
        '
        '
        Me.NavigationPane.TitlePanel.ColorSchemeStyle = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.NavigationPane.TitlePanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPane.TitlePanel.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPane.TitlePanel.Margin = New System.Windows.Forms.Padding(2)
        Me.NavigationPane.TitlePanel.Name = "panelTitle"
        Me.NavigationPane.TitlePanel.Size = New System.Drawing.Size(133, 25)
        Me.NavigationPane.TitlePanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(89, 135, 214)
        Me.NavigationPane.TitlePanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(3, 56, 148)
        Me.NavigationPane.TitlePanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.NavigationPane.TitlePanel.Style.ForeColor.Color = System.Drawing.Color.White
        Me.NavigationPane.TitlePanel.TabIndex = 0
        Me.NavigationPane.TitlePanel.Text = "Applications"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.ColorSchemeStyle = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.NavigationPanePanel1.Controls.Add(Me.SideBar1)
        Me.NavigationPanePanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(250, 707)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 2
        '
        'SideBar1
        '
        Me.SideBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.SideBar1.BorderStyle = DevComponents.DotNetBar.eBorderType.None
        Me.SideBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideBar1.ExpandedPanel = Me.SideBarPanelItem7
        Me.SideBar1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.SideBar1.Location = New System.Drawing.Point(0, 0)
        Me.SideBar1.Name = "SideBar1"
        Me.SideBar1.Panels.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SideBarPanelItem7, Me.SideBarPanelItem1, Me.SideBarPanelItem4, Me.SideBarPanelItem2, Me.SideBarPanelItem3, Me.SideBarPanelItem5, Me.SideBarPanelItem6})
        Me.SideBar1.Size = New System.Drawing.Size(250, 707)
        Me.SideBar1.Style = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.SideBar1.TabIndex = 0
        Me.SideBar1.Text = "SideBar1"
        Me.SideBar1.ThemeAware = True
        Me.SideBar1.UsingSystemColors = True
        '
        'SideBarPanelItem7
        '
        Me.SideBarPanelItem7.FontBold = True
        Me.SideBarPanelItem7.Name = "SideBarPanelItem7"
        Me.SideBarPanelItem7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnQuickScreen, Me.btnScreenHelp})
        Me.SideBarPanelItem7.Text = "Quick Screen"
        Me.SideBarPanelItem7.ThemeAware = True
        '
        'btnQuickScreen
        '
        Me.btnQuickScreen.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQuickScreen.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQuickScreen.Name = "btnQuickScreen"
        Me.btnQuickScreen.Text = "Quick Screen"
        Me.btnQuickScreen.ThemeAware = True
        '
        'btnScreenHelp
        '
        Me.btnScreenHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnScreenHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnScreenHelp.Name = "btnScreenHelp"
        Me.btnScreenHelp.Text = "EORgui Help"
        Me.btnScreenHelp.ThemeAware = True
        '
        'SideBarPanelItem1
        '
        Me.SideBarPanelItem1.FontBold = True
        Me.SideBarPanelItem1.Name = "SideBarPanelItem1"
        Me.SideBarPanelItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuC02Execute, Me.mnuC02Help})
        Me.SideBarPanelItem1.Text = "CO2 Miscible Flood"
        Me.SideBarPanelItem1.ThemeAware = True
        Me.SideBarPanelItem1.Tooltip = "CO2 Miscible Flood Predictive Model"
        '
        'mnuC02Execute
        '
        Me.mnuC02Execute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuC02Execute.Name = "mnuC02Execute"
        Me.mnuC02Execute.Text = "CO2 Miscible Flood"
        Me.mnuC02Execute.ThemeAware = True
        Me.mnuC02Execute.Tooltip = "CO2 Miscible Flood Predictive Model"
        '
        'mnuC02Help
        '
        Me.mnuC02Help.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuC02Help.Name = "mnuC02Help"
        Me.mnuC02Help.Text = "Help Documentation"
        Me.mnuC02Help.ThemeAware = True
        Me.mnuC02Help.Tooltip = "CO2 Documentation"
        '
        'SideBarPanelItem4
        '
        Me.SideBarPanelItem4.FontBold = True
        Me.SideBarPanelItem4.Name = "SideBarPanelItem4"
        Me.SideBarPanelItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuPolymerExecute, Me.mnuPolymerHelp})
        Me.SideBarPanelItem4.Text = "Polymer"
        Me.SideBarPanelItem4.ThemeAware = True
        Me.SideBarPanelItem4.Tooltip = "Polymer Predictive Model"
        '
        'mnuPolymerExecute
        '
        Me.mnuPolymerExecute.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuPolymerExecute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuPolymerExecute.Name = "mnuPolymerExecute"
        Me.mnuPolymerExecute.Text = "Polymer"
        Me.mnuPolymerExecute.ThemeAware = True
        Me.mnuPolymerExecute.Tooltip = "Polymer Predictive Model "
        '
        'mnuPolymerHelp
        '
        Me.mnuPolymerHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuPolymerHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuPolymerHelp.Name = "mnuPolymerHelp"
        Me.mnuPolymerHelp.Text = "Help Documentation"
        Me.mnuPolymerHelp.ThemeAware = True
        Me.mnuPolymerHelp.Tooltip = "Polymer Documentation "
        '
        'SideBarPanelItem2
        '
        Me.SideBarPanelItem2.FontBold = True
        Me.SideBarPanelItem2.Name = "SideBarPanelItem2"
        Me.SideBarPanelItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuChemicalExecute, Me.mnuChemicalHelp})
        Me.SideBarPanelItem2.Text = "Chemical Flood"
        Me.SideBarPanelItem2.ThemeAware = True
        Me.SideBarPanelItem2.Tooltip = "Chemical Flood Predictive Model"
        '
        'mnuChemicalExecute
        '
        Me.mnuChemicalExecute.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuChemicalExecute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuChemicalExecute.Name = "mnuChemicalExecute"
        Me.mnuChemicalExecute.Text = "Chemical Flood"
        Me.mnuChemicalExecute.ThemeAware = True
        Me.mnuChemicalExecute.Tooltip = "Chemical Flood Predictive Model "
        '
        'mnuChemicalHelp
        '
        Me.mnuChemicalHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuChemicalHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuChemicalHelp.Name = "mnuChemicalHelp"
        Me.mnuChemicalHelp.Text = "Help Documentation"
        Me.mnuChemicalHelp.ThemeAware = True
        Me.mnuChemicalHelp.Tooltip = "Chemical Flood Documentation "
        '
        'SideBarPanelItem3
        '
        Me.SideBarPanelItem3.FontBold = True
        Me.SideBarPanelItem3.Name = "SideBarPanelItem3"
        Me.SideBarPanelItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuInsituExecute, Me.mnuInsituHelp})
        Me.SideBarPanelItem3.Text = "In-Situ Combustion"
        Me.SideBarPanelItem3.ThemeAware = True
        Me.SideBarPanelItem3.Tooltip = "In-Situ Combustion Predictive Model"
        '
        'mnuInsituExecute
        '
        Me.mnuInsituExecute.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuInsituExecute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuInsituExecute.Name = "mnuInsituExecute"
        Me.mnuInsituExecute.Text = "In-Situ Combustion"
        Me.mnuInsituExecute.ThemeAware = True
        Me.mnuInsituExecute.Tooltip = "In-Situ Combustion Predictive Model "
        '
        'mnuInsituHelp
        '
        Me.mnuInsituHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuInsituHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuInsituHelp.Name = "mnuInsituHelp"
        Me.mnuInsituHelp.Text = "Help Documentation"
        Me.mnuInsituHelp.ThemeAware = True
        Me.mnuInsituHelp.Tooltip = "In-Situ Combustion Documentation "
        '
        'SideBarPanelItem5
        '
        Me.SideBarPanelItem5.FontBold = True
        Me.SideBarPanelItem5.Name = "SideBarPanelItem5"
        Me.SideBarPanelItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuSteamExecute, Me.mnuSteamHelp})
        Me.SideBarPanelItem5.Text = "Steamflood"
        Me.SideBarPanelItem5.ThemeAware = True
        Me.SideBarPanelItem5.Tooltip = "Steamflood Predictive Model"
        '
        'mnuSteamExecute
        '
        Me.mnuSteamExecute.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuSteamExecute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuSteamExecute.Name = "mnuSteamExecute"
        Me.mnuSteamExecute.Text = "Steamflood"
        Me.mnuSteamExecute.ThemeAware = True
        Me.mnuSteamExecute.Tooltip = "Steamflood Predictive Model "
        '
        'mnuSteamHelp
        '
        Me.mnuSteamHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuSteamHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuSteamHelp.Name = "mnuSteamHelp"
        Me.mnuSteamHelp.Text = "Help Documentation"
        Me.mnuSteamHelp.ThemeAware = True
        Me.mnuSteamHelp.Tooltip = "Steamflood Documentation "
        '
        'SideBarPanelItem6
        '
        Me.SideBarPanelItem6.FontBold = True
        Me.SideBarPanelItem6.Name = "SideBarPanelItem6"
        Me.SideBarPanelItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuInfillExecute, Me.mnuInfillHelp})
        Me.SideBarPanelItem6.Text = "Infill Drilling"
        Me.SideBarPanelItem6.ThemeAware = True
        Me.SideBarPanelItem6.Tooltip = "Infill Drilling Predictive Model"
        '
        'mnuInfillExecute
        '
        Me.mnuInfillExecute.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuInfillExecute.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuInfillExecute.Name = "mnuInfillExecute"
        Me.mnuInfillExecute.Text = "Infill Drilling"
        Me.mnuInfillExecute.ThemeAware = True
        Me.mnuInfillExecute.Tooltip = "Infill Drilling Predictive Model"
        '
        'mnuInfillHelp
        '
        Me.mnuInfillHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mnuInfillHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.mnuInfillHelp.Name = "mnuInfillHelp"
        Me.mnuInfillHelp.Text = "Help Documentation"
        Me.mnuInfillHelp.ThemeAware = True
        Me.mnuInfillHelp.Tooltip = "Infill Drilling Documentation"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem1.ImageIndex = 9
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.Text = "Applications"
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.ColorSchemeStyle = CType(5, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.NavigationPanePanel2.Controls.Add(Me.chtPropertyGrid)
        Me.NavigationPanePanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.ButtonItem3
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(250, 740)
        Me.NavigationPanePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.NavigationPanePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel2.Style.GradientAngle = 90
        Me.NavigationPanePanel2.TabIndex = 3
        '
        'chtPropertyGrid
        '
        Me.chtPropertyGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtPropertyGrid.GridLinesColor = System.Drawing.Color.WhiteSmoke
        Me.chtPropertyGrid.HelpType = CType(2, DevComponents.DotNetBar.ePropertyGridHelpType)
        Me.chtPropertyGrid.Location = New System.Drawing.Point(0, 0)
        Me.chtPropertyGrid.Name = "chtPropertyGrid"
        Me.chtPropertyGrid.PropertySort = CType(2, DevComponents.DotNetBar.ePropertySort)
        Me.chtPropertyGrid.SearchBoxVisible = False
        Me.chtPropertyGrid.Size = New System.Drawing.Size(250, 740)
        Me.chtPropertyGrid.TabIndex = 1
        Me.chtPropertyGrid.Text = "AdvPropertyGrid1"
        Me.chtPropertyGrid.ToolbarVisible = False
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem3.ImageIndex = 1
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.OptionGroup = "navBar"
        Me.ButtonItem3.Text = "Global Chart Settings"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "Stop.ico")
        Me.ImageList2.Images.SetKeyName(9, "EOR.ico")
        '
        'C1CommandHolder1
        '
        Me.C1CommandHolder1.Commands.Add(Me.mnuFile)
        Me.C1CommandHolder1.Commands.Add(Me.mnuExit)
        Me.C1CommandHolder1.Commands.Add(Me.mnuHelp)
        Me.C1CommandHolder1.Commands.Add(Me.mnuHelpAbout)
        Me.C1CommandHolder1.Commands.Add(Me.mnuWindow)
        Me.C1CommandHolder1.Commands.Add(Me.mnuTileHorizontal)
        Me.C1CommandHolder1.Commands.Add(Me.mnuTileVertical)
        Me.C1CommandHolder1.Commands.Add(Me.mnuCascade)
        Me.C1CommandHolder1.Commands.Add(Me.C1CommandMdiList1)
        Me.C1CommandHolder1.Commands.Add(Me.mnuOptions)
        Me.C1CommandHolder1.Commands.Add(Me.mnuChartAppear)
        Me.C1CommandHolder1.Commands.Add(Me.mnuChartOpt)
        Me.C1CommandHolder1.Commands.Add(Me.mnuAxisFontSize)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegend)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendFontSize)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendType)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendTypeRow)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendTypeCol)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendTypeTable)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendPosition)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendTop)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendBottom)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendLeft)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendRight)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendNear)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendCenter)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendFar)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendInside)
        Me.C1CommandHolder1.Commands.Add(Me.mnuLegendOutside)
        Me.C1CommandHolder1.ImageList = Me.ImageList2
        Me.C1CommandHolder1.Owner = Me
        '
        'mnuFile
        '
        Me.mnuFile.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink2})
        Me.mnuFile.HideNonRecentLinks = False
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.ShortcutText = ""
        Me.mnuFile.Text = "&File"
        Me.mnuFile.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink2
        '
        Me.C1CommandLink2.Command = Me.mnuExit
        '
        'mnuExit
        '
        Me.mnuExit.ImageIndex = 8
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutText = ""
        Me.mnuExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink6})
        Me.mnuHelp.HideNonRecentLinks = False
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.ShortcutText = ""
        Me.mnuHelp.Text = "New Command"
        Me.mnuHelp.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink6
        '
        Me.C1CommandLink6.Command = Me.mnuHelpAbout
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.ImageIndex = 9
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.ShortcutText = ""
        Me.mnuHelpAbout.Text = "&About EORgui"
        '
        'mnuWindow
        '
        Me.mnuWindow.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink21, Me.C1CommandLink20, Me.C1CommandLink22, Me.C1CommandLink23})
        Me.mnuWindow.HideNonRecentLinks = False
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.ShortcutText = ""
        Me.mnuWindow.Text = "Window"
        Me.mnuWindow.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink21
        '
        Me.C1CommandLink21.Command = Me.mnuTileHorizontal
        '
        'mnuTileHorizontal
        '
        Me.mnuTileHorizontal.Icon = CType(resources.GetObject("mnuTileHorizontal.Icon"), System.Drawing.Icon)
        Me.mnuTileHorizontal.Name = "mnuTileHorizontal"
        Me.mnuTileHorizontal.ShortcutText = ""
        Me.mnuTileHorizontal.Text = "Tile Horizontal"
        '
        'C1CommandLink20
        '
        Me.C1CommandLink20.Command = Me.mnuTileVertical
        Me.C1CommandLink20.SortOrder = 1
        '
        'mnuTileVertical
        '
        Me.mnuTileVertical.Icon = CType(resources.GetObject("mnuTileVertical.Icon"), System.Drawing.Icon)
        Me.mnuTileVertical.Name = "mnuTileVertical"
        Me.mnuTileVertical.ShortcutText = ""
        Me.mnuTileVertical.Text = "Tile Vertical"
        '
        'C1CommandLink22
        '
        Me.C1CommandLink22.Command = Me.mnuCascade
        Me.C1CommandLink22.SortOrder = 2
        '
        'mnuCascade
        '
        Me.mnuCascade.Icon = CType(resources.GetObject("mnuCascade.Icon"), System.Drawing.Icon)
        Me.mnuCascade.Name = "mnuCascade"
        Me.mnuCascade.ShortcutText = ""
        Me.mnuCascade.Text = "Cascade"
        '
        'C1CommandLink23
        '
        Me.C1CommandLink23.Command = Me.C1CommandMdiList1
        Me.C1CommandLink23.Delimiter = True
        Me.C1CommandLink23.SortOrder = 3
        '
        'C1CommandMdiList1
        '
        Me.C1CommandMdiList1.Name = "C1CommandMdiList1"
        Me.C1CommandMdiList1.ShortcutText = ""
        '
        'mnuOptions
        '
        Me.mnuOptions.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink28})
        Me.mnuOptions.HideNonRecentLinks = False
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShortcutText = ""
        Me.mnuOptions.Text = "Options"
        Me.mnuOptions.VisualStyle = CType(5, C1.Win.C1Command.VisualStyle)
        Me.mnuOptions.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink28
        '
        Me.C1CommandLink28.Command = Me.mnuChartAppear
        '
        'mnuChartAppear
        '
        Me.mnuChartAppear.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink18, Me.C1CommandLink29, Me.C1CommandLink30})
        Me.mnuChartAppear.HideNonRecentLinks = False
        Me.mnuChartAppear.ImageIndex = 1
        Me.mnuChartAppear.Name = "mnuChartAppear"
        Me.mnuChartAppear.ShortcutText = ""
        Me.mnuChartAppear.Text = "Chart Display"
        Me.mnuChartAppear.VisualStyle = CType(5, C1.Win.C1Command.VisualStyle)
        Me.mnuChartAppear.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink18
        '
        Me.C1CommandLink18.Command = Me.mnuChartOpt
        '
        'mnuChartOpt
        '
        Me.mnuChartOpt.ImageIndex = 2
        Me.mnuChartOpt.Name = "mnuChartOpt"
        Me.mnuChartOpt.ShortcutText = ""
        Me.mnuChartOpt.Text = "Change Chart Appearance"
        '
        'C1CommandLink29
        '
        Me.C1CommandLink29.Command = Me.mnuAxisFontSize
        Me.C1CommandLink29.SortOrder = 1
        '
        'mnuAxisFontSize
        '
        Me.mnuAxisFontSize.ImageIndex = 0
        Me.mnuAxisFontSize.Name = "mnuAxisFontSize"
        Me.mnuAxisFontSize.ShortcutText = ""
        Me.mnuAxisFontSize.Text = "Change Axis Font"
        '
        'C1CommandLink30
        '
        Me.C1CommandLink30.Command = Me.mnuLegend
        Me.C1CommandLink30.Delimiter = True
        Me.C1CommandLink30.SortOrder = 2
        '
        'mnuLegend
        '
        Me.mnuLegend.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink24, Me.C1CommandLink31, Me.C1CommandLink17})
        Me.mnuLegend.HideNonRecentLinks = False
        Me.mnuLegend.Name = "mnuLegend"
        Me.mnuLegend.ShortcutText = ""
        Me.mnuLegend.Text = "Change Legend"
        Me.mnuLegend.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink24
        '
        Me.C1CommandLink24.Command = Me.mnuLegendFontSize
        '
        'mnuLegendFontSize
        '
        Me.mnuLegendFontSize.ImageIndex = 0
        Me.mnuLegendFontSize.Name = "mnuLegendFontSize"
        Me.mnuLegendFontSize.ShortcutText = ""
        Me.mnuLegendFontSize.Text = "Font"
        '
        'C1CommandLink31
        '
        Me.C1CommandLink31.Command = Me.mnuLegendType
        Me.C1CommandLink31.SortOrder = 1
        '
        'mnuLegendType
        '
        Me.mnuLegendType.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink25, Me.C1CommandLink32, Me.C1CommandLink33})
        Me.mnuLegendType.HideNonRecentLinks = False
        Me.mnuLegendType.Name = "mnuLegendType"
        Me.mnuLegendType.ShortcutText = ""
        Me.mnuLegendType.Text = "Type"
        Me.mnuLegendType.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink25
        '
        Me.C1CommandLink25.Command = Me.mnuLegendTypeRow
        '
        'mnuLegendTypeRow
        '
        Me.mnuLegendTypeRow.Name = "mnuLegendTypeRow"
        Me.mnuLegendTypeRow.ShortcutText = ""
        Me.mnuLegendTypeRow.Text = "Row"
        '
        'C1CommandLink32
        '
        Me.C1CommandLink32.Command = Me.mnuLegendTypeCol
        Me.C1CommandLink32.SortOrder = 1
        '
        'mnuLegendTypeCol
        '
        Me.mnuLegendTypeCol.Name = "mnuLegendTypeCol"
        Me.mnuLegendTypeCol.ShortcutText = ""
        Me.mnuLegendTypeCol.Text = "Column"
        '
        'C1CommandLink33
        '
        Me.C1CommandLink33.Command = Me.mnuLegendTypeTable
        Me.C1CommandLink33.SortOrder = 2
        '
        'mnuLegendTypeTable
        '
        Me.mnuLegendTypeTable.Name = "mnuLegendTypeTable"
        Me.mnuLegendTypeTable.ShortcutText = ""
        Me.mnuLegendTypeTable.Text = "Table"
        '
        'C1CommandLink17
        '
        Me.C1CommandLink17.Command = Me.mnuLegendPosition
        Me.C1CommandLink17.SortOrder = 2
        '
        'mnuLegendPosition
        '
        Me.mnuLegendPosition.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink26, Me.C1CommandLink34, Me.C1CommandLink35, Me.C1CommandLink36, Me.C1CommandLink37, Me.C1CommandLink38, Me.C1CommandLink39, Me.C1CommandLink40, Me.C1CommandLink41})
        Me.mnuLegendPosition.HideNonRecentLinks = False
        Me.mnuLegendPosition.Name = "mnuLegendPosition"
        Me.mnuLegendPosition.ShortcutText = ""
        Me.mnuLegendPosition.Text = "Position"
        Me.mnuLegendPosition.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink26
        '
        Me.C1CommandLink26.Command = Me.mnuLegendTop
        '
        'mnuLegendTop
        '
        Me.mnuLegendTop.Name = "mnuLegendTop"
        Me.mnuLegendTop.ShortcutText = ""
        Me.mnuLegendTop.Text = "Top"
        '
        'C1CommandLink34
        '
        Me.C1CommandLink34.Command = Me.mnuLegendBottom
        Me.C1CommandLink34.SortOrder = 1
        '
        'mnuLegendBottom
        '
        Me.mnuLegendBottom.Name = "mnuLegendBottom"
        Me.mnuLegendBottom.ShortcutText = ""
        Me.mnuLegendBottom.Text = "Bottom"
        '
        'C1CommandLink35
        '
        Me.C1CommandLink35.Command = Me.mnuLegendLeft
        Me.C1CommandLink35.SortOrder = 2
        '
        'mnuLegendLeft
        '
        Me.mnuLegendLeft.Name = "mnuLegendLeft"
        Me.mnuLegendLeft.ShortcutText = ""
        Me.mnuLegendLeft.Text = "Left"
        '
        'C1CommandLink36
        '
        Me.C1CommandLink36.Command = Me.mnuLegendRight
        Me.C1CommandLink36.SortOrder = 3
        '
        'mnuLegendRight
        '
        Me.mnuLegendRight.Name = "mnuLegendRight"
        Me.mnuLegendRight.ShortcutText = ""
        Me.mnuLegendRight.Text = "Right"
        '
        'C1CommandLink37
        '
        Me.C1CommandLink37.Command = Me.mnuLegendNear
        Me.C1CommandLink37.Delimiter = True
        Me.C1CommandLink37.SortOrder = 4
        '
        'mnuLegendNear
        '
        Me.mnuLegendNear.Name = "mnuLegendNear"
        Me.mnuLegendNear.ShortcutText = ""
        Me.mnuLegendNear.Text = "Near"
        '
        'C1CommandLink38
        '
        Me.C1CommandLink38.Command = Me.mnuLegendCenter
        Me.C1CommandLink38.SortOrder = 5
        '
        'mnuLegendCenter
        '
        Me.mnuLegendCenter.Name = "mnuLegendCenter"
        Me.mnuLegendCenter.ShortcutText = ""
        Me.mnuLegendCenter.Text = "Center"
        '
        'C1CommandLink39
        '
        Me.C1CommandLink39.Command = Me.mnuLegendFar
        Me.C1CommandLink39.SortOrder = 6
        '
        'mnuLegendFar
        '
        Me.mnuLegendFar.Name = "mnuLegendFar"
        Me.mnuLegendFar.ShortcutText = ""
        Me.mnuLegendFar.Text = "Far"
        '
        'C1CommandLink40
        '
        Me.C1CommandLink40.Command = Me.mnuLegendInside
        Me.C1CommandLink40.Delimiter = True
        Me.C1CommandLink40.SortOrder = 7
        '
        'mnuLegendInside
        '
        Me.mnuLegendInside.Name = "mnuLegendInside"
        Me.mnuLegendInside.ShortcutText = ""
        Me.mnuLegendInside.Text = "Inside Chart"
        '
        'C1CommandLink41
        '
        Me.C1CommandLink41.Command = Me.mnuLegendOutside
        Me.C1CommandLink41.SortOrder = 8
        '
        'mnuLegendOutside
        '
        Me.mnuLegendOutside.Name = "mnuLegendOutside"
        Me.mnuLegendOutside.ShortcutText = ""
        Me.mnuLegendOutside.Text = "Outside Chart"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 814)
        Me.Controls.Add(Me.NavigationPane)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.c1Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "EORgui - Enhanced Oil Recovery Screening Software"
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPanelPredictionCharts.ResumeLayout(False)
        Me.TabPanelPredictionCharts.PerformLayout()
        Me.TabPanelOil.ResumeLayout(False)
        Me.NavigationPane.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.NavigationPanePanel2.ResumeLayout(False)
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
