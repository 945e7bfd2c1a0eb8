Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.chkEconCutoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEconCutoff.CheckValue = "Y"
        Me.chkEconCutoff.Location = New System.Drawing.Point(9, 320)
        Me.chkEconCutoff.Name = "chkEconCutoff"
        Me.chkEconCutoff.Size = New System.Drawing.Size(195, 24)
        Me.chkEconCutoff.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkEconCutoff.TabIndex = 179
        Me.chkEconCutoff.Text = "Clip Charts at Economic Cutoff ?"
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(208, 324)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(165, 20)
        Me.LabelX5.TabIndex = 176
        Me.LabelX5.Text = "Select Chart to Display"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboEcoChart
        '
        Me.cboEcoChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEcoChart.DisplayMember = "Text"
        Me.cboEcoChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboEcoChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEcoChart.FormattingEnabled = True
        Me.cboEcoChart.ItemHeight = 14
        Me.cboEcoChart.Location = New System.Drawing.Point(379, 324)
        Me.cboEcoChart.Name = "cboEcoChart"
        Me.cboEcoChart.Size = New System.Drawing.Size(356, 20)
        Me.cboEcoChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboEcoChart.TabIndex = 175
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel16
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Charts"
        '
        'TabEconomicResults
        '
        Me.TabEconomicResults.AttachedControl = Me.TabControlPanel14
        Me.TabEconomicResults.Name = "TabEconomicResults"
        Me.TabEconomicResults.Text = "Economic Results"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Results"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpOptResData)
        Me.TabControlPanel1.Controls.Add(Me.grpReqResData)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(747, 398)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'grpOptResData
        '
        Me.grpOptResData.BackColor = System.Drawing.Color.Transparent
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.lblTGROSS)
        Me.grpOptResData.Controls.Add(Me.lblPFORM)
        Me.grpOptResData.Controls.Add(Me.txtTGROSS)
        Me.grpOptResData.Controls.Add(Me.lblFTAVG)
        Me.grpOptResData.Controls.Add(Me.btnClearOptional)
        Me.grpOptResData.Controls.Add(Me.txtFTAVG)
        Me.grpOptResData.Controls.Add(Me.txtPFORM)
        Me.grpOptResData.Controls.Add(Me.lblRHORK)
        Me.grpOptResData.Controls.Add(Me.txtTFORM)
        Me.grpOptResData.Controls.Add(Me.txtRHORK)
        Me.grpOptResData.Controls.Add(Me.lblHCAPR)
        Me.grpOptResData.Controls.Add(Me.lblTFORM)
        Me.grpOptResData.Controls.Add(Me.txtHCAPR)
        Me.grpOptResData.Controls.Add(Me.btnOptional)
        Me.grpOptResData.Controls.Add(Me.lblALPHA)
        Me.grpOptResData.Controls.Add(Me.lblPIINI)
        Me.grpOptResData.Controls.Add(Me.txtALPHA)
        Me.grpOptResData.Controls.Add(Me.txtPIINI)
        Me.grpOptResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptResData.Location = New System.Drawing.Point(294, 10)
        Me.grpOptResData.Name = "grpOptResData"
        Me.grpOptResData.Size = New System.Drawing.Size(430, 256)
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
        Me.grpOptResData.TabIndex = 2
        Me.grpOptResData.Text = "Optional Data"
        '
        'lblTGROSS
        '
        Me.lblTGROSS.BackColor = System.Drawing.Color.Transparent
        Me.lblTGROSS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTGROSS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTGROSS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTGROSS.Location = New System.Drawing.Point(12, 62)
        Me.lblTGROSS.Name = "lblTGROSS"
        Me.lblTGROSS.PaddingRight = 2
        Me.lblTGROSS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTGROSS.Size = New System.Drawing.Size(165, 20)
        Me.lblTGROSS.TabIndex = 277
        Me.lblTGROSS.Text = "Gross Thickness [ft]"
        Me.lblTGROSS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPFORM
        '
        Me.lblPFORM.BackColor = System.Drawing.Color.Transparent
        Me.lblPFORM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPFORM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPFORM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPFORM.Location = New System.Drawing.Point(12, 12)
        Me.lblPFORM.Name = "lblPFORM"
        Me.lblPFORM.PaddingRight = 2
        Me.lblPFORM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPFORM.Size = New System.Drawing.Size(165, 20)
        Me.lblPFORM.TabIndex = 199
        Me.lblPFORM.Text = "Reservoir Pressure [psia]"
        Me.lblPFORM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFTAVG
        '
        Me.lblFTAVG.BackColor = System.Drawing.Color.Transparent
        Me.lblFTAVG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFTAVG.Location = New System.Drawing.Point(12, 187)
        Me.lblFTAVG.Name = "lblFTAVG"
        Me.lblFTAVG.PaddingRight = 2
        Me.lblFTAVG.Size = New System.Drawing.Size(165, 30)
        Me.lblFTAVG.TabIndex = 282
        Me.lblFTAVG.Text = "Steam temperature increase " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "applied to hot zo" & _
            "ne [fraction]"
        Me.lblFTAVG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClearOptional
        '
        Me.btnClearOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClearOptional.Location = New System.Drawing.Point(322, 137)
        Me.btnClearOptional.Name = "btnClearOptional"
        Me.btnClearOptional.Size = New System.Drawing.Size(95, 25)
        Me.btnClearOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearOptional.TabIndex = 8
        Me.btnClearOptional.Text = "Clear All"
        '
        'lblRHORK
        '
        Me.lblRHORK.BackColor = System.Drawing.Color.Transparent
        Me.lblRHORK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHORK.Location = New System.Drawing.Point(12, 87)
        Me.lblRHORK.Name = "lblRHORK"
        Me.lblRHORK.PaddingRight = 2
        Me.lblRHORK.Size = New System.Drawing.Size(165, 20)
        Me.lblRHORK.TabIndex = 236
        Me.lblRHORK.Text = "Rock Density [lb/ft³]"
        Me.lblRHORK.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblHCAPR
        '
        Me.lblHCAPR.BackColor = System.Drawing.Color.Transparent
        Me.lblHCAPR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHCAPR.Location = New System.Drawing.Point(12, 112)
        Me.lblHCAPR.Name = "lblHCAPR"
        Me.lblHCAPR.PaddingRight = 2
        Me.lblHCAPR.Size = New System.Drawing.Size(165, 20)
        Me.lblHCAPR.TabIndex = 238
        Me.lblHCAPR.Text = "Rock Heat Capacity [BTU/lb]"
        Me.lblHCAPR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTFORM
        '
        Me.lblTFORM.BackColor = System.Drawing.Color.Transparent
        Me.lblTFORM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTFORM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTFORM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTFORM.Location = New System.Drawing.Point(12, 37)
        Me.lblTFORM.Name = "lblTFORM"
        Me.lblTFORM.PaddingRight = 2
        Me.lblTFORM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTFORM.Size = New System.Drawing.Size(165, 20)
        Me.lblTFORM.TabIndex = 197
        Me.lblTFORM.Text = "Reservoir Temperature [deg F]"
        Me.lblTFORM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnOptional
        '
        Me.btnOptional.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOptional.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnOptional.Location = New System.Drawing.Point(322, 172)
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(95, 45)
        Me.btnOptional.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOptional.TabIndex = 9
        Me.btnOptional.Text = "Calculate Optional Data"
        '
        'lblALPHA
        '
        Me.lblALPHA.BackColor = System.Drawing.Color.Transparent
        Me.lblALPHA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblALPHA.Location = New System.Drawing.Point(12, 137)
        Me.lblALPHA.Name = "lblALPHA"
        Me.lblALPHA.PaddingRight = 2
        Me.lblALPHA.Size = New System.Drawing.Size(165, 20)
        Me.lblALPHA.TabIndex = 232
        Me.lblALPHA.Text = "Rock Thermal Diffusivity [ft²/hr]"
        Me.lblALPHA.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPIINI
        '
        Me.lblPIINI.BackColor = System.Drawing.Color.Transparent
        Me.lblPIINI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPIINI.Location = New System.Drawing.Point(12, 162)
        Me.lblPIINI.Name = "lblPIINI"
        Me.lblPIINI.PaddingRight = 2
        Me.lblPIINI.Size = New System.Drawing.Size(165, 20)
        Me.lblPIINI.TabIndex = 275
        Me.lblPIINI.Text = "Initial Injectivity Index [bpd/psi]"
        Me.lblPIINI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData
        '
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.lblPERM)
        Me.grpReqResData.Controls.Add(Me.lblDepth)
        Me.grpReqResData.Controls.Add(Me.lblPOROS)
        Me.grpReqResData.Controls.Add(Me.txtTNET)
        Me.grpReqResData.Controls.Add(Me.txtPERM)
        Me.grpReqResData.Controls.Add(Me.lblTNET)
        Me.grpReqResData.Controls.Add(Me.txtPOROS)
        Me.grpReqResData.Controls.Add(Me.txtArea)
        Me.grpReqResData.Controls.Add(Me.txtEHTI)
        Me.grpReqResData.Controls.Add(Me.lblArea)
        Me.grpReqResData.Controls.Add(Me.lblEHTI)
        Me.grpReqResData.Controls.Add(Me.cboArea)
        Me.grpReqResData.Controls.Add(Me.txtDIP)
        Me.grpReqResData.Controls.Add(Me.txtDepth)
        Me.grpReqResData.Controls.Add(Me.lblDIP)
        Me.grpReqResData.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpReqResData.Location = New System.Drawing.Point(13, 10)
        Me.grpReqResData.Name = "grpReqResData"
        Me.grpReqResData.Size = New System.Drawing.Size(275, 256)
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
        Me.grpReqResData.TabIndex = 1
        Me.grpReqResData.Text = "Required Data"
        '
        'lblPERM
        '
        Me.lblPERM.BackColor = System.Drawing.Color.Transparent
        Me.lblPERM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPERM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPERM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPERM.Location = New System.Drawing.Point(7, 112)
        Me.lblPERM.Name = "lblPERM"
        Me.lblPERM.PaddingRight = 2
        Me.lblPERM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPERM.Size = New System.Drawing.Size(165, 20)
        Me.lblPERM.TabIndex = 280
        Me.lblPERM.Text = "Permeability [mD]"
        Me.lblPERM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDepth
        '
        Me.lblDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDepth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDepth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDepth.Location = New System.Drawing.Point(7, 12)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.PaddingRight = 2
        Me.lblDepth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDepth.Size = New System.Drawing.Size(165, 20)
        Me.lblDepth.TabIndex = 207
        Me.lblDepth.Text = "Reservoir Depth [ft]"
        Me.lblDepth.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPOROS
        '
        Me.lblPOROS.BackColor = System.Drawing.Color.Transparent
        Me.lblPOROS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPOROS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPOROS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPOROS.Location = New System.Drawing.Point(7, 87)
        Me.lblPOROS.Name = "lblPOROS"
        Me.lblPOROS.PaddingRight = 2
        Me.lblPOROS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPOROS.Size = New System.Drawing.Size(165, 20)
        Me.lblPOROS.TabIndex = 279
        Me.lblPOROS.Text = "Porosity [fraction]"
        Me.lblPOROS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTNET
        '
        Me.lblTNET.BackColor = System.Drawing.Color.Transparent
        Me.lblTNET.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTNET.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTNET.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTNET.Location = New System.Drawing.Point(7, 62)
        Me.lblTNET.Name = "lblTNET"
        Me.lblTNET.PaddingRight = 2
        Me.lblTNET.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTNET.Size = New System.Drawing.Size(165, 20)
        Me.lblTNET.TabIndex = 252
        Me.lblTNET.Text = "Net Pay Thickness [ft]"
        Me.lblTNET.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.Color.Transparent
        Me.lblArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArea.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArea.Location = New System.Drawing.Point(7, 37)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.PaddingRight = 2
        Me.lblArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArea.Size = New System.Drawing.Size(75, 20)
        Me.lblArea.TabIndex = 205
        Me.lblArea.Text = "Pattern Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEHTI
        '
        Me.lblEHTI.BackColor = System.Drawing.Color.Transparent
        Me.lblEHTI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEHTI.Location = New System.Drawing.Point(7, 162)
        Me.lblEHTI.Name = "lblEHTI"
        Me.lblEHTI.PaddingRight = 2
        Me.lblEHTI.Size = New System.Drawing.Size(165, 30)
        Me.lblEHTI.TabIndex = 276
        Me.lblEHTI.Text = "Area heated at heat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "breakthrough [fraction]"
        Me.lblEHTI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDIP
        '
        Me.lblDIP.BackColor = System.Drawing.Color.Transparent
        Me.lblDIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDIP.Location = New System.Drawing.Point(7, 137)
        Me.lblDIP.Name = "lblDIP"
        Me.lblDIP.PaddingRight = 2
        Me.lblDIP.Size = New System.Drawing.Size(165, 20)
        Me.lblDIP.TabIndex = 274
        Me.lblDIP.Text = "Reservoir Dip, degrees"
        Me.lblDIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Reservoir Data"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.btnClearAll6)
        Me.TabControlPanel4.Controls.Add(Me.grpDates)
        Me.TabControlPanel4.Controls.Add(Me.btnReset6)
        Me.TabControlPanel4.Controls.Add(Me.lblHTPR)
        Me.TabControlPanel4.Controls.Add(Me.lblXQUAL)
        Me.TabControlPanel4.Controls.Add(Me.txtHTPR)
        Me.TabControlPanel4.Controls.Add(Me.txtXQUAL)
        Me.TabControlPanel4.Controls.Add(Me.txtE11)
        Me.TabControlPanel4.Controls.Add(Me.lblPGENS)
        Me.TabControlPanel4.Controls.Add(Me.lblE11)
        Me.TabControlPanel4.Controls.Add(Me.txtPGENS)
        Me.TabControlPanel4.Controls.Add(Me.txtTIMAX)
        Me.TabControlPanel4.Controls.Add(Me.lblWI)
        Me.TabControlPanel4.Controls.Add(Me.lblTIMAX)
        Me.TabControlPanel4.Controls.Add(Me.txtWI)
        Me.TabControlPanel4.Controls.Add(Me.txtECO)
        Me.TabControlPanel4.Controls.Add(Me.lblTIMINC)
        Me.TabControlPanel4.Controls.Add(Me.lblECO)
        Me.TabControlPanel4.Controls.Add(Me.txtTIMINC)
        Me.TabControlPanel4.Controls.Add(Me.txtOVERI)
        Me.TabControlPanel4.Controls.Add(Me.lblNTS)
        Me.TabControlPanel4.Controls.Add(Me.lblOVERI)
        Me.TabControlPanel4.Controls.Add(Me.txtNTS)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(747, 398)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'btnClearAll6
        '
        Me.btnClearAll6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll6.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClearAll6.Location = New System.Drawing.Point(39, 285)
        Me.btnClearAll6.Name = "btnClearAll6"
        Me.btnClearAll6.Size = New System.Drawing.Size(105, 25)
        Me.btnClearAll6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll6.TabIndex = 11
        Me.btnClearAll6.Text = "Clear All"
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(24, 10)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(706, 60)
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
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 2
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrequency.Location = New System.Drawing.Point(360, 9)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.PaddingRight = 2
        Me.lblFrequency.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFrequency.Size = New System.Drawing.Size(115, 20)
        Me.lblFrequency.TabIndex = 4
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Transparent
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(26, 10)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.PaddingRight = 2
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(115, 20)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnReset6
        '
        Me.btnReset6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset6.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReset6.Location = New System.Drawing.Point(39, 316)
        Me.btnReset6.Name = "btnReset6"
        Me.btnReset6.Size = New System.Drawing.Size(105, 25)
        Me.btnReset6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset6.TabIndex = 12
        Me.btnReset6.Text = "Reset Defaults"
        '
        'lblHTPR
        '
        Me.lblHTPR.BackColor = System.Drawing.Color.Transparent
        Me.lblHTPR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHTPR.Location = New System.Drawing.Point(329, 87)
        Me.lblHTPR.Name = "lblHTPR"
        Me.lblHTPR.PaddingRight = 2
        Me.lblHTPR.Size = New System.Drawing.Size(293, 20)
        Me.lblHTPR.TabIndex = 338
        Me.lblHTPR.Text = "Heat produced per Net Pay ft [MMBTU/ft]"
        Me.lblHTPR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXQUAL
        '
        Me.lblXQUAL.BackColor = System.Drawing.Color.Transparent
        Me.lblXQUAL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXQUAL.Location = New System.Drawing.Point(329, 321)
        Me.lblXQUAL.Name = "lblXQUAL"
        Me.lblXQUAL.PaddingRight = 2
        Me.lblXQUAL.Size = New System.Drawing.Size(293, 20)
        Me.lblXQUAL.TabIndex = 356
        Me.lblXQUAL.Text = "Steam quality for time step [mass fraction at sandface]"
        Me.lblXQUAL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPGENS
        '
        Me.lblPGENS.BackColor = System.Drawing.Color.Transparent
        Me.lblPGENS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPGENS.Location = New System.Drawing.Point(329, 295)
        Me.lblPGENS.Name = "lblPGENS"
        Me.lblPGENS.PaddingRight = 2
        Me.lblPGENS.Size = New System.Drawing.Size(293, 20)
        Me.lblPGENS.TabIndex = 354
        Me.lblPGENS.Text = "Maximum generator pressure for time step [psia]"
        Me.lblPGENS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblE11
        '
        Me.lblE11.BackColor = System.Drawing.Color.Transparent
        Me.lblE11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblE11.Location = New System.Drawing.Point(329, 113)
        Me.lblE11.Name = "lblE11"
        Me.lblE11.PaddingRight = 2
        Me.lblE11.Size = New System.Drawing.Size(293, 20)
        Me.lblE11.TabIndex = 340
        Me.lblE11.Text = "Estimated efficiency at end project [fraction of area heated]"
        Me.lblE11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWI
        '
        Me.lblWI.BackColor = System.Drawing.Color.Transparent
        Me.lblWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWI.Location = New System.Drawing.Point(329, 269)
        Me.lblWI.Name = "lblWI"
        Me.lblWI.PaddingRight = 2
        Me.lblWI.Size = New System.Drawing.Size(293, 20)
        Me.lblWI.TabIndex = 352
        Me.lblWI.Text = "Steam injection rate for time step [bbl/day]"
        Me.lblWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTIMAX
        '
        Me.lblTIMAX.BackColor = System.Drawing.Color.Transparent
        Me.lblTIMAX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTIMAX.Location = New System.Drawing.Point(329, 139)
        Me.lblTIMAX.Name = "lblTIMAX"
        Me.lblTIMAX.PaddingRight = 2
        Me.lblTIMAX.Size = New System.Drawing.Size(293, 20)
        Me.lblTIMAX.TabIndex = 342
        Me.lblTIMAX.Text = "Maximum pattern life [days]"
        Me.lblTIMAX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTIMINC
        '
        Me.lblTIMINC.BackColor = System.Drawing.Color.Transparent
        Me.lblTIMINC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTIMINC.Location = New System.Drawing.Point(329, 243)
        Me.lblTIMINC.Name = "lblTIMINC"
        Me.lblTIMINC.PaddingRight = 2
        Me.lblTIMINC.Size = New System.Drawing.Size(293, 20)
        Me.lblTIMINC.TabIndex = 350
        Me.lblTIMINC.Text = "Size Of Time Step"
        Me.lblTIMINC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblECO
        '
        Me.lblECO.BackColor = System.Drawing.Color.Transparent
        Me.lblECO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblECO.Location = New System.Drawing.Point(329, 165)
        Me.lblECO.Name = "lblECO"
        Me.lblECO.PaddingRight = 2
        Me.lblECO.Size = New System.Drawing.Size(293, 20)
        Me.lblECO.TabIndex = 344
        Me.lblECO.Text = "Minimum oil rate for pattern [stb/day]"
        Me.lblECO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNTS
        '
        Me.lblNTS.BackColor = System.Drawing.Color.Transparent
        Me.lblNTS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNTS.Location = New System.Drawing.Point(329, 217)
        Me.lblNTS.Name = "lblNTS"
        Me.lblNTS.PaddingRight = 2
        Me.lblNTS.Size = New System.Drawing.Size(293, 20)
        Me.lblNTS.TabIndex = 348
        Me.lblNTS.Text = "Number Of Time Steps"
        Me.lblNTS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOVERI
        '
        Me.lblOVERI.BackColor = System.Drawing.Color.Transparent
        Me.lblOVERI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOVERI.Location = New System.Drawing.Point(329, 191)
        Me.lblOVERI.Name = "lblOVERI"
        Me.lblOVERI.PaddingRight = 2
        Me.lblOVERI.Size = New System.Drawing.Size(293, 20)
        Me.lblOVERI.TabIndex = 346
        Me.lblOVERI.Text = "Multiplier of calculated steam overlay angle [fraction]"
        Me.lblOVERI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Time Step Data"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl3)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(747, 398)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel10)
        Me.TabControl3.Controls.Add(Me.TabControlPanel11)
        Me.TabControl3.Controls.Add(Me.TabControlPanel12)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(745, 396)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl3.TabIndex = 0
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem10)
        Me.TabControl3.Tabs.Add(Me.TabWellbore)
        Me.TabControl3.Tabs.Add(Me.TabItem12)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.lblUTOL)
        Me.TabControlPanel10.Controls.Add(Me.lblNWELL)
        Me.TabControlPanel10.Controls.Add(Me.txtUTOL)
        Me.TabControlPanel10.Controls.Add(Me.txtAKCEM)
        Me.TabControlPanel10.Controls.Add(Me.lblEPSCI)
        Me.TabControlPanel10.Controls.Add(Me.lblAKCEM)
        Me.TabControlPanel10.Controls.Add(Me.cboNWELL)
        Me.TabControlPanel10.Controls.Add(Me.txtAKE)
        Me.TabControlPanel10.Controls.Add(Me.txtEPSCI)
        Me.TabControlPanel10.Controls.Add(Me.lblAKE)
        Me.TabControlPanel10.Controls.Add(Me.txtAKHA)
        Me.TabControlPanel10.Controls.Add(Me.lblEPSTO)
        Me.TabControlPanel10.Controls.Add(Me.lblAKHA)
        Me.TabControlPanel10.Controls.Add(Me.txtEPSTO)
        Me.TabControlPanel10.Controls.Add(Me.txtAKINS)
    End Sub

End Class
