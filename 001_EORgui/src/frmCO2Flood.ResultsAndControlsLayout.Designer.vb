Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCO2Flood))
        '
        'TabControl3
        '
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(702, 409)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl3.TabIndex = 16
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem7)
        Me.TabControl3.Tabs.Add(Me.TabItem9)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.gridProfiles)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(702, 387)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 1
        Me.TabControlPanel9.TabItem = Me.TabItem7
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel9
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Table Results"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel10.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel10.Controls.Add(Me.cboPredictionChart)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(702, 387)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 2
        Me.TabControlPanel10.TabItem = Me.TabItem9
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(288, 360)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectChart.TabIndex = 172
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPredictionChart.DisplayMember = "Text"
        Me.cboPredictionChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPredictionChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPredictionChart.FormattingEnabled = True
        Me.cboPredictionChart.ItemHeight = 14
        Me.cboPredictionChart.Location = New System.Drawing.Point(459, 360)
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Size = New System.Drawing.Size(235, 20)
        Me.cboPredictionChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboPredictionChart.TabIndex = 171
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel10
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Charts"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel5
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Profile Results"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Results"
        '
        'TabPanelControls
        '
        Me.TabPanelControls.Controls.Add(Me.btnCalcQwi)
        Me.TabPanelControls.Controls.Add(Me.btnResetDefaults)
        Me.TabPanelControls.Controls.Add(Me.btnClearAllProd)
        Me.TabPanelControls.Controls.Add(Me.txtPVMAX)
        Me.TabPanelControls.Controls.Add(Me.lblPVMAX)
        Me.TabPanelControls.Controls.Add(Me.txtHPVWSI)
        Me.TabPanelControls.Controls.Add(Me.lblHPVWSI)
        Me.TabPanelControls.Controls.Add(Me.lblWAG)
        Me.TabPanelControls.Controls.Add(Me.txtQRES)
        Me.TabPanelControls.Controls.Add(Me.lblQRES)
        Me.TabPanelControls.Controls.Add(Me.txtDELC3)
        Me.TabPanelControls.Controls.Add(Me.lblDELC3)
        Me.TabPanelControls.Controls.Add(Me.txtDELTR)
        Me.TabPanelControls.Controls.Add(Me.lblDELTR)
        Me.TabPanelControls.Controls.Add(Me.txtFOINIT)
        Me.TabPanelControls.Controls.Add(Me.lblFOINIT)
        Me.TabPanelControls.Controls.Add(Me.grpDates)
        Me.TabPanelControls.Controls.Add(Me.udWAG)
        Me.TabPanelControls.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelControls.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelControls.Name = "TabPanelControls"
        Me.TabPanelControls.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelControls.Size = New System.Drawing.Size(706, 435)
        Me.TabPanelControls.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelControls.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelControls.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelControls.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelControls.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelControls.Style.GradientAngle = 90
        Me.TabPanelControls.TabIndex = 2
        Me.TabPanelControls.TabItem = Me.TabControls
        '
        'btnCalcQwi
        '
        Me.btnCalcQwi.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcQwi.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcQwi.Location = New System.Drawing.Point(530, 165)
        Me.btnCalcQwi.Name = "btnCalcQwi"
        Me.btnCalcQwi.Size = New System.Drawing.Size(95, 25)
        Me.btnCalcQwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcQwi.TabIndex = 218
        Me.btnCalcQwi.Text = "Calculate Default"
        '
        'btnResetDefaults
        '
        Me.btnResetDefaults.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetDefaults.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnResetDefaults.Location = New System.Drawing.Point(604, 372)
        Me.btnResetDefaults.Name = "btnResetDefaults"
        Me.btnResetDefaults.Size = New System.Drawing.Size(95, 46)
        Me.btnResetDefaults.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnResetDefaults.TabIndex = 217
        Me.btnResetDefaults.Text = "Reset Defaults"
        '
        'btnClearAllProd
        '
        Me.btnClearAllProd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAllProd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearAllProd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAllProd.Location = New System.Drawing.Point(604, 341)
        Me.btnClearAllProd.Name = "btnClearAllProd"
        Me.btnClearAllProd.Size = New System.Drawing.Size(95, 25)
        Me.btnClearAllProd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAllProd.TabIndex = 216
        Me.btnClearAllProd.Text = "Clear All"
        '
        'lblPVMAX
        '
        Me.lblPVMAX.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPVMAX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPVMAX.BackgroundStyle.PaddingBottom = 1
        Me.lblPVMAX.BackgroundStyle.PaddingLeft = 1
        Me.lblPVMAX.BackgroundStyle.PaddingRight = 1
        Me.lblPVMAX.BackgroundStyle.PaddingTop = 1
        Me.lblPVMAX.Location = New System.Drawing.Point(39, 246)
        Me.lblPVMAX.Name = "lblPVMAX"
        Me.lblPVMAX.Size = New System.Drawing.Size(385, 20)
        Me.lblPVMAX.TabIndex = 181
        Me.lblPVMAX.Text = "Total pore volumes of wag and chase water injected"
        Me.lblPVMAX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblHPVWSI
        '
        Me.lblHPVWSI.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblHPVWSI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHPVWSI.BackgroundStyle.PaddingBottom = 1
        Me.lblHPVWSI.BackgroundStyle.PaddingLeft = 1
        Me.lblHPVWSI.BackgroundStyle.PaddingRight = 1
        Me.lblHPVWSI.BackgroundStyle.PaddingTop = 1
        Me.lblHPVWSI.Location = New System.Drawing.Point(39, 220)
        Me.lblHPVWSI.Name = "lblHPVWSI"
        Me.lblHPVWSI.Size = New System.Drawing.Size(385, 20)
        Me.lblHPVWSI.TabIndex = 179
        Me.lblHPVWSI.Text = "Total hydrocarbon pore volumes of CO2 and water injected during WAG"
        Me.lblHPVWSI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWAG
        '
        Me.lblWAG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWAG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWAG.BackgroundStyle.PaddingBottom = 1
        Me.lblWAG.BackgroundStyle.PaddingLeft = 1
        Me.lblWAG.BackgroundStyle.PaddingRight = 1
        Me.lblWAG.BackgroundStyle.PaddingTop = 1
        Me.lblWAG.Location = New System.Drawing.Point(39, 194)
        Me.lblWAG.Name = "lblWAG"
        Me.lblWAG.Size = New System.Drawing.Size(385, 20)
        Me.lblWAG.TabIndex = 178
        Me.lblWAG.Text = "WAG ratio for CO2 injection"
        Me.lblWAG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQRES
        '
        Me.lblQRES.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblQRES.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQRES.BackgroundStyle.PaddingBottom = 1
        Me.lblQRES.BackgroundStyle.PaddingLeft = 1
        Me.lblQRES.BackgroundStyle.PaddingRight = 1
        Me.lblQRES.BackgroundStyle.PaddingTop = 1
        Me.lblQRES.Location = New System.Drawing.Point(39, 168)
        Me.lblQRES.Name = "lblQRES"
        Me.lblQRES.Size = New System.Drawing.Size(385, 20)
        Me.lblQRES.TabIndex = 176
        Me.lblQRES.Text = "Total fluid injection rate [rb/day]"
        Me.lblQRES.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDELC3
        '
        Me.lblDELC3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDELC3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDELC3.BackgroundStyle.PaddingBottom = 1
        Me.lblDELC3.BackgroundStyle.PaddingLeft = 1
        Me.lblDELC3.BackgroundStyle.PaddingRight = 1
        Me.lblDELC3.BackgroundStyle.PaddingTop = 1
        Me.lblDELC3.Location = New System.Drawing.Point(39, 142)
        Me.lblDELC3.Name = "lblDELC3"
        Me.lblDELC3.Size = New System.Drawing.Size(385, 20)
        Me.lblDELC3.TabIndex = 174
        Me.lblDELC3.Text = "Concentration increment used for fractional flow calculations [fraction]"
        Me.lblDELC3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDELTR
        '
        Me.lblDELTR.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDELTR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDELTR.BackgroundStyle.PaddingBottom = 1
        Me.lblDELTR.BackgroundStyle.PaddingLeft = 1
        Me.lblDELTR.BackgroundStyle.PaddingRight = 1
        Me.lblDELTR.BackgroundStyle.PaddingTop = 1
        Me.lblDELTR.Location = New System.Drawing.Point(39, 116)
        Me.lblDELTR.Name = "lblDELTR"
        Me.lblDELTR.Size = New System.Drawing.Size(385, 20)
        Me.lblDELTR.TabIndex = 172
        Me.lblDELTR.Text = "Time increment for recovery calculations [year]"
        Me.lblDELTR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFOINIT
        '
        Me.lblFOINIT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFOINIT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFOINIT.BackgroundStyle.PaddingBottom = 1
        Me.lblFOINIT.BackgroundStyle.PaddingLeft = 1
        Me.lblFOINIT.BackgroundStyle.PaddingRight = 1
        Me.lblFOINIT.BackgroundStyle.PaddingTop = 1
        Me.lblFOINIT.Location = New System.Drawing.Point(39, 90)
        Me.lblFOINIT.Name = "lblFOINIT"
        Me.lblFOINIT.Size = New System.Drawing.Size(385, 20)
        Me.lblFOINIT.TabIndex = 170
        Me.lblFOINIT.Text = "Initial oil cut at the start of CO2 flooding [fraction]"
        Me.lblFOINIT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(10, 9)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(686, 60)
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
        Me.grpDates.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.grpDates.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 0
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.BackgroundStyle.PaddingBottom = 1
        Me.lblFrequency.BackgroundStyle.PaddingLeft = 1
        Me.lblFrequency.BackgroundStyle.PaddingRight = 1
        Me.lblFrequency.BackgroundStyle.PaddingTop = 1
        Me.lblFrequency.Location = New System.Drawing.Point(303, 10)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(130, 20)
        Me.lblFrequency.TabIndex = 1
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.BackgroundStyle.PaddingBottom = 1
        Me.lblStartDate.BackgroundStyle.PaddingLeft = 1
        Me.lblStartDate.BackgroundStyle.PaddingRight = 1
        Me.lblStartDate.BackgroundStyle.PaddingTop = 1
        Me.lblStartDate.Location = New System.Drawing.Point(11, 10)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(130, 20)
        Me.lblStartDate.TabIndex = 164
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabControls
        '
        Me.TabControls.AttachedControl = Me.TabPanelControls
        Me.TabControls.Name = "TabControls"
        Me.TabControls.Text = "Injection and Production Controls"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(620, 626)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 171
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(508, 626)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 170
        Me.btnCalculate.Text = "Calculate"
        '
        'lblTitle
        '
        '
        '
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.BackgroundStyle.PaddingBottom = 1
        Me.lblTitle.BackgroundStyle.PaddingLeft = 1
        Me.lblTitle.BackgroundStyle.PaddingRight = 1
        Me.lblTitle.BackgroundStyle.PaddingTop = 1
        Me.lblTitle.Location = New System.Drawing.Point(16, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(90, 20)
        Me.lblTitle.TabIndex = 162
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSOLUBILITY
        '
        '
        '
        '
        Me.lblSOLUBILITY.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOLUBILITY.BackgroundStyle.PaddingBottom = 1
        Me.lblSOLUBILITY.BackgroundStyle.PaddingLeft = 1
        Me.lblSOLUBILITY.BackgroundStyle.PaddingRight = 1
        Me.lblSOLUBILITY.BackgroundStyle.PaddingTop = 1
        Me.lblSOLUBILITY.Location = New System.Drawing.Point(16, 89)
        Me.lblSOLUBILITY.Name = "lblSOLUBILITY"
        Me.lblSOLUBILITY.Size = New System.Drawing.Size(170, 20)
        Me.lblSOLUBILITY.TabIndex = 168
        Me.lblSOLUBILITY.Text = "Solubility of CO2 in Water"
        Me.lblSOLUBILITY.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRecoveryCalc
        '
        '
        '
        '
        Me.lblRecoveryCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRecoveryCalc.BackgroundStyle.PaddingBottom = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingLeft = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingRight = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingTop = 1
        Me.lblRecoveryCalc.Location = New System.Drawing.Point(16, 37)
        Me.lblRecoveryCalc.Name = "lblRecoveryCalc"
        Me.lblRecoveryCalc.Size = New System.Drawing.Size(170, 20)
        Me.lblRecoveryCalc.TabIndex = 164
        Me.lblRecoveryCalc.Text = "Type of Recovery Calculation "
        Me.lblRecoveryCalc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResults
        '
        '
        '
        '
        Me.lblResults.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResults.BackgroundStyle.PaddingBottom = 1
        Me.lblResults.BackgroundStyle.PaddingLeft = 1
        Me.lblResults.BackgroundStyle.PaddingRight = 1
        Me.lblResults.BackgroundStyle.PaddingTop = 1
        Me.lblResults.Location = New System.Drawing.Point(16, 63)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(170, 20)
        Me.lblResults.TabIndex = 166
        Me.lblResults.Text = "Reservoir Calculations Output"
        Me.lblResults.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmCO2Flood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 688)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCO2Flood"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udWAG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMain.ResumeLayout(False)
        Me.TabPanelEconomics.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpPatterns.ResumeLayout(False)
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDebt.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.grpRangePriceCosts.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabPanelReservoirData.ResumeLayout(False)
        Me.grpOptResData.ResumeLayout(False)
        Me.grpReqResData.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabPanelControls.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
