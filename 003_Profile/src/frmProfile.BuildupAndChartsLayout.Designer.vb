Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        '
        'lblFirstYear
        '
        Me.lblFirstYear.Text = "First Year"
        Me.lblFirstYear.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkWellDecline
        '
        Me.chkWellDecline.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkWellDecline.Checked = True
        Me.chkWellDecline.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWellDecline.CheckValue = "Y"
        Me.chkWellDecline.Location = New System.Drawing.Point(326, 95)
        Me.chkWellDecline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWellDecline.Name = "chkWellDecline"
        Me.chkWellDecline.Size = New System.Drawing.Size(147, 20)
        Me.chkWellDecline.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.chkWellDecline.TabIndex = 1
        Me.chkWellDecline.Text = "Use field decline rate ?"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel13
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Well Details"
        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.chartPWell)
        Me.TabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel14.Size = New System.Drawing.Size(521, 236)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 2
        Me.TabControlPanel14.TabItem = Me.TabItem5
        '
        'chartPWell
        '
        ChartArea1.AxisX.LabelStyle.Interval = 0.0R
        ChartArea1.AxisX.LabelStyle.IntervalOffset = 0.0R
        ChartArea1.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorGrid.Interval = 0.0R
        ChartArea1.AxisX.MajorGrid.IntervalOffset = 0.0R
        ChartArea1.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorTickMark.Interval = 0.0R
        ChartArea1.AxisX.MajorTickMark.IntervalOffset = 0.0R
        ChartArea1.AxisX.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.LabelStyle.Interval = 0.0R
        ChartArea1.AxisX2.LabelStyle.IntervalOffset = 0.0R
        ChartArea1.AxisX2.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.MajorGrid.Interval = 0.0R
        ChartArea1.AxisX2.MajorGrid.IntervalOffset = 0.0R
        ChartArea1.AxisX2.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.MajorTickMark.Interval = 0.0R
        ChartArea1.AxisX2.MajorTickMark.IntervalOffset = 0.0R
        ChartArea1.AxisX2.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX2.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.LabelStyle.Interval = 0.0R
        ChartArea1.AxisY.LabelStyle.IntervalOffset = 0.0R
        ChartArea1.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorGrid.Interval = 0.0R
        ChartArea1.AxisY.MajorGrid.IntervalOffset = 0.0R
        ChartArea1.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorTickMark.Interval = 0.0R
        ChartArea1.AxisY.MajorTickMark.IntervalOffset = 0.0R
        ChartArea1.AxisY.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.LabelStyle.Interval = 0.0R
        ChartArea1.AxisY2.LabelStyle.IntervalOffset = 0.0R
        ChartArea1.AxisY2.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.MajorGrid.Interval = 0.0R
        ChartArea1.AxisY2.MajorGrid.IntervalOffset = 0.0R
        ChartArea1.AxisY2.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.MajorTickMark.Interval = 0.0R
        ChartArea1.AxisY2.MajorTickMark.IntervalOffset = 0.0R
        ChartArea1.AxisY2.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY2.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 87.20199!
        ChartArea1.InnerPlotPosition.Width = 86.54522!
        ChartArea1.InnerPlotPosition.X = 11.22074!
        ChartArea1.InnerPlotPosition.Y = 3.09808!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 84.72995!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.X = 3.0!
        ChartArea1.Position.Y = 3.0!
        Me.chartPWell.ChartAreas.Add(ChartArea1)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartPWell, Me.btnCopySaveCharts)
        Me.chartPWell.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.Name = "Legend1"
        Legend1.Position.Auto = False
        Legend1.Position.Height = 6.270053!
        Legend1.Position.Width = 20.4815!
        Legend1.Position.X = 39.75925!
        Legend1.Position.Y = 90.72995!
        Me.chartPWell.Legends.Add(Legend1)
        Me.chartPWell.Location = New System.Drawing.Point(2, 2)
        Me.chartPWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartPWell.Name = "chartPWell"
        Me.chartPWell.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series1.ShadowOffset = 1
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.chartPWell.Series.Add(Series1)
        Me.chartPWell.Size = New System.Drawing.Size(517, 232)
        Me.chartPWell.TabIndex = 289
        Me.chartPWell.Visible = False
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel14
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Type Well Profile"
        '
        'chkAssocWells
        '
        Me.chkAssocWells.BackColor = System.Drawing.Color.Transparent
        Me.chkAssocWells.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAssocWells.Checked = True
        Me.chkAssocWells.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAssocWells.CheckValue = "Y"
        Me.chkAssocWells.Location = New System.Drawing.Point(383, 164)
        Me.chkAssocWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAssocWells.Name = "chkAssocWells"
        Me.chkAssocWells.Size = New System.Drawing.Size(269, 33)
        Me.chkAssocWells.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.chkAssocWells.TabIndex = 0
        Me.chkAssocWells.Text = "Calculate required number of Production Wells ?"
        '
        'grpBuildup
        '
        Me.grpBuildup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpBuildup.BackColor = System.Drawing.Color.Transparent
        Me.grpBuildup.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpBuildup.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpBuildup.Controls.Add(Me.gridBuildUp)
        Me.grpBuildup.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpBuildup.DrawTitleBox = False
        Me.grpBuildup.Location = New System.Drawing.Point(36, 58)
        Me.grpBuildup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBuildup.Name = "grpBuildup"
        Me.grpBuildup.Size = New System.Drawing.Size(316, 402)
        Me.grpBuildup.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpBuildup.Style.BackColorGradientAngle = 90
        Me.grpBuildup.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpBuildup.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBuildup.Style.BorderBottomWidth = 1
        Me.grpBuildup.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpBuildup.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBuildup.Style.BorderLeftWidth = 1
        Me.grpBuildup.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBuildup.Style.BorderRightWidth = 1
        Me.grpBuildup.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpBuildup.Style.BorderTopWidth = 1
        Me.grpBuildup.Style.CornerDiameter = 4
        Me.grpBuildup.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpBuildup.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpBuildup.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpBuildup.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpBuildup.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpBuildup.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpBuildup.TabIndex = 2
        Me.grpBuildup.Text = "Buildup to Plateau [in Mstb/d]"
        '
        'gridBuildUp
        '
        Me.gridBuildUp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridBuildUp.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridBuildUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridBuildUp.AutoClipboard = True
        Me.gridBuildUp.ColumnInfo = "2,0,0,0,0,85,Columns:1{StyleFixed:""TextAlign:RightCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.gridBuildUp.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridBuildUp.DropMode = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.Highlighter1.SetHighlightOnFocus(Me.gridBuildUp, True)
        Me.gridBuildUp.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridBuildUp.Location = New System.Drawing.Point(16, 9)
        Me.gridBuildUp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridBuildUp.Name = "gridBuildUp"
        Me.gridBuildUp.Rows.Count = 200
        Me.gridBuildUp.Rows.DefaultSize = 17
        Me.gridBuildUp.Rows.Fixed = 0
        Me.gridBuildUp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridBuildUp.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridBuildUp.Size = New System.Drawing.Size(282, 276)
        Me.gridBuildUp.TabIndex = 0
        Me.gridBuildUp.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'btnFieldBackSolve
        '
        Me.btnFieldBackSolve.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFieldBackSolve.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnFieldBackSolve.Location = New System.Drawing.Point(690, 163)
        Me.btnFieldBackSolve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFieldBackSolve.Name = "btnFieldBackSolve"
        Me.btnFieldBackSolve.Size = New System.Drawing.Size(200, 38)
        Me.btnFieldBackSolve.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnFieldBackSolve.TabIndex = 9
        Me.btnFieldBackSolve.Text = "Back Solve Decline Rate"
        '
        'lblAband
        '
        Me.lblAband.BackColor = System.Drawing.Color.Transparent
        Me.lblAband.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAband.Location = New System.Drawing.Point(369, 100)
        Me.lblAband.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAband.Name = "lblAband"
        Me.lblAband.Size = New System.Drawing.Size(184, 20)
        Me.lblAband.TabIndex = 31
        Me.lblAband.Text = "Abandonment, Qa/Qi"
        Me.lblAband.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboDecType
        '
        Me.cboDecType.DisplayMember = "Text"
        Me.cboDecType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDecType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDecType.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboDecType, True)
        Me.cboDecType.ItemHeight = 14
        Me.cboDecType.Location = New System.Drawing.Point(575, 77)
        Me.cboDecType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDecType.Name = "cboDecType"
        Me.cboDecType.Size = New System.Drawing.Size(140, 20)
        Me.cboDecType.TabIndex = 6
        '
        'lblDecType
        '
        Me.lblDecType.BackColor = System.Drawing.Color.Transparent
        Me.lblDecType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDecType.Location = New System.Drawing.Point(369, 75)
        Me.lblDecType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblDecType.Name = "lblDecType"
        Me.lblDecType.Size = New System.Drawing.Size(184, 20)
        Me.lblDecType.TabIndex = 28
        Me.lblDecType.Text = "Decline Type"
        Me.lblDecType.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblnfactor
        '
        Me.lblnfactor.BackColor = System.Drawing.Color.Transparent
        Me.lblnfactor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblnfactor.Location = New System.Drawing.Point(725, 53)
        Me.lblnfactor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblnfactor.Name = "lblnfactor"
        Me.lblnfactor.Size = New System.Drawing.Size(142, 20)
        Me.lblnfactor.TabIndex = 27
        Me.lblnfactor.Text = "'n' Factor"
        Me.lblnfactor.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDecline
        '
        Me.lblDecline.BackColor = System.Drawing.Color.Transparent
        Me.lblDecline.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDecline.Location = New System.Drawing.Point(369, 52)
        Me.lblDecline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblDecline.Name = "lblDecline"
        Me.lblDecline.Size = New System.Drawing.Size(184, 20)
        Me.lblDecline.TabIndex = 25
        Me.lblDecline.Text = "Decline Rate [fraction]"
        Me.lblDecline.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwing
        '
        Me.lblSwing.BackColor = System.Drawing.Color.Transparent
        Me.lblSwing.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwing.Location = New System.Drawing.Point(725, 7)
        Me.lblSwing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblSwing.Name = "lblSwing"
        Me.lblSwing.Size = New System.Drawing.Size(142, 20)
        Me.lblSwing.TabIndex = 24
        Me.lblSwing.Text = "Swing Factor"
        Me.lblSwing.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlateauDuration
        '
        Me.lblPlateauDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblPlateauDuration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlateauDuration.Location = New System.Drawing.Point(369, 28)
        Me.lblPlateauDuration.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlateauDuration.Name = "lblPlateauDuration"
        Me.lblPlateauDuration.Size = New System.Drawing.Size(184, 20)
        Me.lblPlateauDuration.TabIndex = 21
        Me.lblPlateauDuration.Text = "Plateau duration [years]"
        Me.lblPlateauDuration.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRecovery
        '
        Me.lblRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRecovery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecovery.Location = New System.Drawing.Point(46, 28)
        Me.lblRecovery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblRecovery.Name = "lblRecovery"
        Me.lblRecovery.Size = New System.Drawing.Size(148, 20)
        Me.lblRecovery.TabIndex = 3
        Me.lblRecovery.Text = "Recoverable Oil [MMstb]"
        Me.lblRecovery.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabField
        '
        Me.TabField.AttachedControl = Me.TabPanelField
        Me.TabField.Name = "TabField"
        Me.TabField.Text = "Field Schedule"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.TabControl4)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel6.Size = New System.Drawing.Size(928, 469)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl4.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Controls.Add(Me.TabControlPanel12)
        Me.TabControl4.Controls.Add(Me.TabControlPanel11)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(2, 2)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 2
        Me.TabControl4.Size = New System.Drawing.Size(924, 465)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControl4.TabIndex = 0
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem2)
        Me.TabControl4.Tabs.Add(Me.TabItem3)
        Me.TabControl4.Tabs.Add(Me.TabItem4)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.ContextMenuChart)
        Me.TabControlPanel10.Controls.Add(Me.gridField)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel10.Size = New System.Drawing.Size(924, 443)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem2
        '
        'ContextMenuChart
        '
        Me.ContextMenuChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuChart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuChart.Images = Me.ImageList2
        Me.ContextMenuChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopySaveCharts})
        Me.ContextMenuChart.Location = New System.Drawing.Point(626, 80)
        Me.ContextMenuChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ContextMenuChart.Name = "ContextMenuChart"
        Me.ContextMenuChart.Size = New System.Drawing.Size(267, 25)
        Me.ContextMenuChart.Stretch = True
        Me.ContextMenuChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.ContextMenuChart.TabIndex = 45
        Me.ContextMenuChart.TabStop = False
        Me.ContextMenuChart.Text = "ContextMenuBar1"
        '
        'btnCopySaveCharts
        '
        Me.btnCopySaveCharts.AutoExpandOnClick = True
        Me.btnCopySaveCharts.Name = "btnCopySaveCharts"
        Me.btnCopySaveCharts.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem4})
        Me.btnCopySaveCharts.Text = "Copy and Save Charts"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.ImageIndex = 4
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyChartMain, Me.btnCopyChartWell, Me.btnCopyChartGOR, Me.btnCopyChartWater})
        Me.ButtonItem2.Text = "Copy Chart to Clipboard"
        '
        'btnCopyChartMain
        '
        Me.btnCopyChartMain.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCopyChartMain.Name = "btnCopyChartMain"
        Me.btnCopyChartMain.Text = "Main Chart"
        '
        'btnCopyChartWell
        '
        Me.btnCopyChartWell.Name = "btnCopyChartWell"
        Me.btnCopyChartWell.Text = "Well Schedule Type Well"
        '
        'btnCopyChartGOR
        '
        Me.btnCopyChartGOR.Name = "btnCopyChartGOR"
        Me.btnCopyChartGOR.Text = "Associated GOR v's Time"
        '
        'btnCopyChartWater
        '
        Me.btnCopyChartWater.Name = "btnCopyChartWater"
        Me.btnCopyChartWater.Text = "Associated Water fw v's Np/N"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.AutoExpandOnClick = True
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.ImageIndex = 2
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSaveChartMain, Me.btnSaveChartWell, Me.btnSaveChartGOR, Me.btnSaveChartWater})
        Me.ButtonItem4.Text = "Save Chart to File"
        '
        'btnSaveChartMain
        '
        Me.btnSaveChartMain.Name = "btnSaveChartMain"
        Me.btnSaveChartMain.Text = "Main Chart"
        '
        'btnSaveChartWell
        '
        Me.btnSaveChartWell.Name = "btnSaveChartWell"
        Me.btnSaveChartWell.Text = "Well Schedule Type Well"
        '
        'btnSaveChartGOR
        '
        Me.btnSaveChartGOR.Name = "btnSaveChartGOR"
        Me.btnSaveChartGOR.Text = "Associated GOR v's Time"
        '
        'btnSaveChartWater
        '
        Me.btnSaveChartWater.Name = "btnSaveChartWater"
        Me.btnSaveChartWater.Text = "Associated Water fw v's Np/N"
        '
        'chartWell
        '
        Me.chartWell.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "ChartArea1"
        Me.chartWell.ChartAreas.Add(ChartArea2)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartWell, Me.btnCopySaveCharts)
        Legend2.Name = "Legend1"
        Me.chartWell.Legends.Add(Legend2)
        Me.chartWell.Location = New System.Drawing.Point(530, 9)
        Me.chartWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartWell.Name = "chartWell"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.chartWell.Series.Add(Series2)
        Me.chartWell.Size = New System.Drawing.Size(382, 361)
        Me.chartWell.TabIndex = 291
        Me.chartWell.Text = "Chart1"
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
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "")
        Me.ImageList2.Images.SetKeyName(14, "")
        Me.ImageList2.Images.SetKeyName(15, "")
        Me.ImageList2.Images.SetKeyName(16, "")
        Me.ImageList2.Images.SetKeyName(17, "")
        Me.ImageList2.Images.SetKeyName(18, "")
        Me.ImageList2.Images.SetKeyName(19, "")
        Me.ImageList2.Images.SetKeyName(20, "")
        Me.ImageList2.Images.SetKeyName(21, "")
        Me.ImageList2.Images.SetKeyName(22, "")
        Me.ImageList2.Images.SetKeyName(23, "ExitNew16.ico")
        Me.ImageList2.Images.SetKeyName(24, "")
        Me.ImageList2.Images.SetKeyName(25, "Balance.ico")
        Me.ImageList2.Images.SetKeyName(26, "Stop.ico")
        Me.ImageList2.Images.SetKeyName(27, "help4.ico")
        Me.ImageList2.Images.SetKeyName(28, "Screen.ico")
        '
        'chartMain
        '
        Me.chartMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea3)
        Me.ContextMenuChart.SetContextMenuEx(Me.chartMain, Me.btnCopySaveCharts)
        Legend3.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend3)
        Me.chartMain.Location = New System.Drawing.Point(8, 8)
        Me.chartMain.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chartMain.Name = "chartMain"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Field Profile"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Well Potential"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Cumulative"
        Me.chartMain.Series.Add(Series3)
        Me.chartMain.Series.Add(Series4)
        Me.chartMain.Series.Add(Series5)
        Me.chartMain.Size = New System.Drawing.Size(902, 398)
        Me.chartMain.TabIndex = 293
        Me.chartMain.Text = "Chart1"
        Me.chartMain.Visible = False
        '
        'gridField
        '
        Me.gridField.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridField.AutoClipboard = True
        Me.gridField.ColumnInfo = resources.GetString("gridField.ColumnInfo")
        Me.ContextMenuGrid.SetContextMenuEx(Me.gridField, Me.btnCopyGrid)
        Me.gridField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridField.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridField.Location = New System.Drawing.Point(2, 2)
        Me.gridField.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridField.Name = "gridField"
        Me.gridField.Rows.DefaultSize = 17
        Me.gridField.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridField.Size = New System.Drawing.Size(920, 439)
        Me.gridField.TabIndex = 3
        Me.gridField.Visible = False
        Me.gridField.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel10
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Field Production"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.chartMain)
        Me.TabControlPanel12.Controls.Add(Me.cboMainChart)
        Me.TabControlPanel12.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel12.Size = New System.Drawing.Size(924, 443)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem4
        '
        'cboMainChart
        '
        Me.cboMainChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMainChart.DisplayMember = "Text"
        Me.cboMainChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMainChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMainChart.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboMainChart, True)
        Me.cboMainChart.ItemHeight = 14
        Me.cboMainChart.Location = New System.Drawing.Point(562, 416)
        Me.cboMainChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMainChart.Name = "cboMainChart"
        Me.cboMainChart.Size = New System.Drawing.Size(350, 20)
        Me.cboMainChart.TabIndex = 292
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(313, 416)
        Me.lblSelectChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(240, 20)
        Me.lblSelectChart.TabIndex = 291
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel12
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Charts"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridWells)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel11.Size = New System.Drawing.Size(924, 443)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem3
        '
        'gridWells
        '
        Me.gridWells.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWells.AutoClipboard = True
        Me.gridWells.ColumnInfo = "1,1,0,0,0,85,Columns:0{Name:""Year"";Caption:""Year"";Style:""TextAlign:CenterCenter;"";" & _
            "StyleFixed:""TextAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.ContextMenuGrid.SetContextMenuEx(Me.gridWells, Me.btnCopyGrid)
        Me.gridWells.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWells.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridWells.Location = New System.Drawing.Point(2, 2)
        Me.gridWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridWells.Name = "gridWells"
        Me.gridWells.Rows.DefaultSize = 17
        Me.gridWells.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridWells.Size = New System.Drawing.Size(920, 439)
        Me.gridWells.TabIndex = 4
        Me.gridWells.Visible = False
        Me.gridWells.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel11
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Well Production"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Tables / Charts"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.GroupBox12)
        Me.TabControlPanel5.Controls.Add(Me.gridFacilityCon)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel5.Size = New System.Drawing.Size(928, 469)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
