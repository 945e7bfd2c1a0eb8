Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCombustion))
        '
        'grpReqResData
        '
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
        '
        'lblBRNMX
        '
        Me.lblBRNMX.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBRNMX.BackgroundStyle.PaddingBottom = 1
        Me.lblBRNMX.BackgroundStyle.PaddingLeft = 1
        Me.lblBRNMX.BackgroundStyle.PaddingRight = 1
        Me.lblBRNMX.BackgroundStyle.PaddingTop = 1
        Me.lblBRNMX.Location = New System.Drawing.Point(-1, 269)
        Me.lblBRNMX.Name = "lblBRNMX"
        Me.lblBRNMX.Size = New System.Drawing.Size(225, 20)
        Me.lblBRNMX.TabIndex = 186
        Me.lblBRNMX.Text = "Maximum Thickness per Burn Zone [ft]"
        Me.lblBRNMX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWELLSP
        '
        Me.lblWELLSP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWELLSP.BackgroundStyle.PaddingBottom = 1
        Me.lblWELLSP.BackgroundStyle.PaddingLeft = 1
        Me.lblWELLSP.BackgroundStyle.PaddingRight = 1
        Me.lblWELLSP.BackgroundStyle.PaddingTop = 1
        Me.lblWELLSP.Location = New System.Drawing.Point(-1, 243)
        Me.lblWELLSP.Name = "lblWELLSP"
        Me.lblWELLSP.Size = New System.Drawing.Size(225, 20)
        Me.lblWELLSP.TabIndex = 184
        Me.lblWELLSP.Text = "Number of Producing Wells"
        Me.lblWELLSP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGI
        '
        Me.lblSGI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSGI.BackgroundStyle.PaddingBottom = 1
        Me.lblSGI.BackgroundStyle.PaddingLeft = 1
        Me.lblSGI.BackgroundStyle.PaddingRight = 1
        Me.lblSGI.BackgroundStyle.PaddingTop = 1
        Me.lblSGI.Location = New System.Drawing.Point(-1, 217)
        Me.lblSGI.Name = "lblSGI"
        Me.lblSGI.Size = New System.Drawing.Size(225, 20)
        Me.lblSGI.TabIndex = 182
        Me.lblSGI.Text = "Current Gas Saturation [fraction]"
        Me.lblSGI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSWI
        '
        Me.lblSWI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSWI.BackgroundStyle.PaddingBottom = 1
        Me.lblSWI.BackgroundStyle.PaddingLeft = 1
        Me.lblSWI.BackgroundStyle.PaddingRight = 1
        Me.lblSWI.BackgroundStyle.PaddingTop = 1
        Me.lblSWI.Location = New System.Drawing.Point(-1, 191)
        Me.lblSWI.Name = "lblSWI"
        Me.lblSWI.Size = New System.Drawing.Size(225, 20)
        Me.lblSWI.TabIndex = 180
        Me.lblSWI.Text = "Current Water Saturation [fraction]"
        Me.lblSWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSOI
        '
        Me.lblSOI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSOI.BackgroundStyle.PaddingBottom = 1
        Me.lblSOI.BackgroundStyle.PaddingLeft = 1
        Me.lblSOI.BackgroundStyle.PaddingRight = 1
        Me.lblSOI.BackgroundStyle.PaddingTop = 1
        Me.lblSOI.Location = New System.Drawing.Point(-1, 165)
        Me.lblSOI.Name = "lblSOI"
        Me.lblSOI.Size = New System.Drawing.Size(225, 20)
        Me.lblSOI.TabIndex = 178
        Me.lblSOI.Text = "Current Oil Saturation [fraction]"
        Me.lblSOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAPI
        '
        Me.lblAPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPI.BackgroundStyle.PaddingBottom = 1
        Me.lblAPI.BackgroundStyle.PaddingLeft = 1
        Me.lblAPI.BackgroundStyle.PaddingRight = 1
        Me.lblAPI.BackgroundStyle.PaddingTop = 1
        Me.lblAPI.Location = New System.Drawing.Point(-1, 139)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(225, 20)
        Me.lblAPI.TabIndex = 176
        Me.lblAPI.Text = "API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTNET
        '
        Me.lblTNET.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTNET.BackgroundStyle.PaddingBottom = 1
        Me.lblTNET.BackgroundStyle.PaddingLeft = 1
        Me.lblTNET.BackgroundStyle.PaddingRight = 1
        Me.lblTNET.BackgroundStyle.PaddingTop = 1
        Me.lblTNET.Location = New System.Drawing.Point(-1, 113)
        Me.lblTNET.Name = "lblTNET"
        Me.lblTNET.Size = New System.Drawing.Size(225, 20)
        Me.lblTNET.TabIndex = 174
        Me.lblTNET.Text = "Net Pay Thickness [ft]"
        Me.lblTNET.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPERM
        '
        Me.lblPERM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPERM.BackgroundStyle.PaddingBottom = 1
        Me.lblPERM.BackgroundStyle.PaddingLeft = 1
        Me.lblPERM.BackgroundStyle.PaddingRight = 1
        Me.lblPERM.BackgroundStyle.PaddingTop = 1
        Me.lblPERM.Location = New System.Drawing.Point(-1, 87)
        Me.lblPERM.Name = "lblPERM"
        Me.lblPERM.Size = New System.Drawing.Size(225, 20)
        Me.lblPERM.TabIndex = 172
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
        Me.lblPOROS.Location = New System.Drawing.Point(-1, 61)
        Me.lblPOROS.Name = "lblPOROS"
        Me.lblPOROS.Size = New System.Drawing.Size(225, 20)
        Me.lblPOROS.TabIndex = 170
        Me.lblPOROS.Text = "Porosity [fraction]"
        Me.lblPOROS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDEPTH
        '
        Me.lblDEPTH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDEPTH.BackgroundStyle.PaddingBottom = 1
        Me.lblDEPTH.BackgroundStyle.PaddingLeft = 1
        Me.lblDEPTH.BackgroundStyle.PaddingRight = 1
        Me.lblDEPTH.BackgroundStyle.PaddingTop = 1
        Me.lblDEPTH.Location = New System.Drawing.Point(-1, 35)
        Me.lblDEPTH.Name = "lblDEPTH"
        Me.lblDEPTH.Size = New System.Drawing.Size(225, 20)
        Me.lblDEPTH.TabIndex = 168
        Me.lblDEPTH.Text = "Reservoir Depth [ft]"
        Me.lblDEPTH.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblArea
        '
        Me.lblArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArea.BackgroundStyle.PaddingBottom = 1
        Me.lblArea.BackgroundStyle.PaddingLeft = 1
        Me.lblArea.BackgroundStyle.PaddingRight = 1
        Me.lblArea.BackgroundStyle.PaddingTop = 1
        Me.lblArea.Location = New System.Drawing.Point(-1, 9)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(134, 20)
        Me.lblArea.TabIndex = 165
        Me.lblArea.Text = "Total Developed Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabReservoirData
        '
        Me.TabReservoirData.AttachedControl = Me.TabPanelReservoirData
        Me.TabReservoirData.Name = "TabReservoirData"
        Me.TabReservoirData.Text = "Input Data"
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
        Me.grpDates.Location = New System.Drawing.Point(13, 56)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(706, 60)
        '
        '
        '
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
        Me.grpDates.TabIndex = 1
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Location = New System.Drawing.Point(303, 10)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(130, 20)
        Me.lblFrequency.TabIndex = 1
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.Location = New System.Drawing.Point(11, 10)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(130, 20)
        Me.lblStartDate.TabIndex = 164
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTitle
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Location = New System.Drawing.Point(13, 21)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(90, 20)
        Me.lblTitle.TabIndex = 164
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmCombustion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 699)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCombustion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Insitu Combustion Model"
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabPanelEconomics.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpPatterns.ResumeLayout(False)
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        Me.grpRangePriceCosts.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabPanelReservoirData.ResumeLayout(False)
        Me.grpOptResData.ResumeLayout(False)
        Me.grpReqResData.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
