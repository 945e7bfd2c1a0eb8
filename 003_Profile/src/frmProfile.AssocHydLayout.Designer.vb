Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.lblNoWorkovers1.BackColor = System.Drawing.Color.Transparent
        Me.lblNoWorkovers1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoWorkovers1.Location = New System.Drawing.Point(8, 359)
        Me.lblNoWorkovers1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoWorkovers1.Name = "lblNoWorkovers1"
        Me.lblNoWorkovers1.Size = New System.Drawing.Size(175, 20)
        Me.lblNoWorkovers1.TabIndex = 130
        Me.lblNoWorkovers1.Text = "No. of Workovers"
        Me.lblNoWorkovers1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblResPerWell1
        '
        Me.lblResPerWell1.BackColor = System.Drawing.Color.Transparent
        Me.lblResPerWell1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResPerWell1.Location = New System.Drawing.Point(8, 332)
        Me.lblResPerWell1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblResPerWell1.Name = "lblResPerWell1"
        Me.lblResPerWell1.Size = New System.Drawing.Size(175, 20)
        Me.lblResPerWell1.TabIndex = 128
        Me.lblResPerWell1.Text = "Reserves/Production well"
        Me.lblResPerWell1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNoInjWells1
        '
        Me.lblNoInjWells1.BackColor = System.Drawing.Color.Transparent
        Me.lblNoInjWells1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoInjWells1.Location = New System.Drawing.Point(8, 305)
        Me.lblNoInjWells1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoInjWells1.Name = "lblNoInjWells1"
        Me.lblNoInjWells1.Size = New System.Drawing.Size(175, 20)
        Me.lblNoInjWells1.TabIndex = 126
        Me.lblNoInjWells1.Text = "No. of Injection Wells"
        Me.lblNoInjWells1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNoProdWells1
        '
        Me.lblNoProdWells1.BackColor = System.Drawing.Color.Transparent
        Me.lblNoProdWells1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoProdWells1.Location = New System.Drawing.Point(8, 278)
        Me.lblNoProdWells1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoProdWells1.Name = "lblNoProdWells1"
        Me.lblNoProdWells1.Size = New System.Drawing.Size(175, 20)
        Me.lblNoProdWells1.TabIndex = 124
        Me.lblNoProdWells1.Text = "No. of Production Wells"
        Me.lblNoProdWells1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblAcreWell1
        '
        Me.lblAcreWell1.BackColor = System.Drawing.Color.Transparent
        Me.lblAcreWell1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAcreWell1.Location = New System.Drawing.Point(8, 251)
        Me.lblAcreWell1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAcreWell1.Name = "lblAcreWell1"
        Me.lblAcreWell1.Size = New System.Drawing.Size(175, 20)
        Me.lblAcreWell1.TabIndex = 122
        Me.lblAcreWell1.Text = "Acres/Production well"
        Me.lblAcreWell1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblAbandonRate1
        '
        Me.lblAbandonRate1.BackColor = System.Drawing.Color.Transparent
        Me.lblAbandonRate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAbandonRate1.Location = New System.Drawing.Point(8, 224)
        Me.lblAbandonRate1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAbandonRate1.Name = "lblAbandonRate1"
        Me.lblAbandonRate1.Size = New System.Drawing.Size(175, 20)
        Me.lblAbandonRate1.TabIndex = 120
        Me.lblAbandonRate1.Text = "Abandonment rate [Mstb/d]"
        Me.lblAbandonRate1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTotalProduction1
        '
        Me.lblTotalProduction1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProduction1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalProduction1.Location = New System.Drawing.Point(8, 197)
        Me.lblTotalProduction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblTotalProduction1.Name = "lblTotalProduction1"
        Me.lblTotalProduction1.Size = New System.Drawing.Size(175, 20)
        Me.lblTotalProduction1.TabIndex = 118
        Me.lblTotalProduction1.Text = "Total Production [MMstb]"
        Me.lblTotalProduction1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTotalDuration1
        '
        Me.lblTotalDuration1.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDuration1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalDuration1.Location = New System.Drawing.Point(8, 170)
        Me.lblTotalDuration1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblTotalDuration1.Name = "lblTotalDuration1"
        Me.lblTotalDuration1.Size = New System.Drawing.Size(175, 20)
        Me.lblTotalDuration1.TabIndex = 116
        Me.lblTotalDuration1.Text = "Total Field Life [Years]"
        Me.lblTotalDuration1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDeclineDuration1
        '
        Me.lblDeclineDuration1.BackColor = System.Drawing.Color.Transparent
        Me.lblDeclineDuration1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDeclineDuration1.Location = New System.Drawing.Point(8, 143)
        Me.lblDeclineDuration1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblDeclineDuration1.Name = "lblDeclineDuration1"
        Me.lblDeclineDuration1.Size = New System.Drawing.Size(175, 20)
        Me.lblDeclineDuration1.TabIndex = 114
        Me.lblDeclineDuration1.Text = "Decline duration [Years]"
        Me.lblDeclineDuration1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEndProdPercent1
        '
        Me.lblPlatEndProdPercent1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlatEndProdPercent1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEndProdPercent1.Location = New System.Drawing.Point(8, 116)
        Me.lblPlatEndProdPercent1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEndProdPercent1.Name = "lblPlatEndProdPercent1"
        Me.lblPlatEndProdPercent1.Size = New System.Drawing.Size(175, 20)
        Me.lblPlatEndProdPercent1.TabIndex = 112
        Me.lblPlatEndProdPercent1.Text = "Prod'n to end of Plateau [%]"
        Me.lblPlatEndProdPercent1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEndProd1
        '
        Me.lblPlatEndProd1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlatEndProd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEndProd1.Location = New System.Drawing.Point(8, 89)
        Me.lblPlatEndProd1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEndProd1.Name = "lblPlatEndProd1"
        Me.lblPlatEndProd1.Size = New System.Drawing.Size(175, 20)
        Me.lblPlatEndProd1.TabIndex = 110
        Me.lblPlatEndProd1.Text = "Production to end of Plateau"
        Me.lblPlatEndProd1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEnd1
        '
        Me.lblPlatEnd1.BackColor = System.Drawing.Color.Transparent
        Me.lblPlatEnd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEnd1.Location = New System.Drawing.Point(8, 62)
        Me.lblPlatEnd1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEnd1.Name = "lblPlatEnd1"
        Me.lblPlatEnd1.Size = New System.Drawing.Size(175, 20)
        Me.lblPlatEnd1.TabIndex = 108
        Me.lblPlatEnd1.Text = "Year of final Plateau"
        Me.lblPlatEnd1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblOfftakeRate1
        '
        Me.lblOfftakeRate1.BackColor = System.Drawing.Color.Transparent
        Me.lblOfftakeRate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOfftakeRate1.Location = New System.Drawing.Point(8, 35)
        Me.lblOfftakeRate1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblOfftakeRate1.Name = "lblOfftakeRate1"
        Me.lblOfftakeRate1.Size = New System.Drawing.Size(175, 20)
        Me.lblOfftakeRate1.TabIndex = 106
        Me.lblOfftakeRate1.Text = "Plateau offtake rate"
        Me.lblOfftakeRate1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBUProduction1
        '
        Me.lblBUProduction1.BackColor = System.Drawing.Color.Transparent
        Me.lblBUProduction1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBUProduction1.Location = New System.Drawing.Point(8, 8)
        Me.lblBUProduction1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblBUProduction1.Name = "lblBUProduction1"
        Me.lblBUProduction1.Size = New System.Drawing.Size(175, 20)
        Me.lblBUProduction1.TabIndex = 104
        Me.lblBUProduction1.Text = "Buildup Production"
        Me.lblBUProduction1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem1.ImageIndex = 0
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.Text = "Main Results"
        Me.ButtonItem1.Tooltip = "Main Results"
        '
        'NavigationPanePanel8
        '
        Me.NavigationPanePanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel8.Controls.Add(Me.chtPropertyGrid)
        Me.NavigationPanePanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel8.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NavigationPanePanel8.Name = "NavigationPanePanel8"
        Me.NavigationPanePanel8.ParentItem = Me.ButtonItem8
        Me.NavigationPanePanel8.Size = New System.Drawing.Size(319, 600)
        Me.NavigationPanePanel8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel8.Style.GradientAngle = 90
        Me.NavigationPanePanel8.TabIndex = 9
        '
        'chtPropertyGrid
        '
        Me.chtPropertyGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtPropertyGrid.GridLinesColor = System.Drawing.Color.WhiteSmoke
        Me.chtPropertyGrid.HelpType = DevComponents.DotNetBar.ePropertyGridHelpType.SuperTooltip
        Me.chtPropertyGrid.Location = New System.Drawing.Point(0, 0)
        Me.chtPropertyGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chtPropertyGrid.Name = "chtPropertyGrid"
        Me.chtPropertyGrid.PropertySort = DevComponents.DotNetBar.ePropertySort.Categorized
        Me.chtPropertyGrid.SearchBoxVisible = False
        Me.chtPropertyGrid.Size = New System.Drawing.Size(319, 600)
        Me.chtPropertyGrid.TabIndex = 1
        Me.chtPropertyGrid.Text = "AdvPropertyGrid1"
        Me.chtPropertyGrid.ToolbarVisible = False
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem8.ImageIndex = 2
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.OptionGroup = "navBar"
        Me.ButtonItem8.Text = "Chart Properties"
        Me.ButtonItem8.Tooltip = "Chart Properties"
        '
        'TabMain
        '
        Me.TabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMain.BackColor = System.Drawing.Color.Transparent
        Me.TabMain.CanReorderTabs = True
        '
        '
        '
        Me.TabMain.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        '
        '
        '
        Me.TabMain.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        '
        '
        '
        Me.TabMain.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        '
        '
        '
        Me.TabMain.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabMain.Controls.Add(Me.TabControlPanel6)
        Me.TabMain.Controls.Add(Me.TabPanelField)
        Me.TabMain.Controls.Add(Me.TabControlPanel3)
        Me.TabMain.Controls.Add(Me.TabControlPanel5)
        Me.TabMain.Controls.Add(Me.TabControlPanel4)
        Me.TabMain.Controls.Add(Me.TabControlPanel2)
        Me.TabMain.Location = New System.Drawing.Point(5, 250)
        Me.TabMain.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabMain.SelectedTabIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(928, 491)
        Me.TabMain.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabMain.TabIndex = 1
        Me.TabMain.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabMain.Tabs.Add(Me.TabField)
        Me.TabMain.Tabs.Add(Me.TabPageWell)
        Me.TabMain.Tabs.Add(Me.TabPageAssoc)
        Me.TabMain.Tabs.Add(Me.TabPageInject)
        Me.TabMain.Tabs.Add(Me.TabPageFacCon)
        Me.TabMain.Tabs.Add(Me.TabItem6)
        Me.TabMain.Text = "TabMain"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl3)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel3.Size = New System.Drawing.Size(928, 469)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabPageAssoc
        '
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        '
        '
        '
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        '
        '
        '
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        '
        '
        '
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        '
        '
        '
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl3.Controls.Add(Me.TabControlPanel1)
        Me.TabControl3.Controls.Add(Me.TabControlPanel7)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(2, 2)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(924, 465)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.TabControl3.TabIndex = 0
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabAssocProd1)
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpAssocHydProd)
        Me.TabControlPanel1.Controls.Add(Me.tabAssocHyd)
        Me.TabControlPanel1.Controls.Add(Me.chkAssocProduction)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel1.Size = New System.Drawing.Size(924, 443)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 0
        Me.TabControlPanel1.TabItem = Me.TabAssocProd1
        '
        'grpAssocHydProd
        '
        Me.grpAssocHydProd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpAssocHydProd.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpAssocHydProd.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpAssocHydProd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpAssocHydProd.Controls.Add(Me.lblGasSF2)
        Me.grpAssocHydProd.Controls.Add(Me.lblGasSF)
        Me.grpAssocHydProd.Controls.Add(Me.GroupBox2)
        Me.grpAssocHydProd.Controls.Add(Me.txtCondCGR)
        Me.grpAssocHydProd.Controls.Add(Me.lblCondCGR)
        Me.grpAssocHydProd.Controls.Add(Me.txtCondAPI)
        Me.grpAssocHydProd.Controls.Add(Me.lblCondAPI)
        Me.grpAssocHydProd.Controls.Add(Me.chkGasShrinkage)
        Me.grpAssocHydProd.Controls.Add(Me.lblPRecovery)
        Me.grpAssocHydProd.Controls.Add(Me.btnDepletionGOR)
        Me.grpAssocHydProd.Controls.Add(Me.rdoGasProd2)
        Me.grpAssocHydProd.Controls.Add(Me.GroupBox6)
        Me.grpAssocHydProd.Controls.Add(Me.udCurve)
        Me.grpAssocHydProd.Controls.Add(Me.txtRsf)
        Me.grpAssocHydProd.Controls.Add(Me.lblRsf)
        Me.grpAssocHydProd.Controls.Add(Me.txtRsi)
        Me.grpAssocHydProd.Controls.Add(Me.lblRsi)
        Me.grpAssocHydProd.Controls.Add(Me.txtSRecovery)
        Me.grpAssocHydProd.Controls.Add(Me.lblSRecovery)
        Me.grpAssocHydProd.Controls.Add(Me.lblPRecovery2)
        Me.grpAssocHydProd.Controls.Add(Me.rdoGasProd1)
        Me.grpAssocHydProd.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpAssocHydProd.DrawTitleBox = False
        Me.grpAssocHydProd.Location = New System.Drawing.Point(10, 40)
        Me.grpAssocHydProd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpAssocHydProd.Name = "grpAssocHydProd"
        Me.grpAssocHydProd.Size = New System.Drawing.Size(463, 389)
        '
        '
        '
        Me.grpAssocHydProd.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpAssocHydProd.Style.BackColorGradientAngle = 90
        Me.grpAssocHydProd.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpAssocHydProd.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocHydProd.Style.BorderBottomWidth = 1
        Me.grpAssocHydProd.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpAssocHydProd.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocHydProd.Style.BorderLeftWidth = 1
        Me.grpAssocHydProd.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocHydProd.Style.BorderRightWidth = 1
        Me.grpAssocHydProd.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAssocHydProd.Style.BorderTopWidth = 1
        Me.grpAssocHydProd.Style.CornerDiameter = 4
        Me.grpAssocHydProd.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpAssocHydProd.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpAssocHydProd.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpAssocHydProd.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpAssocHydProd.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpAssocHydProd.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpAssocHydProd.TabIndex = 0
        Me.grpAssocHydProd.Text = "Associated Gas Production"
        '
        'lblGasSF2
        '
        Me.lblGasSF2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGasSF2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasSF2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblGasSF2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblGasSF2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasSF2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblGasSF2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasSF2.BackgroundStyle.BorderRightWidth = 1
        Me.lblGasSF2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblGasSF2.BackgroundStyle.BorderTopWidth = 1
        Me.lblGasSF2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasSF2.Location = New System.Drawing.Point(296, 338)
        Me.lblGasSF2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGasSF2.Name = "lblGasSF2"
        Me.lblGasSF2.Size = New System.Drawing.Size(142, 20)
        Me.lblGasSF2.TabIndex = 182
        Me.lblGasSF2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGasSF
        '
        Me.lblGasSF.BackColor = System.Drawing.Color.Transparent
        Me.lblGasSF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasSF.Location = New System.Drawing.Point(33, 338)
        Me.lblGasSF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGasSF.Name = "lblGasSF"
        Me.lblGasSF.Size = New System.Drawing.Size(240, 20)
        Me.lblGasSF.TabIndex = 181
        Me.lblGasSF.Text = "Gas Shrinkage Factor"
        Me.lblGasSF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(42, 249)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(396, 5)
        Me.GroupBox2.TabIndex = 175
        Me.GroupBox2.TabStop = False
        '
        'txtCondCGR
        '
        '
        '
        '
        Me.txtCondCGR.Border.Class = "TextBoxBorder"
        Me.txtCondCGR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCondCGR, True)
        Me.txtCondCGR.Location = New System.Drawing.Point(296, 308)
        Me.txtCondCGR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCondCGR.Name = "txtCondCGR"
        Me.txtCondCGR.Size = New System.Drawing.Size(142, 20)
        Me.txtCondCGR.TabIndex = 6
        '
        'lblCondCGR
        '
        Me.lblCondCGR.BackColor = System.Drawing.Color.Transparent
        Me.lblCondCGR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCondCGR.Location = New System.Drawing.Point(33, 308)
        Me.lblCondCGR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblCondCGR.Name = "lblCondCGR"
        Me.lblCondCGR.Size = New System.Drawing.Size(240, 20)
        Me.lblCondCGR.TabIndex = 180
        Me.lblCondCGR.Text = "Condensate / Gas Ratio [ bbl / MMscf ]"
        Me.lblCondCGR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCondAPI
        '
        '
        '
        '
        Me.txtCondAPI.Border.Class = "TextBoxBorder"
        Me.txtCondAPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCondAPI, True)
        Me.txtCondAPI.Location = New System.Drawing.Point(296, 278)
        Me.txtCondAPI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCondAPI.Name = "txtCondAPI"
        Me.txtCondAPI.Size = New System.Drawing.Size(142, 20)
        Me.txtCondAPI.TabIndex = 5
        '
        'lblCondAPI
        '
        Me.lblCondAPI.BackColor = System.Drawing.Color.Transparent
        Me.lblCondAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCondAPI.Location = New System.Drawing.Point(33, 278)
        Me.lblCondAPI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblCondAPI.Name = "lblCondAPI"
        Me.lblCondAPI.Size = New System.Drawing.Size(240, 20)
        Me.lblCondAPI.TabIndex = 178
        Me.lblCondAPI.Text = "Condensate API Gravity"
        Me.lblCondAPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkGasShrinkage
        '
        Me.chkGasShrinkage.BackColor = System.Drawing.Color.Transparent
        Me.chkGasShrinkage.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGasShrinkage.Checked = True
        Me.chkGasShrinkage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGasShrinkage.CheckValue = "Y"
        Me.chkGasShrinkage.Location = New System.Drawing.Point(26, 256)
        Me.chkGasShrinkage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGasShrinkage.Name = "chkGasShrinkage"
        Me.chkGasShrinkage.Size = New System.Drawing.Size(289, 21)
        Me.chkGasShrinkage.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkGasShrinkage.TabIndex = 176
        Me.chkGasShrinkage.Text = "Calculate Gas Shrinkage Factor ?"
        '
        'lblPRecovery
        '
        Me.lblPRecovery.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPRecovery.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPRecovery.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPRecovery.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPRecovery.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPRecovery.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPRecovery.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPRecovery.BackgroundStyle.BorderRightWidth = 1
        Me.lblPRecovery.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPRecovery.BackgroundStyle.BorderTopWidth = 1
        Me.lblPRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPRecovery.Location = New System.Drawing.Point(296, 27)
        Me.lblPRecovery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPRecovery.Name = "lblPRecovery"
        Me.lblPRecovery.Size = New System.Drawing.Size(142, 20)
        Me.lblPRecovery.TabIndex = 175
        Me.lblPRecovery.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnDepletionGOR
        '
        Me.btnDepletionGOR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDepletionGOR.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDepletionGOR.Location = New System.Drawing.Point(127, 215)
        Me.btnDepletionGOR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDepletionGOR.Name = "btnDepletionGOR"
        Me.btnDepletionGOR.Size = New System.Drawing.Size(232, 28)
        Me.btnDepletionGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnDepletionGOR.TabIndex = 4
        Me.btnDepletionGOR.Text = "Calculate Depletion GOR "
        '
        'rdoGasProd2
        '
        Me.rdoGasProd2.BackColor = System.Drawing.Color.Transparent
        Me.rdoGasProd2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoGasProd2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoGasProd2.Location = New System.Drawing.Point(26, 187)
        Me.rdoGasProd2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoGasProd2.Name = "rdoGasProd2"
        Me.rdoGasProd2.Size = New System.Drawing.Size(338, 21)
        Me.rdoGasProd2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.rdoGasProd2.TabIndex = 6
        Me.rdoGasProd2.Text = "Use Material Balance Depletion GOR"
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(42, 172)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(396, 5)
        Me.GroupBox6.TabIndex = 174
        Me.GroupBox6.TabStop = False
        '
        'udCurve
        '
        Me.udCurve.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.udCurve.LabelWidth = 100
        Me.udCurve.Location = New System.Drawing.Point(42, 143)
        Me.udCurve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.udCurve.Maximum = 10
        Me.udCurve.Minimum = 1
        Me.udCurve.Name = "udCurve"
        Me.udCurve.Size = New System.Drawing.Size(396, 28)
        Me.udCurve.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.udCurve.TabIndex = 3
        Me.udCurve.Text = "Curve Type"
        Me.udCurve.Value = 1
        '
        'lblRsf
        '
        Me.lblRsf.BackColor = System.Drawing.Color.Transparent
        Me.lblRsf.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRsf.Location = New System.Drawing.Point(33, 117)
        Me.lblRsf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblRsf.Name = "lblRsf"
        Me.lblRsf.Size = New System.Drawing.Size(240, 20)
        Me.lblRsf.TabIndex = 13
        Me.lblRsf.Text = "Final GOR [scf/stb]"
        Me.lblRsf.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRsi
        '
        Me.lblRsi.BackColor = System.Drawing.Color.Transparent
        Me.lblRsi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRsi.Location = New System.Drawing.Point(33, 87)
        Me.lblRsi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblRsi.Name = "lblRsi"
        Me.lblRsi.Size = New System.Drawing.Size(240, 20)
        Me.lblRsi.TabIndex = 11
        Me.lblRsi.Text = "Initial GOR [scf/stb]"
        Me.lblRsi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSRecovery
        '
        Me.lblSRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblSRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSRecovery.Location = New System.Drawing.Point(33, 57)
        Me.lblSRecovery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblSRecovery.Name = "lblSRecovery"
        Me.lblSRecovery.Size = New System.Drawing.Size(240, 20)
        Me.lblSRecovery.TabIndex = 9
        Me.lblSRecovery.Text = "Recoverable Gas [Bcf]"
        Me.lblSRecovery.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPRecovery2
        '
        Me.lblPRecovery2.BackColor = System.Drawing.Color.Transparent
        Me.lblPRecovery2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPRecovery2.Location = New System.Drawing.Point(33, 27)
        Me.lblPRecovery2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPRecovery2.Name = "lblPRecovery2"
        Me.lblPRecovery2.Size = New System.Drawing.Size(240, 20)
        Me.lblPRecovery2.TabIndex = 7
        Me.lblPRecovery2.Text = "Recoverable Oil [MMstb]"
        Me.lblPRecovery2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'rdoGasProd1
        '
        Me.rdoGasProd1.BackColor = System.Drawing.Color.Transparent
        Me.rdoGasProd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoGasProd1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoGasProd1.Checked = True
        Me.rdoGasProd1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoGasProd1.CheckValue = "Y"
        Me.rdoGasProd1.Location = New System.Drawing.Point(26, 5)
        Me.rdoGasProd1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoGasProd1.Name = "rdoGasProd1"
    End Sub

End Class
