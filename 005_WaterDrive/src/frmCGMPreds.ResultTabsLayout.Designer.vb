Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.grpFillup.Name = "grpFillup"
        Me.grpFillup.Size = New System.Drawing.Size(746, 109)
        Me.grpFillup.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpFillup.Style.BackColorGradientAngle = 90
        Me.grpFillup.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpFillup.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpFillup.Style.BorderBottomWidth = 1
        Me.grpFillup.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpFillup.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpFillup.Style.BorderLeftWidth = 1
        Me.grpFillup.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpFillup.Style.BorderRightWidth = 1
        Me.grpFillup.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpFillup.Style.BorderTopWidth = 1
        Me.grpFillup.Style.CornerDiameter = 4
        Me.grpFillup.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpFillup.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpFillup.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpFillup.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpFillup.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpFillup.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpFillup.TabIndex = 82
        Me.grpFillup.Text = "Interference to Fillup"
        '
        'lblWiBreakthrough
        '
        Me.lblWiBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWiBreakthrough.Location = New System.Drawing.Point(3, 60)
        Me.lblWiBreakthrough.Name = "lblWiBreakthrough"
        Me.lblWiBreakthrough.PaddingRight = 2
        Me.lblWiBreakthrough.Size = New System.Drawing.Size(277, 20)
        Me.lblWiBreakthrough.TabIndex = 83
        Me.lblWiBreakthrough.Text = "Cumulative injection at breakthrough [bbls]"
        Me.lblWiBreakthrough.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtWiBreakthrough
        '
        Me.txtWiBreakthrough.Border.Class = "TextBoxBorder"
        Me.txtWiBreakthrough.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWiBreakthrough, True)
        Me.txtWiBreakthrough.Location = New System.Drawing.Point(285, 60)
        Me.txtWiBreakthrough.Name = "txtWiBreakthrough"
        Me.txtWiBreakthrough.Size = New System.Drawing.Size(80, 20)
        Me.txtWiBreakthrough.TabIndex = 82
        '
        'lblNpBreakthrough
        '
        Me.lblNpBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpBreakthrough.Location = New System.Drawing.Point(375, 59)
        Me.lblNpBreakthrough.Name = "lblNpBreakthrough"
        Me.lblNpBreakthrough.PaddingRight = 2
        Me.lblNpBreakthrough.Size = New System.Drawing.Size(220, 20)
        Me.lblNpBreakthrough.TabIndex = 81
        Me.lblNpBreakthrough.Text = "Cumulative oil at breakthrough [bbls]"
        Me.lblNpBreakthrough.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTimeBreakthrough
        '
        Me.lblTimeBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBreakthrough.Location = New System.Drawing.Point(60, 9)
        Me.lblTimeBreakthrough.Name = "lblTimeBreakthrough"
        Me.lblTimeBreakthrough.PaddingRight = 2
        Me.lblTimeBreakthrough.Size = New System.Drawing.Size(220, 20)
        Me.lblTimeBreakthrough.TabIndex = 75
        Me.lblTimeBreakthrough.Text = "Time to water breakthrough [days]"
        Me.lblTimeBreakthrough.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtNpBreakthrough
        '
        Me.txtNpBreakthrough.Border.Class = "TextBoxBorder"
        Me.txtNpBreakthrough.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpBreakthrough, True)
        Me.txtNpBreakthrough.Location = New System.Drawing.Point(600, 59)
        Me.txtNpBreakthrough.Name = "txtNpBreakthrough"
        Me.txtNpBreakthrough.Size = New System.Drawing.Size(80, 20)
        Me.txtNpBreakthrough.TabIndex = 80
        '
        'lblEaBT
        '
        Me.lblEaBT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEaBT.Location = New System.Drawing.Point(60, 34)
        Me.lblEaBT.Name = "lblEaBT"
        Me.lblEaBT.PaddingRight = 2
        Me.lblEaBT.Size = New System.Drawing.Size(220, 20)
        Me.lblEaBT.TabIndex = 77
        Me.lblEaBT.Text = "Areal sweep efficiency at breakthrough"
        Me.lblEaBT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQoiBreakthrough
        '
        Me.lblQoiBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQoiBreakthrough.Location = New System.Drawing.Point(375, 34)
        Me.lblQoiBreakthrough.Name = "lblQoiBreakthrough"
        Me.lblQoiBreakthrough.PaddingRight = 2
        Me.lblQoiBreakthrough.Size = New System.Drawing.Size(220, 20)
        Me.lblQoiBreakthrough.TabIndex = 79
        Me.lblQoiBreakthrough.Text = "Oil rate at breakthrough [bbl/d]"
        Me.lblQoiBreakthrough.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEaBT
        '
        Me.txtEaBT.Border.Class = "TextBoxBorder"
        Me.txtEaBT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEaBT, True)
        Me.txtEaBT.Location = New System.Drawing.Point(285, 34)
        Me.txtEaBT.Name = "txtEaBT"
        Me.txtEaBT.Size = New System.Drawing.Size(80, 20)
        Me.txtEaBT.TabIndex = 76
        '
        'txtQoiBreakthrough
        '
        Me.txtQoiBreakthrough.Border.Class = "TextBoxBorder"
        Me.txtQoiBreakthrough.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQoiBreakthrough, True)
        Me.txtQoiBreakthrough.Location = New System.Drawing.Point(600, 34)
        Me.txtQoiBreakthrough.Name = "txtQoiBreakthrough"
        Me.txtQoiBreakthrough.Size = New System.Drawing.Size(80, 20)
        Me.txtQoiBreakthrough.TabIndex = 78
        '
        'txtQwiBreakthrough
        '
        Me.txtQwiBreakthrough.Border.Class = "TextBoxBorder"
        Me.txtQwiBreakthrough.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQwiBreakthrough, True)
        Me.txtQwiBreakthrough.Location = New System.Drawing.Point(600, 9)
        Me.txtQwiBreakthrough.Name = "txtQwiBreakthrough"
        Me.txtQwiBreakthrough.Size = New System.Drawing.Size(80, 20)
        Me.txtQwiBreakthrough.TabIndex = 76
        '
        'lblQwiBreakthrough
        '
        Me.lblQwiBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQwiBreakthrough.Location = New System.Drawing.Point(375, 9)
        Me.lblQwiBreakthrough.Name = "lblQwiBreakthrough"
        Me.lblQwiBreakthrough.PaddingRight = 2
        Me.lblQwiBreakthrough.Size = New System.Drawing.Size(220, 20)
        Me.lblQwiBreakthrough.TabIndex = 77
        Me.lblQwiBreakthrough.Text = "Water injection rate breakthrough [bbl/d]"
        Me.lblQwiBreakthrough.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTimeBreakthrough
        '
        Me.txtTimeBreakthrough.Border.Class = "TextBoxBorder"
        Me.txtTimeBreakthrough.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBreakthrough, True)
        Me.txtTimeBreakthrough.Location = New System.Drawing.Point(285, 9)
        Me.txtTimeBreakthrough.Name = "txtTimeBreakthrough"
        Me.txtTimeBreakthrough.Size = New System.Drawing.Size(80, 20)
        Me.txtTimeBreakthrough.TabIndex = 74
        '
        'gridBreakthrough
        '
        Me.gridBreakthrough.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridBreakthrough.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridBreakthrough.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridBreakthrough.AutoClipboard = True
        Me.gridBreakthrough.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridBreakthrough, Me.ctmnuTable)
        Me.gridBreakthrough.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridBreakthrough.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridBreakthrough.Location = New System.Drawing.Point(4, 125)
        Me.gridBreakthrough.Name = "gridBreakthrough"
        Me.gridBreakthrough.Rows.Count = 1001
        Me.gridBreakthrough.Rows.DefaultSize = 17
        Me.gridBreakthrough.Size = New System.Drawing.Size(747, 297)
        Me.gridBreakthrough.TabIndex = 81
        Me.gridBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem14
        '
        Me.TabItem14.AttachedControl = Me.TabControlPanel14
        Me.TabItem14.Name = "TabItem14"
        Me.TabItem14.Text = "Fillup to Water Breakthrough"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.grpInterference)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 2
        Me.TabControlPanel13.TabItem = Me.TabItem13
        '
        'grpInterference
        '
        Me.grpInterference.BackColor = System.Drawing.Color.Transparent
        Me.grpInterference.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpInterference.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpInterference.Controls.Add(Me.txtQwi_fu)
        Me.grpInterference.Controls.Add(Me.lblQwi_fu)
        Me.grpInterference.Controls.Add(Me.lblEafu)
        Me.grpInterference.Controls.Add(Me.txtEafu)
        Me.grpInterference.Controls.Add(Me.lblWif)
        Me.grpInterference.Controls.Add(Me.txtWif)
        Me.grpInterference.Controls.Add(Me.lblTimeFillup)
        Me.grpInterference.Controls.Add(Me.txtQwiFillup)
        Me.grpInterference.Controls.Add(Me.txtTimeFillup)
        Me.grpInterference.Controls.Add(Me.lblConductRatio)
        Me.grpInterference.Controls.Add(Me.lblQwiFillup)
        Me.grpInterference.Controls.Add(Me.txtConductRatio)
        Me.grpInterference.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpInterference.Location = New System.Drawing.Point(4, 10)
        Me.grpInterference.Name = "grpInterference"
        Me.grpInterference.Size = New System.Drawing.Size(746, 191)
        Me.grpInterference.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpInterference.Style.BackColorGradientAngle = 90
        Me.grpInterference.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpInterference.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInterference.Style.BorderBottomWidth = 1
        Me.grpInterference.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpInterference.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInterference.Style.BorderLeftWidth = 1
        Me.grpInterference.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInterference.Style.BorderRightWidth = 1
        Me.grpInterference.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInterference.Style.BorderTopWidth = 1
        Me.grpInterference.Style.CornerDiameter = 4
        Me.grpInterference.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpInterference.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpInterference.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpInterference.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpInterference.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpInterference.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpInterference.TabIndex = 81
        Me.grpInterference.Text = "Interference to Fillup"
        '
        'txtQwi_fu
        '
        Me.txtQwi_fu.Border.Class = "TextBoxBorder"
        Me.txtQwi_fu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQwi_fu, True)
        Me.txtQwi_fu.Location = New System.Drawing.Point(600, 35)
        Me.txtQwi_fu.Name = "txtQwi_fu"
        Me.txtQwi_fu.Size = New System.Drawing.Size(80, 20)
        Me.txtQwi_fu.TabIndex = 80
        '
        'lblQwi_fu
        '
        Me.lblQwi_fu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQwi_fu.Location = New System.Drawing.Point(375, 35)
        Me.lblQwi_fu.Name = "lblQwi_fu"
        Me.lblQwi_fu.PaddingRight = 2
        Me.lblQwi_fu.Size = New System.Drawing.Size(220, 20)
        Me.lblQwi_fu.TabIndex = 81
        Me.lblQwi_fu.Text = "Initial water injection rate  [bbl/d]"
        Me.lblQwi_fu.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEafu
        '
        Me.lblEafu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEafu.Location = New System.Drawing.Point(375, 10)
        Me.lblEafu.Name = "lblEafu"
        Me.lblEafu.PaddingRight = 2
        Me.lblEafu.Size = New System.Drawing.Size(220, 20)
        Me.lblEafu.TabIndex = 79
        Me.lblEafu.Text = "Areal Sweep Efficiency at fillup"
        Me.lblEafu.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEafu
        '
        Me.txtEafu.Border.Class = "TextBoxBorder"
        Me.txtEafu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEafu, True)
        Me.txtEafu.Location = New System.Drawing.Point(600, 10)
        Me.txtEafu.Name = "txtEafu"
        Me.txtEafu.Size = New System.Drawing.Size(80, 20)
        Me.txtEafu.TabIndex = 78
        '
        'lblWif
        '
        Me.lblWif.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWif.Location = New System.Drawing.Point(60, 9)
        Me.lblWif.Name = "lblWif"
        Me.lblWif.PaddingRight = 2
        Me.lblWif.Size = New System.Drawing.Size(220, 20)
        Me.lblWif.TabIndex = 77
        Me.lblWif.Text = "Cumulative Water Injected at fillup [bbl]"
        Me.lblWif.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtWif
        '
        Me.txtWif.Border.Class = "TextBoxBorder"
        Me.txtWif.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWif, True)
        Me.txtWif.Location = New System.Drawing.Point(285, 9)
        Me.txtWif.Name = "txtWif"
        Me.txtWif.Size = New System.Drawing.Size(80, 20)
        Me.txtWif.TabIndex = 76
        '
        'lblTimeFillup
        '
        Me.lblTimeFillup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeFillup.Location = New System.Drawing.Point(61, 35)
        Me.lblTimeFillup.Name = "lblTimeFillup"
        Me.lblTimeFillup.PaddingRight = 2
        Me.lblTimeFillup.Size = New System.Drawing.Size(220, 20)
        Me.lblTimeFillup.TabIndex = 71
        Me.lblTimeFillup.Text = "Time to fillup [days]"
        Me.lblTimeFillup.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtQwiFillup
        '
        Me.txtQwiFillup.Border.Class = "TextBoxBorder"
        Me.txtQwiFillup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQwiFillup, True)
        Me.txtQwiFillup.Location = New System.Drawing.Point(601, 61)
        Me.txtQwiFillup.Name = "txtQwiFillup"
        Me.txtQwiFillup.Size = New System.Drawing.Size(80, 20)
        Me.txtQwiFillup.TabIndex = 72
        '
        'txtTimeFillup
        '
        Me.txtTimeFillup.Border.Class = "TextBoxBorder"
        Me.txtTimeFillup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeFillup, True)
        Me.txtTimeFillup.Location = New System.Drawing.Point(286, 35)
        Me.txtTimeFillup.Name = "txtTimeFillup"
        Me.txtTimeFillup.Size = New System.Drawing.Size(80, 20)
        Me.txtTimeFillup.TabIndex = 70
        '
        'lblConductRatio
        '
        Me.lblConductRatio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblConductRatio.Location = New System.Drawing.Point(376, 86)
        Me.lblConductRatio.Name = "lblConductRatio"
        Me.lblConductRatio.PaddingRight = 2
        Me.lblConductRatio.Size = New System.Drawing.Size(220, 20)
        Me.lblConductRatio.TabIndex = 75
        Me.lblConductRatio.Text = "Conductance ratio"
        Me.lblConductRatio.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQwiFillup
        '
        Me.lblQwiFillup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQwiFillup.Location = New System.Drawing.Point(376, 61)
        Me.lblQwiFillup.Name = "lblQwiFillup"
        Me.lblQwiFillup.PaddingRight = 2
        Me.lblQwiFillup.Size = New System.Drawing.Size(220, 20)
        Me.lblQwiFillup.TabIndex = 73
        Me.lblQwiFillup.Text = "Water injection rate at fillup [bbl/d]"
        Me.lblQwiFillup.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtConductRatio
        '
        Me.txtConductRatio.Border.Class = "TextBoxBorder"
        Me.txtConductRatio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtConductRatio, True)
        Me.txtConductRatio.Location = New System.Drawing.Point(601, 86)
        Me.txtConductRatio.Name = "txtConductRatio"
        Me.txtConductRatio.Size = New System.Drawing.Size(80, 20)
        Me.txtConductRatio.TabIndex = 74
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Interference to Fillup"
        '
        'TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.gridPostBreakthrough)
        Me.TabControlPanel15.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel15.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel15.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel15.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel15.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel15.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel15.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel15.Style.GradientAngle = 90
        Me.TabControlPanel15.TabIndex = 4
        Me.TabControlPanel15.TabItem = Me.TabItem15
        '
        'gridPostBreakthrough
        '
        Me.gridPostBreakthrough.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridPostBreakthrough.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridPostBreakthrough.AutoClipboard = True
        Me.gridPostBreakthrough.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridPostBreakthrough, Me.ctmnuTable)
        Me.gridPostBreakthrough.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPostBreakthrough.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridPostBreakthrough.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridPostBreakthrough.Location = New System.Drawing.Point(1, 1)
        Me.gridPostBreakthrough.Name = "gridPostBreakthrough"
        Me.gridPostBreakthrough.Rows.Count = 1001
        Me.gridPostBreakthrough.Rows.DefaultSize = 17
        Me.gridPostBreakthrough.Size = New System.Drawing.Size(753, 424)
        Me.gridPostBreakthrough.TabIndex = 82
        Me.gridPostBreakthrough.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem15
        '
        Me.TabItem15.AttachedControl = Me.TabControlPanel15
        Me.TabItem15.Name = "TabItem15"
        Me.TabItem15.Text = "Post Water Breakthrough"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.TabControl6)
        Me.TabControlPanel7.Controls.Add(Me.lblMobility)
        Me.TabControlPanel7.Controls.Add(Me.txtSwbar)
        Me.TabControlPanel7.Controls.Add(Me.txtMobility)
        Me.TabControlPanel7.Controls.Add(Me.lblSwbar)
        Me.TabControlPanel7.Controls.Add(Me.lblBTSwbarMobility)
        Me.TabControlPanel7.Controls.Add(Me.txtBTSwbarMobility)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(757, 490)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 1
        Me.TabControlPanel7.TabItem = Me.TabItem9
        '
        'lblMobility
        '
        Me.lblMobility.BackColor = System.Drawing.Color.Transparent
        Me.lblMobility.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMobility.Location = New System.Drawing.Point(5, 10)
        Me.lblMobility.Name = "lblMobility"
        Me.lblMobility.PaddingRight = 2
        Me.lblMobility.Size = New System.Drawing.Size(125, 20)
        Me.lblMobility.TabIndex = 61
        Me.lblMobility.Text = "Endpoint Mobility Ratio"
        Me.lblMobility.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSwbar
        '
        Me.txtSwbar.Border.Class = "TextBoxBorder"
        Me.txtSwbar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwbar, True)
        Me.txtSwbar.Location = New System.Drawing.Point(655, 10)
        Me.txtSwbar.Name = "txtSwbar"
        Me.txtSwbar.Size = New System.Drawing.Size(80, 20)
        Me.txtSwbar.TabIndex = 64
        '
        'txtMobility
        '
        Me.txtMobility.Border.Class = "TextBoxBorder"
        Me.txtMobility.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobility, True)
        Me.txtMobility.Location = New System.Drawing.Point(135, 10)
        Me.txtMobility.Name = "txtMobility"
        Me.txtMobility.Size = New System.Drawing.Size(80, 20)
        Me.txtMobility.TabIndex = 60
        '
        'lblSwbar
        '
        Me.lblSwbar.BackColor = System.Drawing.Color.Transparent
        Me.lblSwbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwbar.Location = New System.Drawing.Point(490, 10)
        Me.lblSwbar.Name = "lblSwbar"
        Me.lblSwbar.PaddingRight = 2
        Me.lblSwbar.Size = New System.Drawing.Size(160, 20)
        Me.lblSwbar.TabIndex = 65
        Me.lblSwbar.Text = "Breakthrough Swbar [fraction]"
        Me.lblSwbar.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBTSwbarMobility
        '
        Me.lblBTSwbarMobility.BackColor = System.Drawing.Color.Transparent
        Me.lblBTSwbarMobility.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBTSwbarMobility.Location = New System.Drawing.Point(220, 10)
        Me.lblBTSwbarMobility.Name = "lblBTSwbarMobility"
        Me.lblBTSwbarMobility.PaddingRight = 2
        Me.lblBTSwbarMobility.Size = New System.Drawing.Size(180, 20)
        Me.lblBTSwbarMobility.TabIndex = 63
        Me.lblBTSwbarMobility.Text = "Breakthrough Swbar Mobility Ratio"
        Me.lblBTSwbarMobility.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBTSwbarMobility
        '
        Me.txtBTSwbarMobility.Border.Class = "TextBoxBorder"
        Me.txtBTSwbarMobility.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBTSwbarMobility, True)
        Me.txtBTSwbarMobility.Location = New System.Drawing.Point(405, 10)
        Me.txtBTSwbarMobility.Name = "txtBTSwbarMobility"
        Me.txtBTSwbarMobility.Size = New System.Drawing.Size(80, 20)
        Me.txtBTSwbarMobility.TabIndex = 62
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel7
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Base Layer Output"
        '
        'TabControl4
        '
        Me.TabControl4.BackColor = System.Drawing.Color.Transparent
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl4.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl4.Controls.Add(Me.TabControlPanel7)
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(757, 512)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl4.TabIndex = 2
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem9)
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.TabControl5)
        Me.TabControlPanel10.Controls.Add(Me.lblLayerSTOOIP)
        Me.TabControlPanel10.Controls.Add(Me.txtLayerSTOOIP)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(757, 490)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 2
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'TabControl5
        '
        Me.TabControl5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl5.BackColor = System.Drawing.Color.Transparent
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl5.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl5.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl5.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl5.Controls.Add(Me.TabControlPanel8)
        Me.TabControl5.Controls.Add(Me.TabControlPanel9)
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Location = New System.Drawing.Point(1, 41)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(755, 448)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl5.TabIndex = 70
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem7)
        Me.TabControl5.Tabs.Add(Me.TabItem8)
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.gridCombinedLayerResults)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 1
        Me.TabControlPanel8.TabItem = Me.TabItem7
        '
        'gridCombinedLayerResults
        '
        Me.gridCombinedLayerResults.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridCombinedLayerResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridCombinedLayerResults.AutoClipboard = True
        Me.gridCombinedLayerResults.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridCombinedLayerResults, Me.ctmnuTable)
        Me.gridCombinedLayerResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridCombinedLayerResults.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridCombinedLayerResults.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridCombinedLayerResults.Location = New System.Drawing.Point(1, 1)
        Me.gridCombinedLayerResults.Name = "gridCombinedLayerResults"
        Me.gridCombinedLayerResults.Rows.Count = 1001
        Me.gridCombinedLayerResults.Rows.DefaultSize = 17
        Me.gridCombinedLayerResults.Size = New System.Drawing.Size(753, 424)
        Me.gridCombinedLayerResults.TabIndex = 83
        Me.gridCombinedLayerResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel8
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Results Table"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.chartSimpleProfile)
        Me.TabControlPanel9.Controls.Add(Me.barChartCRates)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 2
        Me.TabControlPanel9.TabItem = Me.TabItem8
        '
        'chartSimpleProfile
        '
        Me.chartSimpleProfile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "ChartArea1"
        Me.chartSimpleProfile.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.chartSimpleProfile.Legends.Add(Legend2)
        Me.chartSimpleProfile.Location = New System.Drawing.Point(3, 31)
        Me.chartSimpleProfile.Name = "chartSimpleProfile"
        Me.chartSimpleProfile.Size = New System.Drawing.Size(748, 390)
        Me.chartSimpleProfile.TabIndex = 11
        Me.chartSimpleProfile.Text = "Chart1"
        '
        'barChartCRates
        '
        Me.barChartCRates.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartCRates.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartCRates.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartCRates.Images = Me.ImageList2
        Me.barChartCRates.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPredictionChart, Me.btnMarkerSizeCRates, Me.btnCopyChartCRates, Me.btnSaveChartCRates})
        Me.barChartCRates.Location = New System.Drawing.Point(1, 1)
        Me.barChartCRates.Name = "barChartCRates"
        Me.barChartCRates.Size = New System.Drawing.Size(753, 28)
        Me.barChartCRates.Stretch = True
        Me.barChartCRates.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    End Sub

End Class
