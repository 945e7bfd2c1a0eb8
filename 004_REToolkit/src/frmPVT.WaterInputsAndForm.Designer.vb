Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        '
        'txtwMinPress
        '
        Me.txtwMinPress.Border.Class = "TextBoxBorder"
        Me.txtwMinPress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtwMinPress.Location = New System.Drawing.Point(176, 118)
        Me.txtwMinPress.Name = "txtwMinPress"
        Me.txtwMinPress.Size = New System.Drawing.Size(85, 20)
        Me.txtwMinPress.TabIndex = 325
        Me.txtwMinPress.Text = "14.7"
        '
        'lblwMinPress
        '
        Me.lblwMinPress.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblwMinPress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblwMinPress.Location = New System.Drawing.Point(7, 118)
        Me.lblwMinPress.Name = "lblwMinPress"
        Me.lblwMinPress.PaddingRight = 2
        Me.lblwMinPress.Size = New System.Drawing.Size(163, 20)
        Me.lblwMinPress.TabIndex = 327
        Me.lblwMinPress.Text = "Minimum Pressure [psia]"
        Me.lblwMinPress.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSalinity
        '
        Me.txtSalinity.Border.Class = "TextBoxBorder"
        Me.txtSalinity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSalinity.Location = New System.Drawing.Point(122, 58)
        Me.txtSalinity.Name = "txtSalinity"
        Me.txtSalinity.Size = New System.Drawing.Size(85, 20)
        Me.txtSalinity.TabIndex = 61
        '
        'lblSalinity
        '
        Me.lblSalinity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSalinity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSalinity.Location = New System.Drawing.Point(7, 58)
        Me.lblSalinity.Name = "lblSalinity"
        Me.lblSalinity.PaddingRight = 2
        Me.lblSalinity.Size = New System.Drawing.Size(105, 20)
        Me.lblSalinity.TabIndex = 62
        Me.lblSalinity.Text = "Salinity [ppm]"
        Me.lblSalinity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lstTemperatureW
        '
        Me.lstTemperatureW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstTemperatureW.ItemHeight = 14
        Me.lstTemperatureW.Location = New System.Drawing.Point(212, 33)
        Me.lstTemperatureW.Name = "lstTemperatureW"
        Me.lstTemperatureW.Size = New System.Drawing.Size(75, 20)
        Me.lstTemperatureW.TabIndex = 3
        '
        'lstPressureW
        '
        Me.lstPressureW.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPressureW.ItemHeight = 14
        Me.lstPressureW.Location = New System.Drawing.Point(212, 8)
        Me.lstPressureW.Name = "lstPressureW"
        Me.lstPressureW.Size = New System.Drawing.Size(75, 20)
        Me.lstPressureW.TabIndex = 1
        '
        'txtTemperatureW
        '
        Me.txtTemperatureW.Border.Class = "TextBoxBorder"
        Me.txtTemperatureW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTemperatureW.Location = New System.Drawing.Point(122, 33)
        Me.txtTemperatureW.Name = "txtTemperatureW"
        Me.txtTemperatureW.Size = New System.Drawing.Size(85, 20)
        Me.txtTemperatureW.TabIndex = 2
        '
        'lblTemperatureW
        '
        Me.lblTemperatureW.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTemperatureW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTemperatureW.Location = New System.Drawing.Point(7, 33)
        Me.lblTemperatureW.Name = "lblTemperatureW"
        Me.lblTemperatureW.PaddingRight = 2
        Me.lblTemperatureW.Size = New System.Drawing.Size(105, 20)
        Me.lblTemperatureW.TabIndex = 60
        Me.lblTemperatureW.Text = "Temperature"
        Me.lblTemperatureW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPressureW
        '
        Me.txtPressureW.Border.Class = "TextBoxBorder"
        Me.txtPressureW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPressureW.Location = New System.Drawing.Point(122, 8)
        Me.txtPressureW.Name = "txtPressureW"
        Me.txtPressureW.Size = New System.Drawing.Size(85, 20)
        Me.txtPressureW.TabIndex = 0
        '
        'lblPressureW
        '
        Me.lblPressureW.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPressureW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPressureW.Location = New System.Drawing.Point(7, 8)
        Me.lblPressureW.Name = "lblPressureW"
        Me.lblPressureW.PaddingRight = 2
        Me.lblPressureW.Size = New System.Drawing.Size(105, 20)
        Me.lblPressureW.TabIndex = 58
        Me.lblPressureW.Text = "Pressure"
        Me.lblPressureW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(520, 330)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 23)
        Me.Button1.TabIndex = 200
        Me.Button1.Text = "Calculate"
        '
        'CheckBox1
        '
        '
        '
        '
        Me.CheckBox1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox1.Location = New System.Drawing.Point(55, 160)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 20)
        Me.CheckBox1.TabIndex = 199
        Me.CheckBox1.Text = "Undersaturated ?"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Tick if the Fluid is Undersaturated ")
        '
        'frmPVT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 540)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPVT"
        Me.Text = "PVT Calculations"
        CType(Me.gridUoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdv3.ResumeLayout(False)
        Me.TabPageAdv2.ResumeLayout(False)
        CType(Me.gridPbCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdv4.ResumeLayout(False)
        CType(Me.gridCoCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdv5.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPageAdv6.ResumeLayout(False)
        Me.grpCo.ResumeLayout(False)
        Me.grpMuo.ResumeLayout(False)
        Me.grpBo.ResumeLayout(False)
        Me.grpPb.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.chartOil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.gridOil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridGas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartGas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridWater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartWater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOil.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        CType(Me.gridRsCorrelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGas.ResumeLayout(False)
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl6.ResumeLayout(False)
        Me.TabControlPanel16.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControlPanel17.ResumeLayout(False)
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl7.ResumeLayout(False)
        Me.TabControlPanel18.ResumeLayout(False)
        Me.TabControlPanel19.ResumeLayout(False)
        CType(Me.TabGasInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGasInput.ResumeLayout(False)
        Me.TabControlPanel14.ResumeLayout(False)
        Me.TabControlPanel15.ResumeLayout(False)
        Me.PanelWater.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPageAdv7.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
