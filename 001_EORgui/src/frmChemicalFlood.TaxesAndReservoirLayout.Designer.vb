Partial Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.TabControlPanel7.Controls.Add(Me.txtESCWO)
        Me.TabControlPanel7.Controls.Add(Me.LabelX22)
        Me.TabControlPanel7.Controls.Add(Me.txtESCCI)
        Me.TabControlPanel7.Controls.Add(Me.LabelX15)
        Me.TabControlPanel7.Controls.Add(Me.txtESCCT)
        Me.TabControlPanel7.Controls.Add(Me.LabelX16)
        Me.TabControlPanel7.Controls.Add(Me.txtESCTR)
        Me.TabControlPanel7.Controls.Add(Me.LabelX17)
        Me.TabControlPanel7.Controls.Add(Me.txtESCFO)
        Me.TabControlPanel7.Controls.Add(Me.LabelX18)
        Me.TabControlPanel7.Controls.Add(Me.txtESCPI)
        Me.TabControlPanel7.Controls.Add(Me.LabelX19)
        Me.TabControlPanel7.Controls.Add(Me.txtESCPG)
        Me.TabControlPanel7.Controls.Add(Me.LabelX20)
        Me.TabControlPanel7.Controls.Add(Me.txtESCPO)
        Me.TabControlPanel7.Controls.Add(Me.LabelX21)
        Me.TabControlPanel7.Controls.Add(Me.txtDTIM)
        Me.TabControlPanel7.Controls.Add(Me.LabelX13)
        Me.TabControlPanel7.Controls.Add(Me.txtXSTX)
        Me.TabControlPanel7.Controls.Add(Me.LabelX12)
        Me.TabControlPanel7.Controls.Add(Me.txtXFIT)
        Me.TabControlPanel7.Controls.Add(Me.LabelX11)
        Me.TabControlPanel7.Controls.Add(Me.txtXSEV)
        Me.TabControlPanel7.Controls.Add(Me.LabelX4)
        Me.TabControlPanel7.Controls.Add(Me.txtXROY)
        Me.TabControlPanel7.Controls.Add(Me.LabelX3)
        Me.TabControlPanel7.Controls.Add(Me.txtXINF)
        Me.TabControlPanel7.Controls.Add(Me.LabelX2)
        Me.TabControlPanel7.Controls.Add(Me.txtXDR)
        Me.TabControlPanel7.Controls.Add(Me.LabelX1)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(704, 424)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 0
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.BackgroundStyle.PaddingBottom = 1
        Me.LabelX29.BackgroundStyle.PaddingLeft = 1
        Me.LabelX29.BackgroundStyle.PaddingRight = 1
        Me.LabelX29.BackgroundStyle.PaddingTop = 1
        Me.LabelX29.Location = New System.Drawing.Point(16, 225)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(218, 20)
        Me.LabelX29.TabIndex = 197
        Me.LabelX29.Text = "Months of Working Capital"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.BackgroundStyle.PaddingBottom = 1
        Me.LabelX28.BackgroundStyle.PaddingLeft = 1
        Me.LabelX28.BackgroundStyle.PaddingRight = 1
        Me.LabelX28.BackgroundStyle.PaddingTop = 1
        Me.LabelX28.Location = New System.Drawing.Point(16, 199)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(218, 20)
        Me.LabelX28.TabIndex = 195
        Me.LabelX28.Text = "Oil Rate Uncertainty"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX22
        '
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.BackgroundStyle.PaddingBottom = 1
        Me.LabelX22.BackgroundStyle.PaddingLeft = 1
        Me.LabelX22.BackgroundStyle.PaddingRight = 1
        Me.LabelX22.BackgroundStyle.PaddingTop = 1
        Me.LabelX22.Location = New System.Drawing.Point(357, 198)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(218, 20)
        Me.LabelX22.TabIndex = 193
        Me.LabelX22.Text = "Well Workover Cost Escalation, fraction"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.BackgroundStyle.PaddingBottom = 1
        Me.LabelX15.BackgroundStyle.PaddingLeft = 1
        Me.LabelX15.BackgroundStyle.PaddingRight = 1
        Me.LabelX15.BackgroundStyle.PaddingTop = 1
        Me.LabelX15.Location = New System.Drawing.Point(357, 172)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(218, 20)
        Me.LabelX15.TabIndex = 191
        Me.LabelX15.Text = "Intangible Capital Escalation, fraction"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.BackgroundStyle.PaddingBottom = 1
        Me.LabelX16.BackgroundStyle.PaddingLeft = 1
        Me.LabelX16.BackgroundStyle.PaddingRight = 1
        Me.LabelX16.BackgroundStyle.PaddingTop = 1
        Me.LabelX16.Location = New System.Drawing.Point(357, 146)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(218, 20)
        Me.LabelX16.TabIndex = 189
        Me.LabelX16.Text = "Tangible Capital Escalation, fraction"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.BackgroundStyle.PaddingBottom = 1
        Me.LabelX17.BackgroundStyle.PaddingLeft = 1
        Me.LabelX17.BackgroundStyle.PaddingRight = 1
        Me.LabelX17.BackgroundStyle.PaddingTop = 1
        Me.LabelX17.Location = New System.Drawing.Point(357, 119)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(218, 20)
        Me.LabelX17.TabIndex = 187
        Me.LabelX17.Text = "Chemical Handling Cost Escalation, fraction"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.BackgroundStyle.PaddingBottom = 1
        Me.LabelX18.BackgroundStyle.PaddingLeft = 1
        Me.LabelX18.BackgroundStyle.PaddingRight = 1
        Me.LabelX18.BackgroundStyle.PaddingTop = 1
        Me.LabelX18.Location = New System.Drawing.Point(357, 93)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(218, 20)
        Me.LabelX18.TabIndex = 185
        Me.LabelX18.Text = "Operating Costs Escalation, fraction"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX19
        '
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.BackgroundStyle.PaddingBottom = 1
        Me.LabelX19.BackgroundStyle.PaddingLeft = 1
        Me.LabelX19.BackgroundStyle.PaddingRight = 1
        Me.LabelX19.BackgroundStyle.PaddingTop = 1
        Me.LabelX19.Location = New System.Drawing.Point(357, 67)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(218, 20)
        Me.LabelX19.TabIndex = 183
        Me.LabelX19.Text = "Chemical Price Escalation, fraction"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.BackgroundStyle.PaddingBottom = 1
        Me.LabelX20.BackgroundStyle.PaddingLeft = 1
        Me.LabelX20.BackgroundStyle.PaddingRight = 1
        Me.LabelX20.BackgroundStyle.PaddingTop = 1
        Me.LabelX20.Location = New System.Drawing.Point(357, 40)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(218, 20)
        Me.LabelX20.TabIndex = 181
        Me.LabelX20.Text = "Gas Price Escalation, fraction"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX21
        '
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.BackgroundStyle.PaddingBottom = 1
        Me.LabelX21.BackgroundStyle.PaddingLeft = 1
        Me.LabelX21.BackgroundStyle.PaddingRight = 1
        Me.LabelX21.BackgroundStyle.PaddingTop = 1
        Me.LabelX21.Location = New System.Drawing.Point(357, 14)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(218, 20)
        Me.LabelX21.TabIndex = 179
        Me.LabelX21.Text = "Oil Price Escalation, fraction"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.BackgroundStyle.PaddingBottom = 1
        Me.LabelX13.BackgroundStyle.PaddingLeft = 1
        Me.LabelX13.BackgroundStyle.PaddingRight = 1
        Me.LabelX13.BackgroundStyle.PaddingTop = 1
        Me.LabelX13.Location = New System.Drawing.Point(16, 173)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(218, 20)
        Me.LabelX13.TabIndex = 177
        Me.LabelX13.Text = "Years of Investment Depreciation"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.BackgroundStyle.PaddingBottom = 1
        Me.LabelX12.BackgroundStyle.PaddingLeft = 1
        Me.LabelX12.BackgroundStyle.PaddingRight = 1
        Me.LabelX12.BackgroundStyle.PaddingTop = 1
        Me.LabelX12.Location = New System.Drawing.Point(16, 147)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(218, 20)
        Me.LabelX12.TabIndex = 175
        Me.LabelX12.Text = "State Income Tax Rate, fraction"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.BackgroundStyle.PaddingBottom = 1
        Me.LabelX11.BackgroundStyle.PaddingLeft = 1
        Me.LabelX11.BackgroundStyle.PaddingRight = 1
        Me.LabelX11.BackgroundStyle.PaddingTop = 1
        Me.LabelX11.Location = New System.Drawing.Point(16, 120)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(218, 20)
        Me.LabelX11.TabIndex = 173
        Me.LabelX11.Text = "Federal Income Tax Rate, fraction"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.BackgroundStyle.PaddingBottom = 1
        Me.LabelX4.BackgroundStyle.PaddingLeft = 1
        Me.LabelX4.BackgroundStyle.PaddingRight = 1
        Me.LabelX4.BackgroundStyle.PaddingTop = 1
        Me.LabelX4.Location = New System.Drawing.Point(16, 94)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(218, 20)
        Me.LabelX4.TabIndex = 171
        Me.LabelX4.Text = "Severance Tax Rate, fraction"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.BackgroundStyle.PaddingBottom = 1
        Me.LabelX3.BackgroundStyle.PaddingLeft = 1
        Me.LabelX3.BackgroundStyle.PaddingRight = 1
        Me.LabelX3.BackgroundStyle.PaddingTop = 1
        Me.LabelX3.Location = New System.Drawing.Point(16, 68)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(218, 20)
        Me.LabelX3.TabIndex = 169
        Me.LabelX3.Text = "Royalty Rate, fraction"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.BackgroundStyle.PaddingBottom = 1
        Me.LabelX2.BackgroundStyle.PaddingLeft = 1
        Me.LabelX2.BackgroundStyle.PaddingRight = 1
        Me.LabelX2.BackgroundStyle.PaddingTop = 1
        Me.LabelX2.Location = New System.Drawing.Point(16, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(218, 20)
        Me.LabelX2.TabIndex = 167
        Me.LabelX2.Text = "Inflation Rate, fraction"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.BackgroundStyle.PaddingBottom = 1
        Me.LabelX1.BackgroundStyle.PaddingLeft = 1
        Me.LabelX1.BackgroundStyle.PaddingRight = 1
        Me.LabelX1.BackgroundStyle.PaddingTop = 1
        Me.LabelX1.Location = New System.Drawing.Point(16, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(218, 20)
        Me.LabelX1.TabIndex = 165
        Me.LabelX1.Text = "Monetary Discount Rate, fraction"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Taxes and Escalation"
        '
        'TabEconomicSetup
        '
        Me.TabEconomicSetup.AttachedControl = Me.TabControlPanel1
        Me.TabEconomicSetup.Name = "TabEconomicSetup"
        Me.TabEconomicSetup.Text = "Economic Data"
        '
        'TabPanelReservoirData
        '
        Me.TabPanelReservoirData.Controls.Add(Me.grpOptResData)
        Me.TabPanelReservoirData.Controls.Add(Me.grpReqResData)
        Me.TabPanelReservoirData.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelReservoirData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelReservoirData.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelReservoirData.Name = "TabPanelReservoirData"
        Me.TabPanelReservoirData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelReservoirData.Size = New System.Drawing.Size(706, 448)
        Me.TabPanelReservoirData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelReservoirData.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelReservoirData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelReservoirData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelReservoirData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelReservoirData.Style.GradientAngle = 90
        Me.TabPanelReservoirData.TabIndex = 0
        Me.TabPanelReservoirData.TabItem = Me.TabReservoirData
        '
        'grpOptResData
        '
        Me.grpOptResData.BackColor = System.Drawing.Color.Transparent
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.btnOptional)
        Me.grpOptResData.Controls.Add(Me.btnClearOptional)
        Me.grpOptResData.Controls.Add(Me.txtVISW)
        Me.grpOptResData.Controls.Add(Me.lblVISW)
        Me.grpOptResData.Controls.Add(Me.txtVISO)
        Me.grpOptResData.Controls.Add(Me.lblVISO)
        Me.grpOptResData.Controls.Add(Me.txtSALN)
        Me.grpOptResData.Controls.Add(Me.lblSALN)
        Me.grpOptResData.Controls.Add(Me.txtBWF)
        Me.grpOptResData.Controls.Add(Me.lblBWF)
        Me.grpOptResData.Controls.Add(Me.txtBOF)
        Me.grpOptResData.Controls.Add(Me.lblBOF)
        Me.grpOptResData.Controls.Add(Me.txtBOI)
        Me.grpOptResData.Controls.Add(Me.lblBOI)
        Me.grpOptResData.Controls.Add(Me.txtRS)
        Me.grpOptResData.Controls.Add(Me.lblRS)
        Me.grpOptResData.Controls.Add(Me.txtSGG)
        Me.grpOptResData.Controls.Add(Me.lblSGG)
        Me.grpOptResData.Controls.Add(Me.txtTEMP)
        Me.grpOptResData.Controls.Add(Me.lblTEMP)
        Me.grpOptResData.Controls.Add(Me.txtPFORM)
        Me.grpOptResData.Controls.Add(Me.lblPFORM)
        Me.grpOptResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptResData.Location = New System.Drawing.Point(300, 14)
        Me.grpOptResData.Name = "grpOptResData"
        Me.grpOptResData.Size = New System.Drawing.Size(390, 405)
        '
        '
        '
        Me.grpOptResData.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpOptResData.Style.BackColorGradientAngle = 90
        Me.grpOptResData.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpOptResData.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderBottomWidth = 1
        Me.grpOptResData.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpOptResData.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderLeftWidth = 1
        Me.grpOptResData.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderRightWidth = 1
        Me.grpOptResData.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderTopWidth = 1
        Me.grpOptResData.Style.CornerDiameter = 4
        Me.grpOptResData.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpOptResData.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpOptResData.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpOptResData.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpOptResData.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpOptResData.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptResData.TabIndex = 0
        Me.grpOptResData.Text = "Optional Data"
        '
        'btnOptional
        '
        Me.btnOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOptional.Location = New System.Drawing.Point(276, 321)
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(95, 46)
        Me.btnOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOptional.TabIndex = 11
        Me.btnOptional.Text = "Calculate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Optional Data"
        '
        'btnClearOptional
        '
        Me.btnClearOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClearOptional.Location = New System.Drawing.Point(276, 290)
        Me.btnClearOptional.Name = "btnClearOptional"
        Me.btnClearOptional.Size = New System.Drawing.Size(95, 25)
        Me.btnClearOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearOptional.TabIndex = 10
        Me.btnClearOptional.Text = "Clear All"
        '
        'lblVISW
        '
        '
        '
        '
        Me.lblVISW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISW.BackgroundStyle.PaddingBottom = 1
        Me.lblVISW.BackgroundStyle.PaddingLeft = 1
        Me.lblVISW.BackgroundStyle.PaddingRight = 1
        Me.lblVISW.BackgroundStyle.PaddingTop = 1
        Me.lblVISW.Location = New System.Drawing.Point(3, 217)
        Me.lblVISW.Name = "lblVISW"
        Me.lblVISW.Size = New System.Drawing.Size(165, 20)
        Me.lblVISW.TabIndex = 212
        Me.lblVISW.Text = "Water viscosity [cP]"
        Me.lblVISW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISO
        '
        '
        '
        '
        Me.lblVISO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISO.BackgroundStyle.PaddingBottom = 1
        Me.lblVISO.BackgroundStyle.PaddingLeft = 1
        Me.lblVISO.BackgroundStyle.PaddingRight = 1
        Me.lblVISO.BackgroundStyle.PaddingTop = 1
        Me.lblVISO.Location = New System.Drawing.Point(3, 191)
        Me.lblVISO.Name = "lblVISO"
        Me.lblVISO.Size = New System.Drawing.Size(165, 20)
        Me.lblVISO.TabIndex = 208
        Me.lblVISO.Text = "Oil viscosity [cP]"
        Me.lblVISO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSALN
        '
        '
        '
        '
        Me.lblSALN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSALN.BackgroundStyle.PaddingBottom = 1
        Me.lblSALN.BackgroundStyle.PaddingLeft = 1
        Me.lblSALN.BackgroundStyle.PaddingRight = 1
        Me.lblSALN.BackgroundStyle.PaddingTop = 1
        Me.lblSALN.Location = New System.Drawing.Point(3, 243)
        Me.lblSALN.Name = "lblSALN"
        Me.lblSALN.Size = New System.Drawing.Size(165, 20)
        Me.lblSALN.TabIndex = 206
        Me.lblSALN.Text = "Water Salinity [ppm]"
        Me.lblSALN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBWF
        '
        '
        '
        '
        Me.lblBWF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBWF.BackgroundStyle.PaddingBottom = 1
        Me.lblBWF.BackgroundStyle.PaddingLeft = 1
        Me.lblBWF.BackgroundStyle.PaddingRight = 1
        Me.lblBWF.BackgroundStyle.PaddingTop = 1
        Me.lblBWF.Location = New System.Drawing.Point(3, 165)
        Me.lblBWF.Name = "lblBWF"
        Me.lblBWF.Size = New System.Drawing.Size(165, 20)
        Me.lblBWF.TabIndex = 204
        Me.lblBWF.Text = "Final Water FVF, Bw [rb/stb]"
        Me.lblBWF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBOF
        '
        '
        '
        '
        Me.lblBOF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBOF.BackgroundStyle.PaddingBottom = 1
        Me.lblBOF.BackgroundStyle.PaddingLeft = 1
        Me.lblBOF.BackgroundStyle.PaddingRight = 1
        Me.lblBOF.BackgroundStyle.PaddingTop = 1
        Me.lblBOF.Location = New System.Drawing.Point(3, 139)
        Me.lblBOF.Name = "lblBOF"
        Me.lblBOF.Size = New System.Drawing.Size(165, 20)
        Me.lblBOF.TabIndex = 202
        Me.lblBOF.Text = "Final Oil FVF, Bo [rb/stb]"
        Me.lblBOF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBOI
        '
        '
        '
        '
        Me.lblBOI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBOI.BackgroundStyle.PaddingBottom = 1
        Me.lblBOI.BackgroundStyle.PaddingLeft = 1
        Me.lblBOI.BackgroundStyle.PaddingRight = 1
        Me.lblBOI.BackgroundStyle.PaddingTop = 1
        Me.lblBOI.Location = New System.Drawing.Point(3, 113)
        Me.lblBOI.Name = "lblBOI"
        Me.lblBOI.Size = New System.Drawing.Size(165, 20)
        Me.lblBOI.TabIndex = 200
        Me.lblBOI.Text = "Initial Oil FVF, Boi [rb/stb]"
        Me.lblBOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRS
        '
        '
        '
        '
        Me.lblRS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRS.BackgroundStyle.PaddingBottom = 1
        Me.lblRS.BackgroundStyle.PaddingLeft = 1
        Me.lblRS.BackgroundStyle.PaddingRight = 1
        Me.lblRS.BackgroundStyle.PaddingTop = 1
        Me.lblRS.Location = New System.Drawing.Point(3, 87)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(165, 20)
        Me.lblRS.TabIndex = 198
        Me.lblRS.Text = "Solution GOR [scf/stb]"
        Me.lblRS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGG
        '
        '
        '
        '
        Me.lblSGG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSGG.BackgroundStyle.PaddingBottom = 1
        Me.lblSGG.BackgroundStyle.PaddingLeft = 1
        Me.lblSGG.BackgroundStyle.PaddingRight = 1
        Me.lblSGG.BackgroundStyle.PaddingTop = 1
        Me.lblSGG.Location = New System.Drawing.Point(3, 61)
        Me.lblSGG.Name = "lblSGG"
        Me.lblSGG.Size = New System.Drawing.Size(165, 20)
        Me.lblSGG.TabIndex = 196
        Me.lblSGG.Text = "Gas Gravity"
        Me.lblSGG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTEMP
        '
        '
        '
        '
        Me.lblTEMP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTEMP.BackgroundStyle.PaddingBottom = 1
        Me.lblTEMP.BackgroundStyle.PaddingLeft = 1
        Me.lblTEMP.BackgroundStyle.PaddingRight = 1
        Me.lblTEMP.BackgroundStyle.PaddingTop = 1
        Me.lblTEMP.Location = New System.Drawing.Point(3, 35)
        Me.lblTEMP.Name = "lblTEMP"
        Me.lblTEMP.Size = New System.Drawing.Size(165, 20)
        Me.lblTEMP.TabIndex = 167
        Me.lblTEMP.Text = "Reservoir Temperature [deg F]"
        Me.lblTEMP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPFORM
        '
        '
        '
        '
        Me.lblPFORM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPFORM.BackgroundStyle.PaddingBottom = 1
        Me.lblPFORM.BackgroundStyle.PaddingLeft = 1
        Me.lblPFORM.BackgroundStyle.PaddingRight = 1
        Me.lblPFORM.BackgroundStyle.PaddingTop = 1
        Me.lblPFORM.Location = New System.Drawing.Point(3, 9)
        Me.lblPFORM.Name = "lblPFORM"
        Me.lblPFORM.Size = New System.Drawing.Size(165, 20)
        Me.lblPFORM.TabIndex = 165
        Me.lblPFORM.Text = "Reservoir Pressure [psia]"
        Me.lblPFORM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData
        '
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.txtSORW)
        Me.grpReqResData.Controls.Add(Me.lblSORW)
        Me.grpReqResData.Controls.Add(Me.txtSWC)
        Me.grpReqResData.Controls.Add(Me.lblSWC)
        Me.grpReqResData.Controls.Add(Me.txtXNW)
        Me.grpReqResData.Controls.Add(Me.lblXNW)
        Me.grpReqResData.Controls.Add(Me.txtXNO)
        Me.grpReqResData.Controls.Add(Me.lblXNO)
        Me.grpReqResData.Controls.Add(Me.txtKORW)
        Me.grpReqResData.Controls.Add(Me.lblKORW)
        Me.grpReqResData.Controls.Add(Me.txtKORO)
        Me.grpReqResData.Controls.Add(Me.lblKORO)
        Me.grpReqResData.Controls.Add(Me.txtVDP)
        Me.grpReqResData.Controls.Add(Me.lblVDP)
        Me.grpReqResData.Controls.Add(Me.txtXKVKH)
        Me.grpReqResData.Controls.Add(Me.lblXKVKH)
        Me.grpReqResData.Controls.Add(Me.txtPAY)
        Me.grpReqResData.Controls.Add(Me.lblPAY)
        Me.grpReqResData.Controls.Add(Me.txtPERM)
        Me.grpReqResData.Controls.Add(Me.lblPERM)
        Me.grpReqResData.Controls.Add(Me.txtPHI)
        Me.grpReqResData.Controls.Add(Me.lblPHI)
        Me.grpReqResData.Controls.Add(Me.txtAPI)
        Me.grpReqResData.Controls.Add(Me.lblAPI)
        Me.grpReqResData.Controls.Add(Me.cboArea)
        Me.grpReqResData.Controls.Add(Me.txtArea)
        Me.grpReqResData.Controls.Add(Me.lblArea)
        Me.grpReqResData.Controls.Add(Me.txtDEPTH)
        Me.grpReqResData.Controls.Add(Me.lblDEPTH)
        Me.grpReqResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpReqResData.Location = New System.Drawing.Point(19, 15)
        Me.grpReqResData.Name = "grpReqResData"
        Me.grpReqResData.Size = New System.Drawing.Size(275, 405)
        '
        '
        '
        Me.grpReqResData.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpReqResData.Style.BackColorGradientAngle = 90
        Me.grpReqResData.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpReqResData.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderBottomWidth = 1
        Me.grpReqResData.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpReqResData.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderLeftWidth = 1
        Me.grpReqResData.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderRightWidth = 1
        Me.grpReqResData.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderTopWidth = 1
        Me.grpReqResData.Style.CornerDiameter = 4
        Me.grpReqResData.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpReqResData.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpReqResData.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpReqResData.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpReqResData.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpReqResData.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpReqResData.TabIndex = 0
        Me.grpReqResData.Text = "Required Data"
        '
        'lblSORW
        '
        '
        '
        '
        Me.lblSORW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSORW.BackgroundStyle.PaddingBottom = 1
        Me.lblSORW.BackgroundStyle.PaddingLeft = 1
        Me.lblSORW.BackgroundStyle.PaddingRight = 1
        Me.lblSORW.BackgroundStyle.PaddingTop = 1
        Me.lblSORW.Location = New System.Drawing.Point(3, 346)
        Me.lblSORW.Name = "lblSORW"
        Me.lblSORW.Size = New System.Drawing.Size(165, 20)
        Me.lblSORW.TabIndex = 190
        Me.lblSORW.Text = "Sor, fraction"
        Me.lblSORW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWC
        '
        '
        '
        '
        Me.lblSWC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWC.BackgroundStyle.PaddingBottom = 1
        Me.lblSWC.BackgroundStyle.PaddingLeft = 1
        Me.lblSWC.BackgroundStyle.PaddingRight = 1
        Me.lblSWC.BackgroundStyle.PaddingTop = 1
        Me.lblSWC.Location = New System.Drawing.Point(3, 320)
        Me.lblSWC.Name = "lblSWC"
        Me.lblSWC.Size = New System.Drawing.Size(165, 20)
        Me.lblSWC.TabIndex = 188
        Me.lblSWC.Text = "Swc, fraction"
        Me.lblSWC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXNW
        '
        '
        '
        '
        Me.lblXNW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXNW.BackgroundStyle.PaddingBottom = 1
        Me.lblXNW.BackgroundStyle.PaddingLeft = 1
        Me.lblXNW.BackgroundStyle.PaddingRight = 1
        Me.lblXNW.BackgroundStyle.PaddingTop = 1
        Me.lblXNW.Location = New System.Drawing.Point(3, 294)
        Me.lblXNW.Name = "lblXNW"
        Me.lblXNW.Size = New System.Drawing.Size(165, 20)
        Me.lblXNW.TabIndex = 186
        Me.lblXNW.Text = "Corey Exponent for Water"
        Me.lblXNW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXNO
        '
        '
        '
        '
        Me.lblXNO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXNO.BackgroundStyle.PaddingBottom = 1
        Me.lblXNO.BackgroundStyle.PaddingLeft = 1
        Me.lblXNO.BackgroundStyle.PaddingRight = 1
        Me.lblXNO.BackgroundStyle.PaddingTop = 1
        Me.lblXNO.Location = New System.Drawing.Point(3, 268)
        Me.lblXNO.Name = "lblXNO"
        Me.lblXNO.Size = New System.Drawing.Size(165, 20)
        Me.lblXNO.TabIndex = 184
        Me.lblXNO.Text = "Corey Exponent for Oil"
        Me.lblXNO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKORW
        '
        '
        '
        '
        Me.lblKORW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKORW.BackgroundStyle.PaddingBottom = 1
        Me.lblKORW.BackgroundStyle.PaddingLeft = 1
        Me.lblKORW.BackgroundStyle.PaddingRight = 1
        Me.lblKORW.BackgroundStyle.PaddingTop = 1
        Me.lblKORW.Location = New System.Drawing.Point(3, 242)
        Me.lblKORW.Name = "lblKORW"
        Me.lblKORW.Size = New System.Drawing.Size(165, 20)
        Me.lblKORW.TabIndex = 182
        Me.lblKORW.Text = "Endpoint krw at Sor"
        Me.lblKORW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblKORO
        '
        '
        '
        '
        Me.lblKORO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKORO.BackgroundStyle.PaddingBottom = 1
    End Sub
End Class
