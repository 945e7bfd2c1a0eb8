Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.btnClearAll3)
        Me.TabControlPanel10.Controls.Add(Me.lblAKINS)
        Me.TabControlPanel10.Controls.Add(Me.btnReset3)
        Me.TabControlPanel10.Controls.Add(Me.txtXCOEF)
        Me.TabControlPanel10.Controls.Add(Me.lblGGRAD)
        Me.TabControlPanel10.Controls.Add(Me.lblXCOEF)
        Me.TabControlPanel10.Controls.Add(Me.txtGGRAD)
        Me.TabControlPanel10.Controls.Add(Me.txtRH)
        Me.TabControlPanel10.Controls.Add(Me.lblTEANN)
        Me.TabControlPanel10.Controls.Add(Me.lblRH)
        Me.TabControlPanel10.Controls.Add(Me.txtTEANN)
        Me.TabControlPanel10.Controls.Add(Me.txtRCO)
        Me.TabControlPanel10.Controls.Add(Me.lblCAN)
        Me.TabControlPanel10.Controls.Add(Me.lblRCO)
        Me.TabControlPanel10.Controls.Add(Me.txtCAN)
        Me.TabControlPanel10.Controls.Add(Me.txtRCI)
        Me.TabControlPanel10.Controls.Add(Me.lblUMUAN)
        Me.TabControlPanel10.Controls.Add(Me.lblRCI)
        Me.TabControlPanel10.Controls.Add(Me.txtUMUAN)
        Me.TabControlPanel10.Controls.Add(Me.txtRINS)
        Me.TabControlPanel10.Controls.Add(Me.lblRHOAN)
        Me.TabControlPanel10.Controls.Add(Me.lblRINS)
        Me.TabControlPanel10.Controls.Add(Me.txtRHOAN)
        Me.TabControlPanel10.Controls.Add(Me.txtRTO)
        Me.TabControlPanel10.Controls.Add(Me.lblEPSR)
        Me.TabControlPanel10.Controls.Add(Me.lblRTO)
        Me.TabControlPanel10.Controls.Add(Me.txtEPSR)
        Me.TabControlPanel10.Controls.Add(Me.txtRTI)
        Me.TabControlPanel10.Controls.Add(Me.lblRTI)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(745, 374)
        '
        '
        '
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'lblUTOL
        '
        Me.lblUTOL.BackColor = System.Drawing.Color.Transparent
        Me.lblUTOL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUTOL.Location = New System.Drawing.Point(14, 231)
        Me.lblUTOL.Name = "lblUTOL"
        Me.lblUTOL.PaddingRight = 2
        Me.lblUTOL.Size = New System.Drawing.Size(274, 20)
        Me.lblUTOL.TabIndex = 362
        Me.lblUTOL.Text = "Convergence tolerance for HTC calculation"
        Me.lblUTOL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNWELL
        '
        Me.lblNWELL.BackColor = System.Drawing.Color.Transparent
        Me.lblNWELL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNWELL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNWELL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNWELL.Location = New System.Drawing.Point(15, 21)
        Me.lblNWELL.Name = "lblNWELL"
        Me.lblNWELL.PaddingRight = 2
        Me.lblNWELL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNWELL.Size = New System.Drawing.Size(273, 20)
        Me.lblNWELL.TabIndex = 306
        Me.lblNWELL.Text = "Number of increments in Wellbore"
        Me.lblNWELL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEPSCI
        '
        Me.lblEPSCI.BackColor = System.Drawing.Color.Transparent
        Me.lblEPSCI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPSCI.Location = New System.Drawing.Point(14, 205)
        Me.lblEPSCI.Name = "lblEPSCI"
        Me.lblEPSCI.PaddingRight = 2
        Me.lblEPSCI.Size = New System.Drawing.Size(274, 20)
        Me.lblEPSCI.TabIndex = 361
        Me.lblEPSCI.Text = "Inner tubing emissivity for radiant heat flux"
        Me.lblEPSCI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAKCEM
        '
        Me.lblAKCEM.BackColor = System.Drawing.Color.Transparent
        Me.lblAKCEM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAKCEM.Location = New System.Drawing.Point(14, 49)
        Me.lblAKCEM.Name = "lblAKCEM"
        Me.lblAKCEM.PaddingRight = 2
        Me.lblAKCEM.Size = New System.Drawing.Size(274, 20)
        Me.lblAKCEM.TabIndex = 318
        Me.lblAKCEM.Text = "Cement thermal conductivity [BTU/hr-ft-deg.F]"
        Me.lblAKCEM.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAKE
        '
        Me.lblAKE.BackColor = System.Drawing.Color.Transparent
        Me.lblAKE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAKE.Location = New System.Drawing.Point(14, 75)
        Me.lblAKE.Name = "lblAKE"
        Me.lblAKE.PaddingRight = 2
        Me.lblAKE.Size = New System.Drawing.Size(274, 20)
        Me.lblAKE.TabIndex = 320
        Me.lblAKE.Text = "Reservoir rock thermal conductivity  [BTU/hr-ft-deg.F]"
        Me.lblAKE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEPSTO
        '
        Me.lblEPSTO.BackColor = System.Drawing.Color.Transparent
        Me.lblEPSTO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPSTO.Location = New System.Drawing.Point(14, 179)
        Me.lblEPSTO.Name = "lblEPSTO"
        Me.lblEPSTO.PaddingRight = 2
        Me.lblEPSTO.Size = New System.Drawing.Size(274, 20)
        Me.lblEPSTO.TabIndex = 360
        Me.lblEPSTO.Text = "Outer tubing emissivity for radiant heat flux"
        Me.lblEPSTO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAKHA
        '
        Me.lblAKHA.BackColor = System.Drawing.Color.Transparent
        Me.lblAKHA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAKHA.Location = New System.Drawing.Point(14, 101)
        Me.lblAKHA.Name = "lblAKHA"
        Me.lblAKHA.PaddingRight = 2
        Me.lblAKHA.Size = New System.Drawing.Size(274, 20)
        Me.lblAKHA.TabIndex = 322
        Me.lblAKHA.Text = "Annulus fluid thermal conductivity [BTU/hr-ft-deg.F]"
        Me.lblAKHA.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClearAll3
        '
        Me.btnClearAll3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll3.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClearAll3.Location = New System.Drawing.Point(14, 273)
        Me.btnClearAll3.Name = "btnClearAll3"
        Me.btnClearAll3.Size = New System.Drawing.Size(105, 25)
        Me.btnClearAll3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll3.TabIndex = 20
        Me.btnClearAll3.Text = "Clear All"
        '
        'lblAKINS
        '
        Me.lblAKINS.BackColor = System.Drawing.Color.Transparent
        Me.lblAKINS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAKINS.Location = New System.Drawing.Point(14, 127)
        Me.lblAKINS.Name = "lblAKINS"
        Me.lblAKINS.PaddingRight = 2
        Me.lblAKINS.Size = New System.Drawing.Size(275, 20)
        Me.lblAKINS.TabIndex = 324
        Me.lblAKINS.Text = "Tubing insulation thermal conductivity [BTU/hr-ft-deg.F]"
        Me.lblAKINS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnReset3
        '
        Me.btnReset3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset3.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReset3.Location = New System.Drawing.Point(15, 304)
        Me.btnReset3.Name = "btnReset3"
        Me.btnReset3.Size = New System.Drawing.Size(105, 25)
        Me.btnReset3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset3.TabIndex = 21
        Me.btnReset3.Text = "Reset Defaults"
        '
        'lblGGRAD
        '
        Me.lblGGRAD.BackColor = System.Drawing.Color.Transparent
        Me.lblGGRAD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGGRAD.Location = New System.Drawing.Point(385, 309)
        Me.lblGGRAD.Name = "lblGGRAD"
        Me.lblGGRAD.PaddingRight = 2
        Me.lblGGRAD.Size = New System.Drawing.Size(253, 20)
        Me.lblGGRAD.TabIndex = 356
        Me.lblGGRAD.Text = "Geothermal gradient [deg.F/ft]"
        Me.lblGGRAD.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXCOEF
        '
        Me.lblXCOEF.BackColor = System.Drawing.Color.Transparent
        Me.lblXCOEF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXCOEF.Location = New System.Drawing.Point(14, 153)
        Me.lblXCOEF.Name = "lblXCOEF"
        Me.lblXCOEF.PaddingRight = 2
        Me.lblXCOEF.Size = New System.Drawing.Size(274, 20)
        Me.lblXCOEF.TabIndex = 326
        Me.lblXCOEF.Text = "Override Wellbore HTC [BTU/hr-ft²-deg.F]"
        Me.lblXCOEF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTEANN
        '
        Me.lblTEANN.BackColor = System.Drawing.Color.Transparent
        Me.lblTEANN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTEANN.Location = New System.Drawing.Point(385, 283)
        Me.lblTEANN.Name = "lblTEANN"
        Me.lblTEANN.PaddingRight = 2
        Me.lblTEANN.Size = New System.Drawing.Size(253, 20)
        Me.lblTEANN.TabIndex = 354
        Me.lblTEANN.Text = "Temperature of annular fluid [deg.F]"
        Me.lblTEANN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRH
        '
        Me.lblRH.BackColor = System.Drawing.Color.Transparent
        Me.lblRH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRH.Location = New System.Drawing.Point(385, 22)
        Me.lblRH.Name = "lblRH"
        Me.lblRH.PaddingRight = 2
        Me.lblRH.Size = New System.Drawing.Size(253, 20)
        Me.lblRH.TabIndex = 334
        Me.lblRH.Text = "Hole radius, rw [ft]"
        Me.lblRH.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCAN
        '
        Me.lblCAN.BackColor = System.Drawing.Color.Transparent
        Me.lblCAN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCAN.Location = New System.Drawing.Point(385, 257)
        Me.lblCAN.Name = "lblCAN"
        Me.lblCAN.PaddingRight = 2
        Me.lblCAN.Size = New System.Drawing.Size(253, 20)
        Me.lblCAN.TabIndex = 352
        Me.lblCAN.Text = "Heat capacity of annular fluid [BTU/lb-deg.F]"
        Me.lblCAN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRCO
        '
        Me.lblRCO.BackColor = System.Drawing.Color.Transparent
        Me.lblRCO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRCO.Location = New System.Drawing.Point(385, 48)
        Me.lblRCO.Name = "lblRCO"
        Me.lblRCO.PaddingRight = 2
        Me.lblRCO.Size = New System.Drawing.Size(253, 20)
        Me.lblRCO.TabIndex = 336
        Me.lblRCO.Text = "Outer casing radius [ft]"
        Me.lblRCO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUMUAN
        '
        Me.lblUMUAN.BackColor = System.Drawing.Color.Transparent
        Me.lblUMUAN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUMUAN.Location = New System.Drawing.Point(385, 231)
        Me.lblUMUAN.Name = "lblUMUAN"
        Me.lblUMUAN.PaddingRight = 2
        Me.lblUMUAN.Size = New System.Drawing.Size(253, 20)
        Me.lblUMUAN.TabIndex = 350
        Me.lblUMUAN.Text = "Viscosity of annular fluid [cP]"
        Me.lblUMUAN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRCI
        '
        Me.lblRCI.BackColor = System.Drawing.Color.Transparent
        Me.lblRCI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRCI.Location = New System.Drawing.Point(385, 74)
        Me.lblRCI.Name = "lblRCI"
        Me.lblRCI.PaddingRight = 2
        Me.lblRCI.Size = New System.Drawing.Size(253, 20)
        Me.lblRCI.TabIndex = 338
        Me.lblRCI.Text = "Inner casing radius [ft]"
        Me.lblRCI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRHOAN
        '
        Me.lblRHOAN.BackColor = System.Drawing.Color.Transparent
        Me.lblRHOAN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHOAN.Location = New System.Drawing.Point(385, 205)
        Me.lblRHOAN.Name = "lblRHOAN"
        Me.lblRHOAN.PaddingRight = 2
        Me.lblRHOAN.Size = New System.Drawing.Size(253, 20)
        Me.lblRHOAN.TabIndex = 348
        Me.lblRHOAN.Text = "Density of annular fluid [lb/ft³]"
        Me.lblRHOAN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRINS
        '
        Me.lblRINS.BackColor = System.Drawing.Color.Transparent
        Me.lblRINS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRINS.Location = New System.Drawing.Point(385, 100)
        Me.lblRINS.Name = "lblRINS"
        Me.lblRINS.PaddingRight = 2
        Me.lblRINS.Size = New System.Drawing.Size(253, 20)
        Me.lblRINS.TabIndex = 340
        Me.lblRINS.Text = "Radius to outside of insulation [ft]"
        Me.lblRINS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEPSR
        '
        Me.lblEPSR.BackColor = System.Drawing.Color.Transparent
        Me.lblEPSR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPSR.Location = New System.Drawing.Point(385, 179)
        Me.lblEPSR.Name = "lblEPSR"
        Me.lblEPSR.PaddingRight = 2
        Me.lblEPSR.Size = New System.Drawing.Size(253, 20)
        Me.lblEPSR.TabIndex = 346
        Me.lblEPSR.Text = "Roughness of wellbore pipe [inches]"
        Me.lblEPSR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRTO
        '
        Me.lblRTO.BackColor = System.Drawing.Color.Transparent
        Me.lblRTO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRTO.Location = New System.Drawing.Point(385, 126)
        Me.lblRTO.Name = "lblRTO"
        Me.lblRTO.PaddingRight = 2
        Me.lblRTO.Size = New System.Drawing.Size(253, 20)
        Me.lblRTO.TabIndex = 342
        Me.lblRTO.Text = "Outer tubing radius [ft]"
        Me.lblRTO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRTI
        '
        Me.lblRTI.BackColor = System.Drawing.Color.Transparent
        Me.lblRTI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRTI.Location = New System.Drawing.Point(385, 152)
        Me.lblRTI.Name = "lblRTI"
        Me.lblRTI.PaddingRight = 2
        Me.lblRTI.Size = New System.Drawing.Size(253, 20)
        Me.lblRTI.TabIndex = 344
        Me.lblRTI.Text = "Inner tubing radius [ft]"
        Me.lblRTI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "General Data"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.btnReset4)
        Me.TabControlPanel11.Controls.Add(Me.lblIUTYP)
        Me.TabControlPanel11.Controls.Add(Me.gridWellbore)
        Me.TabControlPanel11.Controls.Add(Me.cboIUTYP)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(745, 374)
        '
        '
        '
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabWellbore
        '
        'btnReset4
        '
        Me.btnReset4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset4.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReset4.Location = New System.Drawing.Point(19, 313)
        Me.btnReset4.Name = "btnReset4"
        Me.btnReset4.Size = New System.Drawing.Size(105, 25)
        Me.btnReset4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset4.TabIndex = 312
        Me.btnReset4.Text = "Reset Defaults"
        '
        'lblIUTYP
        '
        Me.lblIUTYP.BackColor = System.Drawing.Color.Transparent
        Me.lblIUTYP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIUTYP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIUTYP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIUTYP.Location = New System.Drawing.Point(19, 16)
        Me.lblIUTYP.Name = "lblIUTYP"
        Me.lblIUTYP.PaddingRight = 2
        Me.lblIUTYP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIUTYP.Size = New System.Drawing.Size(237, 20)
        Me.lblIUTYP.TabIndex = 310
        Me.lblIUTYP.Text = "Tubing string insulation type for HTC calculation"
        Me.lblIUTYP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridWellbore
        '
        Me.gridWellbore.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWellbore.ColumnInfo = "1,0,0,0,0,85,Columns:"
        Me.gridWellbore.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridWellbore.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridWellbore.Location = New System.Drawing.Point(470, 43)
        Me.gridWellbore.Name = "gridWellbore"
        Me.gridWellbore.Rows.Count = 11
        Me.gridWellbore.Rows.DefaultSize = 17
        Me.gridWellbore.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridWellbore.Size = New System.Drawing.Size(257, 295)
        Me.gridWellbore.TabIndex = 311
        Me.gridWellbore.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'cboIUTYP
        '
        Me.cboIUTYP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIUTYP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIUTYP.ItemHeight = 14
        Me.cboIUTYP.Location = New System.Drawing.Point(262, 15)
        Me.cboIUTYP.Name = "cboIUTYP"
        Me.cboIUTYP.Size = New System.Drawing.Size(202, 20)
        Me.cboIUTYP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIUTYP.TabIndex = 309
        '
        'TabWellbore
        '
        Me.TabWellbore.AttachedControl = Me.TabControlPanel11
        Me.TabWellbore.Name = "TabWellbore"
        Me.TabWellbore.Text = "Wellbore Data"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.btnClearAll5)
        Me.TabControlPanel12.Controls.Add(Me.lblITYPE)
        Me.TabControlPanel12.Controls.Add(Me.btnReset5)
        Me.TabControlPanel12.Controls.Add(Me.lblNSURF)
        Me.TabControlPanel12.Controls.Add(Me.lblDELPC)
        Me.TabControlPanel12.Controls.Add(Me.cboNSURF)
        Me.TabControlPanel12.Controls.Add(Me.txtDELPC)
        Me.TabControlPanel12.Controls.Add(Me.cboITYPE)
        Me.TabControlPanel12.Controls.Add(Me.cboDELPC)
        Me.TabControlPanel12.Controls.Add(Me.cboIPSUR)
        Me.TabControlPanel12.Controls.Add(Me.lblDELPC1)
        Me.TabControlPanel12.Controls.Add(Me.lblIPSUR)
        Me.TabControlPanel12.Controls.Add(Me.gridSurface)
        Me.TabControlPanel12.Controls.Add(Me.txtRSURI)
        Me.TabControlPanel12.Controls.Add(Me.lblBEAND)
        Me.TabControlPanel12.Controls.Add(Me.lblRSURI)
        Me.TabControlPanel12.Controls.Add(Me.txtBEAND)
        Me.TabControlPanel12.Controls.Add(Me.txtEPSC)
        Me.TabControlPanel12.Controls.Add(Me.lblTGRG1)
        Me.TabControlPanel12.Controls.Add(Me.lblEPSC)
        Me.TabControlPanel12.Controls.Add(Me.txtTGRG1)
        Me.TabControlPanel12.Controls.Add(Me.txtUSURF)
        Me.TabControlPanel12.Controls.Add(Me.lblUSURF)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(745, 374)
        '
        '
        '
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'btnClearAll5
        '
        Me.btnClearAll5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClearAll5.Location = New System.Drawing.Point(18, 273)
        Me.btnClearAll5.Name = "btnClearAll5"
        Me.btnClearAll5.Size = New System.Drawing.Size(105, 25)
        Me.btnClearAll5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll5.TabIndex = 11
        Me.btnClearAll5.Text = "Clear All"
        '
        'lblITYPE
        '
        Me.lblITYPE.BackColor = System.Drawing.Color.Transparent
        Me.lblITYPE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblITYPE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblITYPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblITYPE.Location = New System.Drawing.Point(18, 18)
        Me.lblITYPE.Name = "lblITYPE"
        Me.lblITYPE.PaddingRight = 2
        Me.lblITYPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblITYPE.Size = New System.Drawing.Size(237, 20)
        Me.lblITYPE.TabIndex = 318
        Me.lblITYPE.Text = "Type of insulation on surface pipe for heat loss"
        Me.lblITYPE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnReset5
        '
        Me.btnReset5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset5.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReset5.Location = New System.Drawing.Point(18, 304)
        Me.btnReset5.Name = "btnReset5"
        Me.btnReset5.Size = New System.Drawing.Size(105, 25)
        Me.btnReset5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset5.TabIndex = 12
        Me.btnReset5.Text = "Reset Defaults"
        '
        'lblNSURF
        '
        Me.lblNSURF.BackColor = System.Drawing.Color.Transparent
        Me.lblNSURF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNSURF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNSURF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNSURF.Location = New System.Drawing.Point(469, 17)
        Me.lblNSURF.Name = "lblNSURF"
        Me.lblNSURF.PaddingRight = 2
        Me.lblNSURF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNSURF.Size = New System.Drawing.Size(200, 20)
        Me.lblNSURF.TabIndex = 310
        Me.lblNSURF.Text = "Number of increments in Surface Pipe"
        Me.lblNSURF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDELPC
        '
        Me.lblDELPC.BackColor = System.Drawing.Color.Transparent
        Me.lblDELPC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDELPC.Location = New System.Drawing.Point(18, 97)
        Me.lblDELPC.Name = "lblDELPC"
        Me.lblDELPC.PaddingRight = 2
        Me.lblDELPC.Size = New System.Drawing.Size(237, 20)
        Me.lblDELPC.TabIndex = 349
        Me.lblDELPC.Text = "Choke pressure drop [psi]"
        Me.lblDELPC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDELPC1
        '
        Me.lblDELPC1.BackColor = System.Drawing.Color.Transparent
        Me.lblDELPC1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDELPC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDELPC1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDELPC1.Location = New System.Drawing.Point(18, 70)
        Me.lblDELPC1.Name = "lblDELPC1"
        Me.lblDELPC1.PaddingRight = 2
        Me.lblDELPC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDELPC1.Size = New System.Drawing.Size(237, 20)
        Me.lblDELPC1.TabIndex = 347
        Me.lblDELPC1.Text = "Choke pressure drop options"
        Me.lblDELPC1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIPSUR
        '
        Me.lblIPSUR.BackColor = System.Drawing.Color.Transparent
        Me.lblIPSUR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIPSUR.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIPSUR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIPSUR.Location = New System.Drawing.Point(18, 45)
        Me.lblIPSUR.Name = "lblIPSUR"
        Me.lblIPSUR.PaddingRight = 2
        Me.lblIPSUR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIPSUR.Size = New System.Drawing.Size(237, 20)
        Me.lblIPSUR.TabIndex = 320
        Me.lblIPSUR.Text = "Wind Speed and Ambient Temperature"
        Me.lblIPSUR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridSurface
        '
        Me.gridSurface.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSurface.ColumnInfo = "1,0,0,0,0,85,Columns:"
        Me.gridSurface.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSurface.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridSurface.Location = New System.Drawing.Point(469, 45)
        Me.gridSurface.Name = "gridSurface"
        Me.gridSurface.Rows.Count = 11
        Me.gridSurface.Rows.DefaultSize = 17
        Me.gridSurface.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridSurface.Size = New System.Drawing.Size(257, 295)
        Me.gridSurface.TabIndex = 10
        Me.gridSurface.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblBEAND
        '
        Me.lblBEAND.BackColor = System.Drawing.Color.Transparent
        Me.lblBEAND.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBEAND.Location = New System.Drawing.Point(18, 227)
        Me.lblBEAND.Name = "lblBEAND"
        Me.lblBEAND.PaddingRight = 2
        Me.lblBEAND.Size = New System.Drawing.Size(237, 20)
        Me.lblBEAND.TabIndex = 344
        Me.lblBEAND.Text = "Bean diameter [inches]"
        Me.lblBEAND.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRSURI
        '
        Me.lblRSURI.BackColor = System.Drawing.Color.Transparent
        Me.lblRSURI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRSURI.Location = New System.Drawing.Point(18, 123)
        Me.lblRSURI.Name = "lblRSURI"
        Me.lblRSURI.PaddingRight = 2
        Me.lblRSURI.Size = New System.Drawing.Size(237, 20)
        Me.lblRSURI.TabIndex = 336
        Me.lblRSURI.Text = "Surface pipe radius [ft]"
        Me.lblRSURI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTGRG1
        '
        Me.lblTGRG1.BackColor = System.Drawing.Color.Transparent
        Me.lblTGRG1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTGRG1.Location = New System.Drawing.Point(18, 201)
        Me.lblTGRG1.Name = "lblTGRG1"
        Me.lblTGRG1.PaddingRight = 2
        Me.lblTGRG1.Size = New System.Drawing.Size(237, 20)
        Me.lblTGRG1.TabIndex = 342
        Me.lblTGRG1.Text = "Ground temperature at surface [deg.F]"
        Me.lblTGRG1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEPSC
        '
        Me.lblEPSC.BackColor = System.Drawing.Color.Transparent
        Me.lblEPSC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPSC.Location = New System.Drawing.Point(18, 149)
        Me.lblEPSC.Name = "lblEPSC"
        Me.lblEPSC.PaddingRight = 2
        Me.lblEPSC.Size = New System.Drawing.Size(237, 20)
        Me.lblEPSC.TabIndex = 338
        Me.lblEPSC.Text = "Roughness of surface pipe [inches]"
        Me.lblEPSC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUSURF
        '
        Me.lblUSURF.BackColor = System.Drawing.Color.Transparent
        Me.lblUSURF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUSURF.Location = New System.Drawing.Point(18, 175)
        Me.lblUSURF.Name = "lblUSURF"
        Me.lblUSURF.PaddingRight = 2
        Me.lblUSURF.Size = New System.Drawing.Size(237, 20)
        Me.lblUSURF.TabIndex = 340
        Me.lblUSURF.Text = "Overall HTC for surface pipe [BTU/hr-ft²-deg.F]"
        Me.lblUSURF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Surface Pipe Data"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Surface and Wellbore Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(747, 398)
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
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel9)
        Me.TabControl2.Controls.Add(Me.TabControlPanel8)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(745, 396)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Tabs.Add(Me.TabViscosity)
        Me.TabControl2.Tabs.Add(Me.TabSteam)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.txtSWR4)
        Me.TabControlPanel6.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel6.Controls.Add(Me.lblSWR4)
        Me.TabControlPanel6.Controls.Add(Me.btnClearAll1)
        Me.TabControlPanel6.Controls.Add(Me.lblSOR3)
        Me.TabControlPanel6.Controls.Add(Me.lblRHO1)
        Me.TabControlPanel6.Controls.Add(Me.txtSOR3)
        Me.TabControlPanel6.Controls.Add(Me.lblBo)
        Me.TabControlPanel6.Controls.Add(Me.lblSOR4)
        Me.TabControlPanel6.Controls.Add(Me.txtSGW)
        Me.TabControlPanel6.Controls.Add(Me.lblSOR1)
        Me.TabControlPanel6.Controls.Add(Me.txtSWR3)
        Me.TabControlPanel6.Controls.Add(Me.txtSGG)
        Me.TabControlPanel6.Controls.Add(Me.txtSOR1)
        Me.TabControlPanel6.Controls.Add(Me.lblVIS1)
        Me.TabControlPanel6.Controls.Add(Me.lblSWR3)
        Me.TabControlPanel6.Controls.Add(Me.txtRHO1)
        Me.TabControlPanel6.Controls.Add(Me.txtSWR1)
        Me.TabControlPanel6.Controls.Add(Me.txtVIS1)
        Me.TabControlPanel6.Controls.Add(Me.txtSOR4)
        Me.TabControlPanel6.Controls.Add(Me.lblSGW)
        Me.TabControlPanel6.Controls.Add(Me.lblSWR1)
        Me.TabControlPanel6.Controls.Add(Me.btnReset1)
        Me.TabControlPanel6.Controls.Add(Me.txtRS)
        Me.TabControlPanel6.Controls.Add(Me.txtRHO4)
        Me.TabControlPanel6.Controls.Add(Me.lblRS)
        Me.TabControlPanel6.Controls.Add(Me.lblRHO4)
        Me.TabControlPanel6.Controls.Add(Me.txtSST)
        Me.TabControlPanel6.Controls.Add(Me.lblVISA)
        Me.TabControlPanel6.Controls.Add(Me.lblSST)
        Me.TabControlPanel6.Controls.Add(Me.txtVISA)
        Me.TabControlPanel6.Controls.Add(Me.txtSWI)
        Me.TabControlPanel6.Controls.Add(Me.txtHCAPW)
        Me.TabControlPanel6.Controls.Add(Me.lblSWI)
        Me.TabControlPanel6.Controls.Add(Me.lblHCAPO)
        Me.TabControlPanel6.Controls.Add(Me.txtSGI)
        Me.TabControlPanel6.Controls.Add(Me.lblHCAPW)
        Me.TabControlPanel6.Controls.Add(Me.lblSGI)
        Me.TabControlPanel6.Controls.Add(Me.txtHCAPO)
        Me.TabControlPanel6.Controls.Add(Me.txtSOI)
        Me.TabControlPanel6.Controls.Add(Me.lblSOI)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(745, 374)
        '
        '
        '
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    End Sub

End Class
