Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.colorSchemeMenu = New C1.Win.C1Ribbon.RibbonMenu()
        Me.blue2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.silver2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.black2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.blue2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.silver2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.black2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.windows7Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.DocumentModifiedLabel = New C1.Win.C1Ribbon.RibbonLabel()
        Me.NavigationPane = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.SideBar1 = New DevComponents.DotNetBar.SideBar()
        Me.SideBarPanelItem1 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnConvert = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAPItoSG = New DevComponents.DotNetBar.ButtonItem()
        Me.btnfwWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRFs = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRFT = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAreaRadius = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem2 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnPVTCorrelate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMMP = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDewPoint = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem3 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnMobility = New DevComponents.DotNetBar.ButtonItem()
        Me.btnArealSweep = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWDRFs = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem4 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnGasBHP = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem5 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnDeclineExponents = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem6 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnOilWellPI = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem7 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.btnDistribution = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chtPropertyGrid = New DevComponents.DotNetBar.AdvPropertyGrid()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.fdlgText = New System.Windows.Forms.FontDialog()
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.NavigationPanePanel2.SuspendLayout()
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Items.Add(Me.AboutButton)
        Me.RibbonConfigToolBar1.Items.Add(Me.colorSchemeMenu)
        Me.RibbonConfigToolBar1.Items.Add(Me.F1HelpButton)
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'colorSchemeMenu
        '
        Me.colorSchemeMenu.Items.Add(Me.blue2007Button)
        Me.colorSchemeMenu.Items.Add(Me.silver2007Button)
        Me.colorSchemeMenu.Items.Add(Me.black2007Button)
        Me.colorSchemeMenu.Items.Add(Me.blue2010Button)
        Me.colorSchemeMenu.Items.Add(Me.silver2010Button)
        Me.colorSchemeMenu.Items.Add(Me.black2010Button)
        Me.colorSchemeMenu.Items.Add(Me.windows7Button)
        Me.colorSchemeMenu.Name = "colorSchemeMenu"
        Me.colorSchemeMenu.Text = "Colour Scheme"
        '
        'blue2007Button
        '
        Me.blue2007Button.Name = "blue2007Button"
        Me.blue2007Button.Text = "Office 2007 Blue"
        Me.blue2007Button.ToggleGroupName = "visualStyle"
        '
        'silver2007Button
        '
        Me.silver2007Button.Name = "silver2007Button"
        Me.silver2007Button.Text = "Office 2007 Silver"
        Me.silver2007Button.ToggleGroupName = "visualStyle"
        '
        'black2007Button
        '
        Me.black2007Button.Name = "black2007Button"
        Me.black2007Button.Text = "Office 2007 Black"
        Me.black2007Button.ToggleGroupName = "visualStyle"
        '
        'blue2010Button
        '
        Me.blue2010Button.Name = "blue2010Button"
        Me.blue2010Button.Text = "Office 2010 Blue"
        Me.blue2010Button.ToggleGroupName = "visualStyle"
        '
        'silver2010Button
        '
        Me.silver2010Button.Name = "silver2010Button"
        Me.silver2010Button.Text = "Office 2010 Silver"
        Me.silver2010Button.ToggleGroupName = "visualStyle"
        '
        'black2010Button
        '
        Me.black2010Button.Name = "black2010Button"
        Me.black2010Button.Text = "Office 2010 Black"
        Me.black2010Button.ToggleGroupName = "visualStyle"
        '
        'windows7Button
        '
        Me.windows7Button.Name = "windows7Button"
        Me.windows7Button.Text = "Windows 7"
        Me.windows7Button.ToggleGroupName = "visualStyle"
        '
        'AboutButton
        '
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Text = "About"
        Me.AboutButton.ToolTip = "About REToolkit"
        '
        'F1HelpButton
        '
        Me.F1HelpButton.Name = "F1HelpButton"
        Me.F1HelpButton.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.F1HelpButton.Text = "Help"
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
        Me.btnTileHorizontal.Text = "Tile Horizontal"
        Me.btnTileHorizontal.ToolTip = "Tile Horizontal"
        '
        'btnTileVertical
        '
        Me.btnTileVertical.Name = "btnTileVertical"
        Me.btnTileVertical.Text = "Tile Vertical"
        Me.btnTileVertical.ToolTip = "Tile Vertical"
        '
        'btnCascade
        '
        Me.btnCascade.Name = "btnCascade"
        Me.btnCascade.Text = "Cascade"
        Me.btnCascade.ToolTip = "Cascade"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'ExitButton
        '
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Text = "Exit REToolkit"
        Me.ExitButton.ToolTip = "Exit REToolkit"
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
        Me.NavigationPane.ItemPaddingBottom = 2
        Me.NavigationPane.ItemPaddingTop = 2
        Me.NavigationPane.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem3})
        Me.NavigationPane.Location = New System.Drawing.Point(0, 51)
        Me.NavigationPane.Name = "NavigationPane"
        Me.NavigationPane.NavigationBarHeight = 66
        Me.NavigationPane.Size = New System.Drawing.Size(250, 740)
        Me.NavigationPane.TabIndex = 19
        Me.NavigationPane.TitlePanel.Text = "Tools"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.Controls.Add(Me.SideBar1)
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(250, 674)
        Me.NavigationPanePanel1.TabIndex = 2
        '
        'SideBar1
        '
        Me.SideBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.SideBar1.BorderStyle = DevComponents.DotNetBar.eBorderType.None
        Me.SideBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideBar1.ExpandedPanel = Me.SideBarPanelItem1
        Me.SideBar1.Location = New System.Drawing.Point(0, 0)
        Me.SideBar1.Name = "SideBar1"
        Me.SideBar1.Panels.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SideBarPanelItem1, Me.SideBarPanelItem2, Me.SideBarPanelItem3, Me.SideBarPanelItem4, Me.SideBarPanelItem5, Me.SideBarPanelItem6, Me.SideBarPanelItem7})
        Me.SideBar1.Size = New System.Drawing.Size(250, 674)
        Me.SideBar1.TabIndex = 0
        Me.SideBar1.Text = "SideBar1"
        Me.SideBar1.ThemeAware = True
        '
        'SideBarPanelItem1
        '
        Me.SideBarPanelItem1.FontBold = True
        Me.SideBarPanelItem1.Name = "SideBarPanelItem1"
        Me.SideBarPanelItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnConvert, Me.btnAPItoSG, Me.btnfwWOR, Me.btnRFs, Me.btnRFT, Me.btnAreaRadius})
        Me.SideBarPanelItem1.Text = "General"
        Me.SideBarPanelItem1.ThemeAware = True
        '
        'btnConvert
        '
        Me.btnConvert.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Text = "Unit Converter"
        Me.btnConvert.ThemeAware = True
        '
        'btnAPItoSG
        '
        Me.btnAPItoSG.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnAPItoSG.Name = "btnAPItoSG"
        Me.btnAPItoSG.Text = "API Gravity and SG"
        Me.btnAPItoSG.ThemeAware = True
        '
        'btnfwWOR
        '
        Me.btnfwWOR.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnfwWOR.Name = "btnfwWOR"
        Me.btnfwWOR.Text = "Watercut and WOR"
        Me.btnfwWOR.ThemeAware = True
        '
        'btnRFs
        '
        Me.btnRFs.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRFs.Name = "btnRFs"
        Me.btnRFs.Text = "Recovery Factor"
        Me.btnRFs.ThemeAware = True
        '
        'btnRFT
        '
        Me.btnRFT.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRFT.Name = "btnRFT"
        Me.btnRFT.Text = "RFT"
        Me.btnRFT.ThemeAware = True
        '
        'btnAreaRadius
        '
        Me.btnAreaRadius.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnAreaRadius.Name = "btnAreaRadius"
        Me.btnAreaRadius.Text = "Area, Radius and Length"
        Me.btnAreaRadius.ThemeAware = True
        '
        'SideBarPanelItem2
        '
        Me.SideBarPanelItem2.FontBold = True
        Me.SideBarPanelItem2.Name = "SideBarPanelItem2"
        Me.SideBarPanelItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPVTCorrelate, Me.btnMMP, Me.btnDewPoint})
        Me.SideBarPanelItem2.Text = "PVT"
        Me.SideBarPanelItem2.ThemeAware = True
        '
        'btnPVTCorrelate
        '
        Me.btnPVTCorrelate.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPVTCorrelate.Name = "btnPVTCorrelate"
        Me.btnPVTCorrelate.Text = "PVT Correlations"
        Me.btnPVTCorrelate.ThemeAware = True
        '
        'btnMMP
        '
        Me.btnMMP.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMMP.Name = "btnMMP"
        Me.btnMMP.Text = "Minimum Miscibility Pressure"
        Me.btnMMP.ThemeAware = True
        '
        'btnDewPoint
        '
        Me.btnDewPoint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDewPoint.Name = "btnDewPoint"
        Me.btnDewPoint.Text = "Dew Point"
        Me.btnDewPoint.ThemeAware = True
        '
        'SideBarPanelItem3
        '
        Me.SideBarPanelItem3.FontBold = True
        Me.SideBarPanelItem3.Name = "SideBarPanelItem3"
        Me.SideBarPanelItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMobility, Me.btnArealSweep, Me.btnWDRFs})
        Me.SideBarPanelItem3.Text = "Waterflood"
        Me.SideBarPanelItem3.ThemeAware = True
        '
        'btnMobility
        '
        Me.btnMobility.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMobility.Name = "btnMobility"
        Me.btnMobility.Text = "Mobility Ratio"
        Me.btnMobility.ThemeAware = True
        '
        'btnArealSweep
        '
        Me.btnArealSweep.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnArealSweep.Name = "btnArealSweep"
        Me.btnArealSweep.Text = "Areal Sweep"
        Me.btnArealSweep.ThemeAware = True
        '
        'btnWDRFs
        '
        Me.btnWDRFs.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWDRFs.Name = "btnWDRFs"
        Me.btnWDRFs.Text = "Waterdrive Recovery Factor Estimate"
        Me.btnWDRFs.ThemeAware = True
        '
        'SideBarPanelItem4
        '
        Me.SideBarPanelItem4.FontBold = True
        Me.SideBarPanelItem4.Name = "SideBarPanelItem4"
        Me.SideBarPanelItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGasBHP})
        Me.SideBarPanelItem4.Text = "Gas Wells"
        Me.SideBarPanelItem4.ThemeAware = True
        '
        'btnGasBHP
        '
        Me.btnGasBHP.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGasBHP.Name = "btnGasBHP"
        Me.btnGasBHP.Text = "Gas Well Bottomhole Pressure"
        Me.btnGasBHP.ThemeAware = True
        '
        'SideBarPanelItem5
        '
        Me.SideBarPanelItem5.FontBold = True
        Me.SideBarPanelItem5.Name = "SideBarPanelItem5"
        Me.SideBarPanelItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDeclineExponents})
        Me.SideBarPanelItem5.Text = "Decline"
        Me.SideBarPanelItem5.ThemeAware = True
        '
        'btnDeclineExponents
        '
        Me.btnDeclineExponents.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDeclineExponents.Name = "btnDeclineExponents"
        Me.btnDeclineExponents.Text = "Decline Exponents"
        Me.btnDeclineExponents.ThemeAware = True
        '
        'SideBarPanelItem6
        '
        Me.SideBarPanelItem6.FontBold = True
        Me.SideBarPanelItem6.Name = "SideBarPanelItem6"
        Me.SideBarPanelItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOilWellPI})
        Me.SideBarPanelItem6.Text = "Well Performance"
        Me.SideBarPanelItem6.ThemeAware = True
        '
        'btnOilWellPI
        '
        Me.btnOilWellPI.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOilWellPI.Name = "btnOilWellPI"
        Me.btnOilWellPI.Text = "Oil Well PI"
        Me.btnOilWellPI.ThemeAware = True
        '
        'SideBarPanelItem7
        '
        Me.SideBarPanelItem7.FontBold = True
        Me.SideBarPanelItem7.Name = "SideBarPanelItem7"
        Me.SideBarPanelItem7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDistribution})
        Me.SideBarPanelItem7.Text = "Statistics"
        Me.SideBarPanelItem7.ThemeAware = True
        '
        'btnDistribution
        '
        Me.btnDistribution.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDistribution.Name = "btnDistribution"
        Me.btnDistribution.Text = "Distribution"
        Me.btnDistribution.ThemeAware = True
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.Text = "Tools"
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.Controls.Add(Me.chtPropertyGrid)
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.ButtonItem3
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(250, 674)
        Me.NavigationPanePanel2.TabIndex = 3
        '
        'chtPropertyGrid
        '
        Me.chtPropertyGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtPropertyGrid.GridLinesColor = System.Drawing.Color.WhiteSmoke
        Me.chtPropertyGrid.Location = New System.Drawing.Point(0, 0)
        Me.chtPropertyGrid.Name = "chtPropertyGrid"
        Me.chtPropertyGrid.SearchBoxVisible = False
        Me.chtPropertyGrid.Size = New System.Drawing.Size(250, 674)
        Me.chtPropertyGrid.TabIndex = 1
        Me.chtPropertyGrid.Text = "AdvPropertyGrid1"
        Me.chtPropertyGrid.ToolbarVisible = False
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.OptionGroup = "navBar"
        Me.ButtonItem3.Text = "Global Chart Settings"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 814)
        Me.Controls.Add(Me.NavigationPane)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.c1Ribbon1)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REToolkit"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.NavigationPanePanel2.ResumeLayout(False)
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub


    Private WithEvents c1Ribbon1 As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents F1HelpButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboPVTChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents clrpckrPVTMarker As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents cboPVTMarkerStyle As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboPVTMarkerSize As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents clrpckrPVTSeries As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents btnCopyPVTChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSavePVTChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AboutButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents TabPanelOil As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtAPIGravity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPIGravity As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtODensSC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblODensSC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOilSG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblOilSG As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabPanelPredictionCharts As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtFieldName4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFieldName4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboChartPred As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblChartPred As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnScreenCapture As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ExitButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents NavigationPane As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents C1CommandHolder1 As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents mnuFile As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink2 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuExit As C1.Win.C1Command.C1Command
    Friend WithEvents mnuHelp As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink6 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuHelpAbout As C1.Win.C1Command.C1Command
    Friend WithEvents mnuWindow As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink21 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuTileHorizontal As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink20 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuTileVertical As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink22 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuCascade As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink23 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandMdiList1 As C1.Win.C1Command.C1CommandMdiList
    Friend WithEvents mnuOptions As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink28 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuChartAppear As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink18 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuChartOpt As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink29 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuAxisFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink30 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegend As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink24 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink31 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendType As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink25 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeRow As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink32 As C1.Win.C1Command.C1CommandLink
End Class
