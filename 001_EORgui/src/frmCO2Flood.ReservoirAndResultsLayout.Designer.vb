Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lblVOIL
        '
        Me.lblVOIL.BackgroundStyle.PaddingRight = 1
        Me.lblVOIL.BackgroundStyle.PaddingTop = 1
        Me.lblVOIL.Location = New System.Drawing.Point(3, 295)
        Me.lblVOIL.Name = "lblVOIL"
        Me.lblVOIL.Size = New System.Drawing.Size(165, 20)
        Me.lblVOIL.TabIndex = 208
        Me.lblVOIL.Text = "Oil viscosity [cP]"
        Me.lblVOIL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSALN
        '
        Me.lblSALN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSALN.BackgroundStyle.PaddingBottom = 1
        Me.lblSALN.BackgroundStyle.PaddingLeft = 1
        Me.lblSALN.BackgroundStyle.PaddingRight = 1
        Me.lblSALN.BackgroundStyle.PaddingTop = 1
        Me.lblSALN.Location = New System.Drawing.Point(3, 269)
        Me.lblSALN.Name = "lblSALN"
        Me.lblSALN.Size = New System.Drawing.Size(165, 20)
        Me.lblSALN.TabIndex = 206
        Me.lblSALN.Text = "Water Salinity [ppm]"
        Me.lblSALN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBW
        '
        Me.lblBW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBW.BackgroundStyle.PaddingBottom = 1
        Me.lblBW.BackgroundStyle.PaddingLeft = 1
        Me.lblBW.BackgroundStyle.PaddingRight = 1
        Me.lblBW.BackgroundStyle.PaddingTop = 1
        Me.lblBW.Location = New System.Drawing.Point(3, 243)
        Me.lblBW.Name = "lblBW"
        Me.lblBW.Size = New System.Drawing.Size(165, 20)
        Me.lblBW.TabIndex = 204
        Me.lblBW.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBCO2
        '
        Me.lblBCO2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBCO2.BackgroundStyle.PaddingBottom = 1
        Me.lblBCO2.BackgroundStyle.PaddingLeft = 1
        Me.lblBCO2.BackgroundStyle.PaddingRight = 1
        Me.lblBCO2.BackgroundStyle.PaddingTop = 1
        Me.lblBCO2.Location = New System.Drawing.Point(3, 217)
        Me.lblBCO2.Name = "lblBCO2"
        Me.lblBCO2.Size = New System.Drawing.Size(165, 20)
        Me.lblBCO2.TabIndex = 202
        Me.lblBCO2.Text = "CO2 FVF [rb/Mscf]"
        Me.lblBCO2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBO
        '
        Me.lblBO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBO.BackgroundStyle.PaddingBottom = 1
        Me.lblBO.BackgroundStyle.PaddingLeft = 1
        Me.lblBO.BackgroundStyle.PaddingRight = 1
        Me.lblBO.BackgroundStyle.PaddingTop = 1
        Me.lblBO.Location = New System.Drawing.Point(3, 191)
        Me.lblBO.Name = "lblBO"
        Me.lblBO.Size = New System.Drawing.Size(165, 20)
        Me.lblBO.TabIndex = 200
        Me.lblBO.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRS
        '
        Me.lblRS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRS.BackgroundStyle.PaddingBottom = 1
        Me.lblRS.BackgroundStyle.PaddingLeft = 1
        Me.lblRS.BackgroundStyle.PaddingRight = 1
        Me.lblRS.BackgroundStyle.PaddingTop = 1
        Me.lblRS.Location = New System.Drawing.Point(3, 165)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(165, 20)
        Me.lblRS.TabIndex = 198
        Me.lblRS.Text = "Solution GOR [scf/stb]"
        Me.lblRS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGG
        '
        Me.lblSGG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSGG.BackgroundStyle.PaddingBottom = 1
        Me.lblSGG.BackgroundStyle.PaddingLeft = 1
        Me.lblSGG.BackgroundStyle.PaddingRight = 1
        Me.lblSGG.BackgroundStyle.PaddingTop = 1
        Me.lblSGG.Location = New System.Drawing.Point(3, 139)
        Me.lblSGG.Name = "lblSGG"
        Me.lblSGG.Size = New System.Drawing.Size(165, 20)
        Me.lblSGG.TabIndex = 196
        Me.lblSGG.Text = "Gas Gravity"
        Me.lblSGG.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblYK
        '
        Me.lblYK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYK.BackgroundStyle.PaddingBottom = 1
        Me.lblYK.BackgroundStyle.PaddingLeft = 1
        Me.lblYK.BackgroundStyle.PaddingRight = 1
        Me.lblYK.BackgroundStyle.PaddingTop = 1
        Me.lblYK.Location = New System.Drawing.Point(3, 113)
        Me.lblYK.Name = "lblYK"
        Me.lblYK.Size = New System.Drawing.Size(165, 20)
        Me.lblYK.TabIndex = 194
        Me.lblYK.Text = "Koval Factor within Layers"
        Me.lblYK.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVDP
        '
        Me.lblVDP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVDP.BackgroundStyle.PaddingBottom = 1
        Me.lblVDP.BackgroundStyle.PaddingLeft = 1
        Me.lblVDP.BackgroundStyle.PaddingRight = 1
        Me.lblVDP.BackgroundStyle.PaddingTop = 1
        Me.lblVDP.Location = New System.Drawing.Point(3, 87)
        Me.lblVDP.Name = "lblVDP"
        Me.lblVDP.Size = New System.Drawing.Size(165, 20)
        Me.lblVDP.TabIndex = 192
        Me.lblVDP.Text = "Dykstra-Parsons Within Layers"
        Me.lblVDP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLayers
        '
        Me.lblLayers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLayers.BackgroundStyle.PaddingBottom = 1
        Me.lblLayers.BackgroundStyle.PaddingLeft = 1
        Me.lblLayers.BackgroundStyle.PaddingRight = 1
        Me.lblLayers.BackgroundStyle.PaddingTop = 1
        Me.lblLayers.Location = New System.Drawing.Point(3, 61)
        Me.lblLayers.Name = "lblLayers"
        Me.lblLayers.Size = New System.Drawing.Size(165, 20)
        Me.lblLayers.TabIndex = 170
        Me.lblLayers.Text = "Number of Layers"
        Me.lblLayers.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTRES
        '
        Me.lblTRES.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTRES.BackgroundStyle.PaddingBottom = 1
        Me.lblTRES.BackgroundStyle.PaddingLeft = 1
        Me.lblTRES.BackgroundStyle.PaddingRight = 1
        Me.lblTRES.BackgroundStyle.PaddingTop = 1
        Me.lblTRES.Location = New System.Drawing.Point(3, 35)
        Me.lblTRES.Name = "lblTRES"
        Me.lblTRES.Size = New System.Drawing.Size(165, 20)
        Me.lblTRES.TabIndex = 167
        Me.lblTRES.Text = "Reservoir Temperature [deg F]"
        Me.lblTRES.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPRES
        '
        Me.lblPRES.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPRES.BackgroundStyle.PaddingBottom = 1
        Me.lblPRES.BackgroundStyle.PaddingLeft = 1
        Me.lblPRES.BackgroundStyle.PaddingRight = 1
        Me.lblPRES.BackgroundStyle.PaddingTop = 1
        Me.lblPRES.Location = New System.Drawing.Point(3, 9)
        Me.lblPRES.Name = "lblPRES"
        Me.lblPRES.Size = New System.Drawing.Size(165, 20)
        Me.lblPRES.TabIndex = 165
        Me.lblPRES.Text = "Reservoir Pressure [psia]"
        Me.lblPRES.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData
        '
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.txtSORW)
        Me.grpReqResData.Controls.Add(Me.lblSORW)
        Me.grpReqResData.Controls.Add(Me.txtSWCN)
        Me.grpReqResData.Controls.Add(Me.lblSWCN)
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
        Me.grpReqResData.Controls.Add(Me.txtVDPL)
        Me.grpReqResData.Controls.Add(Me.lblVDPL)
        Me.grpReqResData.Controls.Add(Me.txtXKVH)
        Me.grpReqResData.Controls.Add(Me.lblXKVH)
        Me.grpReqResData.Controls.Add(Me.txtTHICK)
        Me.grpReqResData.Controls.Add(Me.lblTHICK)
        Me.grpReqResData.Controls.Add(Me.txtPERM)
        Me.grpReqResData.Controls.Add(Me.lblPERM)
        Me.grpReqResData.Controls.Add(Me.txtPOROS)
        Me.grpReqResData.Controls.Add(Me.lblPOROS)
        Me.grpReqResData.Controls.Add(Me.cboArea)
        Me.grpReqResData.Controls.Add(Me.txtArea)
        Me.grpReqResData.Controls.Add(Me.lblArea)
        Me.grpReqResData.Controls.Add(Me.txtDEPTH)
        Me.grpReqResData.Controls.Add(Me.lblDepth)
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
        'lblSWCN
        '
        Me.lblSWCN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWCN.BackgroundStyle.PaddingBottom = 1
        Me.lblSWCN.BackgroundStyle.PaddingLeft = 1
        Me.lblSWCN.BackgroundStyle.PaddingRight = 1
        Me.lblSWCN.BackgroundStyle.PaddingTop = 1
        Me.lblSWCN.Location = New System.Drawing.Point(3, 320)
        Me.lblSWCN.Name = "lblSWCN"
        Me.lblSWCN.Size = New System.Drawing.Size(165, 20)
        Me.lblSWCN.TabIndex = 188
        Me.lblSWCN.Text = "Swc, fraction"
        Me.lblSWCN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXNW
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
        'lblXKRWE
        '
        Me.lblXKRWE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKRWE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKRWE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKRWE.BackgroundStyle.PaddingRight = 1
        Me.lblXKRWE.BackgroundStyle.PaddingTop = 1
        Me.lblXKRWE.Location = New System.Drawing.Point(3, 242)
        Me.lblXKRWE.Name = "lblXKRWE"
        Me.lblXKRWE.Size = New System.Drawing.Size(165, 20)
        Me.lblXKRWE.TabIndex = 182
        Me.lblXKRWE.Text = "Endpoint krw at Sor"
        Me.lblXKRWE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXKROE
        '
        Me.lblXKROE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKROE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKROE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKROE.BackgroundStyle.PaddingRight = 1
        Me.lblXKROE.BackgroundStyle.PaddingTop = 1
        Me.lblXKROE.Location = New System.Drawing.Point(3, 216)
        Me.lblXKROE.Name = "lblXKROE"
        Me.lblXKROE.Size = New System.Drawing.Size(165, 20)
        Me.lblXKROE.TabIndex = 180
        Me.lblXKROE.Text = "Endpoint kro at Swc"
        Me.lblXKROE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAPI
        '
        Me.lblAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPI.BackgroundStyle.PaddingBottom = 1
        Me.lblAPI.BackgroundStyle.PaddingLeft = 1
        Me.lblAPI.BackgroundStyle.PaddingRight = 1
        Me.lblAPI.BackgroundStyle.PaddingTop = 1
        Me.lblAPI.Location = New System.Drawing.Point(3, 190)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(165, 20)
        Me.lblAPI.TabIndex = 178
        Me.lblAPI.Text = "Oil API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVDPL
        '
        Me.lblVDPL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVDPL.BackgroundStyle.PaddingBottom = 1
        Me.lblVDPL.BackgroundStyle.PaddingLeft = 1
        Me.lblVDPL.BackgroundStyle.PaddingRight = 1
        Me.lblVDPL.BackgroundStyle.PaddingTop = 1
        Me.lblVDPL.Location = New System.Drawing.Point(3, 164)
        Me.lblVDPL.Name = "lblVDPL"
        Me.lblVDPL.Size = New System.Drawing.Size(165, 20)
        Me.lblVDPL.TabIndex = 176
        Me.lblVDPL.Text = "Dykstra-Parsons Coefficient"
        Me.lblVDPL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXKVH
        '
        Me.lblXKVH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXKVH.BackgroundStyle.PaddingBottom = 1
        Me.lblXKVH.BackgroundStyle.PaddingLeft = 1
        Me.lblXKVH.BackgroundStyle.PaddingRight = 1
        Me.lblXKVH.BackgroundStyle.PaddingTop = 1
        Me.lblXKVH.Location = New System.Drawing.Point(3, 138)
        Me.lblXKVH.Name = "lblXKVH"
        Me.lblXKVH.Size = New System.Drawing.Size(165, 20)
        Me.lblXKVH.TabIndex = 174
        Me.lblXKVH.Text = "kv/kh Ratio"
        Me.lblXKVH.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTHICK
        '
        Me.lblTHICK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTHICK.BackgroundStyle.PaddingBottom = 1
        Me.lblTHICK.BackgroundStyle.PaddingLeft = 1
        Me.lblTHICK.BackgroundStyle.PaddingRight = 1
        Me.lblTHICK.BackgroundStyle.PaddingTop = 1
        Me.lblTHICK.Location = New System.Drawing.Point(3, 112)
        Me.lblTHICK.Name = "lblTHICK"
        Me.lblTHICK.Size = New System.Drawing.Size(165, 20)
        Me.lblTHICK.TabIndex = 172
        Me.lblTHICK.Text = "Net Pay Thickness [ft]"
        Me.lblTHICK.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPERM
        '
        Me.lblPERM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPERM.BackgroundStyle.PaddingBottom = 1
        Me.lblPERM.BackgroundStyle.PaddingLeft = 1
        Me.lblPERM.BackgroundStyle.PaddingRight = 1
        Me.lblPERM.BackgroundStyle.PaddingTop = 1
        Me.lblPERM.Location = New System.Drawing.Point(3, 86)
        Me.lblPERM.Name = "lblPERM"
        Me.lblPERM.Size = New System.Drawing.Size(165, 20)
        Me.lblPERM.TabIndex = 170
        Me.lblPERM.Text = "Permeability [mD]"
        Me.lblPERM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPOROS
        '
        Me.lblPOROS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPOROS.BackgroundStyle.PaddingBottom = 1
        Me.lblPOROS.BackgroundStyle.PaddingLeft = 1
        Me.lblPOROS.BackgroundStyle.PaddingRight = 1
        Me.lblPOROS.BackgroundStyle.PaddingTop = 1
        Me.lblPOROS.Location = New System.Drawing.Point(3, 60)
        Me.lblPOROS.Name = "lblPOROS"
        Me.lblPOROS.Size = New System.Drawing.Size(165, 20)
        Me.lblPOROS.TabIndex = 168
        Me.lblPOROS.Text = "Porosity [fraction]"
        Me.lblPOROS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblArea
        '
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
        '
        'lblDepth
        '
        Me.lblDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDepth.BackgroundStyle.PaddingBottom = 1
        Me.lblDepth.BackgroundStyle.PaddingLeft = 1
        Me.lblDepth.BackgroundStyle.PaddingRight = 1
        Me.lblDepth.BackgroundStyle.PaddingTop = 1
        Me.lblDepth.Location = New System.Drawing.Point(3, 8)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(165, 20)
        Me.lblDepth.TabIndex = 163
        Me.lblDepth.Text = "Reservoir Depth [ft]"
        Me.lblDepth.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabReservoirData
        '
        Me.TabReservoirData.AttachedControl = Me.TabPanelReservoirData
        Me.TabReservoirData.Name = "TabReservoirData"
        Me.TabReservoirData.Text = "Reservoir and Fluid Data"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(706, 435)
        '
        '
        '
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
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(704, 433)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005FileTab
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabEconomicResults)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.txtboxResults)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(704, 411)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem1
        '
        'txtboxResults
        '
        Me.txtboxResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxResults.Location = New System.Drawing.Point(1, 1)
        Me.txtboxResults.Name = "txtboxResults"
        Me.txtboxResults.Size = New System.Drawing.Size(702, 409)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel4
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Main Results"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.TabControl4)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(704, 411)
        '
        '
        '
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 4
        Me.TabControlPanel7.TabItem = Me.TabEconomicResults
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel12)
        Me.TabControl4.Controls.Add(Me.TabControlPanel6)
        Me.TabControl4.Controls.Add(Me.TabControlPanel11)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(702, 409)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005FileTab
        Me.TabControl4.TabIndex = 17
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem5)
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Tabs.Add(Me.TabItem11)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridEconomicResults)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(702, 387)
        '
        '
        '
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel6
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Annual Results"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.chkEconCutoff)
        Me.TabControlPanel12.Controls.Add(Me.LabelX5)
        Me.TabControlPanel12.Controls.Add(Me.chartEconomics)
        Me.TabControlPanel12.Controls.Add(Me.cboEcoChart)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(702, 387)
        '
        '
        '
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem11
        '
        'chkEconCutoff
        '
        Me.chkEconCutoff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEconCutoff.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkEconCutoff.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkEconCutoff.Checked = True
        Me.chkEconCutoff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEconCutoff.CheckValue = "Y"
        Me.chkEconCutoff.Location = New System.Drawing.Point(9, 357)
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
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(167, 361)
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
        Me.cboEcoChart.Location = New System.Drawing.Point(338, 361)
        Me.cboEcoChart.Name = "cboEcoChart"
        Me.cboEcoChart.Size = New System.Drawing.Size(356, 20)
        Me.cboEcoChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboEcoChart.TabIndex = 175
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel12
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Charts"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridEconomicSummary)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(702, 387)
        '
        '
        '
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem10
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel11
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Summary Results"
        '
        'TabEconomicResults
        '
        Me.TabEconomicResults.AttachedControl = Me.TabControlPanel7
        Me.TabEconomicResults.Name = "TabEconomicResults"
        Me.TabEconomicResults.Text = "Economic Results"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabControl3)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(704, 411)
        '
        '
        '
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem4
        '
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel9)
        Me.TabControl3.Controls.Add(Me.TabControlPanel10)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
    End Sub

End Class
