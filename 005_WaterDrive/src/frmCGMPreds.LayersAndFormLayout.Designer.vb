Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCGMPreds))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.CommandBarBackground
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSStartDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSStartDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSStartDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSStartDate.Name = "dtSStartDate"
        Me.dtSStartDate.ShowUpDown = True
        Me.dtSStartDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 234
        '
        'lblSStartDate
        '
        Me.lblSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSStartDate.Location = New System.Drawing.Point(23, 12)
        Me.lblSStartDate.Name = "lblSStartDate"
        Me.lblSStartDate.PaddingRight = 2
        Me.lblSStartDate.Size = New System.Drawing.Size(140, 20)
        Me.lblSStartDate.TabIndex = 58
        Me.lblSStartDate.Text = "Start Date"
        Me.lblSStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSEndDate
        '
        Me.lblSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSEndDate.Location = New System.Drawing.Point(23, 37)
        Me.lblSEndDate.Name = "lblSEndDate"
        Me.lblSEndDate.PaddingRight = 2
        Me.lblSEndDate.Size = New System.Drawing.Size(140, 20)
        Me.lblSEndDate.TabIndex = 60
        Me.lblSEndDate.Text = "End Date"
        Me.lblSEndDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboReport
        '
        Me.cboReport.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboReport, True)
        Me.cboReport.ItemHeight = 14
        Me.cboReport.Location = New System.Drawing.Point(168, 62)
        Me.cboReport.Name = "cboReport"
        Me.cboReport.Size = New System.Drawing.Size(145, 20)
        Me.cboReport.TabIndex = 2
        '
        'lblReport
        '
        Me.lblReport.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblReport.Location = New System.Drawing.Point(23, 62)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.PaddingRight = 2
        Me.lblReport.Size = New System.Drawing.Size(140, 20)
        Me.lblReport.TabIndex = 62
        Me.lblReport.Text = "Reporting Frequency"
        Me.lblReport.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'udNumLayers
        '
        Me.udNumLayers.Location = New System.Drawing.Point(298, 6)
        Me.udNumLayers.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udNumLayers.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udNumLayers.Name = "udNumLayers"
        Me.udNumLayers.Size = New System.Drawing.Size(80, 20)
        Me.udNumLayers.TabIndex = 205
        Me.udNumLayers.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblNumLayers
        '
        Me.lblNumLayers.BackColor = System.Drawing.Color.Transparent
        Me.lblNumLayers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNumLayers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumLayers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumLayers.Location = New System.Drawing.Point(13, 6)
        Me.lblNumLayers.Name = "lblNumLayers"
        Me.lblNumLayers.PaddingRight = 2
        Me.lblNumLayers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumLayers.Size = New System.Drawing.Size(275, 20)
        Me.lblNumLayers.TabIndex = 204
        Me.lblNumLayers.Text = "Required Number of Layers"
        Me.lblNumLayers.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridLayerInput
        '
        Me.gridLayerInput.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridLayerInput.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLayerInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridLayerInput.AutoClipboard = True
        Me.gridLayerInput.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.gridLayerInput.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridLayerInput.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridLayerInput.Location = New System.Drawing.Point(13, 36)
        Me.gridLayerInput.Name = "gridLayerInput"
        Me.gridLayerInput.Rows.Count = 1001
        Me.gridLayerInput.Rows.DefaultSize = 17
        Me.gridLayerInput.Rows.Fixed = 2
        Me.gridLayerInput.Size = New System.Drawing.Size(365, 434)
        Me.gridLayerInput.TabIndex = 1
        Me.gridLayerInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Layer Data and Prediction Setup"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(679, 576)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0!
        Me._c1pdf.UseFileCaching = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'chartBaseProfile
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartBaseProfile.ChartAreas.Add(ChartArea1)
        Me.chartBaseProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chartBaseProfile.Legends.Add(Legend1)
        Me.chartBaseProfile.Location = New System.Drawing.Point(1, 26)
        Me.chartBaseProfile.Name = "chartBaseProfile"
        Me.chartBaseProfile.Size = New System.Drawing.Size(751, 375)
        Me.chartBaseProfile.TabIndex = 13
        Me.chartBaseProfile.Text = "Chart1"
        '
        'frmCGMPreds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 616)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCGMPreds"
        Me.Text = APP_NAME
        Me.TabControlPanel18.ResumeLayout(False)
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel19.ResumeLayout(False)
        CType(Me.chartBaseWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartWOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl6.ResumeLayout(False)
        Me.TabControlPanel16.ResumeLayout(False)
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl7.ResumeLayout(False)
        Me.TabControlPanel17.ResumeLayout(False)
        CType(Me.gridCombinedResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel12.ResumeLayout(False)
        Me.grpStart.ResumeLayout(False)
        CType(Me.gridInterference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel14.ResumeLayout(False)
        Me.grpFillup.ResumeLayout(False)
        CType(Me.gridBreakthrough, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel13.ResumeLayout(False)
        Me.grpInterference.ResumeLayout(False)
        Me.TabControlPanel15.ResumeLayout(False)
        CType(Me.gridPostBreakthrough, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.gridCombinedLayerResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.chartSimpleProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartCRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.chartWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartCWOR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl8.ResumeLayout(False)
        Me.TabControlPanel20.ResumeLayout(False)
        Me.TabControlPanel21.ResumeLayout(False)
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseLayer.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udNumLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLayerInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartBaseProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
