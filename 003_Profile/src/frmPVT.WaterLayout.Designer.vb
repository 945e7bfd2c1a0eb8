Imports DevComponents.DotNetBar
Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        lblSepT1.Text = "Separator T"
        lblSepT1.TextAlignment = StringAlignment.Far
        lblSepP1.BackColor = Color.Transparent
        lblSepP1.BackgroundStyle.CornerType = eCornerType.Square
        lblSepP1.Location = New System.Drawing.Point(11, 53)
        lblSepP1.Name = "lblSepP1"
        lblSepP1.Size = New System.Drawing.Size(85, 20)
        lblSepP1.TabIndex = 244
        lblSepP1.Text = "Separator P"
        lblSepP1.TextAlignment = StringAlignment.Far
        Highlighter1.SetHighlightOnFocus(txtSepP1, True)
        txtSepP1.Location = New System.Drawing.Point(101, 53)
        txtSepP1.Name = "txtSepP1"
        txtSepP1.Size = New System.Drawing.Size(85, 20)
        txtSepP1.TabIndex = 15
        ToolTip1.SetToolTip(txtSepP1, "Input Separator Pressure")
        TabPb.AttachedControl = Me.TabControlPanel2
        TabPb.Name = "TabPb"
        TabPb.Text = "Bubblepoint"
        CheckBox1.Location = New System.Drawing.Point(55, 160)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(120, 20)
        CheckBox1.TabIndex = 194
        CheckBox1.Text = "Undersaturated ?"
        ToolTip1.SetToolTip(CheckBox1, "Tick if the Fluid is Undersaturated ")
        Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button1.Location = New System.Drawing.Point(520, 330)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(85, 23)
        Button1.TabIndex = 197
        Button1.Text = "Calculate"
        GroupBox15.Controls.Add(Me.btnCalculateWater)
        GroupBox15.Controls.Add(Me.lblRhow)
        GroupBox15.Controls.Add(Me.lblRhow0)
        GroupBox15.Controls.Add(Me.lblGWR)
        GroupBox15.Controls.Add(Me.lblGWR0)
        GroupBox15.Controls.Add(Me.lblCw)
        GroupBox15.Controls.Add(Me.lblCw0)
        GroupBox15.Controls.Add(Me.lblUw)
        GroupBox15.Controls.Add(Me.lblUw0)
        GroupBox15.Controls.Add(Me.lblBw)
        GroupBox15.Controls.Add(Me.lblBw0)
        GroupBox15.Location = New System.Drawing.Point(322, 18)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(300, 195)
        GroupBox15.TabIndex = 7
        GroupBox15.TabStop = False
        GroupBox15.Text = "Calculations"
        btnCalculateWater.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        btnCalculateWater.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        btnCalculateWater.Location = New System.Drawing.Point(205, 161)
        btnCalculateWater.Name = "btnCalculateWater"
        btnCalculateWater.Size = New System.Drawing.Size(85, 23)
        btnCalculateWater.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        btnCalculateWater.TabIndex = 293
        btnCalculateWater.Text = "Calculate"
        lblRhow.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblRhow.BackgroundStyle.BorderBottomWidth = 1
        lblRhow.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        lblRhow.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblRhow.BackgroundStyle.BorderLeftWidth = 1
        lblRhow.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblRhow.BackgroundStyle.BorderRightWidth = 1
        lblRhow.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblRhow.BackgroundStyle.BorderTopWidth = 1
        lblRhow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblRhow.Location = New System.Drawing.Point(205, 130)
        lblRhow.Name = "lblRhow"
        lblRhow.Size = New System.Drawing.Size(85, 20)
        lblRhow.TabIndex = 4
        lblRhow0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblRhow0.Location = New System.Drawing.Point(10, 130)
        lblRhow0.Name = "lblRhow0"
        lblRhow0.Size = New System.Drawing.Size(190, 20)
        lblRhow0.TabIndex = 94
        lblRhow0.Text = "Water Density [lbs/ft³]"
        lblRhow0.TextAlignment = System.Drawing.StringAlignment.Far
        lblGWR.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblGWR.BackgroundStyle.BorderBottomWidth = 1
        lblGWR.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        lblGWR.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblGWR.BackgroundStyle.BorderLeftWidth = 1
        lblGWR.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblGWR.BackgroundStyle.BorderRightWidth = 1
        lblGWR.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblGWR.BackgroundStyle.BorderTopWidth = 1
        lblGWR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblGWR.Location = New System.Drawing.Point(205, 105)
        lblGWR.Name = "lblGWR"
        lblGWR.Size = New System.Drawing.Size(85, 20)
        lblGWR.TabIndex = 3
        lblGWR0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblGWR0.Location = New System.Drawing.Point(10, 105)
        lblGWR0.Name = "lblGWR0"
        lblGWR0.Size = New System.Drawing.Size(190, 20)
        lblGWR0.TabIndex = 92
        lblGWR0.Text = "Solution Gas Water Ratio [scf/stb]"
        lblGWR0.TextAlignment = System.Drawing.StringAlignment.Far
        lblCw.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblCw.BackgroundStyle.BorderBottomWidth = 1
        lblCw.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        lblCw.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblCw.BackgroundStyle.BorderLeftWidth = 1
        lblCw.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblCw.BackgroundStyle.BorderRightWidth = 1
        lblCw.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblCw.BackgroundStyle.BorderTopWidth = 1
        lblCw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblCw.Location = New System.Drawing.Point(205, 80)
        lblCw.Name = "lblCw"
        lblCw.Size = New System.Drawing.Size(85, 20)
        lblCw.TabIndex = 2
        lblCw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblCw0.Location = New System.Drawing.Point(10, 80)
        lblCw0.Name = "lblCw0"
        lblCw0.Size = New System.Drawing.Size(190, 20)
        lblCw0.TabIndex = 90
        lblCw0.Text = "Compressibility [1/psi]"
        lblCw0.TextAlignment = System.Drawing.StringAlignment.Far
        lblUw.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblUw.BackgroundStyle.BorderBottomWidth = 1
        lblUw.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        lblUw.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblUw.BackgroundStyle.BorderLeftWidth = 1
        lblUw.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblUw.BackgroundStyle.BorderRightWidth = 1
        lblUw.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblUw.BackgroundStyle.BorderTopWidth = 1
        lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblUw.Location = New System.Drawing.Point(205, 55)
        lblUw.Name = "lblUw"
        lblUw.Size = New System.Drawing.Size(85, 20)
        lblUw.TabIndex = 1
        lblUw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblUw0.Location = New System.Drawing.Point(10, 55)
        lblUw0.Name = "lblUw0"
        lblUw0.Size = New System.Drawing.Size(190, 20)
        lblUw0.TabIndex = 88
        lblUw0.Text = "Viscosity [cP]"
        lblUw0.TextAlignment = System.Drawing.StringAlignment.Far
        lblBw.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblBw.BackgroundStyle.BorderBottomWidth = 1
        lblBw.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        lblBw.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblBw.BackgroundStyle.BorderLeftWidth = 1
        lblBw.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblBw.BackgroundStyle.BorderRightWidth = 1
        lblBw.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        lblBw.BackgroundStyle.BorderTopWidth = 1
        lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblBw.Location = New System.Drawing.Point(205, 30)
        lblBw.Name = "lblBw"
        lblBw.Size = New System.Drawing.Size(85, 20)
        lblBw.TabIndex = 0
        lblBw0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        lblBw0.Location = New System.Drawing.Point(10, 30)
        lblBw0.Name = "lblBw0"
        lblBw0.Size = New System.Drawing.Size(190, 20)
        lblBw0.TabIndex = 86
        lblBw0.Text = "Formation Volume Factor [rb/stb]"
        lblBw0.TextAlignment = System.Drawing.StringAlignment.Far
        GroupBox14.Controls.Add(Me.lstTemperatureW)
        GroupBox14.Controls.Add(Me.lstPressureW)
        GroupBox14.Controls.Add(Me.txtSalinity)
        GroupBox14.Controls.Add(Me.lblSalinity)
        GroupBox14.Controls.Add(Me.txtTemperatureW)
        GroupBox14.Controls.Add(Me.lblTemperatureW)
        GroupBox14.Controls.Add(Me.txtPressureW)
        GroupBox14.Controls.Add(Me.lblPressureW)
        GroupBox14.Location = New System.Drawing.Point(12, 18)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(300, 115)
        GroupBox14.TabIndex = 4
        GroupBox14.TabStop = False
        GroupBox14.Text = "Input Data"
        lstTemperatureW.DisplayMember = "Text"
        lstTemperatureW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        lstTemperatureW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        lstTemperatureW.FormattingEnabled = True
        Highlighter1.SetHighlightOnFocus(lstTemperatureW, True)
        lstTemperatureW.ItemHeight = 14
        lstTemperatureW.Location = New System.Drawing.Point(216, 55)
        lstTemperatureW.Name = "lstTemperatureW"
        lstTemperatureW.Size = New System.Drawing.Size(74, 20)
        lstTemperatureW.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        lstTemperatureW.TabIndex = 293
        lstPressureW.DisplayMember = "Text"
        lstPressureW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        lstPressureW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        lstPressureW.FormattingEnabled = True
        Highlighter1.SetHighlightOnFocus(lstPressureW, True)
        lstPressureW.ItemHeight = 14
        lstPressureW.Location = New System.Drawing.Point(216, 30)
        lstPressureW.Name = "lstPressureW"
        lstPressureW.Size = New System.Drawing.Size(74, 20)
        lstPressureW.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        lstPressureW.TabIndex = 292
        Highlighter1.SetHighlightOnFocus(txtSalinity, True)
        txtSalinity.Location = New System.Drawing.Point(125, 80)
        txtSalinity.Name = "txtSalinity"
        txtSalinity.Size = New System.Drawing.Size(85, 20)
        txtSalinity.TabIndex = 61
        lblSalinity.BackColor = Color.Transparent
        lblSalinity.BackgroundStyle.CornerType = eCornerType.Square
        lblSalinity.Location = New System.Drawing.Point(10, 80)
        lblSalinity.Name = "lblSalinity"
        lblSalinity.Size = New System.Drawing.Size(105, 20)
        lblSalinity.TabIndex = 62
        lblSalinity.Text = "Salinity [ppm]"
        lblSalinity.TextAlignment = StringAlignment.Far
        Highlighter1.SetHighlightOnFocus(txtTemperatureW, True)
        txtTemperatureW.Location = New System.Drawing.Point(125, 55)
        txtTemperatureW.Name = "txtTemperatureW"
        txtTemperatureW.Size = New System.Drawing.Size(85, 20)
        txtTemperatureW.TabIndex = 2
        lblTemperatureW.BackgroundStyle.CornerType = eCornerType.Square
        lblTemperatureW.Location = New System.Drawing.Point(10, 55)
        lblTemperatureW.Name = "lblTemperatureW"
        lblTemperatureW.Size = New System.Drawing.Size(105, 20)
        lblTemperatureW.TabIndex = 60
        lblTemperatureW.Text = "Temperature"
        lblTemperatureW.TextAlignment = StringAlignment.Far
        Highlighter1.SetHighlightOnFocus(txtPressureW, True)
        txtPressureW.Location = New System.Drawing.Point(125, 30)
        txtPressureW.Name = "txtPressureW"
        txtPressureW.Size = New System.Drawing.Size(85, 20)
        txtPressureW.TabIndex = 0
        lblPressureW.BackgroundStyle.CornerType = eCornerType.Square
        lblPressureW.Location = New System.Drawing.Point(10, 30)
        lblPressureW.Name = "lblPressureW"
        lblPressureW.Size = New System.Drawing.Size(105, 20)
        lblPressureW.TabIndex = 58
        lblPressureW.Text = "Pressure"
        lblPressureW.TextAlignment = StringAlignment.Far
        ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList2.TransparentColor = System.Drawing.Color.Transparent
        ImageList2.Images.SetKeyName(0, "")
        ImageList2.Images.SetKeyName(1, "")
        ImageList2.Images.SetKeyName(2, "")
        ImageList2.Images.SetKeyName(3, "")
        ImageList2.Images.SetKeyName(4, "")
        ImageList2.Images.SetKeyName(5, "")
        ImageList2.Images.SetKeyName(6, "")
        ImageList2.Images.SetKeyName(7, "Screen.ico")
        ImageList2.Images.SetKeyName(8, "")
        ImageList2.Images.SetKeyName(9, "")
        ImageList2.Images.SetKeyName(10, "")
        ImageList2.Images.SetKeyName(11, "")
        ImageList2.Images.SetKeyName(12, "")
        ImageList2.Images.SetKeyName(13, "")
        ImageList2.Images.SetKeyName(14, "")
        Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Bar1.Images = Me.ImageList2
        Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGas, Me.btnOil, Me.btnWater, Me.btnScreen, Me.btnExcel})
        Bar1.Location = New System.Drawing.Point(0, 0)
        Bar1.Name = "Bar1"
        Bar1.Size = New System.Drawing.Size(741, 25)
        Bar1.Stretch = True
        Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Bar1.TabIndex = 79
        Bar1.TabStop = False
        Bar1.Text = "Bar1"
        btnGas.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        btnGas.ImageIndex = 12
        btnGas.Name = "btnGas"
        btnGas.Text = "Gas"
        btnGas.Tooltip = "Display Gas Calculations"
        btnOil.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        btnOil.ImageIndex = 13
        btnOil.Name = "btnOil"
        btnOil.Text = "Oil"
        btnOil.Tooltip = "Display Oil Calculations"
        btnWater.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        btnWater.ImageIndex = 14
        btnWater.Name = "btnWater"
        btnWater.Text = "Water"
        btnWater.Tooltip = "Display Water Calculations"
        btnScreen.BeginGroup = True
        btnScreen.ImageIndex = 7
        btnScreen.Name = "btnScreen"
        btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        btnExcel.ImageIndex = 9
        btnExcel.Name = "btnExcel"
        btnExcel.Tooltip = "Create Microsoft Excel Report"
        PanelOil.CanvasColor = System.Drawing.SystemColors.Control
        PanelOil.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PanelOil.Controls.Add(Me.TabOil)
        PanelOil.DisabledBackColor = System.Drawing.Color.Empty
        PanelOil.Location = New System.Drawing.Point(0, 25)
        PanelOil.Name = "PanelOil"
        PanelOil.Size = New System.Drawing.Size(740, 430)
        PanelOil.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelOil.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemBackground
        PanelOil.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        PanelOil.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelOil.Style.GradientAngle = 90
        PanelOil.TabIndex = 80
        PanelOil.Text = "PanelEx1"
        PanelBack.CanvasColor = System.Drawing.SystemColors.Control
        PanelBack.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PanelBack.Controls.Add(Me.ButtonX2)
        PanelBack.Controls.Add(Me.PanelOil)
        PanelBack.Controls.Add(Me.PanelWater)
        PanelBack.Controls.Add(Me.PanelGas)
        PanelBack.DisabledBackColor = System.Drawing.Color.Empty
        PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        PanelBack.Location = New System.Drawing.Point(0, 0)
        PanelBack.Name = "PanelBack"
        PanelBack.Size = New System.Drawing.Size(741, 495)
        PanelBack.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelBack.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemBackground
        PanelBack.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelBack.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        PanelBack.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelBack.Style.GradientAngle = 90
        PanelBack.TabIndex = 81
        ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ButtonX2.Location = New System.Drawing.Point(643, 461)
        ButtonX2.Name = "ButtonX2"
        ButtonX2.Size = New System.Drawing.Size(85, 23)
        ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        ButtonX2.TabIndex = 80
        ButtonX2.Text = "Close"
        ButtonX2.Tooltip = "Close Form"
        PanelGas.CanvasColor = System.Drawing.SystemColors.Control
        PanelGas.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PanelGas.Controls.Add(Me.TabControl1)
        PanelGas.Controls.Add(Me.GroupBox4)
        PanelGas.Controls.Add(Me.GroupBox2)
        PanelGas.DisabledBackColor = System.Drawing.Color.Empty
        PanelGas.Location = New System.Drawing.Point(0, 25)
        PanelGas.Name = "PanelGas"
        PanelGas.Size = New System.Drawing.Size(640, 430)
        PanelGas.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelGas.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemBackground
        PanelGas.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        PanelGas.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelGas.Style.GradientAngle = 90
        PanelGas.TabIndex = 81
        PanelWater.CanvasColor = System.Drawing.SystemColors.Control
        PanelWater.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PanelWater.Controls.Add(Me.GroupBox15)
        PanelWater.Controls.Add(Me.GroupBox14)
        PanelWater.DisabledBackColor = System.Drawing.Color.Empty
        Highlighter1.SetHighlightOnFocus(PanelWater, True)
        PanelWater.Location = New System.Drawing.Point(0, 25)
        PanelWater.Name = "PanelWater"
        PanelWater.Size = New System.Drawing.Size(640, 430)
        PanelWater.Style.Alignment = System.Drawing.StringAlignment.Center
        PanelWater.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.TabItemBackground
        PanelWater.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        PanelWater.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        PanelWater.Style.GradientAngle = 90
        PanelWater.TabIndex = 82
        Highlighter1.ContainerControl = Me
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(741, 495)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.PanelBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPVT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PVT Calculations"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel6.PerformLayout()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TabOil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOil.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.gridRsCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel5.PerformLayout()
        CType(Me.gridCoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        CType(Me.gridUoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        CType(Me.gridBoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        CType(Me.gridPbCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOil.ResumeLayout(False)
        Me.PanelBack.ResumeLayout(False)
        Me.PanelGas.ResumeLayout(False)
        Me.PanelWater.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
