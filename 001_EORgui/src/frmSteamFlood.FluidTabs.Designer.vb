Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox1.Controls.Add(Me.txtAPI)
        Me.GroupBox1.Controls.Add(Me.lblAPI)
        Me.GroupBox1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox1.Location = New System.Drawing.Point(15, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 59)
        '
        '
        '
        Me.GroupBox1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox1.Style.BackColorGradientAngle = 90
        Me.GroupBox1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderBottomWidth = 1
        Me.GroupBox1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderLeftWidth = 1
        Me.GroupBox1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderRightWidth = 1
        Me.GroupBox1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderTopWidth = 1
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Required Data"
        '
        'lblAPI
        '
        '
        '
        '
        Me.lblAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPI.Location = New System.Drawing.Point(12, 6)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.PaddingRight = 2
        Me.lblAPI.Size = New System.Drawing.Size(232, 20)
        Me.lblAPI.TabIndex = 316
        Me.lblAPI.Text = "Oil API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWR4
        '
        Me.lblSWR4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSWR4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWR4.Location = New System.Drawing.Point(376, 149)
        Me.lblSWR4.Name = "lblSWR4"
        Me.lblSWR4.PaddingRight = 2
        Me.lblSWR4.Size = New System.Drawing.Size(265, 20)
        Me.lblSWR4.TabIndex = 314
        Me.lblSWR4.Text = "Residual Water Saturation in steam zone [fraction]"
        Me.lblSWR4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClearAll1
        '
        Me.btnClearAll1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll1.Location = New System.Drawing.Point(15, 285)
        Me.btnClearAll1.Name = "btnClearAll1"
        Me.btnClearAll1.Size = New System.Drawing.Size(105, 25)
        Me.btnClearAll1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll1.TabIndex = 19
        Me.btnClearAll1.Text = "Clear All"
        '
        'lblSOR3
        '
        Me.lblSOR3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSOR3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOR3.Location = New System.Drawing.Point(376, 46)
        Me.lblSOR3.Name = "lblSOR3"
        Me.lblSOR3.PaddingRight = 2
        Me.lblSOR3.Size = New System.Drawing.Size(265, 20)
        Me.lblSOR3.TabIndex = 304
        Me.lblSOR3.Text = "Residual Oil Saturation in hot liquid zone [fraction]"
        Me.lblSOR3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRHO1
        '
        Me.lblRHO1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRHO1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHO1.Location = New System.Drawing.Point(15, 70)
        Me.lblRHO1.Name = "lblRHO1"
        Me.lblRHO1.PaddingRight = 2
        Me.lblRHO1.Size = New System.Drawing.Size(265, 20)
        Me.lblRHO1.TabIndex = 274
        Me.lblRHO1.Text = "Oil Density in cold reservoir [lb/ft³]"
        Me.lblRHO1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(15, 148)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(265, 20)
        Me.lblBo.TabIndex = 282
        Me.lblBo.Text = "Gas Specific Gravity (wrt. air) [fraction]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSOR4
        '
        Me.lblSOR4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSOR4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOR4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSOR4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSOR4.Location = New System.Drawing.Point(376, 72)
        Me.lblSOR4.Name = "lblSOR4"
        Me.lblSOR4.PaddingRight = 2
        Me.lblSOR4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSOR4.Size = New System.Drawing.Size(265, 20)
        Me.lblSOR4.TabIndex = 310
        Me.lblSOR4.Text = "Residual Oil Saturation in steam zone [fraction]"
        Me.lblSOR4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSOR1
        '
        Me.lblSOR1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSOR1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOR1.Location = New System.Drawing.Point(376, 20)
        Me.lblSOR1.Name = "lblSOR1"
        Me.lblSOR1.PaddingRight = 2
        Me.lblSOR1.Size = New System.Drawing.Size(265, 20)
        Me.lblSOR1.TabIndex = 302
        Me.lblSOR1.Text = "Residual Oil Saturation in cold oil zone [fraction]"
        Me.lblSOR1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVIS1
        '
        Me.lblVIS1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVIS1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVIS1.Location = New System.Drawing.Point(15, 174)
        Me.lblVIS1.Name = "lblVIS1"
        Me.lblVIS1.PaddingRight = 2
        Me.lblVIS1.Size = New System.Drawing.Size(265, 20)
        Me.lblVIS1.TabIndex = 285
        Me.lblVIS1.Text = "Oil Viscosity in cold reservoir [cP]"
        Me.lblVIS1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWR3
        '
        Me.lblSWR3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSWR3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWR3.Location = New System.Drawing.Point(376, 124)
        Me.lblSWR3.Name = "lblSWR3"
        Me.lblSWR3.PaddingRight = 2
        Me.lblSWR3.Size = New System.Drawing.Size(265, 20)
        Me.lblSWR3.TabIndex = 312
        Me.lblSWR3.Text = "Residual Water Saturation in hot liquid zone [fraction]"
        Me.lblSWR3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGW
        '
        Me.lblSGW.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSGW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSGW.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSGW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSGW.Location = New System.Drawing.Point(15, 122)
        Me.lblSGW.Name = "lblSGW"
        Me.lblSGW.PaddingRight = 2
        Me.lblSGW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSGW.Size = New System.Drawing.Size(265, 20)
        Me.lblSGW.TabIndex = 283
        Me.lblSGW.Text = "Water Specific Gravity (wrt. water) [fraction]"
        Me.lblSGW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWR1
        '
        Me.lblSWR1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSWR1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWR1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSWR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSWR1.Location = New System.Drawing.Point(376, 98)
        Me.lblSWR1.Name = "lblSWR1"
        Me.lblSWR1.PaddingRight = 2
        Me.lblSWR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSWR1.Size = New System.Drawing.Size(265, 20)
        Me.lblSWR1.TabIndex = 309
        Me.lblSWR1.Text = "Residual Water Saturation in cold oil zone [fraction]"
        Me.lblSWR1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnReset1
        '
        Me.btnReset1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReset1.Location = New System.Drawing.Point(15, 316)
        Me.btnReset1.Name = "btnReset1"
        Me.btnReset1.Size = New System.Drawing.Size(105, 25)
        Me.btnReset1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset1.TabIndex = 20
        Me.btnReset1.Text = "Reset Defaults"
        '
        'lblRS
        '
        Me.lblRS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRS.Location = New System.Drawing.Point(376, 304)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.PaddingRight = 2
        Me.lblRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRS.Size = New System.Drawing.Size(265, 20)
        Me.lblRS.TabIndex = 296
        Me.lblRS.Text = "Current Solution Gas/Oil Ratio [scf/stb]"
        Me.lblRS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRHO4
        '
        Me.lblRHO4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRHO4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHO4.Location = New System.Drawing.Point(15, 96)
        Me.lblRHO4.Name = "lblRHO4"
        Me.lblRHO4.PaddingRight = 2
        Me.lblRHO4.Size = New System.Drawing.Size(265, 20)
        Me.lblRHO4.TabIndex = 276
        Me.lblRHO4.Text = "Oil Density at steamflood conditions [lb/ft³]"
        Me.lblRHO4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISA
        '
        Me.lblVISA.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVISA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISA.Location = New System.Drawing.Point(15, 200)
        Me.lblVISA.Name = "lblVISA"
        Me.lblVISA.PaddingRight = 2
        Me.lblVISA.Size = New System.Drawing.Size(265, 20)
        Me.lblVISA.TabIndex = 288
        Me.lblVISA.Text = "Oil Viscosity at steamflood conditions [cP]"
        Me.lblVISA.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSST
        '
        Me.lblSST.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSST.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSST.Location = New System.Drawing.Point(376, 278)
        Me.lblSST.Name = "lblSST"
        Me.lblSST.PaddingRight = 2
        Me.lblSST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSST.Size = New System.Drawing.Size(265, 20)
        Me.lblSST.TabIndex = 294
        Me.lblSST.Text = "Minimum Steam Saturation in steam zone [fraction]"
        Me.lblSST.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWI
        '
        Me.lblSWI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSWI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSWI.Location = New System.Drawing.Point(376, 252)
        Me.lblSWI.Name = "lblSWI"
        Me.lblSWI.PaddingRight = 2
        Me.lblSWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSWI.Size = New System.Drawing.Size(265, 20)
        Me.lblSWI.TabIndex = 292
        Me.lblSWI.Text = "Current Water Saturation in reservoir [fraction]"
        Me.lblSWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblHCAPO
        '
        Me.lblHCAPO.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblHCAPO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHCAPO.Location = New System.Drawing.Point(15, 226)
        Me.lblHCAPO.Name = "lblHCAPO"
        Me.lblHCAPO.PaddingRight = 2
        Me.lblHCAPO.Size = New System.Drawing.Size(265, 20)
        Me.lblHCAPO.TabIndex = 298
        Me.lblHCAPO.Text = "Heat Capacity of Oil [BTU/lb-deg. F]"
        Me.lblHCAPO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblHCAPW
        '
        Me.lblHCAPW.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblHCAPW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHCAPW.Location = New System.Drawing.Point(15, 252)
        Me.lblHCAPW.Name = "lblHCAPW"
        Me.lblHCAPW.PaddingRight = 2
        Me.lblHCAPW.Size = New System.Drawing.Size(265, 20)
        Me.lblHCAPW.TabIndex = 300
        Me.lblHCAPW.Text = "Heat Capacity of Water [BTU/lb-deg. F]"
        Me.lblHCAPW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGI
        '
        Me.lblSGI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSGI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSGI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSGI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSGI.Location = New System.Drawing.Point(376, 226)
        Me.lblSGI.Name = "lblSGI"
        Me.lblSGI.PaddingRight = 2
        Me.lblSGI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSGI.Size = New System.Drawing.Size(265, 20)
        Me.lblSGI.TabIndex = 290
        Me.lblSGI.Text = "Current Gas Saturation in reservoir [fraction]"
        Me.lblSGI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSOI
        '
        Me.lblSOI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSOI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSOI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSOI.Location = New System.Drawing.Point(376, 201)
        Me.lblSOI.Name = "lblSOI"
        Me.lblSOI.PaddingRight = 2
        Me.lblSOI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSOI.Size = New System.Drawing.Size(265, 20)
        Me.lblSOI.TabIndex = 284
        Me.lblSOI.Text = "Current Oil Saturation in reservoir [fraction]"
        Me.lblSOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Fluid and Saturation Data"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.lblNST)
        Me.TabControlPanel9.Controls.Add(Me.cboNST)
        Me.TabControlPanel9.Controls.Add(Me.gridSteam)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 4
        Me.TabControlPanel9.TabItem = Me.TabSteam
        '
        'lblNST
        '
        Me.lblNST.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNST.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNST.Location = New System.Drawing.Point(14, 15)
        Me.lblNST.Name = "lblNST"
        Me.lblNST.PaddingRight = 2
        Me.lblNST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNST.Size = New System.Drawing.Size(215, 20)
        Me.lblNST.TabIndex = 238
        Me.lblNST.Text = "Number of Entries in Steam Table"
        Me.lblNST.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboNST
        '
        Me.cboNST.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNST.ItemHeight = 14
        Me.cboNST.Location = New System.Drawing.Point(234, 15)
        Me.cboNST.Name = "cboNST"
        Me.cboNST.Size = New System.Drawing.Size(90, 20)
        Me.cboNST.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboNST.TabIndex = 237
        '
        'gridSteam
        '
        Me.gridSteam.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSteam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridSteam.ColumnInfo = "8,0,0,0,0,85,Columns:"
        Me.gridSteam.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSteam.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSteam.Location = New System.Drawing.Point(14, 40)
        Me.gridSteam.Name = "gridSteam"
        Me.gridSteam.Rows.Count = 201
        Me.gridSteam.Rows.DefaultSize = 17
        Me.gridSteam.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridSteam.Size = New System.Drawing.Size(715, 311)
        Me.gridSteam.TabIndex = 15
        Me.gridSteam.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabSteam
        '
        Me.TabSteam.AttachedControl = Me.TabControlPanel9
        Me.TabSteam.Name = "TabSteam"
        Me.TabSteam.Text = "Steam Tables"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.lblNVT)
        Me.TabControlPanel8.Controls.Add(Me.cboNVT)
        Me.TabControlPanel8.Controls.Add(Me.gridViscosity)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 3
        Me.TabControlPanel8.TabItem = Me.TabViscosity
        '
        'lblNVT
        '
        Me.lblNVT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNVT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNVT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNVT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNVT.Location = New System.Drawing.Point(14, 15)
        Me.lblNVT.Name = "lblNVT"
        Me.lblNVT.PaddingRight = 2
        Me.lblNVT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNVT.Size = New System.Drawing.Size(215, 20)
        Me.lblNVT.TabIndex = 236
        Me.lblNVT.Text = "Number of Entries in Viscosity Table"
        Me.lblNVT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboNVT
        '
        Me.cboNVT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNVT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNVT.ItemHeight = 14
        Me.cboNVT.Location = New System.Drawing.Point(234, 15)
        Me.cboNVT.Name = "cboNVT"
        Me.cboNVT.Size = New System.Drawing.Size(90, 20)
        Me.cboNVT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboNVT.TabIndex = 235
        '
        'gridViscosity
        '
        Me.gridViscosity.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridViscosity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridViscosity.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.gridViscosity.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridViscosity.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridViscosity.Location = New System.Drawing.Point(14, 40)
        Me.gridViscosity.Name = "gridViscosity"
        Me.gridViscosity.Rows.Count = 31
        Me.gridViscosity.Rows.DefaultSize = 17
        Me.gridViscosity.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridViscosity.Size = New System.Drawing.Size(715, 311)
        Me.gridViscosity.TabIndex = 15
        Me.gridViscosity.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabViscosity
        '
        Me.TabViscosity.AttachedControl = Me.TabControlPanel8
        Me.TabViscosity.Name = "TabViscosity"
        Me.TabViscosity.Text = "Viscosity Tables"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.btnClearAll2)
        Me.TabControlPanel7.Controls.Add(Me.lblKRWROI)
        Me.TabControlPanel7.Controls.Add(Me.btnReset2)
        Me.TabControlPanel7.Controls.Add(Me.txtKRWROI)
        Me.TabControlPanel7.Controls.Add(Me.txtNG)
        Me.TabControlPanel7.Controls.Add(Me.lblKRWROT)
        Me.TabControlPanel7.Controls.Add(Me.lblNG)
        Me.TabControlPanel7.Controls.Add(Me.txtKROCWI)
        Me.TabControlPanel7.Controls.Add(Me.txtNOG)
        Me.TabControlPanel7.Controls.Add(Me.lblKROCWI)
        Me.TabControlPanel7.Controls.Add(Me.lblNOG)
        Me.TabControlPanel7.Controls.Add(Me.txtKRGROI)
        Me.TabControlPanel7.Controls.Add(Me.txtNOW)
        Me.TabControlPanel7.Controls.Add(Me.lblKRGROT)
        Me.TabControlPanel7.Controls.Add(Me.lblNOW)
        Me.TabControlPanel7.Controls.Add(Me.txtKRWROT)
        Me.TabControlPanel7.Controls.Add(Me.txtNWP)
        Me.TabControlPanel7.Controls.Add(Me.lblKRGROI)
        Me.TabControlPanel7.Controls.Add(Me.lblNWP)
        Me.TabControlPanel7.Controls.Add(Me.txtKROCWT)
        Me.TabControlPanel7.Controls.Add(Me.txtNWI)
        Me.TabControlPanel7.Controls.Add(Me.lblKROCWT)
        Me.TabControlPanel7.Controls.Add(Me.lblNWI)
        Me.TabControlPanel7.Controls.Add(Me.txtKRGROT)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(745, 374)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 2
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'btnClearAll2
        '
        Me.btnClearAll2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll2.Location = New System.Drawing.Point(13, 263)
        Me.btnClearAll2.Name = "btnClearAll2"
        Me.btnClearAll2.Size = New System.Drawing.Size(105, 25)
        Me.btnClearAll2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll2.TabIndex = 11
        Me.btnClearAll2.Text = "Clear All"
        '
        'lblKRWROI
        '
        Me.lblKRWROI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKRWROI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKRWROI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKRWROI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKRWROI.Location = New System.Drawing.Point(14, 15)
        Me.lblKRWROI.Name = "lblKRWROI"
        Me.lblKRWROI.PaddingRight = 2
        Me.lblKRWROI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKRWROI.Size = New System.Drawing.Size(265, 20)
        Me.lblKRWROI.TabIndex = 336
        Me.lblKRWROI.Text = "Initial Endpoint of Krw curve [fraction]"
        Me.lblKRWROI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnReset2
        '
        Me.btnReset2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReset2.Location = New System.Drawing.Point(13, 294)
        Me.btnReset2.Name = "btnReset2"
        Me.btnReset2.Size = New System.Drawing.Size(105, 25)
        Me.btnReset2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset2.TabIndex = 12
        Me.btnReset2.Text = "Reset Defaults"
        '
        'lblKRWROT
        '
        Me.lblKRWROT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKRWROT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKRWROT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKRWROT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKRWROT.Location = New System.Drawing.Point(14, 92)
        Me.lblKRWROT.Name = "lblKRWROT"
        Me.lblKRWROT.PaddingRight = 2
        Me.lblKRWROT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKRWROT.Size = New System.Drawing.Size(265, 20)
        Me.lblKRWROT.TabIndex = 338
        Me.lblKRWROT.Text = "Change in midpoint of Krw curve with Temp [1/deg.F]"
        Me.lblKRWROT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNG
        '
        Me.lblNG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNG.Location = New System.Drawing.Point(374, 118)
        Me.lblNG.Name = "lblNG"
        Me.lblNG.PaddingRight = 2
        Me.lblNG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNG.Size = New System.Drawing.Size(265, 20)
        Me.lblNG.TabIndex = 356
        Me.lblNG.Text = "Exponent of Krg"
        Me.lblNG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKROCWI
        '
        Me.lblKROCWI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKROCWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKROCWI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKROCWI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKROCWI.Location = New System.Drawing.Point(14, 41)
        Me.lblKROCWI.Name = "lblKROCWI"
        Me.lblKROCWI.PaddingRight = 2
        Me.lblKROCWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKROCWI.Size = New System.Drawing.Size(265, 20)
        Me.lblKROCWI.TabIndex = 340
        Me.lblKROCWI.Text = "Initial Endpoint of Kro curve [fraction]"
        Me.lblKROCWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNOG
        '
        Me.lblNOG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNOG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNOG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNOG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNOG.Location = New System.Drawing.Point(374, 94)
        Me.lblNOG.Name = "lblNOG"
        Me.lblNOG.PaddingRight = 2
        Me.lblNOG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNOG.Size = New System.Drawing.Size(265, 20)
        Me.lblNOG.TabIndex = 354
        Me.lblNOG.Text = "Exponent of Kro for Oil/Gas System"
        Me.lblNOG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKRGROT
        '
        Me.lblKRGROT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKRGROT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKRGROT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKRGROT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKRGROT.Location = New System.Drawing.Point(14, 144)
        Me.lblKRGROT.Name = "lblKRGROT"
        Me.lblKRGROT.PaddingRight = 2
        Me.lblKRGROT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKRGROT.Size = New System.Drawing.Size(265, 20)
        Me.lblKRGROT.TabIndex = 342
        Me.lblKRGROT.Text = "Change in midpoint of Krg curve with Temp [1/deg.F]"
        Me.lblKRGROT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNOW
        '
        Me.lblNOW.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNOW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNOW.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNOW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNOW.Location = New System.Drawing.Point(374, 68)
        Me.lblNOW.Name = "lblNOW"
        Me.lblNOW.PaddingRight = 2
        Me.lblNOW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNOW.Size = New System.Drawing.Size(265, 20)
        Me.lblNOW.TabIndex = 352
        Me.lblNOW.Text = "Exponent of Kro for Oil/Water System"
        Me.lblNOW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKRGROI
        '
        Me.lblKRGROI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKRGROI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKRGROI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKRGROI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKRGROI.Location = New System.Drawing.Point(14, 67)
        Me.lblKRGROI.Name = "lblKRGROI"
        Me.lblKRGROI.PaddingRight = 2
        Me.lblKRGROI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKRGROI.Size = New System.Drawing.Size(265, 20)
        Me.lblKRGROI.TabIndex = 344
        Me.lblKRGROI.Text = "Initial Endpoint of Krg curve [fraction]"
        Me.lblKRGROI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNWP
        '
        Me.lblNWP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNWP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNWP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNWP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNWP.Location = New System.Drawing.Point(374, 41)
        Me.lblNWP.Name = "lblNWP"
        Me.lblNWP.PaddingRight = 2
        Me.lblNWP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNWP.Size = New System.Drawing.Size(265, 20)
        Me.lblNWP.TabIndex = 350
        Me.lblNWP.Text = "Change in Krw exponent with change in pressure"
        Me.lblNWP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKROCWT
        '
        Me.lblKROCWT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblKROCWT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKROCWT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKROCWT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKROCWT.Location = New System.Drawing.Point(14, 118)
        Me.lblKROCWT.Name = "lblKROCWT"
        Me.lblKROCWT.PaddingRight = 2
        Me.lblKROCWT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKROCWT.Size = New System.Drawing.Size(265, 20)
        Me.lblKROCWT.TabIndex = 346
        Me.lblKROCWT.Text = "Change in midpoint of Kro curve with Temp [1/deg.F]"
        Me.lblKROCWT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNWI
        '
        Me.lblNWI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNWI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNWI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNWI.Location = New System.Drawing.Point(374, 15)
        Me.lblNWI.Name = "lblNWI"
        Me.lblNWI.PaddingRight = 2
        Me.lblNWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNWI.Size = New System.Drawing.Size(265, 20)
        Me.lblNWI.TabIndex = 348
        Me.lblNWI.Text = "Initial exponent of Krw"
        Me.lblNWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Relative Permeability Data"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2

    End Sub

End Class
