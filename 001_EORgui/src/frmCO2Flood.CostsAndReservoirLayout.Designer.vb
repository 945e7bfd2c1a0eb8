Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        '
        '
        Me.lblPGM.BackgroundStyle.PaddingLeft = 1
        Me.lblPGM.BackgroundStyle.PaddingRight = 1
        Me.lblPGM.BackgroundStyle.PaddingTop = 1
        Me.lblPGM.Location = New System.Drawing.Point(9, 59)
        Me.lblPGM.Name = "lblPGM"
        Me.lblPGM.Size = New System.Drawing.Size(199, 20)
        Me.lblPGM.TabIndex = 184
        Me.lblPGM.Text = "Gas Price Input, $/MCF"
        Me.lblPGM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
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
        Me.lblCTPM.Location = New System.Drawing.Point(9, 189)
        Me.lblCTPM.Name = "lblCTPM"
        Me.lblCTPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCTPM.TabIndex = 204
        Me.lblCTPM.Text = "Tangible CAPEX per Pattern, M$"
        Me.lblCTPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.lblPIM.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPIM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPIM.BackgroundStyle.PaddingBottom = 1
        Me.lblPIM.BackgroundStyle.PaddingLeft = 1
        Me.lblPIM.BackgroundStyle.PaddingRight = 1
        Me.lblPIM.BackgroundStyle.PaddingTop = 1
        Me.lblPIM.Location = New System.Drawing.Point(9, 85)
        Me.lblPIM.Name = "lblPIM"
        Me.lblPIM.Size = New System.Drawing.Size(199, 20)
        Me.lblPIM.TabIndex = 188
        Me.lblPIM.Text = "CO2 Price Input, $/MCF"
        Me.lblPIM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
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
        Me.lblTRPM.Location = New System.Drawing.Point(9, 163)
        Me.lblTRPM.Name = "lblTRPM"
        Me.lblTRPM.Size = New System.Drawing.Size(199, 20)
        Me.lblTRPM.TabIndex = 200
        Me.lblTRPM.Text = "CO2 Treating/Recycling Cost, $/MCF"
        Me.lblTRPM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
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
        Me.lblFOCM.Location = New System.Drawing.Point(9, 111)
        Me.lblFOCM.Name = "lblFOCM"
        Me.lblFOCM.Size = New System.Drawing.Size(199, 20)
        Me.lblFOCM.TabIndex = 192
        Me.lblFOCM.Text = "Annual Fixed OPEX, M$/Year"
        Me.lblFOCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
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
        Me.lblOPCM.Location = New System.Drawing.Point(9, 137)
        Me.lblOPCM.Name = "lblOPCM"
        Me.lblOPCM.Size = New System.Drawing.Size(199, 20)
        Me.lblOPCM.TabIndex = 196
        Me.lblOPCM.Text = "Variable OPEX, $/BBL"
        Me.lblOPCM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.BackgroundStyle.PaddingBottom = 1
        Me.LabelX30.BackgroundStyle.PaddingLeft = 1
        Me.LabelX30.BackgroundStyle.PaddingRight = 1
        Me.LabelX30.BackgroundStyle.PaddingTop = 1
        Me.LabelX30.Location = New System.Drawing.Point(368, 9)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(229, 20)
        Me.LabelX30.TabIndex = 185
        Me.LabelX30.Text = "Pipeline Capital, M$"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX31.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.BackgroundStyle.PaddingBottom = 1
        Me.LabelX31.BackgroundStyle.PaddingLeft = 1
        Me.LabelX31.BackgroundStyle.PaddingRight = 1
        Me.LabelX31.BackgroundStyle.PaddingTop = 1
        Me.LabelX31.Location = New System.Drawing.Point(368, 114)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(229, 20)
        Me.LabelX31.TabIndex = 183
        Me.LabelX31.Text = "Pipeline Capacity, MMcf/D"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX32.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.BackgroundStyle.PaddingBottom = 1
        Me.LabelX32.BackgroundStyle.PaddingLeft = 1
        Me.LabelX32.BackgroundStyle.PaddingRight = 1
        Me.LabelX32.BackgroundStyle.PaddingTop = 1
        Me.LabelX32.Location = New System.Drawing.Point(368, 88)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(229, 20)
        Me.LabelX32.TabIndex = 181
        Me.LabelX32.Text = "Pipeline Fixed Operating Costs, M$/mile/year"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX33.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.BackgroundStyle.PaddingBottom = 1
        Me.LabelX33.BackgroundStyle.PaddingLeft = 1
        Me.LabelX33.BackgroundStyle.PaddingRight = 1
        Me.LabelX33.BackgroundStyle.PaddingTop = 1
        Me.LabelX33.Location = New System.Drawing.Point(368, 61)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(229, 20)
        Me.LabelX33.TabIndex = 179
        Me.LabelX33.Text = "Unit Cost of CO2 Pipeline, M$/mile"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.BackgroundStyle.PaddingBottom = 1
        Me.LabelX34.BackgroundStyle.PaddingLeft = 1
        Me.LabelX34.BackgroundStyle.PaddingRight = 1
        Me.LabelX34.BackgroundStyle.PaddingTop = 1
        Me.LabelX34.Location = New System.Drawing.Point(368, 35)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(229, 20)
        Me.LabelX34.TabIndex = 177
        Me.LabelX34.Text = "Length of Pipeline, miles"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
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
        '
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.BackgroundStyle.PaddingBottom = 1
        Me.LabelX26.BackgroundStyle.PaddingLeft = 1
        Me.LabelX26.BackgroundStyle.PaddingRight = 1
        Me.LabelX26.BackgroundStyle.PaddingTop = 1
        Me.LabelX26.Location = New System.Drawing.Point(10, 114)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(260, 20)
        Me.LabelX26.TabIndex = 173
        Me.LabelX26.Text = "Produced Water Treating and Injection Cost, $/BBL"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.BackgroundStyle.PaddingBottom = 1
        Me.LabelX25.BackgroundStyle.PaddingLeft = 1
        Me.LabelX25.BackgroundStyle.PaddingRight = 1
        Me.LabelX25.BackgroundStyle.PaddingTop = 1
        Me.LabelX25.Location = New System.Drawing.Point(10, 88)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(260, 20)
        Me.LabelX25.TabIndex = 171
        Me.LabelX25.Text = "Annual Well Workover Cost per Pattern, M$"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.BackgroundStyle.PaddingBottom = 1
        Me.LabelX24.BackgroundStyle.PaddingLeft = 1
        Me.LabelX24.BackgroundStyle.PaddingRight = 1
        Me.LabelX24.BackgroundStyle.PaddingTop = 1
        Me.LabelX24.Location = New System.Drawing.Point(10, 61)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(260, 20)
        Me.LabelX24.TabIndex = 169
        Me.LabelX24.Text = "Capacity of Recycle Plant, MMcf/D"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        '
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.BackgroundStyle.PaddingBottom = 1
        Me.LabelX23.BackgroundStyle.PaddingLeft = 1
        Me.LabelX23.BackgroundStyle.PaddingRight = 1
        Me.LabelX23.BackgroundStyle.PaddingTop = 1
        Me.LabelX23.Location = New System.Drawing.Point(10, 35)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(260, 20)
        Me.LabelX23.TabIndex = 167
        Me.LabelX23.Text = "Capital for CO2 Recycle Plant, M$"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.TabControlPanel2.Controls.Add(Me.txtESCTR)
        Me.TabControlPanel2.Controls.Add(Me.LabelX17)
        Me.TabControlPanel2.Controls.Add(Me.txtESCFO)
        Me.TabControlPanel2.Controls.Add(Me.LabelX18)
        Me.TabControlPanel2.Controls.Add(Me.txtESCPI)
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
        Me.TabControlPanel2.Size = New System.Drawing.Size(704, 411)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 0
        Me.TabControlPanel2.TabItem = Me.TabItem6
        '
        'LabelX29
        '
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        Me.LabelX17.Text = "CO2 Treat/Recycle Cost Escalation, fraction"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX18
        '
        '
        '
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
        '
        '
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
        Me.LabelX19.Text = "CO2 Price Escalation, fraction"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        '
        '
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
        Me.TabPanelReservoirData.Size = New System.Drawing.Size(706, 435)
        '
        '
        '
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
        '
        '
        '
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.btnOptional)
        Me.grpOptResData.Controls.Add(Me.btnClearOptional)
        Me.grpOptResData.Controls.Add(Me.txtVWAT)
        Me.grpOptResData.Controls.Add(Me.lblVWAT)
        Me.grpOptResData.Controls.Add(Me.txtVISC)
        Me.grpOptResData.Controls.Add(Me.lblVISC)
        Me.grpOptResData.Controls.Add(Me.txtVOIL)
        Me.grpOptResData.Controls.Add(Me.lblVOIL)
        Me.grpOptResData.Controls.Add(Me.txtSALN)
        Me.grpOptResData.Controls.Add(Me.lblSALN)
        Me.grpOptResData.Controls.Add(Me.txtBW)
        Me.grpOptResData.Controls.Add(Me.lblBW)
        Me.grpOptResData.Controls.Add(Me.txtBCO2)
        Me.grpOptResData.Controls.Add(Me.lblBCO2)
        Me.grpOptResData.Controls.Add(Me.txtBO)
        Me.grpOptResData.Controls.Add(Me.lblBO)
        Me.grpOptResData.Controls.Add(Me.txtRS)
        Me.grpOptResData.Controls.Add(Me.lblRS)
        Me.grpOptResData.Controls.Add(Me.txtSGG)
        Me.grpOptResData.Controls.Add(Me.lblSGG)
        Me.grpOptResData.Controls.Add(Me.txtYK)
        Me.grpOptResData.Controls.Add(Me.lblYK)
        Me.grpOptResData.Controls.Add(Me.txtVDP)
        Me.grpOptResData.Controls.Add(Me.lblVDP)
        Me.grpOptResData.Controls.Add(Me.lblLayers)
        Me.grpOptResData.Controls.Add(Me.cboLayers)
        Me.grpOptResData.Controls.Add(Me.txtTRES)
        Me.grpOptResData.Controls.Add(Me.lblTRES)
        Me.grpOptResData.Controls.Add(Me.txtPRES)
        Me.grpOptResData.Controls.Add(Me.lblPRES)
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
        Me.btnOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOptional.Location = New System.Drawing.Point(276, 321)
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(95, 46)
        Me.btnOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOptional.TabIndex = 215
        Me.btnOptional.Text = "Calculate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Optional Data"
        '
        'btnClearOptional
        '
        Me.btnClearOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearOptional.Location = New System.Drawing.Point(276, 290)
        Me.btnClearOptional.Name = "btnClearOptional"
        Me.btnClearOptional.Size = New System.Drawing.Size(95, 25)
        Me.btnClearOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearOptional.TabIndex = 214
        Me.btnClearOptional.Text = "Clear All"
        '
        'lblVWAT
        '
        '
        '
        '
        Me.lblVWAT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVWAT.BackgroundStyle.PaddingBottom = 1
        Me.lblVWAT.BackgroundStyle.PaddingLeft = 1
        Me.lblVWAT.BackgroundStyle.PaddingRight = 1
        Me.lblVWAT.BackgroundStyle.PaddingTop = 1
        Me.lblVWAT.Location = New System.Drawing.Point(3, 347)
        Me.lblVWAT.Name = "lblVWAT"
        Me.lblVWAT.Size = New System.Drawing.Size(165, 20)
        Me.lblVWAT.TabIndex = 212
        Me.lblVWAT.Text = "Water viscosity [cP]"
        Me.lblVWAT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISC
        '
        '
        '
        '
        Me.lblVISC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISC.BackgroundStyle.PaddingBottom = 1
        Me.lblVISC.BackgroundStyle.PaddingLeft = 1
        Me.lblVISC.BackgroundStyle.PaddingRight = 1
        Me.lblVISC.BackgroundStyle.PaddingTop = 1
        Me.lblVISC.Location = New System.Drawing.Point(3, 321)
        Me.lblVISC.Name = "lblVISC"
        Me.lblVISC.Size = New System.Drawing.Size(165, 20)
        Me.lblVISC.TabIndex = 210
        Me.lblVISC.Text = "CO2 viscosity [cP]"
        Me.lblVISC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVOIL
        '
        '
        '
        '
        Me.lblVOIL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVOIL.BackgroundStyle.PaddingBottom = 1
        Me.lblVOIL.BackgroundStyle.PaddingLeft = 1
    End Sub

End Class
