Partial Class frmPolymer
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'LabelX36
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Center
        'lblPOM
        Me.lblPOM.BackColor = System.Drawing.Color.Transparent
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
        'lblCIPM
        Me.lblCIPM.BackColor = System.Drawing.Color.Transparent
        Me.lblCIPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCIPM.BackgroundStyle.PaddingBottom = 1
        Me.lblCIPM.BackgroundStyle.PaddingLeft = 1
        Me.lblCIPM.BackgroundStyle.PaddingRight = 1
        Me.lblCIPM.BackgroundStyle.PaddingTop = 1
        Me.lblCIPM.Location = New System.Drawing.Point(9, 215)
        Me.lblCIPM.Name = "lblCIPM"
        Me.lblCIPM.Size = New System.Drawing.Size(199, 20)
        Me.lblCIPM.TabIndex = 208
        Me.lblCIPM.Text = "Intangible CAPEX per Pattern, M$"
        Me.lblCIPM.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX37
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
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
        'LabelX38
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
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
        'lblPGM
        Me.lblPGM.BackColor = System.Drawing.Color.Transparent
        Me.lblPGM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPGM.BackgroundStyle.PaddingBottom = 1
        Me.lblPGM.BackgroundStyle.PaddingLeft = 1
        Me.lblPGM.BackgroundStyle.PaddingRight = 1
        Me.lblPGM.BackgroundStyle.PaddingTop = 1
        Me.lblPGM.Location = New System.Drawing.Point(9, 59)
        Me.lblPGM.Name = "lblPGM"
        Me.lblPGM.Size = New System.Drawing.Size(199, 20)
        Me.lblPGM.TabIndex = 184
        Me.lblPGM.Text = "Gas Price Input, $/MCF"
        Me.lblPGM.TextAlignment = System.Drawing.StringAlignment.Far
        'lblCTPM
        Me.lblCTPM.BackColor = System.Drawing.Color.Transparent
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
        'lblPIM
        Me.lblPIM.BackColor = System.Drawing.Color.Transparent
        Me.lblPIM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPIM.BackgroundStyle.PaddingBottom = 1
        Me.lblPIM.BackgroundStyle.PaddingLeft = 1
        Me.lblPIM.BackgroundStyle.PaddingRight = 1
        Me.lblPIM.BackgroundStyle.PaddingTop = 1
        Me.lblPIM.Location = New System.Drawing.Point(9, 85)
        Me.lblPIM.Name = "lblPIM"
        Me.lblPIM.Size = New System.Drawing.Size(199, 20)
        Me.lblPIM.TabIndex = 188
        Me.lblPIM.Text = "Polymer Price Input, $/LB"
        Me.lblPIM.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTRPM
        Me.lblTRPM.BackColor = System.Drawing.Color.Transparent
        Me.lblTRPM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTRPM.BackgroundStyle.PaddingBottom = 1
        Me.lblTRPM.BackgroundStyle.PaddingLeft = 1
        Me.lblTRPM.BackgroundStyle.PaddingRight = 1
        Me.lblTRPM.BackgroundStyle.PaddingTop = 1
        Me.lblTRPM.Location = New System.Drawing.Point(9, 163)
        Me.lblTRPM.Name = "lblTRPM"
        Me.lblTRPM.Size = New System.Drawing.Size(199, 20)
        Me.lblTRPM.TabIndex = 200
        Me.lblTRPM.Text = "Polymer Handling Cost, $/BBL Polymer"
        Me.lblTRPM.TextAlignment = System.Drawing.StringAlignment.Far
        'lblFOCM
        Me.lblFOCM.BackColor = System.Drawing.Color.Transparent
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
        'lblOPCM
        Me.lblOPCM.BackColor = System.Drawing.Color.Transparent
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
        'LabelX30
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.BackgroundStyle.PaddingBottom = 1
        Me.LabelX30.BackgroundStyle.PaddingLeft = 1
        Me.LabelX30.BackgroundStyle.PaddingRight = 1
        Me.LabelX30.BackgroundStyle.PaddingTop = 1
        Me.LabelX30.Location = New System.Drawing.Point(16, 35)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(254, 20)
        Me.LabelX30.TabIndex = 185
        Me.LabelX30.Text = "Capital for Water Injection Plant, M$"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX34
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.BackgroundStyle.PaddingBottom = 1
        Me.LabelX34.BackgroundStyle.PaddingLeft = 1
        Me.LabelX34.BackgroundStyle.PaddingRight = 1
        Me.LabelX34.BackgroundStyle.PaddingTop = 1
        Me.LabelX34.Location = New System.Drawing.Point(16, 61)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(254, 20)
        Me.LabelX34.TabIndex = 177
        Me.LabelX34.Text = "Capacity of Water Injection Plant, MMBBL/Year"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX34.WordWrap = True
        'LabelX27
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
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
        'LabelX26
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.BackgroundStyle.PaddingBottom = 1
        Me.LabelX26.BackgroundStyle.PaddingLeft = 1
        Me.LabelX26.BackgroundStyle.PaddingRight = 1
        Me.LabelX26.BackgroundStyle.PaddingTop = 1
        Me.LabelX26.Location = New System.Drawing.Point(10, 114)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(260, 20)
        Me.LabelX26.TabIndex = 173
        Me.LabelX26.Text = "Produced Water Treating Costs, $/BBL"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX25
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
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
        'LabelX24
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.BackgroundStyle.PaddingBottom = 1
        Me.LabelX24.BackgroundStyle.PaddingLeft = 1
        Me.LabelX24.BackgroundStyle.PaddingRight = 1
        Me.LabelX24.BackgroundStyle.PaddingTop = 1
        Me.LabelX24.Location = New System.Drawing.Point(367, 61)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(231, 20)
        Me.LabelX24.TabIndex = 169
        Me.LabelX24.Text = "Capacity of Polymer Plant, MMBBL/Year"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.BackgroundStyle.PaddingBottom = 1
        Me.LabelX23.BackgroundStyle.PaddingLeft = 1
        Me.LabelX23.BackgroundStyle.PaddingRight = 1
        Me.LabelX23.BackgroundStyle.PaddingTop = 1
        Me.LabelX23.Location = New System.Drawing.Point(367, 35)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(231, 20)
        Me.LabelX23.TabIndex = 167
        Me.LabelX23.Text = "Capital for Polymer Handling Plant, M$"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        'TabItem8
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Costs and Prices"
        'TabEconomicSetup
        Me.TabEconomicSetup.AttachedControl = Me.TabPanelEconomics
        Me.TabEconomicSetup.Name = "TabEconomicSetup"
        Me.TabEconomicSetup.Text = "Economic Data"
        'TabPanelReservoirData
        Me.TabPanelReservoirData.Controls.Add(Me.grpOptResData)
        Me.TabPanelReservoirData.Controls.Add(Me.grpReqResData)
        Me.TabPanelReservoirData.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelReservoirData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelReservoirData.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelReservoirData.Name = "TabPanelReservoirData"
        Me.TabPanelReservoirData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelReservoirData.Size = New System.Drawing.Size(706, 440)
        Me.TabPanelReservoirData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabPanelReservoirData.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabPanelReservoirData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelReservoirData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelReservoirData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelReservoirData.Style.GradientAngle = 90
        Me.TabPanelReservoirData.TabIndex = 0
        Me.TabPanelReservoirData.TabItem = Me.TabReservoirData
        'grpOptResData
        Me.grpOptResData.BackColor = System.Drawing.Color.Transparent
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.btnOptional)
        Me.grpOptResData.Controls.Add(Me.btnClearOptional)
        Me.grpOptResData.Controls.Add(Me.txtVISW)
        Me.grpOptResData.Controls.Add(Me.lblVISW)
        Me.grpOptResData.Controls.Add(Me.txtVISO)
        Me.grpOptResData.Controls.Add(Me.lblVISO)
        Me.grpOptResData.Controls.Add(Me.txtCP)
        Me.grpOptResData.Controls.Add(Me.lblCP)
        Me.grpOptResData.Controls.Add(Me.txtBW)
        Me.grpOptResData.Controls.Add(Me.lblBW)
        Me.grpOptResData.Controls.Add(Me.txtBO)
        Me.grpOptResData.Controls.Add(Me.lblBO)
        Me.grpOptResData.Controls.Add(Me.txtGOR)
        Me.grpOptResData.Controls.Add(Me.lblGOR)
        Me.grpOptResData.Controls.Add(Me.txtSSG)
        Me.grpOptResData.Controls.Add(Me.lblSSG)
        Me.grpOptResData.Controls.Add(Me.txtTEMP)
        Me.grpOptResData.Controls.Add(Me.lblTEMP)
        Me.grpOptResData.Controls.Add(Me.txtPFORM)
        Me.grpOptResData.Controls.Add(Me.lblPFORM)
        Me.grpOptResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptResData.Location = New System.Drawing.Point(300, 14)
        Me.grpOptResData.Name = "grpOptResData"
        Me.grpOptResData.Size = New System.Drawing.Size(390, 322)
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
        Me.grpOptResData.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptResData.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptResData.TabIndex = 1
        Me.grpOptResData.Text = "Optional Data"
        'btnOptional
        Me.btnOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOptional.Location = New System.Drawing.Point(274, 243)
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(95, 46)
        Me.btnOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOptional.TabIndex = 11
        Me.btnOptional.Text = "Calculate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Optional Data"
        'btnClearOptional
        Me.btnClearOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearOptional.Location = New System.Drawing.Point(274, 212)
        Me.btnClearOptional.Name = "btnClearOptional"
        Me.btnClearOptional.Size = New System.Drawing.Size(95, 25)
        Me.btnClearOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearOptional.TabIndex = 10
        Me.btnClearOptional.Text = "Clear All"
        'lblVISW
        Me.lblVISW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISW.BackgroundStyle.PaddingBottom = 1
        Me.lblVISW.BackgroundStyle.PaddingLeft = 1
        Me.lblVISW.BackgroundStyle.PaddingRight = 1
        Me.lblVISW.BackgroundStyle.PaddingTop = 1
        Me.lblVISW.Location = New System.Drawing.Point(3, 191)
        Me.lblVISW.Name = "lblVISW"
        Me.lblVISW.Size = New System.Drawing.Size(165, 20)
        Me.lblVISW.TabIndex = 212
        Me.lblVISW.Text = "Water viscosity [cP]"
        Me.lblVISW.TextAlignment = System.Drawing.StringAlignment.Far
        'lblVISO
        Me.lblVISO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVISO.BackgroundStyle.PaddingBottom = 1
        Me.lblVISO.BackgroundStyle.PaddingLeft = 1
        Me.lblVISO.BackgroundStyle.PaddingRight = 1
        Me.lblVISO.BackgroundStyle.PaddingTop = 1
        Me.lblVISO.Location = New System.Drawing.Point(3, 165)
        Me.lblVISO.Name = "lblVISO"
        Me.lblVISO.Size = New System.Drawing.Size(165, 20)
        Me.lblVISO.TabIndex = 208
        Me.lblVISO.Text = "Oil viscosity [cP]"
        Me.lblVISO.TextAlignment = System.Drawing.StringAlignment.Far
        'lblCP
        Me.lblCP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCP.BackgroundStyle.PaddingBottom = 1
        Me.lblCP.BackgroundStyle.PaddingLeft = 1
        Me.lblCP.BackgroundStyle.PaddingRight = 1
        Me.lblCP.BackgroundStyle.PaddingTop = 1
        Me.lblCP.Location = New System.Drawing.Point(3, 217)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(165, 20)
        Me.lblCP.TabIndex = 206
        Me.lblCP.Text = "Injectivity Coefficient, psi/ft"
        Me.lblCP.TextAlignment = System.Drawing.StringAlignment.Far
        'lblBW
        Me.lblBW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBW.BackgroundStyle.PaddingBottom = 1
        Me.lblBW.BackgroundStyle.PaddingLeft = 1
        Me.lblBW.BackgroundStyle.PaddingRight = 1
        Me.lblBW.BackgroundStyle.PaddingTop = 1
        Me.lblBW.Location = New System.Drawing.Point(3, 139)
        Me.lblBW.Name = "lblBW"
        Me.lblBW.Size = New System.Drawing.Size(165, 20)
        Me.lblBW.TabIndex = 204
        Me.lblBW.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBW.TextAlignment = System.Drawing.StringAlignment.Far
        'lblBO
        Me.lblBO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBO.BackgroundStyle.PaddingBottom = 1
        Me.lblBO.BackgroundStyle.PaddingLeft = 1
        Me.lblBO.BackgroundStyle.PaddingRight = 1
        Me.lblBO.BackgroundStyle.PaddingTop = 1
        Me.lblBO.Location = New System.Drawing.Point(3, 113)
        Me.lblBO.Name = "lblBO"
        Me.lblBO.Size = New System.Drawing.Size(165, 20)
        Me.lblBO.TabIndex = 200
        Me.lblBO.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBO.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGOR
        Me.lblGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR.BackgroundStyle.PaddingBottom = 1
        Me.lblGOR.BackgroundStyle.PaddingLeft = 1
        Me.lblGOR.BackgroundStyle.PaddingRight = 1
        Me.lblGOR.BackgroundStyle.PaddingTop = 1
        Me.lblGOR.Location = New System.Drawing.Point(3, 87)
        Me.lblGOR.Name = "lblGOR"
        Me.lblGOR.Size = New System.Drawing.Size(165, 20)
        Me.lblGOR.TabIndex = 198
        Me.lblGOR.Text = "Solution GOR [scf/stb]"
        Me.lblGOR.TextAlignment = System.Drawing.StringAlignment.Far
        'lblSSG
        Me.lblSSG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSSG.BackgroundStyle.PaddingBottom = 1
        Me.lblSSG.BackgroundStyle.PaddingLeft = 1
        Me.lblSSG.BackgroundStyle.PaddingRight = 1
        Me.lblSSG.BackgroundStyle.PaddingTop = 1
        Me.lblSSG.Location = New System.Drawing.Point(3, 61)
        Me.lblSSG.Name = "lblSSG"
        Me.lblSSG.Size = New System.Drawing.Size(165, 20)
        Me.lblSSG.TabIndex = 196
        Me.lblSSG.Text = "Gas Gravity"
        Me.lblSSG.TextAlignment = System.Drawing.StringAlignment.Far
        'lblTEMP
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
        'lblPFORM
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
        'grpReqResData
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.txtQRES)
        Me.grpReqResData.Controls.Add(Me.lblQRES)
        Me.grpReqResData.Controls.Add(Me.txtRW)
        Me.grpReqResData.Controls.Add(Me.lblRW)
        Me.grpReqResData.Controls.Add(Me.txtSORW)
        Me.grpReqResData.Controls.Add(Me.lblSORW)
        Me.grpReqResData.Controls.Add(Me.txtSWC)
        Me.grpReqResData.Controls.Add(Me.lblSWC)
        Me.grpReqResData.Controls.Add(Me.txtXNW)
        Me.grpReqResData.Controls.Add(Me.lblXNW)
        Me.grpReqResData.Controls.Add(Me.txtXNO)
        Me.grpReqResData.Controls.Add(Me.lblXNO)
        Me.grpReqResData.Controls.Add(Me.txtXKRWE)
        Me.grpReqResData.Controls.Add(Me.lblXKRWE)
        Me.grpReqResData.Controls.Add(Me.txtXKROE)
        Me.grpReqResData.Controls.Add(Me.lblXKROE)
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
        Me.grpReqResData.Size = New System.Drawing.Size(275, 321)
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
        Me.grpReqResData.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpReqResData.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpReqResData.TabIndex = 0
        Me.grpReqResData.Text = "Required Data"
        'lblQRES
        Me.lblQRES.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQRES.BackgroundStyle.PaddingBottom = 1
        Me.lblQRES.BackgroundStyle.PaddingLeft = 1
        Me.lblQRES.BackgroundStyle.PaddingRight = 1
        Me.lblQRES.BackgroundStyle.PaddingTop = 1
        Me.lblQRES.Location = New System.Drawing.Point(3, 268)
        Me.lblQRES.Name = "lblQRES"
        Me.lblQRES.Size = New System.Drawing.Size(165, 20)
        Me.lblQRES.TabIndex = 194
        Me.lblQRES.Text = "Injection Rate Override, rb/day"
        Me.lblQRES.TextAlignment = System.Drawing.StringAlignment.Far
        'lblRW
        Me.lblRW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRW.BackgroundStyle.PaddingBottom = 1
        Me.lblRW.BackgroundStyle.PaddingLeft = 1
        Me.lblRW.BackgroundStyle.PaddingRight = 1
        Me.lblRW.BackgroundStyle.PaddingTop = 1
        Me.lblRW.Location = New System.Drawing.Point(3, 242)
        Me.lblRW.Name = "lblRW"
        Me.lblRW.Size = New System.Drawing.Size(165, 20)
        Me.lblRW.TabIndex = 192
        Me.lblRW.Text = "Wellbore Radius, ft"
        Me.lblRW.TextAlignment = System.Drawing.StringAlignment.Far
        'lblSORW
        Me.lblSORW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSORW.BackgroundStyle.PaddingBottom = 1
        Me.lblSORW.BackgroundStyle.PaddingLeft = 1
        Me.lblSORW.BackgroundStyle.PaddingRight = 1
        Me.lblSORW.BackgroundStyle.PaddingTop = 1
        Me.lblSORW.Location = New System.Drawing.Point(3, 216)
        Me.lblSORW.Name = "lblSORW"
        Me.lblSORW.Size = New System.Drawing.Size(165, 20)
        Me.lblSORW.TabIndex = 190
        Me.lblSORW.Text = "Sor, fraction"
        Me.lblSORW.TextAlignment = System.Drawing.StringAlignment.Far
        'lblSWC
        Me.lblSWC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWC.BackgroundStyle.PaddingBottom = 1
        Me.lblSWC.BackgroundStyle.PaddingLeft = 1
        Me.lblSWC.BackgroundStyle.PaddingRight = 1
        Me.lblSWC.BackgroundStyle.PaddingTop = 1
        Me.lblSWC.Location = New System.Drawing.Point(3, 190)
        Me.lblSWC.Name = "lblSWC"
        Me.lblSWC.Size = New System.Drawing.Size(165, 20)
        Me.lblSWC.TabIndex = 188
        Me.lblSWC.Text = "Swc, fraction"
        Me.lblSWC.TextAlignment = System.Drawing.StringAlignment.Far
        'lblXNW
        Me.lblXNW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXNW.BackgroundStyle.PaddingBottom = 1
        Me.lblXNW.BackgroundStyle.PaddingLeft = 1
        Me.lblXNW.BackgroundStyle.PaddingRight = 1
        Me.lblXNW.BackgroundStyle.PaddingTop = 1
        Me.lblXNW.Location = New System.Drawing.Point(3, 164)
        Me.lblXNW.Name = "lblXNW"
        Me.lblXNW.Size = New System.Drawing.Size(165, 20)
        Me.lblXNW.TabIndex = 186
        Me.lblXNW.Text = "Corey Exponent for Water"
        Me.lblXNW.TextAlignment = System.Drawing.StringAlignment.Far
        'lblXNO
        Me.lblXNO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXNO.BackgroundStyle.PaddingBottom = 1
        Me.lblXNO.BackgroundStyle.PaddingLeft = 1
        Me.lblXNO.BackgroundStyle.PaddingRight = 1
        Me.lblXNO.BackgroundStyle.PaddingTop = 1
        Me.lblXNO.Location = New System.Drawing.Point(3, 138)
        Me.lblXNO.Name = "lblXNO"
        Me.lblXNO.Size = New System.Drawing.Size(165, 20)
        Me.lblXNO.TabIndex = 184
        Me.lblXNO.Text = "Corey Exponent for Oil"
        Me.lblXNO.TextAlignment = System.Drawing.StringAlignment.Far
        'lblXKRWE
        Me.lblXKRWE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKRWE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKRWE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKRWE.BackgroundStyle.PaddingRight = 1
        Me.lblXKRWE.BackgroundStyle.PaddingTop = 1
        Me.lblXKRWE.Location = New System.Drawing.Point(3, 112)
        Me.lblXKRWE.Name = "lblXKRWE"
        Me.lblXKRWE.Size = New System.Drawing.Size(165, 20)
        Me.lblXKRWE.TabIndex = 182
        Me.lblXKRWE.Text = "Endpoint krw at Sor"
        Me.lblXKRWE.TextAlignment = System.Drawing.StringAlignment.Far
        'lblXKROE
        Me.lblXKROE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKROE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKROE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKROE.BackgroundStyle.PaddingRight = 1
        Me.lblXKROE.BackgroundStyle.PaddingTop = 1
        Me.lblXKROE.Location = New System.Drawing.Point(3, 86)
        Me.lblXKROE.Name = "lblXKROE"
        Me.lblXKROE.Size = New System.Drawing.Size(165, 20)
        Me.lblXKROE.TabIndex = 180
        Me.lblXKROE.Text = "Endpoint kro at Swc"
        Me.lblXKROE.TextAlignment = System.Drawing.StringAlignment.Far
        'lblAPI
        Me.lblAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPI.BackgroundStyle.PaddingBottom = 1
        Me.lblAPI.BackgroundStyle.PaddingLeft = 1
        Me.lblAPI.BackgroundStyle.PaddingRight = 1
        Me.lblAPI.BackgroundStyle.PaddingTop = 1
        Me.lblAPI.Location = New System.Drawing.Point(3, 60)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(165, 20)
        Me.lblAPI.TabIndex = 168
        Me.lblAPI.Text = "API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        'lblArea
        Me.lblArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArea.BackgroundStyle.PaddingBottom = 1
        Me.lblArea.BackgroundStyle.PaddingLeft = 1
        Me.lblArea.BackgroundStyle.PaddingRight = 1
        Me.lblArea.BackgroundStyle.PaddingTop = 1
        Me.lblArea.Location = New System.Drawing.Point(3, 34)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(75, 20)
        Me.lblArea.TabIndex = 165
        Me.lblArea.Text = "Pattern Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        'lblDEPTH
        Me.lblDEPTH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDEPTH.BackgroundStyle.PaddingBottom = 1
        Me.lblDEPTH.BackgroundStyle.PaddingLeft = 1
        Me.lblDEPTH.BackgroundStyle.PaddingRight = 1
        Me.lblDEPTH.BackgroundStyle.PaddingTop = 1
        Me.lblDEPTH.Location = New System.Drawing.Point(3, 8)
        Me.lblDEPTH.Name = "lblDEPTH"
        Me.lblDEPTH.Size = New System.Drawing.Size(165, 20)
        Me.lblDEPTH.TabIndex = 163
        Me.lblDEPTH.Text = "Reservoir Depth [ft]"
        Me.lblDEPTH.TextAlignment = System.Drawing.StringAlignment.Far
        'TabReservoirData
        Me.TabReservoirData.AttachedControl = Me.TabPanelReservoirData
        Me.TabReservoirData.Name = "TabReservoirData"
        Me.TabReservoirData.Text = "Reservoir and Fluid Data"
        'TabControlPanel3
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
    End Sub

End Class
