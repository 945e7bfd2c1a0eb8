Partial Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChemicalFlood))
        '
        'lblRHOS
        '
        Me.lblRHOS.BackgroundStyle.PaddingTop = 1
        Me.lblRHOS.Location = New System.Drawing.Point(3, 87)
        Me.lblRHOS.Name = "lblRHOS"
        Me.lblRHOS.Size = New System.Drawing.Size(195, 20)
        Me.lblRHOS.TabIndex = 198
        Me.lblRHOS.Text = "Surfactant Slug Density [g/ml]"
        Me.lblRHOS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRHOR
        '
        Me.lblRHOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRHOR.BackgroundStyle.PaddingBottom = 1
        Me.lblRHOR.BackgroundStyle.PaddingLeft = 1
        Me.lblRHOR.BackgroundStyle.PaddingRight = 1
        Me.lblRHOR.BackgroundStyle.PaddingTop = 1
        Me.lblRHOR.Location = New System.Drawing.Point(3, 61)
        Me.lblRHOR.Name = "lblRHOR"
        Me.lblRHOR.Size = New System.Drawing.Size(195, 20)
        Me.lblRHOR.TabIndex = 196
        Me.lblRHOR.Text = "Rock Grain Density [g/ml]"
        Me.lblRHOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWCLAY
        '
        Me.lblWCLAY.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWCLAY.BackgroundStyle.PaddingBottom = 1
        Me.lblWCLAY.BackgroundStyle.PaddingLeft = 1
        Me.lblWCLAY.BackgroundStyle.PaddingRight = 1
        Me.lblWCLAY.BackgroundStyle.PaddingTop = 1
        Me.lblWCLAY.Location = New System.Drawing.Point(3, 35)
        Me.lblWCLAY.Name = "lblWCLAY"
        Me.lblWCLAY.Size = New System.Drawing.Size(195, 20)
        Me.lblWCLAY.TabIndex = 167
        Me.lblWCLAY.Text = "Weight Fraction Clay"
        Me.lblWCLAY.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDSIN
        '
        Me.lblDSIN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDSIN.BackgroundStyle.PaddingBottom = 1
        Me.lblDSIN.BackgroundStyle.PaddingLeft = 1
        Me.lblDSIN.BackgroundStyle.PaddingRight = 1
        Me.lblDSIN.BackgroundStyle.PaddingTop = 1
        Me.lblDSIN.Location = New System.Drawing.Point(3, 9)
        Me.lblDSIN.Name = "lblDSIN"
        Me.lblDSIN.Size = New System.Drawing.Size(195, 20)
        Me.lblDSIN.TabIndex = 165
        Me.lblDSIN.Text = "User Surfactant Retention [PV]"
        Me.lblDSIN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData2
        '
        Me.grpReqResData2.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData2.Controls.Add(Me.txtFGC)
        Me.grpReqResData2.Controls.Add(Me.lblFGC)
        Me.grpReqResData2.Controls.Add(Me.txtFBW)
        Me.grpReqResData2.Controls.Add(Me.lblFBW)
        Me.grpReqResData2.Controls.Add(Me.txtCOIL)
        Me.grpReqResData2.Controls.Add(Me.lblCOIL)
        Me.grpReqResData2.Controls.Add(Me.txtOOIP)
        Me.grpReqResData2.Controls.Add(Me.lblOOIP)
        Me.grpReqResData2.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpReqResData2.Location = New System.Drawing.Point(10, 75)
        Me.grpReqResData2.Name = "grpReqResData2"
        Me.grpReqResData2.Size = New System.Drawing.Size(275, 343)
        '
        '
        '
        Me.grpReqResData2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpReqResData2.Style.BackColorGradientAngle = 90
        Me.grpReqResData2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpReqResData2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData2.Style.BorderBottomWidth = 1
        Me.grpReqResData2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpReqResData2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData2.Style.BorderLeftWidth = 1
        Me.grpReqResData2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData2.Style.BorderRightWidth = 1
        Me.grpReqResData2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData2.Style.BorderTopWidth = 1
        Me.grpReqResData2.Style.CornerDiameter = 4
        Me.grpReqResData2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpReqResData2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpReqResData2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpReqResData2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpReqResData2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpReqResData2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpReqResData2.TabIndex = 1
        Me.grpReqResData2.Text = "Required Data"
        '
        'lblFGC
        '
        Me.lblFGC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFGC.BackgroundStyle.PaddingBottom = 1
        Me.lblFGC.BackgroundStyle.PaddingLeft = 1
        Me.lblFGC.BackgroundStyle.PaddingRight = 1
        Me.lblFGC.BackgroundStyle.PaddingTop = 1
        Me.lblFGC.Location = New System.Drawing.Point(3, 86)
        Me.lblFGC.Name = "lblFGC"
        Me.lblFGC.Size = New System.Drawing.Size(165, 20)
        Me.lblFGC.TabIndex = 172
        Me.lblFGC.Text = "Gas Cap [fraction]"
        Me.lblFGC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFBW
        '
        Me.lblFBW.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFBW.BackgroundStyle.PaddingBottom = 1
        Me.lblFBW.BackgroundStyle.PaddingLeft = 1
        Me.lblFBW.BackgroundStyle.PaddingRight = 1
        Me.lblFBW.BackgroundStyle.PaddingTop = 1
        Me.lblFBW.Location = New System.Drawing.Point(3, 60)
        Me.lblFBW.Name = "lblFBW"
        Me.lblFBW.Size = New System.Drawing.Size(165, 20)
        Me.lblFBW.TabIndex = 170
        Me.lblFBW.Text = "Bottom Water [fraction]"
        Me.lblFBW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCOIL
        '
        Me.lblCOIL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCOIL.BackgroundStyle.PaddingBottom = 1
        Me.lblCOIL.BackgroundStyle.PaddingLeft = 1
        Me.lblCOIL.BackgroundStyle.PaddingRight = 1
        Me.lblCOIL.BackgroundStyle.PaddingTop = 1
        Me.lblCOIL.Location = New System.Drawing.Point(3, 34)
        Me.lblCOIL.Name = "lblCOIL"
        Me.lblCOIL.Size = New System.Drawing.Size(165, 20)
        Me.lblCOIL.TabIndex = 168
        Me.lblCOIL.Text = "Cumulative Oil [MMstb]"
        Me.lblCOIL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOOIP
        '
        Me.lblOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOOIP.BackgroundStyle.PaddingBottom = 1
        Me.lblOOIP.BackgroundStyle.PaddingLeft = 1
        Me.lblOOIP.BackgroundStyle.PaddingRight = 1
        Me.lblOOIP.BackgroundStyle.PaddingTop = 1
        Me.lblOOIP.Location = New System.Drawing.Point(3, 8)
        Me.lblOOIP.Name = "lblOOIP"
        Me.lblOOIP.Size = New System.Drawing.Size(165, 20)
        Me.lblOOIP.TabIndex = 163
        Me.lblOOIP.Text = "STOOIP [MMstb]"
        Me.lblOOIP.TextAlignment = System.Drawing.StringAlignment.Far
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
        Me.grpDates.Location = New System.Drawing.Point(10, 9)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(686, 60)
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
        '
        '
        '
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 0
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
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
        Me.TabControls.Text = "Field and Injection Data"
        '
        'lblTitle
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.BackgroundStyle.PaddingBottom = 1
        Me.lblTitle.BackgroundStyle.PaddingLeft = 1
        Me.lblTitle.BackgroundStyle.PaddingRight = 1
        Me.lblTitle.BackgroundStyle.PaddingTop = 1
        Me.lblTitle.Location = New System.Drawing.Point(13, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(90, 20)
        Me.lblTitle.TabIndex = 162
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNPC
        '
        Me.lblNPC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNPC.BackgroundStyle.PaddingBottom = 1
        Me.lblNPC.BackgroundStyle.PaddingLeft = 1
        Me.lblNPC.BackgroundStyle.PaddingRight = 1
        Me.lblNPC.BackgroundStyle.PaddingTop = 1
        Me.lblNPC.Location = New System.Drawing.Point(13, 63)
        Me.lblNPC.Name = "lblNPC"
        Me.lblNPC.Size = New System.Drawing.Size(170, 20)
        Me.lblNPC.TabIndex = 166
        Me.lblNPC.Text = "NPC Modifications Switch"
        Me.lblNPC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblICAUST
        '
        Me.lblICAUST.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblICAUST.BackgroundStyle.PaddingBottom = 1
        Me.lblICAUST.BackgroundStyle.PaddingLeft = 1
        Me.lblICAUST.BackgroundStyle.PaddingRight = 1
        Me.lblICAUST.BackgroundStyle.PaddingTop = 1
        Me.lblICAUST.Location = New System.Drawing.Point(13, 37)
        Me.lblICAUST.Name = "lblICAUST"
        Me.lblICAUST.Size = New System.Drawing.Size(170, 20)
        Me.lblICAUST.TabIndex = 164
        Me.lblICAUST.Text = "Type of Chemical Flood"
        Me.lblICAUST.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblILIT
        '
        Me.lblILIT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblILIT.BackgroundStyle.PaddingBottom = 1
        Me.lblILIT.BackgroundStyle.PaddingLeft = 1
        Me.lblILIT.BackgroundStyle.PaddingRight = 1
        Me.lblILIT.BackgroundStyle.PaddingTop = 1
        Me.lblILIT.Location = New System.Drawing.Point(13, 89)
        Me.lblILIT.Name = "lblILIT"
        Me.lblILIT.Size = New System.Drawing.Size(170, 20)
        Me.lblILIT.TabIndex = 168
        Me.lblILIT.Text = "Lithology"
        Me.lblILIT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmChemicalFlood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 698)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChemicalFlood"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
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
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.grpPatterns.ResumeLayout(False)
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        Me.grpRangePriceCosts.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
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
        Me.TabControlPanel11.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabPanelControls.ResumeLayout(False)
        Me.grpOptResData2.ResumeLayout(False)
        Me.grpReqResData2.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
