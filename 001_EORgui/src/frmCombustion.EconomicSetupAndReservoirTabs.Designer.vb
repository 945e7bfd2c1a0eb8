Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.LabelX36.BackgroundStyle.PaddingRight = 1
        Me.LabelX36.BackgroundStyle.PaddingTop = 1
        Me.LabelX36.Location = New System.Drawing.Point(214, 6)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(85, 20)
        Me.LabelX36.TabIndex = 178
        Me.LabelX36.Text = "Low"
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPOM
        '
        Me.lblPOM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPOM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPOM.BackgroundStyle.PaddingBottom = 1
        Me.lblPOM.BackgroundStyle.PaddingLeft = 1
        Me.lblPOM.BackgroundStyle.PaddingRight = 1
        Me.lblPOM.BackgroundStyle.PaddingTop = 1
        Me.lblPOM.Location = New System.Drawing.Point(9, 33)
        Me.lblPOM.Name = "lblPOM"
        Me.lblPOM.Size = New System.Drawing.Size(199, 20)
        Me.lblPOM.TabIndex = 177
        Me.lblPOM.Text = "Oil Price Input, $/BBL"
        Me.lblPOM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCIPM
        '
        Me.lblCIPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCIPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCIPM.BackgroundStyle.PaddingBottom = 1
        Me.lblCIPM.BackgroundStyle.PaddingLeft = 1
        Me.lblCIPM.BackgroundStyle.PaddingRight = 1
        Me.lblCIPM.BackgroundStyle.PaddingTop = 1
        Me.lblCIPM.Location = New System.Drawing.Point(9, 163)
        Me.lblCIPM.Name = "lblCIPM"
        Me.lblCIPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCIPM.TabIndex = 208
        Me.lblCIPM.Text = "Intangible CAPEX per Pattern, M$"
        Me.lblCIPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX37
        '
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.BackgroundStyle.PaddingBottom = 1
        Me.LabelX37.BackgroundStyle.PaddingLeft = 1
        Me.LabelX37.BackgroundStyle.PaddingRight = 1
        Me.LabelX37.BackgroundStyle.PaddingTop = 1
        Me.LabelX37.Location = New System.Drawing.Point(305, 6)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(85, 20)
        Me.LabelX37.TabIndex = 180
        Me.LabelX37.Text = "Most Likely"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.BackgroundStyle.PaddingBottom = 1
        Me.LabelX38.BackgroundStyle.PaddingLeft = 1
        Me.LabelX38.BackgroundStyle.PaddingRight = 1
        Me.LabelX38.BackgroundStyle.PaddingTop = 1
        Me.LabelX38.Location = New System.Drawing.Point(396, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(85, 20)
        Me.LabelX38.TabIndex = 182
        Me.LabelX38.Text = "High"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblCTPM
        '
        Me.lblCTPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCTPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCTPM.BackgroundStyle.PaddingBottom = 1
        Me.lblCTPM.BackgroundStyle.PaddingLeft = 1
        Me.lblCTPM.BackgroundStyle.PaddingRight = 1
        Me.lblCTPM.BackgroundStyle.PaddingTop = 1
        Me.lblCTPM.Location = New System.Drawing.Point(9, 137)
        Me.lblCTPM.Name = "lblCTPM"
        Me.lblCTPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCTPM.TabIndex = 204
        Me.lblCTPM.Text = "Tangible CAPEX per Pattern, M$"
        Me.lblCTPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTRPM
        '
        Me.lblTRPM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTRPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTRPM.BackgroundStyle.PaddingBottom = 1
        Me.lblTRPM.BackgroundStyle.PaddingLeft = 1
        Me.lblTRPM.BackgroundStyle.PaddingRight = 1
        Me.lblTRPM.BackgroundStyle.PaddingTop = 1
        Me.lblTRPM.Location = New System.Drawing.Point(9, 111)
        Me.lblTRPM.Name = "lblTRPM"
        Me.lblTRPM.Size = New System.Drawing.Size(199, 20)
        Me.lblTRPM.TabIndex = 200
        Me.lblTRPM.Text = "Electrical Driver OPEX, $/KWhr"
        Me.lblTRPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFOCM
        '
        Me.lblFOCM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFOCM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFOCM.BackgroundStyle.PaddingBottom = 1
        Me.lblFOCM.BackgroundStyle.PaddingLeft = 1
        Me.lblFOCM.BackgroundStyle.PaddingRight = 1
        Me.lblFOCM.BackgroundStyle.PaddingTop = 1
        Me.lblFOCM.Location = New System.Drawing.Point(9, 59)
        Me.lblFOCM.Name = "lblFOCM"
        Me.lblFOCM.Size = New System.Drawing.Size(199, 20)
        Me.lblFOCM.TabIndex = 192
        Me.lblFOCM.Text = "Annual Fixed OPEX, M$/Year"
        Me.lblFOCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOPCM
        '
        Me.lblOPCM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOPCM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOPCM.BackgroundStyle.PaddingBottom = 1
        Me.lblOPCM.BackgroundStyle.PaddingLeft = 1
        Me.lblOPCM.BackgroundStyle.PaddingRight = 1
        Me.lblOPCM.BackgroundStyle.PaddingTop = 1
        Me.lblOPCM.Location = New System.Drawing.Point(9, 85)
        Me.lblOPCM.Name = "lblOPCM"
        Me.lblOPCM.Size = New System.Drawing.Size(199, 20)
        Me.lblOPCM.TabIndex = 196
        Me.lblOPCM.Text = "Variable OPEX, $/BBL"
        Me.lblOPCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX27
        '
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.BackgroundStyle.PaddingBottom = 1
        Me.LabelX27.BackgroundStyle.PaddingLeft = 1
        Me.LabelX27.BackgroundStyle.PaddingRight = 1
        Me.LabelX27.BackgroundStyle.PaddingTop = 1
        Me.LabelX27.Location = New System.Drawing.Point(10, 9)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(260, 20)
        Me.LabelX27.TabIndex = 175
        Me.LabelX27.Text = "Project Startup Costs, M$"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Costs and Prices"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.txtWCAP)
        Me.TabControlPanel2.Controls.Add(Me.LabelX29)
        Me.TabControlPanel2.Controls.Add(Me.txtUNCO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX28)
        Me.TabControlPanel2.Controls.Add(Me.txtESCWO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX22)
        Me.TabControlPanel2.Controls.Add(Me.txtESCCI)
        Me.TabControlPanel2.Controls.Add(Me.LabelX15)
        Me.TabControlPanel2.Controls.Add(Me.txtESCCT)
        Me.TabControlPanel2.Controls.Add(Me.LabelX16)
        Me.TabControlPanel2.Controls.Add(Me.txtESCFO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX18)
        Me.TabControlPanel2.Controls.Add(Me.txtESCED)
        Me.TabControlPanel2.Controls.Add(Me.LabelX19)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPG)
        Me.TabControlPanel2.Controls.Add(Me.LabelX20)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX21)
        Me.TabControlPanel2.Controls.Add(Me.txtDTIM)
        Me.TabControlPanel2.Controls.Add(Me.LabelX13)
        Me.TabControlPanel2.Controls.Add(Me.txtXSTX)
        Me.TabControlPanel2.Controls.Add(Me.LabelX12)
        Me.TabControlPanel2.Controls.Add(Me.txtXFIT)
        Me.TabControlPanel2.Controls.Add(Me.LabelX11)
        Me.TabControlPanel2.Controls.Add(Me.txtXSEV)
        Me.TabControlPanel2.Controls.Add(Me.LabelX4)
        Me.TabControlPanel2.Controls.Add(Me.txtXROY)
        Me.TabControlPanel2.Controls.Add(Me.LabelX3)
        Me.TabControlPanel2.Controls.Add(Me.txtXINF)
        Me.TabControlPanel2.Controls.Add(Me.LabelX2)
        Me.TabControlPanel2.Controls.Add(Me.txtXDR)
        Me.TabControlPanel2.Controls.Add(Me.LabelX1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(704, 425)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 0
        Me.TabControlPanel2.TabItem = Me.TabItem6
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
        Me.LabelX22.Location = New System.Drawing.Point(357, 173)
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
        Me.LabelX15.Location = New System.Drawing.Point(357, 147)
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
        Me.LabelX16.Location = New System.Drawing.Point(357, 121)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(218, 20)
        Me.LabelX16.TabIndex = 189
        Me.LabelX16.Text = "Tangible Capital Escalation, fraction"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.LabelX19.Text = "Electrical Driver Cost Escalation, fraction"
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
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel2
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Taxes and Escalation"
        '
        'TabEconomicSetup
        '
        Me.TabEconomicSetup.AttachedControl = Me.TabPanelEconomics
        Me.TabEconomicSetup.Name = "TabEconomicSetup"
        Me.TabEconomicSetup.Text = "Economic Setup"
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
        Me.TabPanelReservoirData.Size = New System.Drawing.Size(706, 449)
        Me.TabPanelReservoirData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabPanelReservoirData.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabPanelReservoirData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelReservoirData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabPanelReservoirData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelReservoirData.Style.GradientAngle = 90
        Me.TabPanelReservoirData.TabIndex = 0
        Me.TabPanelReservoirData.TabItem = Me.TabReservoirData
        '
        'grpOptResData
        '
        Me.grpOptResData.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.btnResetDefaults1)
        Me.grpOptResData.Controls.Add(Me.btnClearAll1)
        Me.grpOptResData.Controls.Add(Me.txtSWEEP)
        Me.grpOptResData.Controls.Add(Me.lblSWEEP)
        Me.grpOptResData.Controls.Add(Me.txtFWA)
        Me.grpOptResData.Controls.Add(Me.lblFWA)
        Me.grpOptResData.Controls.Add(Me.txtARIN)
        Me.grpOptResData.Controls.Add(Me.lblARIN)
        Me.grpOptResData.Controls.Add(Me.txtVISO)
        Me.grpOptResData.Controls.Add(Me.lblVISO)
        Me.grpOptResData.Controls.Add(Me.txtBWI)
        Me.grpOptResData.Controls.Add(Me.lblBWI)
        Me.grpOptResData.Controls.Add(Me.txtBOI)
        Me.grpOptResData.Controls.Add(Me.lblBOI)
        Me.grpOptResData.Controls.Add(Me.txtTFORM)
        Me.grpOptResData.Controls.Add(Me.lblTFORM)
        Me.grpOptResData.Controls.Add(Me.txtPFORM)
        Me.grpOptResData.Controls.Add(Me.lblPFORM)
        Me.grpOptResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptResData.Location = New System.Drawing.Point(367, 15)
        Me.grpOptResData.Name = "grpOptResData"
        Me.grpOptResData.Size = New System.Drawing.Size(307, 334)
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
        Me.grpOptResData.TabIndex = 1
        Me.grpOptResData.Text = "Optional Data"
        '
        'btnResetDefaults1
        '
        Me.btnResetDefaults1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnResetDefaults1.Location = New System.Drawing.Point(195, 270)
        Me.btnResetDefaults1.Name = "btnResetDefaults1"
        Me.btnResetDefaults1.Size = New System.Drawing.Size(95, 25)
        Me.btnResetDefaults1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnResetDefaults1.TabIndex = 11
        Me.btnResetDefaults1.Text = "Reset Defaults"
        '
        'btnClearAll1
        '
        Me.btnClearAll1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClearAll1.Location = New System.Drawing.Point(195, 239)
        Me.btnClearAll1.Name = "btnClearAll1"
        Me.btnClearAll1.Size = New System.Drawing.Size(95, 25)
        Me.btnClearAll1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnClearAll1.TabIndex = 10
        Me.btnClearAll1.Text = "Clear All"
        '
        'lblSWEEP
        '
        '
        '
        '
        Me.lblSWEEP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWEEP.BackgroundStyle.PaddingBottom = 1
        Me.lblSWEEP.BackgroundStyle.PaddingLeft = 1
        Me.lblSWEEP.BackgroundStyle.PaddingRight = 1
        Me.lblSWEEP.BackgroundStyle.PaddingTop = 1
        Me.lblSWEEP.Location = New System.Drawing.Point(3, 191)
        Me.lblSWEEP.Name = "lblSWEEP"
        Me.lblSWEEP.Size = New System.Drawing.Size(192, 20)
        Me.lblSWEEP.TabIndex = 208
        Me.lblSWEEP.Text = "Maximum Volume Swept [fraction]"
        Me.lblSWEEP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFWA
        '
        '
        '
        '
        Me.lblFWA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWA.BackgroundStyle.PaddingBottom = 1
        Me.lblFWA.BackgroundStyle.PaddingLeft = 1
        Me.lblFWA.BackgroundStyle.PaddingRight = 1
        Me.lblFWA.BackgroundStyle.PaddingTop = 1
        Me.lblFWA.Location = New System.Drawing.Point(3, 165)
        Me.lblFWA.Name = "lblFWA"
        Me.lblFWA.Size = New System.Drawing.Size(192, 20)
        Me.lblFWA.TabIndex = 204
        Me.lblFWA.Text = "Water/Air Ratio [stb/mscf]"
        Me.lblFWA.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblARIN
        '
        '
        '
        '
        Me.lblARIN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblARIN.BackgroundStyle.PaddingBottom = 1
        Me.lblARIN.BackgroundStyle.PaddingLeft = 1
        Me.lblARIN.BackgroundStyle.PaddingRight = 1
        Me.lblARIN.BackgroundStyle.PaddingTop = 1
        Me.lblARIN.Location = New System.Drawing.Point(3, 139)
        Me.lblARIN.Name = "lblARIN"
        Me.lblARIN.Size = New System.Drawing.Size(192, 20)
        Me.lblARIN.TabIndex = 202
        Me.lblARIN.Text = "Air Injection Rate [mscf/day]"
        Me.lblARIN.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.lblVISO.Location = New System.Drawing.Point(3, 113)
        Me.lblVISO.Name = "lblVISO"
        Me.lblVISO.Size = New System.Drawing.Size(192, 20)
        Me.lblVISO.TabIndex = 200
        Me.lblVISO.Text = "Dead Oil viscosity [cP]"
        Me.lblVISO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBWI
        '
        '
        '
        '
        Me.lblBWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBWI.BackgroundStyle.PaddingBottom = 1
        Me.lblBWI.BackgroundStyle.PaddingLeft = 1
        Me.lblBWI.BackgroundStyle.PaddingRight = 1
        Me.lblBWI.BackgroundStyle.PaddingTop = 1
        Me.lblBWI.Location = New System.Drawing.Point(3, 87)
        Me.lblBWI.Name = "lblBWI"
        Me.lblBWI.Size = New System.Drawing.Size(192, 20)
        Me.lblBWI.TabIndex = 198
        Me.lblBWI.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBWI.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.lblBOI.Location = New System.Drawing.Point(3, 61)
        Me.lblBOI.Name = "lblBOI"
        Me.lblBOI.Size = New System.Drawing.Size(192, 20)
        Me.lblBOI.TabIndex = 196
        Me.lblBOI.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTFORM
        '
        '
        '
        '
        Me.lblTFORM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTFORM.BackgroundStyle.PaddingBottom = 1
        Me.lblTFORM.BackgroundStyle.PaddingLeft = 1
        Me.lblTFORM.BackgroundStyle.PaddingRight = 1
        Me.lblTFORM.BackgroundStyle.PaddingTop = 1
        Me.lblTFORM.Location = New System.Drawing.Point(3, 35)
        Me.lblTFORM.Name = "lblTFORM"
        Me.lblTFORM.Size = New System.Drawing.Size(192, 20)
        Me.lblTFORM.TabIndex = 167
        Me.lblTFORM.Text = "Reservoir Temperature [deg F]"
        Me.lblTFORM.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.lblPFORM.Size = New System.Drawing.Size(192, 20)
        Me.lblPFORM.TabIndex = 165
        Me.lblPFORM.Text = "Reservoir Pressure [psia]"
        Me.lblPFORM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData
        '
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.txtBRNMX)
        Me.grpReqResData.Controls.Add(Me.lblBRNMX)
        Me.grpReqResData.Controls.Add(Me.txtWELLSP)
        Me.grpReqResData.Controls.Add(Me.lblWELLSP)
        Me.grpReqResData.Controls.Add(Me.txtSGI)
        Me.grpReqResData.Controls.Add(Me.lblSGI)
        Me.grpReqResData.Controls.Add(Me.txtSWI)
        Me.grpReqResData.Controls.Add(Me.lblSWI)
        Me.grpReqResData.Controls.Add(Me.txtSOI)
        Me.grpReqResData.Controls.Add(Me.lblSOI)
        Me.grpReqResData.Controls.Add(Me.txtAPI)
        Me.grpReqResData.Controls.Add(Me.lblAPI)
        Me.grpReqResData.Controls.Add(Me.txtTNET)
        Me.grpReqResData.Controls.Add(Me.lblTNET)
        Me.grpReqResData.Controls.Add(Me.txtPERM)
        Me.grpReqResData.Controls.Add(Me.lblPERM)
        Me.grpReqResData.Controls.Add(Me.txtPOROS)
        Me.grpReqResData.Controls.Add(Me.lblPOROS)
        Me.grpReqResData.Controls.Add(Me.txtDEPTH)
        Me.grpReqResData.Controls.Add(Me.lblDEPTH)
        Me.grpReqResData.Controls.Add(Me.cboArea)
        Me.grpReqResData.Controls.Add(Me.txtArea)
        Me.grpReqResData.Controls.Add(Me.lblArea)
        Me.grpReqResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpReqResData.Location = New System.Drawing.Point(19, 15)
        Me.grpReqResData.Name = "grpReqResData"
        Me.grpReqResData.Size = New System.Drawing.Size(334, 334)
        '
        '
        '
        Me.grpReqResData.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpReqResData.Style.BackColorGradientAngle = 90
        Me.grpReqResData.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpReqResData.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderBottomWidth = 1
    End Sub

End Class
