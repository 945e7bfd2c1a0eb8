Partial Class frmPolymer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPolymer))
        '
        'grpDates
        '
        Me.grpDates.Style.BorderLeftWidth = 1
        Me.grpDates.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderRightWidth = 1
        Me.grpDates.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderTopWidth = 1
        Me.grpDates.Style.CornerDiameter = 4
        Me.grpDates.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDates.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDates.Style.TextColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.grpDates.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 0
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.BackgroundStyle.PaddingBottom = 1
        Me.lblFrequency.BackgroundStyle.PaddingLeft = 1
        Me.lblFrequency.BackgroundStyle.PaddingRight = 1
        Me.lblFrequency.BackgroundStyle.PaddingTop = 1
        Me.lblFrequency.Location = New System.Drawing.Point(303, 10)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(130, 20)
        Me.lblFrequency.TabIndex = 1
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.BackgroundStyle.PaddingBottom = 1
        Me.lblStartDate.BackgroundStyle.PaddingLeft = 1
        Me.lblStartDate.BackgroundStyle.PaddingRight = 1
        Me.lblStartDate.BackgroundStyle.PaddingTop = 1
        Me.lblStartDate.Location = New System.Drawing.Point(11, 10)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(130, 20)
        Me.lblStartDate.TabIndex = 164
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabControls
        '
        Me.TabControls.AttachedControl = Me.TabPanelControls
        Me.TabControls.Name = "TabControls"
        Me.TabControls.Text = "Polymer and Layer Data"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnCalculate.Location = New System.Drawing.Point(506, 652)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCalculate.TabIndex = 0
        Me.btnCalculate.Text = "Calculate"
        '
        'lblLithology
        '
        '
        '
        '
        Me.lblLithology.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLithology.BackgroundStyle.PaddingBottom = 1
        Me.lblLithology.BackgroundStyle.PaddingLeft = 1
        Me.lblLithology.BackgroundStyle.PaddingRight = 1
        Me.lblLithology.BackgroundStyle.PaddingTop = 1
        Me.lblLithology.Location = New System.Drawing.Point(12, 119)
        Me.lblLithology.Name = "lblLithology"
        Me.lblLithology.Size = New System.Drawing.Size(170, 20)
        Me.lblLithology.TabIndex = 178
        Me.lblLithology.Text = "Lithology"
        Me.lblLithology.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTitle
        '
        '
        '
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.BackgroundStyle.PaddingBottom = 1
        Me.lblTitle.BackgroundStyle.PaddingLeft = 1
        Me.lblTitle.BackgroundStyle.PaddingRight = 1
        Me.lblTitle.BackgroundStyle.PaddingTop = 1
        Me.lblTitle.Location = New System.Drawing.Point(12, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(90, 20)
        Me.lblTitle.TabIndex = 173
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAREALCalc
        '
        '
        '
        '
        Me.lblAREALCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAREALCalc.BackgroundStyle.PaddingBottom = 1
        Me.lblAREALCalc.BackgroundStyle.PaddingLeft = 1
        Me.lblAREALCalc.BackgroundStyle.PaddingRight = 1
        Me.lblAREALCalc.BackgroundStyle.PaddingTop = 1
        Me.lblAREALCalc.Location = New System.Drawing.Point(12, 93)
        Me.lblAREALCalc.Name = "lblAREALCalc"
        Me.lblAREALCalc.Size = New System.Drawing.Size(170, 20)
        Me.lblAREALCalc.TabIndex = 176
        Me.lblAREALCalc.Text = "Areal Sweep Calculation"
        Me.lblAREALCalc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRecoveryCalc
        '
        '
        '
        '
        Me.lblRecoveryCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRecoveryCalc.BackgroundStyle.PaddingBottom = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingLeft = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingRight = 1
        Me.lblRecoveryCalc.BackgroundStyle.PaddingTop = 1
        Me.lblRecoveryCalc.Location = New System.Drawing.Point(12, 41)
        Me.lblRecoveryCalc.Name = "lblRecoveryCalc"
        Me.lblRecoveryCalc.Size = New System.Drawing.Size(170, 20)
        Me.lblRecoveryCalc.TabIndex = 174
        Me.lblRecoveryCalc.Text = "Type of Recovery Calculation "
        Me.lblRecoveryCalc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResults
        '
        '
        '
        '
        Me.lblResults.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResults.BackgroundStyle.PaddingBottom = 1
        Me.lblResults.BackgroundStyle.PaddingLeft = 1
        Me.lblResults.BackgroundStyle.PaddingRight = 1
        Me.lblResults.BackgroundStyle.PaddingTop = 1
        Me.lblResults.Location = New System.Drawing.Point(12, 67)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(170, 20)
        Me.lblResults.TabIndex = 175
        Me.lblResults.Text = "Reservoir Calculations Output"
        Me.lblResults.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmPolymer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 715)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPolymer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPanelEconomics.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpPatterns.ResumeLayout(False)
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.grpRangePriceCosts.ResumeLayout(False)
        Me.TabPanelReservoirData.ResumeLayout(False)
        Me.grpOptResData.ResumeLayout(False)
        Me.grpReqResData.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabPanelControls.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
