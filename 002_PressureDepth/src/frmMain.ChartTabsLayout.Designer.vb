Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend11 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea21 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend21 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea31 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Legend31 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()

        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rdoFluid4)
        Me.GroupPanel1.Controls.Add(Me.rdoFluid3)
        Me.GroupPanel1.Controls.Add(Me.rdoFluid2)
        Me.GroupPanel1.Controls.Add(Me.rdoFluid1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(17, 108)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(314, 83)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 19
        Me.GroupPanel1.Text = "Fluid Type"
        '
        'rdoFluid4
        '
        Me.rdoFluid4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoFluid4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoFluid4.Location = New System.Drawing.Point(158, 37)
        Me.rdoFluid4.Name = "rdoFluid4"
        Me.rdoFluid4.Size = New System.Drawing.Size(100, 16)
        Me.rdoFluid4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoFluid4.TabIndex = 3
        Me.rdoFluid4.Text = "Hydrostatic"
        '
        'rdoFluid3
        '
        Me.rdoFluid3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoFluid3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoFluid3.Location = New System.Drawing.Point(158, 12)
        Me.rdoFluid3.Name = "rdoFluid3"
        Me.rdoFluid3.Size = New System.Drawing.Size(100, 16)
        Me.rdoFluid3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoFluid3.TabIndex = 2
        Me.rdoFluid3.Text = "Water"
        '
        'rdoFluid2
        '
        Me.rdoFluid2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoFluid2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoFluid2.Location = New System.Drawing.Point(20, 35)
        Me.rdoFluid2.Name = "rdoFluid2"
        Me.rdoFluid2.Size = New System.Drawing.Size(100, 16)
        Me.rdoFluid2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoFluid2.TabIndex = 1
        Me.rdoFluid2.Text = "Oil"
        '
        'rdoFluid1
        '
        Me.rdoFluid1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoFluid1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoFluid1.Location = New System.Drawing.Point(20, 12)
        Me.rdoFluid1.Name = "rdoFluid1"
        Me.rdoFluid1.Size = New System.Drawing.Size(100, 16)
        Me.rdoFluid1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoFluid1.TabIndex = 0
        Me.rdoFluid1.Text = "Gas"
        '
        'txtPressurePVT
        '
        Me.txtPressurePVT.Border.Class = "TextBoxBorder"
        Me.txtPressurePVT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPressurePVT.Location = New System.Drawing.Point(141, 71)
        Me.txtPressurePVT.Name = "txtPressurePVT"
        Me.txtPressurePVT.Size = New System.Drawing.Size(115, 20)
        Me.txtPressurePVT.TabIndex = 18
        '
        'lblPVTPressure
        '
        Me.lblPVTPressure.BackColor = System.Drawing.Color.Transparent
        Me.lblPVTPressure.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPVTPressure.Location = New System.Drawing.Point(14, 70)
        Me.lblPVTPressure.Name = "lblPVTPressure"
        Me.lblPVTPressure.Size = New System.Drawing.Size(121, 20)
        Me.lblPVTPressure.TabIndex = 17
        Me.lblPVTPressure.Text = "Pressure [psi]"
        Me.lblPVTPressure.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtDepthPVT
        '
        Me.txtDepthPVT.Border.Class = "TextBoxBorder"
        Me.txtDepthPVT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDepthPVT.Location = New System.Drawing.Point(141, 45)
        Me.txtDepthPVT.Name = "txtDepthPVT"
        Me.txtDepthPVT.Size = New System.Drawing.Size(115, 20)
        Me.txtDepthPVT.TabIndex = 16
        '
        'lblPVTDepth
        '
        Me.lblPVTDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblPVTDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPVTDepth.Location = New System.Drawing.Point(14, 44)
        Me.lblPVTDepth.Name = "lblPVTDepth"
        Me.lblPVTDepth.Size = New System.Drawing.Size(121, 20)
        Me.lblPVTDepth.TabIndex = 15
        Me.lblPVTDepth.Text = "Depth [ft tvdss]"
        Me.lblPVTDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPVTName
        '
        Me.lblPVTName.BackColor = System.Drawing.Color.Transparent
        Me.lblPVTName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPVTName.Location = New System.Drawing.Point(14, 16)
        Me.lblPVTName.Name = "lblPVTName"
        Me.lblPVTName.Size = New System.Drawing.Size(121, 20)
        Me.lblPVTName.TabIndex = 14
        Me.lblPVTName.Text = "Select Fluid Density"
        Me.lblPVTName.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lstPVTName
        '
        Me.lstPVTName.DisplayMember = "Text"
        Me.lstPVTName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPVTName.FormattingEnabled = True
        Me.lstPVTName.ItemHeight = 14
        Me.lstPVTName.Location = New System.Drawing.Point(141, 16)
        Me.lstPVTName.Name = "lstPVTName"
        Me.lstPVTName.Size = New System.Drawing.Size(190, 20)
        Me.lstPVTName.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPVTName.TabIndex = 13
        '
        'btnDelFluid
        '
        Me.btnDelFluid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelFluid.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDelFluid.Location = New System.Drawing.Point(160, 5)
        Me.btnDelFluid.Name = "btnDelFluid"
        Me.btnDelFluid.Size = New System.Drawing.Size(134, 26)
        Me.btnDelFluid.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelFluid.TabIndex = 3
        Me.btnDelFluid.Text = "Delete Fluid Gradient"
        '
        'btnAddFluid
        '
        Me.btnAddFluid.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddFluid.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnAddFluid.Location = New System.Drawing.Point(13, 5)
        Me.btnAddFluid.Name = "btnAddFluid"
        Me.btnAddFluid.Size = New System.Drawing.Size(134, 26)
        Me.btnAddFluid.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAddFluid.TabIndex = 2
        Me.btnAddFluid.Text = "Add Fluid Gradient"
        '
        'TabPageGradients
        '
        Me.TabPageGradients.AttachedControl = Me.TabPanelGradients
        Me.TabPageGradients.Name = "TabPageGradients"
        Me.TabPageGradients.Text = "Fluid Gradient Data"
        '
        'dtWellDate
        '
        Me.dtWellDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtWellDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtWellDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtWellDate.ButtonDropDown.Visible = True
        Me.dtWellDate.IsPopupCalendarOpen = False
        Me.dtWellDate.Location = New System.Drawing.Point(382, 11)
        Me.dtWellDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtWellDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtWellDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtWellDate.MonthCalendar.ClearButtonVisible = True
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtWellDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtWellDate.MonthCalendar.DisplayMonth = New Date(2010, 3, 1, 0, 0, 0, 0)
        Me.dtWellDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtWellDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtWellDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtWellDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtWellDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtWellDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtWellDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtWellDate.MonthCalendar.TodayButtonVisible = True
        Me.dtWellDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtWellDate.Name = "dtWellDate"
        Me.dtWellDate.Size = New System.Drawing.Size(126, 20)
        Me.dtWellDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtWellDate.TabIndex = 14
        '
        'lblWellDate
        '
        Me.lblWellDate.BackColor = System.Drawing.Color.Transparent
        Me.lblWellDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellDate.Location = New System.Drawing.Point(297, 11)
        Me.lblWellDate.Name = "lblWellDate"
        Me.lblWellDate.Size = New System.Drawing.Size(80, 20)
        Me.lblWellDate.TabIndex = 13
        Me.lblWellDate.Text = "Survey Date"
        Me.lblWellDate.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblWellName
        '
        Me.lblWellName.BackColor = System.Drawing.Color.Transparent
        Me.lblWellName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellName.Location = New System.Drawing.Point(4, 11)
        Me.lblWellName.Name = "lblWellName"
        Me.lblWellName.Size = New System.Drawing.Size(95, 20)
        Me.lblWellName.TabIndex = 12
        Me.lblWellName.Text = "Select Well"
        Me.lblWellName.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lstWellName
        '
        Me.lstWellName.DisplayMember = "Text"
        Me.lstWellName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstWellName.FormattingEnabled = True
        Me.lstWellName.ItemHeight = 14
        Me.lstWellName.Location = New System.Drawing.Point(104, 12)
        Me.lstWellName.Name = "lstWellName"
        Me.lstWellName.Size = New System.Drawing.Size(190, 20)
        Me.lstWellName.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstWellName.TabIndex = 11
        '
        'btnDelWell
        '
        Me.btnDelWell.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelWell.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelWell.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDelWell.Location = New System.Drawing.Point(817, 7)
        Me.btnDelWell.Name = "btnDelWell"
        Me.btnDelWell.Size = New System.Drawing.Size(134, 26)
        Me.btnDelWell.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelWell.TabIndex = 1
        Me.btnDelWell.Text = "Delete Well"
        '
        'btnAddWell
        '
        Me.btnAddWell.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddWell.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddWell.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnAddWell.Location = New System.Drawing.Point(660, 7)
        Me.btnAddWell.Name = "btnAddWell"
        Me.btnAddWell.Size = New System.Drawing.Size(134, 26)
        Me.btnAddWell.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAddWell.TabIndex = 0
        Me.btnAddWell.Text = "Add Well"
        '
        'TabWellData
        '
        Me.TabWellData.AttachedControl = Me.TabControlPanel5
        Me.TabWellData.Name = "TabWellData"
        Me.TabWellData.Text = "Input Well Data"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.chartMain)
        Me.TabControlPanel1.Controls.Add(Me.barMainChart)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(958, 596)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabMainChart
        Me.TabControlPanel1.Text = "Input Data"
        '
        'chartMain
        '
        Me.chartMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "Default"
        ChartArea11.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea1)
        Me.chartMain.ChartAreas.Add(ChartArea11)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.Name = "Default"
        Legend11.Enabled = False
        Legend11.Name = "Second"
        Me.chartMain.Legends.Add(Legend1)
        Me.chartMain.Legends.Add(Legend11)
        Me.chartMain.Location = New System.Drawing.Point(4, 29)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(951, 564)
        Me.chartMain.TabIndex = 4
        Me.chartMain.Text = "Chart1"
        Me.chartMain.Visible = False
        '
        'barMainChart
        '
        Me.barMainChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barMainChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barMainChart.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.barMainChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mbtnRegression, Me.mbtnStretchPVT, Me.mbtnCalcIntercept, Me.mbtnCalcDP, Me.mbtnDelIntercept, Me.mbtnXYAxisValue, Me.mbtnUnzoom, Me.btnCopyGraph1, Me.btnSaveGraph1, Me.btnTitle})
        Me.barMainChart.Location = New System.Drawing.Point(1, 1)
        Me.barMainChart.Name = "barMainChart"
        Me.barMainChart.Size = New System.Drawing.Size(956, 25)
        Me.barMainChart.Stretch = True
        Me.barMainChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barMainChart.TabIndex = 3
        Me.barMainChart.TabStop = False
        Me.barMainChart.Text = "Bar1"
        '
        'mbtnRegression
        '
        Me.mbtnRegression.Name = "mbtnRegression"
        Me.mbtnRegression.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mbtnSelectPoints, Me.mbtnEndSelectionFit, Me.mbtnEndSelection})
        Me.mbtnRegression.Text = "Fit Linear Gradient"
        '
        'mbtnSelectPoints
        '
        Me.mbtnSelectPoints.Name = "mbtnSelectPoints"
        Me.mbtnSelectPoints.Text = "Select Points"
        '
        'mbtnEndSelectionFit
        '
        Me.mbtnEndSelectionFit.Name = "mbtnEndSelectionFit"
        Me.mbtnEndSelectionFit.Text = "End Selection and Fit Gradient"
        '
        'mbtnEndSelection
        '
        Me.mbtnEndSelection.BeginGroup = True
        Me.mbtnEndSelection.Name = "mbtnEndSelection"
        Me.mbtnEndSelection.Text = "End Selection"
        '
        'mbtnStretchPVT
        '
        Me.mbtnStretchPVT.BeginGroup = True
        Me.mbtnStretchPVT.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtnStretchPVT.Icon = CType(resources.GetObject("mbtnStretchPVT.Icon"), System.Drawing.Icon)
        Me.mbtnStretchPVT.Name = "mbtnStretchPVT"
        Me.mbtnStretchPVT.Text = "Stretch Gradients"
        Me.mbtnStretchPVT.Tooltip = "Stretch/Shrink PVT Gradients"
        '
        'mbtnCalcIntercept
        '
        Me.mbtnCalcIntercept.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtnCalcIntercept.Icon = CType(resources.GetObject("mbtnCalcIntercept.Icon"), System.Drawing.Icon)
        Me.mbtnCalcIntercept.Name = "mbtnCalcIntercept"
        Me.mbtnCalcIntercept.Text = "Gradients Intersect"
        Me.mbtnCalcIntercept.Tooltip = "Calculate Gradients Intersect"
        '
        'mbtnCalcDP
        '
        Me.mbtnCalcDP.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtnCalcDP.Icon = CType(resources.GetObject("mbtnCalcDP.Icon"), System.Drawing.Icon)
        Me.mbtnCalcDP.Name = "mbtnCalcDP"
        Me.mbtnCalcDP.Text = "Gradients DP"
        Me.mbtnCalcDP.Tooltip = "Calculate Gradients DP at depth"
        '
        'mbtnDelIntercept
        '
        Me.mbtnDelIntercept.BeginGroup = True
        Me.mbtnDelIntercept.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtnDelIntercept.Icon = CType(resources.GetObject("mbtnDelIntercept.Icon"), System.Drawing.Icon)
        Me.mbtnDelIntercept.Name = "mbtnDelIntercept"
        Me.mbtnDelIntercept.Text = "Delete Intersection"
        Me.mbtnDelIntercept.Tooltip = "Delete Gradient Intersection Point"
        '
        'mbtnXYAxisValue
        '
        Me.mbtnXYAxisValue.Name = "mbtnXYAxisValue"
        Me.mbtnXYAxisValue.Text = "Axis Values"
        Me.mbtnXYAxisValue.Tooltip = "Change X and Y Axis Values"
        '
        'mbtnUnzoom
        '
        Me.mbtnUnzoom.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtnUnzoom.Icon = CType(resources.GetObject("mbtnUnzoom.Icon"), System.Drawing.Icon)
        Me.mbtnUnzoom.Name = "mbtnUnzoom"
        Me.mbtnUnzoom.Text = "Unzoom"
        Me.mbtnUnzoom.Tooltip = "Unzoom"
        '
        'btnCopyGraph1
        '
        Me.btnCopyGraph1.BeginGroup = True
        Me.btnCopyGraph1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCopyGraph1.Icon = CType(resources.GetObject("btnCopyGraph1.Icon"), System.Drawing.Icon)
        Me.btnCopyGraph1.Name = "btnCopyGraph1"
        Me.btnCopyGraph1.Text = "Copy"
        Me.btnCopyGraph1.Tooltip = "Copy Main Chart to Clipboard"
        '
        'btnSaveGraph1
        '
        Me.btnSaveGraph1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSaveGraph1.Icon = CType(resources.GetObject("btnSaveGraph1.Icon"), System.Drawing.Icon)
        Me.btnSaveGraph1.Name = "btnSaveGraph1"
        Me.btnSaveGraph1.Text = "Save"
        Me.btnSaveGraph1.Tooltip = "Save Main Chart to File"
        '
        'TabMainChart
        '
        Me.TabMainChart.AttachedControl = Me.TabControlPanel1
        Me.TabMainChart.Name = "TabMainChart"
        Me.TabMainChart.Text = "Main Chart"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.chartMobility)
        Me.TabControlPanel3.Controls.Add(Me.barMobilityChart)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(958, 596)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabMobilityChart
        '
        'chartMobility
        '
        Me.chartMobility.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        ChartArea21.Name = "ChartArea1"
        Me.chartMobility.ChartAreas.Add(ChartArea2)
        Me.chartMobility.ChartAreas.Add(ChartArea21)
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Default"
        Legend21.Name = "Second"
        Me.chartMobility.Legends.Add(Legend2)
        Me.chartMobility.Legends.Add(Legend21)
        Me.chartMobility.Location = New System.Drawing.Point(3, 28)
        Me.chartMobility.Name = "chartMobility"
        Me.chartMobility.Size = New System.Drawing.Size(952, 565)
        Me.chartMobility.TabIndex = 29
        Me.chartMobility.Text = "Chart1"
        '
        'barMobilityChart
        '
        Me.barMobilityChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barMobilityChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barMobilityChart.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.barMobilityChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblWellName3, Me.lstWellName3, Me.lblY1Axis, Me.cboY1Axis, Me.lblX1Axis, Me.cboX1Axis, Me.lblX2Axis, Me.cboX2Axis, Me.mbtn3Unzoom, Me.btnCopyGraph3, Me.btnSaveGraph3})
        Me.barMobilityChart.Location = New System.Drawing.Point(1, 1)
        Me.barMobilityChart.Name = "barMobilityChart"
        Me.barMobilityChart.Size = New System.Drawing.Size(956, 25)
        Me.barMobilityChart.Stretch = True
        Me.barMobilityChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barMobilityChart.TabIndex = 28
        Me.barMobilityChart.TabStop = False
        Me.barMobilityChart.Text = "Bar1"
        '
        'lblWellName3
        '
        Me.lblWellName3.Name = "lblWellName3"
        Me.lblWellName3.Text = "Well"
        Me.lblWellName3.Tooltip = "Select Well"
        '
        'lstWellName3
        '
        Me.lstWellName3.ComboWidth = 190
        Me.lstWellName3.DropDownHeight = 106
        Me.lstWellName3.ItemHeight = 13
        Me.lstWellName3.Name = "lstWellName3"
        Me.lstWellName3.Tooltip = "Select Well"
        '
        'lblY1Axis
        '
        Me.lblY1Axis.Name = "lblY1Axis"
        Me.lblY1Axis.Text = "Y1 Axis"
        '
        'cboY1Axis
        '
        Me.cboY1Axis.ComboWidth = 150
        Me.cboY1Axis.DropDownHeight = 106
        Me.cboY1Axis.ItemHeight = 13
        Me.cboY1Axis.Name = "cboY1Axis"
        '
        'lblX1Axis
        '
        Me.lblX1Axis.Name = "lblX1Axis"
        Me.lblX1Axis.Text = "X1 Axis"
        '
        'cboX1Axis
        '
        Me.cboX1Axis.ComboWidth = 150
        Me.cboX1Axis.DropDownHeight = 106
        Me.cboX1Axis.ItemHeight = 13
        Me.cboX1Axis.Name = "cboX1Axis"
        '
        'lblX2Axis
        '
        Me.lblX2Axis.Name = "lblX2Axis"
        Me.lblX2Axis.Text = "X2 Axis"
        '
        'cboX2Axis
        '
        Me.cboX2Axis.ComboWidth = 150
        Me.cboX2Axis.DropDownHeight = 106
        Me.cboX2Axis.ItemHeight = 13
        Me.cboX2Axis.Name = "cboX2Axis"
        '
        'mbtn3Unzoom
        '
        Me.mbtn3Unzoom.BeginGroup = True
        Me.mbtn3Unzoom.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtn3Unzoom.Icon = CType(resources.GetObject("mbtn3Unzoom.Icon"), System.Drawing.Icon)
        Me.mbtn3Unzoom.Name = "mbtn3Unzoom"
        Me.mbtn3Unzoom.Text = "Unzoom"
        '
        'btnCopyGraph3
        '
        Me.btnCopyGraph3.BeginGroup = True
        Me.btnCopyGraph3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCopyGraph3.Icon = CType(resources.GetObject("btnCopyGraph3.Icon"), System.Drawing.Icon)
        Me.btnCopyGraph3.Name = "btnCopyGraph3"
        Me.btnCopyGraph3.Text = "Copy"
        Me.btnCopyGraph3.Tooltip = "Copy Mobility Chart to Clipboard"
        '
        'btnSaveGraph3
        '
        Me.btnSaveGraph3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSaveGraph3.Icon = CType(resources.GetObject("btnSaveGraph3.Icon"), System.Drawing.Icon)
        Me.btnSaveGraph3.Name = "btnSaveGraph3"
        Me.btnSaveGraph3.Text = "Save"
        Me.btnSaveGraph3.Tooltip = "Save Mobility Chart to File"
        '
        'TabMobilityChart
        '
        Me.TabMobilityChart.AttachedControl = Me.TabControlPanel3
        Me.TabMobilityChart.Name = "TabMobilityChart"
        Me.TabMobilityChart.Text = "Mobility and Temperature Chart"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.chartExcess)
        Me.TabControlPanel2.Controls.Add(Me.barExcessChart)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(958, 596)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabExcessChart
        '
        'chartExcess
        '
        Me.chartExcess.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "Default"
        ChartArea31.Name = "ChartArea1"
        Me.chartExcess.ChartAreas.Add(ChartArea3)
        Me.chartExcess.ChartAreas.Add(ChartArea31)
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend3.Name = "Default"
        Legend31.Enabled = False
        Legend31.Name = "Second"
        Me.chartExcess.Legends.Add(Legend3)
        Me.chartExcess.Legends.Add(Legend31)
        Me.chartExcess.Location = New System.Drawing.Point(5, 30)
        Me.chartExcess.Name = "chartExcess"
        Me.chartExcess.Size = New System.Drawing.Size(950, 562)
        Me.chartExcess.TabIndex = 28
        Me.chartExcess.Text = "Chart1"
        '
        'barExcessChart
        '
        Me.barExcessChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barExcessChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barExcessChart.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.barExcessChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lblWellName2, Me.lstWellName2, Me.lblPVTName2, Me.lstPVTName2, Me.lblLogName2, Me.lstLogName2, Me.mbtn2StretchPVT, Me.mbtn2XYAxisValue, Me.mbtn2Unzoom, Me.btnCopyGraph2, Me.btnSaveGraph2})
        Me.barExcessChart.Location = New System.Drawing.Point(1, 1)
        Me.barExcessChart.Name = "barExcessChart"
    End Sub
End Class
