Partial Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.lblAvgCo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgCo.Location = New System.Drawing.Point(546, 294)
        Me.lblAvgCo.Name = "lblAvgCo"
        Me.lblAvgCo.PaddingRight = 2
        Me.lblAvgCo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgCo.TabIndex = 314
        Me.lblAvgCo.Text = "Average"
        Me.lblAvgCo.TextAlignment = System.Drawing.StringAlignment.Far
        Me.txtGOR5.Border.Class = "TextBoxBorder"
        Me.txtGOR5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGOR5.Location = New System.Drawing.Point(173, 177)
        Me.txtGOR5.Name = "txtGOR5"
        Me.txtGOR5.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR5.TabIndex = 302
        Me.ToolTip1.SetToolTip(Me.txtGOR5, "Input Solution GOR at the Bubblepoint")
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabPageAdv5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Compressibility"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Pressure Calculations"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.TabControl2)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(749, 391)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabPageAdv6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel9)
        Me.TabControl2.Controls.Add(Me.TabControlPanel8)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(747, 389)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Document
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Tabs.Add(Me.TabItem8)
        Me.TabControl2.Tabs.Add(Me.TabItem9)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabPageAdv6
        '
        Me.TabPageAdv6.Controls.Add(Me.txtSepT6)
        Me.TabPageAdv6.Controls.Add(Me.lblAPIGravity6)
        Me.TabPageAdv6.Controls.Add(Me.lblSepT6)
        Me.TabPageAdv6.Controls.Add(Me.txtAPIGravity6)
        Me.TabPageAdv6.Controls.Add(Me.txtSepP6)
        Me.TabPageAdv6.Controls.Add(Me.lblGasGravity6)
        Me.TabPageAdv6.Controls.Add(Me.lblSepP6)
        Me.TabPageAdv6.Controls.Add(Me.txtGasGravity6)
        Me.TabPageAdv6.Controls.Add(Me.txtPSteps)
        Me.TabPageAdv6.Controls.Add(Me.lblResT6)
        Me.TabPageAdv6.Controls.Add(Me.lblPSteps)
        Me.TabPageAdv6.Controls.Add(Me.txtResT6)
        Me.TabPageAdv6.Controls.Add(Me.txtMinPress)
        Me.TabPageAdv6.Controls.Add(Me.lblGOR6)
        Me.TabPageAdv6.Controls.Add(Me.lblMinPress)
        Me.TabPageAdv6.Controls.Add(Me.txtGOR6)
        Me.TabPageAdv6.Controls.Add(Me.grpCo)
        Me.TabPageAdv6.Controls.Add(Me.lblResP6)
        Me.TabPageAdv6.Controls.Add(Me.grpMuo)
        Me.TabPageAdv6.Controls.Add(Me.txtResP6)
        Me.TabPageAdv6.Controls.Add(Me.grpBo)
        Me.TabPageAdv6.Controls.Add(Me.btnOilCalculate)
        Me.TabPageAdv6.Controls.Add(Me.grpPb)
        Me.TabPageAdv6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageAdv6.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv6.Name = "TabPageAdv6"
        Me.TabPageAdv6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv6.Size = New System.Drawing.Size(747, 367)
        Me.TabPageAdv6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv6.Style.GradientAngle = 90
        Me.TabPageAdv6.TabIndex = 1
        Me.TabPageAdv6.TabItem = Me.TabItem7
        '
        'txtSepT6
        '
        Me.txtSepT6.Border.Class = "TextBoxBorder"
        Me.txtSepT6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT6.Location = New System.Drawing.Point(202, 184)
        Me.txtSepT6.Name = "txtSepT6"
        Me.txtSepT6.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT6.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtSepT6, "Input Separator Temperature")
        '
        'lblAPIGravity6
        '
        Me.lblAPIGravity6.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity6.Location = New System.Drawing.Point(33, 40)
        Me.lblAPIGravity6.Name = "lblAPIGravity6"
        Me.lblAPIGravity6.PaddingRight = 2
        Me.lblAPIGravity6.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity6.TabIndex = 261
        Me.lblAPIGravity6.Text = "API Gravity"
        Me.lblAPIGravity6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSepT6
        '
        Me.lblSepT6.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT6.Location = New System.Drawing.Point(33, 184)
        Me.lblSepT6.Name = "lblSepT6"
        Me.lblSepT6.PaddingRight = 2
        Me.lblSepT6.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT6.TabIndex = 328
        Me.lblSepT6.Text = "Separator T [deg F]"
        Me.lblSepT6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAPIGravity6
        '
        Me.txtAPIGravity6.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity6.Location = New System.Drawing.Point(202, 40)
        Me.txtAPIGravity6.Name = "txtAPIGravity6"
        Me.txtAPIGravity6.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity6.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity6, "Input API Gravity")
        '
        'txtSepP6
        '
        Me.txtSepP6.Border.Class = "TextBoxBorder"
        Me.txtSepP6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP6.Location = New System.Drawing.Point(202, 160)
        Me.txtSepP6.Name = "txtSepP6"
        Me.txtSepP6.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtSepP6, "Input Separator Pressure")
        '
        'lblGasGravity6
        '
        Me.lblGasGravity6.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity6.Location = New System.Drawing.Point(33, 64)
        Me.lblGasGravity6.Name = "lblGasGravity6"
        Me.lblGasGravity6.PaddingRight = 2
        Me.lblGasGravity6.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity6.TabIndex = 262
        Me.lblGasGravity6.Text = "Gas Gravity"
        Me.lblGasGravity6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSepP6
        '
        Me.lblSepP6.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP6.Location = New System.Drawing.Point(33, 160)
        Me.lblSepP6.Name = "lblSepP6"
        Me.lblSepP6.PaddingRight = 2
        Me.lblSepP6.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP6.TabIndex = 327
        Me.lblSepP6.Text = "Separator P [psia]"
        Me.lblSepP6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGasGravity6
        '
        Me.txtGasGravity6.Border.Class = "TextBoxBorder"
        Me.txtGasGravity6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity6.Location = New System.Drawing.Point(202, 64)
        Me.txtGasGravity6.Name = "txtGasGravity6"
        Me.txtGasGravity6.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity6.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtGasGravity6, "Input Gas Gravity")
        '
        'txtPSteps
        '
        Me.txtPSteps.Border.Class = "TextBoxBorder"
        Me.txtPSteps.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPSteps.Location = New System.Drawing.Point(202, 256)
        Me.txtPSteps.Name = "txtPSteps"
        Me.txtPSteps.Size = New System.Drawing.Size(85, 20)
        Me.txtPSteps.TabIndex = 8
        Me.txtPSteps.Text = "40"
        '
        'lblResT6
        '
        Me.lblResT6.BackColor = System.Drawing.Color.Transparent
        Me.lblResT6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT6.Location = New System.Drawing.Point(33, 136)
        Me.lblResT6.Name = "lblResT6"
        Me.lblResT6.PaddingRight = 2
        Me.lblResT6.Size = New System.Drawing.Size(163, 20)
        Me.lblResT6.TabIndex = 263
        Me.lblResT6.Text = "Reservoir T [deg F]"
        Me.lblResT6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPSteps
        '
        Me.lblPSteps.BackColor = System.Drawing.Color.Transparent
        Me.lblPSteps.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPSteps.Location = New System.Drawing.Point(33, 256)
        Me.lblPSteps.Name = "lblPSteps"
        Me.lblPSteps.PaddingRight = 2
        Me.lblPSteps.Size = New System.Drawing.Size(163, 20)
        Me.lblPSteps.TabIndex = 324
        Me.lblPSteps.Text = "Number of Pressure Steps"
        Me.lblPSteps.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT6
        '
        Me.txtResT6.Border.Class = "TextBoxBorder"
        Me.txtResT6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT6.Location = New System.Drawing.Point(202, 136)
        Me.txtResT6.Name = "txtResT6"
        Me.txtResT6.Size = New System.Drawing.Size(85, 20)
        Me.txtResT6.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtResT6, "Input Reservoir Temperature")
        '
        'txtMinPress
        '
        Me.txtMinPress.Border.Class = "TextBoxBorder"
        Me.txtMinPress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMinPress.Location = New System.Drawing.Point(202, 232)
        Me.txtMinPress.Name = "txtMinPress"
        Me.txtMinPress.Size = New System.Drawing.Size(85, 20)
        Me.txtMinPress.TabIndex = 7
        Me.txtMinPress.Text = "14.7"
        '
        'lblGOR6
        '
        Me.lblGOR6.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR6.Location = New System.Drawing.Point(33, 88)
        Me.lblGOR6.Name = "lblGOR6"
        Me.lblGOR6.PaddingRight = 2
        Me.lblGOR6.Size = New System.Drawing.Size(163, 20)
        Me.lblGOR6.TabIndex = 309
        Me.lblGOR6.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMinPress
        '
        Me.lblMinPress.BackColor = System.Drawing.Color.Transparent
        Me.lblMinPress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMinPress.Location = New System.Drawing.Point(33, 232)
        Me.lblMinPress.Name = "lblMinPress"
        Me.lblMinPress.PaddingRight = 2
        Me.lblMinPress.Size = New System.Drawing.Size(163, 20)
        Me.lblMinPress.TabIndex = 322
        Me.lblMinPress.Text = "Minimum Pressure [psia]"
        Me.lblMinPress.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR6
        '
        Me.txtGOR6.Border.Class = "TextBoxBorder"
        Me.txtGOR6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGOR6.Location = New System.Drawing.Point(202, 88)
        Me.txtGOR6.Name = "txtGOR6"
        Me.txtGOR6.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR6.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtGOR6, "Input Solution GOR")
        '
        'grpCo
        '
        Me.grpCo.BackColor = System.Drawing.Color.Transparent
        Me.grpCo.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpCo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpCo.Controls.Add(Me.Label5)
        Me.grpCo.Controls.Add(Me.cboCo)
        Me.grpCo.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpCo.Location = New System.Drawing.Point(307, 232)
        Me.grpCo.Name = "grpCo"
        Me.grpCo.Size = New System.Drawing.Size(418, 54)
        '
        '
        '
        Me.grpCo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpCo.Style.BackColorGradientAngle = 90
        Me.grpCo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpCo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCo.Style.BorderBottomWidth = 1
        Me.grpCo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpCo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCo.Style.BorderLeftWidth = 1
        Me.grpCo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCo.Style.BorderRightWidth = 1
        Me.grpCo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCo.Style.BorderTopWidth = 1
        Me.grpCo.Style.CornerDiameter = 4
        Me.grpCo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpCo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpCo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpCo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpCo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpCo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpCo.TabIndex = 320
        Me.grpCo.Text = "Oil Compressibility v's Pressure"
        '
        'Label5
        '
        Me.Label5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label5.Location = New System.Drawing.Point(22, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 20)
        Me.Label5.TabIndex = 319
        Me.Label5.Text = "Select"
        '
        'cboCo
        '
        Me.cboCo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCo.ItemHeight = 14
        Me.cboCo.Location = New System.Drawing.Point(99, 6)
        Me.cboCo.Name = "cboCo"
        Me.cboCo.Size = New System.Drawing.Size(296, 20)
        Me.cboCo.TabIndex = 317
        '
        'lblResP6
        '
        Me.lblResP6.BackColor = System.Drawing.Color.Transparent
        Me.lblResP6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP6.Location = New System.Drawing.Point(33, 112)
        Me.lblResP6.Name = "lblResP6"
        Me.lblResP6.PaddingRight = 2
        Me.lblResP6.Size = New System.Drawing.Size(163, 20)
        Me.lblResP6.TabIndex = 314
        Me.lblResP6.Text = "Reservoir P [psia]"
        Me.lblResP6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpMuo
        '
        Me.grpMuo.BackColor = System.Drawing.Color.Transparent
        Me.grpMuo.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMuo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpMuo.Controls.Add(Me.Label4)
        Me.grpMuo.Controls.Add(Me.cboMuo)
        Me.grpMuo.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpMuo.Location = New System.Drawing.Point(307, 168)
        Me.grpMuo.Name = "grpMuo"
        Me.grpMuo.Size = New System.Drawing.Size(418, 54)
        '
        '
        '
        Me.grpMuo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMuo.Style.BackColorGradientAngle = 90
        Me.grpMuo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMuo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMuo.Style.BorderBottomWidth = 1
        Me.grpMuo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMuo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMuo.Style.BorderLeftWidth = 1
        Me.grpMuo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMuo.Style.BorderRightWidth = 1
        Me.grpMuo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMuo.Style.BorderTopWidth = 1
        Me.grpMuo.Style.CornerDiameter = 4
        Me.grpMuo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMuo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMuo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMuo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpMuo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpMuo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpMuo.TabIndex = 319
        Me.grpMuo.Text = "Oil Viscosity v's Pressure"
        '
        'Label4
        '
        Me.Label4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label4.Location = New System.Drawing.Point(22, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 20)
        Me.Label4.TabIndex = 319
        Me.Label4.Text = "Select"
        '
        'cboMuo
        '
        Me.cboMuo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMuo.ItemHeight = 14
        Me.cboMuo.Location = New System.Drawing.Point(99, 6)
        Me.cboMuo.Name = "cboMuo"
        Me.cboMuo.Size = New System.Drawing.Size(296, 20)
        Me.cboMuo.TabIndex = 317
        '
        'txtResP6
        '
        Me.txtResP6.Border.Class = "TextBoxBorder"
        Me.txtResP6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResP6.Location = New System.Drawing.Point(202, 112)
        Me.txtResP6.Name = "txtResP6"
        Me.txtResP6.Size = New System.Drawing.Size(85, 20)
        Me.txtResP6.TabIndex = 3
        '
        'grpBo
        '
        Me.grpBo.BackColor = System.Drawing.Color.Transparent
        Me.grpBo.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpBo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpBo.Controls.Add(Me.Label3)
        Me.grpBo.Controls.Add(Me.cboBo)
        Me.grpBo.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpBo.Location = New System.Drawing.Point(307, 104)
        Me.grpBo.Name = "grpBo"
        Me.grpBo.Size = New System.Drawing.Size(418, 54)
        '
        '
        '
        Me.grpBo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpBo.Style.BackColorGradientAngle = 90
        Me.grpBo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpBo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBo.Style.BorderBottomWidth = 1
        Me.grpBo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpBo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBo.Style.BorderLeftWidth = 1
        Me.grpBo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBo.Style.BorderRightWidth = 1
        Me.grpBo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBo.Style.BorderTopWidth = 1
        Me.grpBo.Style.CornerDiameter = 4
        Me.grpBo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpBo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpBo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpBo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpBo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpBo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpBo.TabIndex = 318
        Me.grpBo.Text = "Oil Formation Volume Factor v's Pressure"
        '
        'Label3
        '
        Me.Label3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label3.Location = New System.Drawing.Point(22, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 20)
        Me.Label3.TabIndex = 319
        Me.Label3.Text = "Select"
        '
        'cboBo
        '
        Me.cboBo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboBo.ItemHeight = 14
        Me.cboBo.Location = New System.Drawing.Point(99, 6)
        Me.cboBo.Name = "cboBo"
        Me.cboBo.Size = New System.Drawing.Size(296, 20)
        Me.cboBo.TabIndex = 317
        '
        'btnOilCalculate
        '
        Me.btnOilCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOilCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOilCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOilCalculate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOilCalculate.Location = New System.Drawing.Point(644, 316)
        Me.btnOilCalculate.Name = "btnOilCalculate"
        Me.btnOilCalculate.Size = New System.Drawing.Size(85, 23)
        Me.btnOilCalculate.TabIndex = 316
        Me.btnOilCalculate.Text = "Calculate"
        '
        'grpPb
        '
        Me.grpPb.BackColor = System.Drawing.Color.Transparent
        Me.grpPb.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPb.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPb.Controls.Add(Me.Label1)
        Me.grpPb.Controls.Add(Me.cboPb)
        Me.grpPb.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPb.Location = New System.Drawing.Point(307, 40)
        Me.grpPb.Name = "grpPb"
        Me.grpPb.Size = New System.Drawing.Size(418, 54)
        '
        '
        '
        Me.grpPb.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPb.Style.BackColorGradientAngle = 90
        Me.grpPb.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPb.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPb.Style.BorderBottomWidth = 1
        Me.grpPb.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPb.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPb.Style.BorderLeftWidth = 1
        Me.grpPb.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPb.Style.BorderRightWidth = 1
        Me.grpPb.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPb.Style.BorderTopWidth = 1
        Me.grpPb.Style.CornerDiameter = 4
        Me.grpPb.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPb.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPb.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPb.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpPb.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpPb.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPb.TabIndex = 317
        Me.grpPb.Text = "Pb v's Pressure"
        '
        'Label1
        '
        Me.Label1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label1.Location = New System.Drawing.Point(22, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 20)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Select"
        '
        'cboPb
        '
        Me.cboPb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPb.ItemHeight = 14
        Me.cboPb.Location = New System.Drawing.Point(99, 6)
        Me.cboPb.Name = "cboPb"
        Me.cboPb.Size = New System.Drawing.Size(296, 20)
        Me.cboPb.TabIndex = 317
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabPageAdv6
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Input Assumptions"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.chartOil)
        Me.TabControlPanel9.Controls.Add(Me.cboOilChart)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(747, 367)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 3
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'chartOil
        '
        Me.chartOil.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea7.Name = "Default"
        Me.chartOil.ChartAreas.Add(ChartArea7)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartOil, Me.ctmnuOil)
        Legend6.Enabled = False
        Legend6.Name = "Default"
        Me.chartOil.Legends.Add(Legend6)
        Me.chartOil.Location = New System.Drawing.Point(2, 3)
        Me.chartOil.Name = "chartOil"
        Me.chartOil.Size = New System.Drawing.Size(742, 323)
        Me.chartOil.TabIndex = 243
        Me.chartOil.Text = "Chart1"
        '
        'cboOilChart
        '
        Me.cboOilChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboOilChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOilChart.ItemHeight = 14
        Me.cboOilChart.Location = New System.Drawing.Point(558, 332)
        Me.cboOilChart.Name = "cboOilChart"
        Me.cboOilChart.Size = New System.Drawing.Size(185, 20)
        Me.cboOilChart.TabIndex = 240
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Chart"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.gridOil)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(747, 367)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 2
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'gridOil
        '
        Me.gridOil.AutoClipboard = True
        Me.gridOil.ColumnInfo = "10,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridOil, Me.ctmnuOil)
        Me.gridOil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOil.Location = New System.Drawing.Point(1, 1)
        Me.gridOil.Name = "gridOil"
        Me.gridOil.Rows.DefaultSize = 17
        Me.gridOil.Size = New System.Drawing.Size(745, 365)
        Me.gridOil.TabIndex = 1
        Me.gridOil.Visible = False
        Me.gridOil.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Table"
        '
        'lblwPSteps
        '
        Me.lblwPSteps.BackColor = System.Drawing.Color.Transparent
        Me.lblwPSteps.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblwPSteps.Location = New System.Drawing.Point(7, 142)
        Me.lblwPSteps.Name = "lblwPSteps"
        Me.lblwPSteps.PaddingRight = 2
        Me.lblwPSteps.Size = New System.Drawing.Size(163, 20)
        Me.lblwPSteps.TabIndex = 328
        Me.lblwPSteps.Text = "Number of Pressure Steps"
        Me.lblwPSteps.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.Bar1)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.PanelOil)
        Me.PanelEx1.Controls.Add(Me.PanelGas)
        Me.PanelEx1.Controls.Add(Me.PanelWater)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(774, 540)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 198
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuGas, Me.ctmnuOil, Me.ctmnuCopyTableWater})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(47, 506)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(372, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 177
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuOil
        '
        Me.ctmnuOil.AutoExpandOnClick = True
        Me.ctmnuOil.Name = "ctmnuOil"
        Me.ctmnuOil.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuCopyTableOil, Me.mnuCopyChartOil, Me.mnuSaveChartOil})
        Me.ctmnuOil.Text = "Context Menu"
        '
        'mnuCopyTableOil
        '
        Me.mnuCopyTableOil.ImageIndex = 4
        Me.mnuCopyTableOil.Name = "mnuCopyTableOil"
        Me.mnuCopyTableOil.Text = "Copy Oil Table"
        Me.mnuCopyTableOil.Tooltip = "Copy Oil Results Table to Clipboard"
        '
        'mnuCopyChartOil
        '
        Me.mnuCopyChartOil.BeginGroup = True
        Me.mnuCopyChartOil.ImageIndex = 7
        Me.mnuCopyChartOil.Name = "mnuCopyChartOil"
        Me.mnuCopyChartOil.Text = "Copy Oil Chart to Clipboard"
        Me.mnuCopyChartOil.Tooltip = "Copy Oil Chart to Clipboard"
        '
        'mnuSaveChartOil
        '
        Me.mnuSaveChartOil.ImageIndex = 1
        Me.mnuSaveChartOil.Name = "mnuSaveChartOil"
        Me.mnuSaveChartOil.Text = "Save Oil Chart to File"
        Me.mnuSaveChartOil.Tooltip = "Save Oil Chart to File"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "GASDROP.ICO")
        Me.ImageList2.Images.SetKeyName(11, "OILDROP.ICO")
        Me.ImageList2.Images.SetKeyName(12, "WATDROP.ICO")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        '
        'ctmnuGas
        '
        Me.ctmnuGas.AutoExpandOnClick = True
        Me.ctmnuGas.Name = "ctmnuGas"
        Me.ctmnuGas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuCopyTableGas, Me.mnuCopyChartGas, Me.mnuSaveChartGas})
        Me.ctmnuGas.Text = "Context Menu"
        '
        'mnuCopyTableGas
        '
        Me.mnuCopyTableGas.ImageIndex = 4
        Me.mnuCopyTableGas.Name = "mnuCopyTableGas"
        Me.mnuCopyTableGas.Text = "Copy Gas Table"
        Me.mnuCopyTableGas.Tooltip = "Copy Gas Results Table to Clipboard"
        '
        'mnuCopyChartGas
        '
        Me.mnuCopyChartGas.BeginGroup = True
        Me.mnuCopyChartGas.ImageIndex = 7
        Me.mnuCopyChartGas.Name = "mnuCopyChartGas"
        Me.mnuCopyChartGas.Text = "Copy Gas Chart to Clipboard"
        Me.mnuCopyChartGas.Tooltip = "Copy Gas Chart to Clipboard"
        '
        'mnuSaveChartGas
        '
        Me.mnuSaveChartGas.ImageIndex = 1
        Me.mnuSaveChartGas.Name = "mnuSaveChartGas"
        Me.mnuSaveChartGas.Text = "Save Gas Chart to File"
        Me.mnuSaveChartGas.Tooltip = "Save Gas Chart to File"
        '
        'ctmnuCopyTableWater
        '
        Me.ctmnuCopyTableWater.AutoExpandOnClick = True
        Me.ctmnuCopyTableWater.Name = "ctmnuCopyTableWater"
        Me.ctmnuCopyTableWater.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuCopyTableWater, Me.mnuCopyChartWater, Me.mnuSaveChartWater})
        Me.ctmnuCopyTableWater.Text = "Context Menu"
        '
        'mnuCopyTableWater
        '
        Me.mnuCopyTableWater.ImageIndex = 4
        Me.mnuCopyTableWater.Name = "mnuCopyTableWater"
        Me.mnuCopyTableWater.Text = "Copy Water Table"
        Me.mnuCopyTableWater.Tooltip = "Copy Water Results Table to Clipboard"
        '
        'mnuCopyChartWater
        '
        Me.mnuCopyChartWater.BeginGroup = True
        Me.mnuCopyChartWater.ImageIndex = 7
        Me.mnuCopyChartWater.Name = "mnuCopyChartWater"
        Me.mnuCopyChartWater.Text = "Copy Water Chart to Clipboard"
        Me.mnuCopyChartWater.Tooltip = "Copy Water Chart to Clipboard"
        '
        'mnuSaveChartWater
        '
        Me.mnuSaveChartWater.ImageIndex = 1

    End Sub

End Class
