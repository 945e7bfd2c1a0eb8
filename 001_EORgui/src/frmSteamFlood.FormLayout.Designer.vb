Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSteamFlood))
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Fluid and Saturation Data"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(552, 653)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 8
        Me.btnCalculate.Text = "Calculate"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitle.Location = New System.Drawing.Point(14, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.PaddingRight = 2
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(185, 21)
        Me.lblTitle.TabIndex = 166
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClose.Location = New System.Drawing.Point(657, 653)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        '
        'lblIWRIT
        '
        Me.lblIWRIT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIWRIT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIWRIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIWRIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIWRIT.Location = New System.Drawing.Point(14, 89)
        Me.lblIWRIT.Name = "lblIWRIT"
        Me.lblIWRIT.PaddingRight = 2
        Me.lblIWRIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIWRIT.Size = New System.Drawing.Size(185, 21)
        Me.lblIWRIT.TabIndex = 169
        Me.lblIWRIT.Text = "Reservoir Calculations Output"
        Me.lblIWRIT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIRES
        '
        Me.lblIRES.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIRES.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIRES.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIRES.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIRES.Location = New System.Drawing.Point(14, 164)
        Me.lblIRES.Name = "lblIRES"
        Me.lblIRES.PaddingRight = 2
        Me.lblIRES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIRES.Size = New System.Drawing.Size(185, 21)
        Me.lblIRES.TabIndex = 178
        Me.lblIRES.Text = "Reservoir Performance Method"
        Me.lblIRES.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIDHT
        '
        Me.lblIDHT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIDHT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIDHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIDHT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIDHT.Location = New System.Drawing.Point(14, 39)
        Me.lblIDHT.Name = "lblIDHT"
        Me.lblIDHT.PaddingRight = 2
        Me.lblIDHT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIDHT.Size = New System.Drawing.Size(185, 21)
        Me.lblIDHT.TabIndex = 167
        Me.lblIDHT.Text = "Heat Production Calculation"
        Me.lblIDHT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIHTX
        '
        Me.lblIHTX.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIHTX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIHTX.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIHTX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIHTX.Location = New System.Drawing.Point(14, 139)
        Me.lblIHTX.Name = "lblIHTX"
        Me.lblIHTX.PaddingRight = 2
        Me.lblIHTX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIHTX.Size = New System.Drawing.Size(185, 21)
        Me.lblIHTX.TabIndex = 176
        Me.lblIHTX.Text = "Surface Line Heat Loss Method"
        Me.lblIHTX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIWRIS
        '
        Me.lblIWRIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIWRIS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIWRIS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIWRIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIWRIS.Location = New System.Drawing.Point(14, 64)
        Me.lblIWRIS.Name = "lblIWRIS"
        Me.lblIWRIS.PaddingRight = 2
        Me.lblIWRIS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIWRIS.Size = New System.Drawing.Size(185, 21)
        Me.lblIWRIS.TabIndex = 168
        Me.lblIWRIS.Text = "Well and Surface Heat Loss Output"
        Me.lblIWRIS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblISTAB
        '
        Me.lblISTAB.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblISTAB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblISTAB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblISTAB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblISTAB.Location = New System.Drawing.Point(14, 114)
        Me.lblISTAB.Name = "lblISTAB"
        Me.lblISTAB.PaddingRight = 2
        Me.lblISTAB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblISTAB.Size = New System.Drawing.Size(185, 21)
        Me.lblISTAB.TabIndex = 171
        Me.lblISTAB.Text = "Steam Table Options"
        Me.lblISTAB.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmSteamFlood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 715)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSteamFlood"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        Me.TabControlPanel18.ResumeLayout(False)
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl6.ResumeLayout(False)
        Me.TabControlPanel20.ResumeLayout(False)
        Me.TabControlPanel19.ResumeLayout(False)
        Me.TabControlPanel14.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel15.ResumeLayout(False)
        Me.TabControlPanel17.ResumeLayout(False)
        Me.TabControlPanel16.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpOptResData.ResumeLayout(False)
        Me.grpReqResData.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.gridWellbore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.gridSurface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.gridSteam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.gridViscosity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
