Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayeredFracFlow))
        Dim ChartArea19 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend19 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea20 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend20 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea21 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend21 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'barChartFFlow
        '
        Me.barChartFFlow.Size = New System.Drawing.Size(466, 25)
        Me.barChartFFlow.Stretch = True
        Me.barChartFFlow.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.barChartFFlow.TabIndex = 9
        Me.barChartFFlow.TabStop = False
        Me.barChartFFlow.Text = "Bar1"
        '
        'btnMarkerSizeFFlow
        '
        Me.btnMarkerSizeFFlow.Icon = CType(resources.GetObject("btnMarkerSizeFFlow.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeFFlow.Name = "btnMarkerSizeFFlow"
        Me.btnMarkerSizeFFlow.Text = "ButtonItem1"
        Me.btnMarkerSizeFFlow.Tooltip = "Change Marker Size"
        '
        'btnCopyChartFFlow
        '
        Me.btnCopyChartFFlow.BeginGroup = True
        Me.btnCopyChartFFlow.ImageIndex = 5
        Me.btnCopyChartFFlow.Name = "btnCopyChartFFlow"
        Me.btnCopyChartFFlow.Text = "ButtonItem9"
        Me.btnCopyChartFFlow.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartFFlow
        '
        Me.btnSaveChartFFlow.ImageIndex = 2
        Me.btnSaveChartFFlow.Name = "btnSaveChartFFlow"
        Me.btnSaveChartFFlow.Text = "ButtonItem10"
        Me.btnSaveChartFFlow.Tooltip = "Save Chart to File"
        '
        'TabItem16
        '
        Me.TabItem16.AttachedControl = Me.TabControlPanel12
        Me.TabItem16.Name = "TabItem16"
        Me.TabItem16.Text = "Fractional Flow"
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.TabControl7)
        Me.TabControlPanel16.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel16.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel16.Size = New System.Drawing.Size(468, 537)
        Me.TabControlPanel16.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel16.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel16.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel16.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel16.Style.GradientAngle = 90
        Me.TabControlPanel16.TabIndex = 2
        Me.TabControlPanel16.TabItem = Me.TabItem17
        '
        'TabControl7
        '
        Me.TabControl7.CanReorderTabs = True
        Me.TabControl7.Controls.Add(Me.TabControlPanel17)
        Me.TabControl7.Controls.Add(Me.TabControlPanel18)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(1, 1)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl7.SelectedTabIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(466, 535)
        Me.TabControl7.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl7.TabIndex = 0
        Me.TabControl7.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl7.Tabs.Add(Me.TabItem18)
        Me.TabControl7.Tabs.Add(Me.TabItem19)
        Me.TabControl7.Text = "TabControl7"
        '
        'TabControlPanel17
        '
        Me.TabControlPanel17.Controls.Add(Me.chartPLT)
        Me.TabControlPanel17.Controls.Add(Me.barChartPLT)
        Me.TabControlPanel17.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel17.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel17.Size = New System.Drawing.Size(466, 513)
        Me.TabControlPanel17.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel17.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel17.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel17.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel17.Style.GradientAngle = 90
        Me.TabControlPanel17.TabIndex = 1
        Me.TabControlPanel17.TabItem = Me.TabItem18
        '
        'chartPLT
        '
        ChartArea19.Name = "ChartArea1"
        Me.chartPLT.ChartAreas.Add(ChartArea19)
        Me.chartPLT.Dock = System.Windows.Forms.DockStyle.Fill
        Legend19.Name = "Legend1"
        Me.chartPLT.Legends.Add(Legend19)
        Me.chartPLT.Location = New System.Drawing.Point(1, 29)
        Me.chartPLT.Name = "chartPLT"
        Me.chartPLT.Size = New System.Drawing.Size(464, 483)
        Me.chartPLT.TabIndex = 15
        Me.chartPLT.Text = "Chart1"
        '
        'barChartPLT
        '
        Me.barChartPLT.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartPLT.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartPLT.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartPLT.Images = Me.ImageList2
        Me.barChartPLT.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPseudoPLT, Me.btnMarkerSizePLT, Me.btnCopyChartPLT, Me.btnSaveChartPLT})
        Me.barChartPLT.Location = New System.Drawing.Point(1, 1)
        Me.barChartPLT.Name = "barChartPLT"
        Me.barChartPLT.Size = New System.Drawing.Size(464, 28)
        Me.barChartPLT.Stretch = True
        Me.barChartPLT.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.barChartPLT.TabIndex = 10
        Me.barChartPLT.TabStop = False
        Me.barChartPLT.Text = "Bar1"
        '
        'cboPseudoPLT
        '
        Me.cboPseudoPLT.ComboWidth = 150
        Me.cboPseudoPLT.DropDownHeight = 106
        Me.cboPseudoPLT.ItemHeight = 17
        Me.cboPseudoPLT.Name = "cboPseudoPLT"
        Me.cboPseudoPLT.Tooltip = "Select Watercut for Synthetic Production Log"
        '
        'btnMarkerSizePLT
        '
        Me.btnMarkerSizePLT.BeginGroup = True
        Me.btnMarkerSizePLT.Icon = CType(resources.GetObject("btnMarkerSizePLT.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizePLT.Name = "btnMarkerSizePLT"
        Me.btnMarkerSizePLT.Text = "ButtonItem1"
        Me.btnMarkerSizePLT.Tooltip = "Change Marker Size"
        '
        'btnCopyChartPLT
        '
        Me.btnCopyChartPLT.BeginGroup = True
        Me.btnCopyChartPLT.ImageIndex = 5
        Me.btnCopyChartPLT.Name = "btnCopyChartPLT"
        Me.btnCopyChartPLT.Text = "ButtonItem9"
        Me.btnCopyChartPLT.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartPLT
        '
        Me.btnSaveChartPLT.ImageIndex = 2
        Me.btnSaveChartPLT.Name = "btnSaveChartPLT"
        Me.btnSaveChartPLT.Text = "ButtonItem10"
        Me.btnSaveChartPLT.Tooltip = "Save Chart to File"
        '
        'TabItem18
        '
        Me.TabItem18.AttachedControl = Me.TabControlPanel17
        Me.TabItem18.Name = "TabItem18"
        Me.TabItem18.Text = "Chart"
        '
        'TabControlPanel18
        '
        Me.TabControlPanel18.Controls.Add(Me.gridPLTTable)
        Me.TabControlPanel18.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel18.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel18.Size = New System.Drawing.Size(466, 513)
        Me.TabControlPanel18.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel18.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel18.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel18.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel18.Style.GradientAngle = 90
        Me.TabControlPanel18.TabIndex = 2
        Me.TabControlPanel18.TabItem = Me.TabItem19
        '
        'TabItem19
        '
        Me.TabItem19.AttachedControl = Me.TabControlPanel18
        Me.TabItem19.Name = "TabItem19"
        Me.TabItem19.Text = "Results Table"
        '
        'TabItem17
        '
        Me.TabItem17.AttachedControl = Me.TabControlPanel16
        Me.TabItem17.Name = "TabItem17"
        Me.TabItem17.Text = "Synthetic Production Log"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Fractional Flow"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabControl5)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(820, 585)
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
        'TabControl5
        '
        Me.TabControl5.CanReorderTabs = False
        Me.TabControl5.Controls.Add(Me.TabPredictionSetup)
        Me.TabControl5.Controls.Add(Me.TabControlPanel15)
        Me.TabControl5.Controls.Add(Me.TabControlPanel14)
        Me.TabControl5.Controls.Add(Me.TabControlPanel13)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(818, 583)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl5.TabIndex = 0
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem12)
        Me.TabControl5.Tabs.Add(Me.TabItem13)
        Me.TabControl5.Tabs.Add(Me.TabItem14)
        Me.TabControl5.Tabs.Add(Me.TabItem15)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabPredictionSetup
        '
        Me.TabPredictionSetup.Controls.Add(Me.chkUseWelgePoly)
        Me.TabPredictionSetup.Controls.Add(Me.lblPredictionSTOOIP)
        Me.TabPredictionSetup.Controls.Add(Me.chkPredfromHist)
        Me.TabPredictionSetup.Controls.Add(Me.grpDates)
        Me.TabPredictionSetup.Controls.Add(Me.lstPredictFrom)
        Me.TabPredictionSetup.Controls.Add(Me.txtPredictionSTOOIP)
        Me.TabPredictionSetup.Controls.Add(Me.lblPredictFrom)
        Me.TabPredictionSetup.Controls.Add(Me.grpConstraints)
        Me.TabPredictionSetup.Controls.Add(Me.lstPEaMethod)
        Me.TabPredictionSetup.Controls.Add(Me.btnCalcPrediction)
        Me.TabPredictionSetup.Controls.Add(Me.lblPMethod)
        Me.TabPredictionSetup.Controls.Add(Me.chkPArealSweep)
        Me.TabPredictionSetup.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPredictionSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPredictionSetup.Location = New System.Drawing.Point(0, 22)
        Me.TabPredictionSetup.Name = "TabPredictionSetup"
        Me.TabPredictionSetup.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPredictionSetup.Size = New System.Drawing.Size(818, 561)
        Me.TabPredictionSetup.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPredictionSetup.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPredictionSetup.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPredictionSetup.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPredictionSetup.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPredictionSetup.Style.GradientAngle = 90
        Me.TabPredictionSetup.TabIndex = 1
        Me.TabPredictionSetup.TabItem = Me.TabItem12
        '
        'chkUseWelgePoly
        '
        Me.chkUseWelgePoly.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkUseWelgePoly.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUseWelgePoly.Checked = True
        Me.chkUseWelgePoly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseWelgePoly.CheckValue = "Y"
        Me.chkUseWelgePoly.Location = New System.Drawing.Point(278, 68)
        Me.chkUseWelgePoly.Name = "chkUseWelgePoly"
        Me.chkUseWelgePoly.Size = New System.Drawing.Size(186, 20)
        Me.chkUseWelgePoly.TabIndex = 210
        Me.chkUseWelgePoly.Text = "Use Welge Fitted Polynomial ?"
        '
        'lblPredictionSTOOIP
        '
        Me.lblPredictionSTOOIP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPredictionSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPredictionSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPredictionSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPredictionSTOOIP.Location = New System.Drawing.Point(16, 18)
        Me.lblPredictionSTOOIP.Name = "lblPredictionSTOOIP"
        Me.lblPredictionSTOOIP.PaddingRight = 2
        Me.lblPredictionSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPredictionSTOOIP.Size = New System.Drawing.Size(165, 20)
        Me.lblPredictionSTOOIP.TabIndex = 4
        Me.lblPredictionSTOOIP.Text = "Prediction STOOIP [mmstb]"
        Me.lblPredictionSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkPredfromHist
        '
        Me.chkPredfromHist.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkPredfromHist.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPredfromHist.Checked = True
        Me.chkPredfromHist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPredfromHist.CheckValue = "Y"
        Me.chkPredfromHist.Location = New System.Drawing.Point(278, 18)
        Me.chkPredfromHist.Name = "chkPredfromHist"
        Me.chkPredfromHist.Size = New System.Drawing.Size(177, 20)
        Me.chkPredfromHist.TabIndex = 209
        Me.chkPredfromHist.Text = "Predict from History ?"
        '
        'grpDates
        '
        Me.grpDates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.grpDates.Controls.Add(Me.dtSEndDate)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.lblEndDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(11, 103)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(795, 60)
        '
        '
        '
        Me.grpDates.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDates.Style.BackColorGradientAngle = 90
        Me.grpDates.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDates.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderBottomWidth = 1
        Me.grpDates.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDates.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderLeftWidth = 1
        Me.grpDates.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderRightWidth = 1
        Me.grpDates.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderTopWidth = 1
        Me.grpDates.Style.CornerDiameter = 4
        Me.grpDates.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDates.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDates.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDates.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 2
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrequency.Location = New System.Drawing.Point(540, 9)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFrequency.Size = New System.Drawing.Size(115, 20)
        Me.lblFrequency.TabIndex = 4
        Me.lblFrequency.Text = "Reporting Frequency"
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEndDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(270, 9)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.PaddingRight = 2
        Me.lblEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndDate.Size = New System.Drawing.Size(103, 20)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "End Date"
        Me.lblEndDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(10, 9)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.PaddingRight = 2
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(104, 20)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPredictFrom
        '
        Me.lblPredictFrom.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPredictFrom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPredictFrom.Location = New System.Drawing.Point(461, 18)
        Me.lblPredictFrom.Name = "lblPredictFrom"
        Me.lblPredictFrom.PaddingRight = 2
        Me.lblPredictFrom.Size = New System.Drawing.Size(170, 20)
        Me.lblPredictFrom.TabIndex = 207
        Me.lblPredictFrom.Text = "Select Datapoint to Predict From"
        Me.lblPredictFrom.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpConstraints
        '
        Me.grpConstraints.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpConstraints.BackColor = System.Drawing.Color.Transparent
        Me.grpConstraints.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpConstraints.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.grpConstraints.Controls.Add(Me.gridFacCon)
        Me.grpConstraints.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpConstraints.Location = New System.Drawing.Point(11, 178)
        Me.grpConstraints.Name = "grpConstraints"
        Me.grpConstraints.Size = New System.Drawing.Size(795, 322)
        '
        '
        '
        Me.grpConstraints.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpConstraints.Style.BackColorGradientAngle = 90
        Me.grpConstraints.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpConstraints.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderBottomWidth = 1
        Me.grpConstraints.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpConstraints.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderLeftWidth = 1
        Me.grpConstraints.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderRightWidth = 1
        Me.grpConstraints.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderTopWidth = 1
        Me.grpConstraints.Style.CornerDiameter = 4
        Me.grpConstraints.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpConstraints.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpConstraints.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpConstraints.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpConstraints.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpConstraints.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpConstraints.TabIndex = 6
        Me.grpConstraints.Text = "Facilities Constraints"
        '
        'gridFacCon
        '
        Me.gridFacCon.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridFacCon.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridFacCon.AutoClipboard = True
        Me.gridFacCon.ColumnInfo = "5,0,0,0,0,85,Columns:"
        Me.gridFacCon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridFacCon.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridFacCon.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridFacCon.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacCon.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacCon.Location = New System.Drawing.Point(0, 0)
        Me.gridFacCon.Name = "gridFacCon"
        Me.gridFacCon.Rows.Count = 1001
        Me.gridFacCon.Rows.DefaultSize = 17
        Me.gridFacCon.Size = New System.Drawing.Size(789, 301)
        Me.gridFacCon.TabIndex = 199
        Me.gridFacCon.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnCalcPrediction
        '
        Me.btnCalcPrediction.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcPrediction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcPrediction.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcPrediction.Location = New System.Drawing.Point(636, 506)
        Me.btnCalcPrediction.Name = "btnCalcPrediction"
        Me.btnCalcPrediction.Size = New System.Drawing.Size(170, 30)
        Me.btnCalcPrediction.TabIndex = 103
        Me.btnCalcPrediction.Text = "Calculate Prediction"
        '
        'lblPMethod
        '
        Me.lblPMethod.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPMethod.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPMethod.Location = New System.Drawing.Point(461, 43)
        Me.lblPMethod.Name = "lblPMethod"
        Me.lblPMethod.PaddingRight = 2
        Me.lblPMethod.Size = New System.Drawing.Size(170, 20)
        Me.lblPMethod.TabIndex = 205
        Me.lblPMethod.Text = "Select Pattern Method"
        Me.lblPMethod.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkPArealSweep
        '
        Me.chkPArealSweep.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkPArealSweep.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPArealSweep.Checked = True
        Me.chkPArealSweep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPArealSweep.CheckValue = "Y"
        Me.chkPArealSweep.Location = New System.Drawing.Point(278, 43)
        Me.chkPArealSweep.Name = "chkPArealSweep"
        Me.chkPArealSweep.Size = New System.Drawing.Size(177, 20)
        Me.chkPArealSweep.TabIndex = 104
        Me.chkPArealSweep.Text = "Use Areal Sweep Correlation ?"
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabPredictionSetup
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Prediction Setup"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel13.Controls.Add(Me.barChartRates)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(818, 561)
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
        'ChartPrediction
        '
        ChartArea20.Name = "ChartArea1"
        Me.ChartPrediction.ChartAreas.Add(ChartArea20)
        Me.ChartPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Legend20.Name = "Legend1"
        Me.ChartPrediction.Legends.Add(Legend20)
        Me.ChartPrediction.Location = New System.Drawing.Point(1, 29)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(816, 531)
        Me.ChartPrediction.TabIndex = 15
        Me.ChartPrediction.Text = "Chart1"
        '
        'barChartRates
        '
        Me.barChartRates.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartRates.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartRates.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartRates.Images = Me.ImageList2
        Me.barChartRates.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPredictionChart, Me.btnMarkerSizeRates, Me.btnCopyChartRates, Me.btnSaveChartRates, Me.btnDispHistory})
        Me.barChartRates.Location = New System.Drawing.Point(1, 1)
        Me.barChartRates.Name = "barChartRates"
        Me.barChartRates.Size = New System.Drawing.Size(816, 28)
        Me.barChartRates.Stretch = True
        Me.barChartRates.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.barChartRates.TabIndex = 12
        Me.barChartRates.TabStop = False
        Me.barChartRates.Text = "Bar1"
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.ComboWidth = 235
        Me.cboPredictionChart.DropDownHeight = 106
        Me.cboPredictionChart.ItemHeight = 17
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnMarkerSizeRates
        '
        Me.btnMarkerSizeRates.BeginGroup = True
        Me.btnMarkerSizeRates.Icon = CType(resources.GetObject("btnMarkerSizeRates.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeRates.Name = "btnMarkerSizeRates"
        Me.btnMarkerSizeRates.Text = "ButtonItem1"
        Me.btnMarkerSizeRates.Tooltip = "Change Marker Size"
        '
        'btnCopyChartRates
        '
        Me.btnCopyChartRates.BeginGroup = True
        Me.btnCopyChartRates.ImageIndex = 5
        Me.btnCopyChartRates.Name = "btnCopyChartRates"
        Me.btnCopyChartRates.Text = "btnCopyChartRates"
        Me.btnCopyChartRates.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartRates
        '
        Me.btnSaveChartRates.ImageIndex = 2
        Me.btnSaveChartRates.Name = "btnSaveChartRates"
        Me.btnSaveChartRates.Text = "ButtonItem10"
        Me.btnSaveChartRates.Tooltip = "Save Chart to File"
        '
        'btnDispHistory
        '
        Me.btnDispHistory.BeginGroup = True
        Me.btnDispHistory.Name = "btnDispHistory"
        Me.btnDispHistory.Text = "Display Historical Rate"
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Rates Chart "
        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.chartPredNpN)
        Me.TabControlPanel14.Controls.Add(Me.Bar1)
        Me.TabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel14.Size = New System.Drawing.Size(818, 561)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 3
        Me.TabControlPanel14.TabItem = Me.TabItem14
        '
        'chartPredNpN
        '
        ChartArea21.Name = "ChartArea1"
        Me.chartPredNpN.ChartAreas.Add(ChartArea21)
        Me.chartPredNpN.Dock = System.Windows.Forms.DockStyle.Fill
        Legend21.Name = "Legend1"
        Me.chartPredNpN.Legends.Add(Legend21)
        Me.chartPredNpN.Location = New System.Drawing.Point(1, 29)
        Me.chartPredNpN.Name = "chartPredNpN"
        Me.chartPredNpN.Size = New System.Drawing.Size(816, 531)
        Me.chartPredNpN.TabIndex = 15
        Me.chartPredNpN.Text = "Chart1"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Images = Me.ImageList2
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPredictionChart2, Me.btnMarkerSizePWelge, Me.btnCopyChartPWelge, Me.btnSaveChartPWelge})
        Me.Bar1.Location = New System.Drawing.Point(1, 1)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(816, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Bar1.TabIndex = 14
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'cboPredictionChart2
        '
        Me.cboPredictionChart2.ComboWidth = 235
        Me.cboPredictionChart2.DropDownHeight = 106
        Me.cboPredictionChart2.ItemHeight = 17
        Me.cboPredictionChart2.Name = "cboPredictionChart2"
        Me.cboPredictionChart2.Tooltip = "Select Chart to Display"
        '
        'btnMarkerSizePWelge
        '
        Me.btnMarkerSizePWelge.BeginGroup = True
        Me.btnMarkerSizePWelge.Icon = CType(resources.GetObject("btnMarkerSizePWelge.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizePWelge.Name = "btnMarkerSizePWelge"
        Me.btnMarkerSizePWelge.Text = "ButtonItem1"
        Me.btnMarkerSizePWelge.Tooltip = "Change Marker Size"
        '
        'btnCopyChartPWelge
        '
        Me.btnCopyChartPWelge.BeginGroup = True
        Me.btnCopyChartPWelge.ImageIndex = 5
        Me.btnCopyChartPWelge.Name = "btnCopyChartPWelge"
        Me.btnCopyChartPWelge.Text = "btnCopyChartRates"
        Me.btnCopyChartPWelge.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartPWelge
        '
        Me.btnSaveChartPWelge.ImageIndex = 2
        Me.btnSaveChartPWelge.Name = "btnSaveChartPWelge"
        Me.btnSaveChartPWelge.Text = "ButtonItem10"
        Me.btnSaveChartPWelge.Tooltip = "Save Chart to File"
        '
        'TabItem14
        '
        Me.TabItem14.AttachedControl = Me.TabControlPanel14
        Me.TabItem14.Name = "TabItem14"
        Me.TabItem14.Text = "Fractional Flow Charts"
        '
        'TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.gridWelgePrediction)
        Me.TabControlPanel15.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel15.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel15.Size = New System.Drawing.Size(818, 561)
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
        'TabItem15
        '
        Me.TabItem15.AttachedControl = Me.TabControlPanel15
        Me.TabItem15.Name = "TabItem15"
        Me.TabItem15.Text = "Prediction Results - Table"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Prediction"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TabControl3)
        Me.TabControlPanel4.Controls.Add(Me.grpHistMatch)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(820, 585)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl3.CanReorderTabs = False
        '
        '
        '
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Controls.Add(Me.TabControlPanel9)
        Me.TabControl3.Location = New System.Drawing.Point(251, 8)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(565, 568)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl3.TabIndex = 1
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Tabs.Add(Me.TabItem9)
        Me.TabControl3.Text = "TabControl3"
    End Sub

End Class
