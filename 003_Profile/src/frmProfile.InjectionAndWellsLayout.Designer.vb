Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
        Me.lblGInjWRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGInjWRate.Name = "lblGInjWRate"
        Me.lblGInjWRate.Size = New System.Drawing.Size(209, 20)
        Me.lblGInjWRate.TabIndex = 7
        Me.lblGInjWRate.Text = "Well Gas Injection Rate [MMscf/d]"
        Me.lblGInjWRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpWaterInj
        '
        Me.grpWaterInj.BackColor = System.Drawing.Color.Transparent
        Me.grpWaterInj.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpWaterInj.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpWaterInj.Controls.Add(Me.chkWInjMaxVR)
        Me.grpWaterInj.Controls.Add(Me.txtWInjRate)
        Me.grpWaterInj.Controls.Add(Me.lblWInjRate)
        Me.grpWaterInj.Controls.Add(Me.txtBw)
        Me.grpWaterInj.Controls.Add(Me.lblBw)
        Me.grpWaterInj.Controls.Add(Me.txtBo)
        Me.grpWaterInj.Controls.Add(Me.lblBo)
        Me.grpWaterInj.Controls.Add(Me.txtWVoidRep)
        Me.grpWaterInj.Controls.Add(Me.lblWVoidRep)
        Me.grpWaterInj.Controls.Add(Me.rdoWatInj2)
        Me.grpWaterInj.Controls.Add(Me.txtWInj)
        Me.grpWaterInj.Controls.Add(Me.lblWInj)
        Me.grpWaterInj.Controls.Add(Me.rdoWatInj1)
        Me.grpWaterInj.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpWaterInj.DrawTitleBox = False
        Me.grpWaterInj.Location = New System.Drawing.Point(10, 41)
        Me.grpWaterInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpWaterInj.Name = "grpWaterInj"
        Me.grpWaterInj.Size = New System.Drawing.Size(405, 217)
        '
        '
        '
        Me.grpWaterInj.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpWaterInj.Style.BackColorGradientAngle = 90
        Me.grpWaterInj.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpWaterInj.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWaterInj.Style.BorderBottomWidth = 1
        Me.grpWaterInj.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpWaterInj.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWaterInj.Style.BorderLeftWidth = 1
        Me.grpWaterInj.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWaterInj.Style.BorderRightWidth = 1
        Me.grpWaterInj.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpWaterInj.Style.BorderTopWidth = 1
        Me.grpWaterInj.Style.CornerDiameter = 4
        Me.grpWaterInj.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpWaterInj.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpWaterInj.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpWaterInj.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpWaterInj.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpWaterInj.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpWaterInj.TabIndex = 2
        Me.grpWaterInj.Text = "Water Injection"
        '
        'chkWInjMaxVR
        '
        Me.chkWInjMaxVR.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkWInjMaxVR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkWInjMaxVR.Checked = True
        Me.chkWInjMaxVR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWInjMaxVR.CheckValue = "Y"
        Me.chkWInjMaxVR.Location = New System.Drawing.Point(90, 163)
        Me.chkWInjMaxVR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWInjMaxVR.Name = "chkWInjMaxVR"
        Me.chkWInjMaxVR.Size = New System.Drawing.Size(296, 21)
        Me.chkWInjMaxVR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkWInjMaxVR.TabIndex = 23
        Me.chkWInjMaxVR.Text = "Maintain Maximum Water Injection Rates with VR ?"
        '
        'lblWInjRate
        '
        Me.lblWInjRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWInjRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWInjRate.Location = New System.Drawing.Point(17, 133)
        Me.lblWInjRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWInjRate.Name = "lblWInjRate"
        Me.lblWInjRate.Size = New System.Drawing.Size(219, 20)
        Me.lblWInjRate.TabIndex = 22
        Me.lblWInjRate.Text = "Field Injection Rate [mbbls/d]"
        Me.lblWInjRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Location = New System.Drawing.Point(204, 103)
        Me.lblBw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.Size = New System.Drawing.Size(75, 20)
        Me.lblBw.TabIndex = 20
        Me.lblBw.Text = "Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Location = New System.Drawing.Point(19, 103)
        Me.lblBo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.Size = New System.Drawing.Size(75, 20)
        Me.lblBo.TabIndex = 18
        Me.lblBo.Text = "Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWVoidRep
        '
        Me.lblWVoidRep.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWVoidRep.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWVoidRep.Location = New System.Drawing.Point(17, 72)
        Me.lblWVoidRep.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWVoidRep.Name = "lblWVoidRep"
        Me.lblWVoidRep.Size = New System.Drawing.Size(219, 20)
        Me.lblWVoidRep.TabIndex = 16
        Me.lblWVoidRep.Text = "Voidage Replacement [%]"
        Me.lblWVoidRep.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'rdoWatInj2
        '
        Me.rdoWatInj2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoWatInj2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoWatInj2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoWatInj2.Location = New System.Drawing.Point(240, 10)
        Me.rdoWatInj2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoWatInj2.Name = "rdoWatInj2"
        Me.rdoWatInj2.Size = New System.Drawing.Size(212, 21)
        Me.rdoWatInj2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoWatInj2.TabIndex = 1
        Me.rdoWatInj2.Text = "Constant Rate"
        '
        'lblWInj
        '
        Me.lblWInj.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWInj.Location = New System.Drawing.Point(16, 42)
        Me.lblWInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWInj.Name = "lblWInj"
        Me.lblWInj.Size = New System.Drawing.Size(219, 20)
        Me.lblWInj.TabIndex = 7
        Me.lblWInj.Text = "Well Water Injection Rate [mbbls/d]"
        Me.lblWInj.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'rdoWatInj1
        '
        Me.rdoWatInj1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoWatInj1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoWatInj1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoWatInj1.Checked = True
        Me.rdoWatInj1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoWatInj1.CheckValue = "Y"
        Me.rdoWatInj1.Location = New System.Drawing.Point(20, 10)
        Me.rdoWatInj1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoWatInj1.Name = "rdoWatInj1"
        Me.rdoWatInj1.Size = New System.Drawing.Size(212, 21)
        Me.rdoWatInj1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoWatInj1.TabIndex = 0
        Me.rdoWatInj1.Text = "Voidage Replacement"
        '
        'chkGInj
        '
        Me.chkGInj.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkGInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGInj.Checked = True
        Me.chkGInj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGInj.CheckValue = "Y"
        Me.chkGInj.Location = New System.Drawing.Point(215, 10)
        Me.chkGInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGInj.Name = "chkGInj"
        Me.chkGInj.Size = New System.Drawing.Size(186, 21)
        Me.chkGInj.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGInj.TabIndex = 1
        Me.chkGInj.Text = "Gas Injection ?"
        '
        'chkWInj
        '
        Me.chkWInj.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkWInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkWInj.Checked = True
        Me.chkWInj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWInj.CheckValue = "Y"
        Me.chkWInj.Location = New System.Drawing.Point(20, 10)
        Me.chkWInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWInj.Name = "chkWInj"
        Me.chkWInj.Size = New System.Drawing.Size(186, 21)
        Me.chkWInj.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkWInj.TabIndex = 0
        Me.chkWInj.Text = "Water Injection ?"
        '
        'TabPageInject
        '
        Me.TabPageInject.AttachedControl = Me.TabControlPanel4
        Me.TabPageInject.Name = "TabPageInject"
        Me.TabPageInject.Text = "Injectors / Gaslift"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel2.Size = New System.Drawing.Size(928, 469)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabPageWell
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlDefineWell)
        Me.TabControl2.Controls.Add(Me.TabControlWellSched)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(2, 2)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(924, 465)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabDefineWell)
        Me.TabControl2.Tabs.Add(Me.TabWell)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlWellSched
        '
        Me.TabControlWellSched.Controls.Add(Me.chartWell)
        Me.TabControlWellSched.Controls.Add(Me.cboSelectWell)
        Me.TabControlWellSched.Controls.Add(Me.lblSelectWell)
        Me.TabControlWellSched.Controls.Add(Me.gridSchedWells)
        Me.TabControlWellSched.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlWellSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlWellSched.Location = New System.Drawing.Point(0, 22)
        Me.TabControlWellSched.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlWellSched.Name = "TabControlWellSched"
        Me.TabControlWellSched.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlWellSched.Size = New System.Drawing.Size(924, 443)
        '
        '
        '
        Me.TabControlWellSched.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlWellSched.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlWellSched.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlWellSched.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlWellSched.Style.GradientAngle = 90
        Me.TabControlWellSched.TabIndex = 2
        Me.TabControlWellSched.TabItem = Me.TabWell
        '
        'cboSelectWell
        '
        Me.cboSelectWell.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSelectWell.DisplayMember = "Text"
        Me.cboSelectWell.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboSelectWell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectWell.FormattingEnabled = True
        Highlighter1.SetHighlightOnFocus(Me.cboSelectWell, True)
        Me.cboSelectWell.ItemHeight = 14
        Me.cboSelectWell.Location = New System.Drawing.Point(703, 387)
        Me.cboSelectWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSelectWell.Name = "cboSelectWell"
        Me.cboSelectWell.Size = New System.Drawing.Size(204, 20)
        Me.cboSelectWell.TabIndex = 290
        '
        'lblSelectWell
        '
        Me.lblSelectWell.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectWell.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSelectWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectWell.Location = New System.Drawing.Point(530, 386)
        Me.lblSelectWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblSelectWell.Name = "lblSelectWell"
        Me.lblSelectWell.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectWell.TabIndex = 289
        Me.lblSelectWell.Text = "Select Well To Display "
        Me.lblSelectWell.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridSchedWells
        '
        Me.gridSchedWells.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridSchedWells.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSchedWells.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridSchedWells.AutoClipboard = True
        Me.gridSchedWells.ColumnInfo = resources.GetString("gridSchedWells.ColumnInfo")
        Me.gridSchedWells.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridSchedWells.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Highlighter1.SetHighlightOnFocus(Me.gridSchedWells, True)
        Me.gridSchedWells.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSchedWells.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSchedWells.Location = New System.Drawing.Point(10, 6)
        Me.gridSchedWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridSchedWells.Name = "gridSchedWells"
        Me.gridSchedWells.Rows.Count = 151
        Me.gridSchedWells.Rows.DefaultSize = 17
        Me.gridSchedWells.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridSchedWells.Size = New System.Drawing.Size(508, 413)
        Me.gridSchedWells.TabIndex = 287
        Me.gridSchedWells.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabWell
        '
        Me.TabWell.AttachedControl = Me.TabControlWellSched
        Me.TabWell.Name = "TabWell"
        Me.TabWell.Text = "Input Well Schedule"
        '
        'TabControlDefineWell
        '
        Me.TabControlDefineWell.Controls.Add(Me.GroupPanel1)
        Me.TabControlDefineWell.Controls.Add(Me.gridDefineWells)
        Me.TabControlDefineWell.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlDefineWell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlDefineWell.Location = New System.Drawing.Point(0, 22)
        Me.TabControlDefineWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlDefineWell.Name = "TabControlDefineWell"
        Me.TabControlDefineWell.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlDefineWell.Size = New System.Drawing.Size(924, 443)
        '
        '
        '
        Me.TabControlDefineWell.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlDefineWell.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlDefineWell.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlDefineWell.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlDefineWell.Style.GradientAngle = 90
        Me.TabControlDefineWell.TabIndex = 0
        Me.TabControlDefineWell.TabItem = Me.TabDefineWell
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.chkFacilitiesAbandonment)
        Me.GroupPanel1.Controls.Add(Me.txtFacAbandRate)
        Me.GroupPanel1.Controls.Add(Me.lblFacAbandRate)
        Me.GroupPanel1.Controls.Add(Me.lblFacAbandDate)
        Me.GroupPanel1.Controls.Add(Me.dtFacAbandDate)
        Me.GroupPanel1.Controls.Add(Me.chkWellsQiSchedule)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(10, 351)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(902, 85)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 292
        Me.GroupPanel1.Text = "Options"
        '
        'chkFacilitiesAbandonment
        '
        '
        '
        '
        Me.chkFacilitiesAbandonment.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFacilitiesAbandonment.Checked = True
        Me.chkFacilitiesAbandonment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFacilitiesAbandonment.CheckValue = "Y"
        Me.chkFacilitiesAbandonment.Location = New System.Drawing.Point(28, 33)
        Me.chkFacilitiesAbandonment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFacilitiesAbandonment.Name = "chkFacilitiesAbandonment"
        Me.chkFacilitiesAbandonment.Size = New System.Drawing.Size(228, 21)
        Me.chkFacilitiesAbandonment.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFacilitiesAbandonment.TabIndex = 26
        Me.chkFacilitiesAbandonment.Text = "Enable Facilities Abandonment ?"
        '
        'txtFacAbandRate
        '
        Me.txtFacAbandRate.Border.Class = "TextBoxBorder"
        Me.txtFacAbandRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtFacAbandRate, True)
        Me.txtFacAbandRate.Location = New System.Drawing.Point(482, 33)
        Me.txtFacAbandRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFacAbandRate.Name = "txtFacAbandRate"
        Me.txtFacAbandRate.Size = New System.Drawing.Size(142, 20)
        Me.txtFacAbandRate.TabIndex = 25
        '
        'lblFacAbandRate
        '
        Me.lblFacAbandRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacAbandRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacAbandRate.Location = New System.Drawing.Point(245, 33)
        Me.lblFacAbandRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacAbandRate.Name = "lblFacAbandRate"
        Me.lblFacAbandRate.Size = New System.Drawing.Size(228, 20)
        Me.lblFacAbandRate.TabIndex = 24
        Me.lblFacAbandRate.Text = "Facilities Abandonment Oil Rate [Mstb/d] "
        Me.lblFacAbandRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFacAbandDate
        '
        Me.lblFacAbandDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacAbandDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacAbandDate.Location = New System.Drawing.Point(245, 5)
        Me.lblFacAbandDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacAbandDate.Name = "lblFacAbandDate"
        Me.lblFacAbandDate.Size = New System.Drawing.Size(228, 20)
        Me.lblFacAbandDate.TabIndex = 23
        Me.lblFacAbandDate.Text = "Facilities Abandonment Date "
        Me.lblFacAbandDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtFacAbandDate
        '
        Me.dtFacAbandDate.CustomFormat = "MMM-yyyy"
        Me.dtFacAbandDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Highlighter1.SetHighlightOnFocus(Me.dtFacAbandDate, True)
        Me.dtFacAbandDate.Location = New System.Drawing.Point(482, 5)
        Me.dtFacAbandDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtFacAbandDate.Name = "dtFacAbandDate"
        Me.dtFacAbandDate.Size = New System.Drawing.Size(140, 20)
        Me.dtFacAbandDate.TabIndex = 22
        '
        'chkWellsQiSchedule
        '
        '
        '
        '
        Me.chkWellsQiSchedule.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkWellsQiSchedule.Checked = True
        Me.chkWellsQiSchedule.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWellsQiSchedule.CheckValue = "Y"
        Me.chkWellsQiSchedule.Location = New System.Drawing.Point(28, 2)
        Me.chkWellsQiSchedule.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWellsQiSchedule.Name = "chkWellsQiSchedule"
        Me.chkWellsQiSchedule.Size = New System.Drawing.Size(228, 21)
        Me.chkWellsQiSchedule.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkWellsQiSchedule.TabIndex = 0
        Me.chkWellsQiSchedule.Text = "Wells remain at Qi during Schedule ?"
        '
        'gridDefineWells
        '
        Me.gridDefineWells.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridDefineWells.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridDefineWells.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.gridDefineWells.AutoClipboard = True
        Me.gridDefineWells.ColumnInfo = resources.GetString("gridDefineWells.ColumnInfo")
        Me.gridDefineWells.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridDefineWells.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Highlighter1.SetHighlightOnFocus(Me.gridDefineWells, True)
        Me.gridDefineWells.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridDefineWells.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridDefineWells.Location = New System.Drawing.Point(2, 2)
        Me.gridDefineWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridDefineWells.Name = "gridDefineWells"
        Me.gridDefineWells.Rows.Count = 151
        Me.gridDefineWells.Rows.DefaultSize = 17
        Me.gridDefineWells.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridDefineWells.Size = New System.Drawing.Size(918, 339)
        Me.gridDefineWells.TabIndex = 286
        Me.gridDefineWells.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabDefineWell
        '
        Me.TabDefineWell.AttachedControl = Me.TabControlDefineWell
        Me.TabDefineWell.Name = "TabDefineWell"
        Me.TabDefineWell.Text = "Define Wells"
        '
        'TabPageWell
        '
        Me.TabPageWell.AttachedControl = Me.TabControlPanel2
        Me.TabPageWell.Name = "TabPageWell"
        Me.TabPageWell.Text = "Well Schedule"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnCalculate.Location = New System.Drawing.Point(701, 751)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(220, 30)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        '
        'ContextMenuGrid
        '
        Me.ContextMenuGrid.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuGrid.Images = Me.ImageList2
        Me.ContextMenuGrid.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyGrid})
        Me.ContextMenuGrid.Location = New System.Drawing.Point(416, 1043)
        Me.ContextMenuGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ContextMenuGrid.Name = "ContextMenuGrid"
        Me.ContextMenuGrid.Size = New System.Drawing.Size(318, 25)
        Me.ContextMenuGrid.Stretch = True
        Me.ContextMenuGrid.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuGrid.TabIndex = 44
        Me.ContextMenuGrid.TabStop = False
        Me.ContextMenuGrid.Text = "ContextMenuBar1"
        '
        'btnCopyGrid
        '
        Me.btnCopyGrid.AutoExpandOnClick = True
        Me.btnCopyGrid.Name = "btnCopyGrid"
        Me.btnCopyGrid.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyFieldGrid, Me.btnCopyWellGrid})
        Me.btnCopyGrid.Text = "Copy Table Data to Clipboard"
        '
        'btnCopyFieldGrid
        '
        Me.btnCopyFieldGrid.ImageIndex = 4
        Me.btnCopyFieldGrid.Name = "btnCopyFieldGrid"
        Me.btnCopyFieldGrid.Text = "Copy Field Table"
        Me.btnCopyFieldGrid.Tooltip = "Copy Field Results Table to Clipboard"
        '
        'btnCopyWellGrid
        '
        Me.btnCopyWellGrid.ImageIndex = 4
        Me.btnCopyWellGrid.Name = "btnCopyWellGrid"
        Me.btnCopyWellGrid.Text = "Copy Well Table"
        Me.btnCopyWellGrid.Tooltip = "Copy Well Results Table to Clipboard"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'C1PdfDocument1
        '
        Me.C1PdfDocument1.RotateAngle = 0.0!
        Me.C1PdfDocument1.UseFileCaching = False
        '
        'frmProfile
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1262, 814)
        Me.Controls.Add(Me.ContextMenuGrid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.c1Ribbon1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmProfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = APP_NAME
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.NavigationPanePanel8.ResumeLayout(False)
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMain.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpAssocHydProd.ResumeLayout(False)
        CType(Me.tabAssocHyd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAssocHyd.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.chartGORNp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.chartGpTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.chartNpfw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAssocWatProd.ResumeLayout(False)
        Me.TabPanelField.ResumeLayout(False)
        CType(Me.tabWellDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWellDetails.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        Me.grpWellDetails.ResumeLayout(False)
        Me.TabControlPanel14.ResumeLayout(False)
        CType(Me.chartPWell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBuildup.ResumeLayout(False)
        CType(Me.gridBuildUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.ContextMenuChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartWell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.gridWells, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.gridFacilityCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.grpGaslift.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.grpGasInj.ResumeLayout(False)
        Me.grpWaterInj.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlWellSched.ResumeLayout(False)
        CType(Me.gridSchedWells, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlDefineWell.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.gridDefineWells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
