Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayeredFracFlow))
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.TabControlPanel8.Controls.Add(Me.btnImportCSVH)
        Me.TabControlPanel8.Controls.Add(Me.gridHistory)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(565, 546)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 1
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'btnImportCSVH
        '
        Me.btnImportCSVH.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSVH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSVH.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnImportCSVH.Location = New System.Drawing.Point(451, 497)
        Me.btnImportCSVH.Name = "btnImportCSVH"
        Me.btnImportCSVH.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSVH.TabIndex = 301
        Me.btnImportCSVH.Text = "Import CSV"
        '
        'gridHistory
        '
        Me.gridHistory.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridHistory.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridHistory.AutoClipboard = True
        Me.gridHistory.ColumnInfo = "9,0,0,0,0,85,Columns:"
        Me.gridHistory.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.gridHistory.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridHistory.Location = New System.Drawing.Point(6, 5)
        Me.gridHistory.Name = "gridHistory"
        Me.gridHistory.Rows.Count = 5001
        Me.gridHistory.Rows.DefaultSize = 17
        Me.gridHistory.Size = New System.Drawing.Size(545, 487)
        Me.gridHistory.TabIndex = 300
        Me.gridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Input Historical Data"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.TabControl4)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(565, 546)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 2
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Controls.Add(Me.TabControlPanel11)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(563, 544)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl4.TabIndex = 0
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Tabs.Add(Me.TabItem11)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.gridHistoryCalc)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(563, 522)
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
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Historical Welge Calculations"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.chartHistFw)
        Me.TabControlPanel11.Controls.Add(Me.barChartHistFw)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(563, 522)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'chartHistFw
        '
        ChartArea3.Name = "ChartArea1"
        Me.chartHistFw.ChartAreas.Add(ChartArea3)
        Me.chartHistFw.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.chartHistFw.Legends.Add(Legend3)
        Me.chartHistFw.Location = New System.Drawing.Point(1, 26)
        Me.chartHistFw.Name = "chartHistFw"
        Me.chartHistFw.Size = New System.Drawing.Size(561, 495)
        Me.chartHistFw.TabIndex = 15
        Me.chartHistFw.Text = "Chart1"
        '
        'barChartHistFw
        '
        Me.barChartHistFw.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartHistFw.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartHistFw.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartHistFw.Images = Me.ImageList2
        Me.barChartHistFw.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeHistFw, Me.btnCopyChartHistFw, Me.btnSaveChartHistFw})
        Me.barChartHistFw.Location = New System.Drawing.Point(1, 1)
        Me.barChartHistFw.Name = "barChartHistFw"
        Me.barChartHistFw.Size = New System.Drawing.Size(561, 25)
        Me.barChartHistFw.Stretch = True
        Me.barChartHistFw.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartHistFw.TabIndex = 11
        Me.barChartHistFw.TabStop = False
        Me.barChartHistFw.Text = "Bar1"
        '
        'btnMarkerSizeHistFw
        '
        Me.btnMarkerSizeHistFw.Icon = CType(resources.GetObject("btnMarkerSizeHistFw.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeHistFw.Name = "btnMarkerSizeHistFw"
        Me.btnMarkerSizeHistFw.Text = "ButtonItem1"
        Me.btnMarkerSizeHistFw.Tooltip = "Change Marker Size"
        '
        'btnCopyChartHistFw
        '
        Me.btnCopyChartHistFw.BeginGroup = True
        Me.btnCopyChartHistFw.ImageIndex = 5
        Me.btnCopyChartHistFw.Name = "btnCopyChartHistFw"
        Me.btnCopyChartHistFw.Text = "ButtonItem9"
        Me.btnCopyChartHistFw.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartHistFw
        '
        Me.btnSaveChartHistFw.ImageIndex = 2
        Me.btnSaveChartHistFw.Name = "btnSaveChartHistFw"
        Me.btnSaveChartHistFw.Text = "ButtonItem10"
        Me.btnSaveChartHistFw.Tooltip = "Save Chart to File"
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Fractional Flow Chart"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Fractional Flow Calculations"
        '
        'grpHistMatch
        '
        Me.grpHistMatch.BackColor = System.Drawing.Color.Transparent
        Me.grpHistMatch.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpHistMatch.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpHistMatch.Controls.Add(Me.udIterate)
        Me.grpHistMatch.Controls.Add(Me.txtSTOOIPInter)
        Me.grpHistMatch.Controls.Add(Me.lblSTOOIPInter)
        Me.grpHistMatch.Controls.Add(Me.lblSTOOIP)
        Me.grpHistMatch.Controls.Add(Me.lstHEaMethod)
        Me.grpHistMatch.Controls.Add(Me.chkHArealSweep)
        Me.grpHistMatch.Controls.Add(Me.lblHMethod)
        Me.grpHistMatch.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpHistMatch.Location = New System.Drawing.Point(11, 8)
        Me.grpHistMatch.Name = "grpHistMatch"
        Me.grpHistMatch.Size = New System.Drawing.Size(226, 561)
        Me.grpHistMatch.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpHistMatch.Style.BackColorGradientAngle = 90
        Me.grpHistMatch.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpHistMatch.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistMatch.Style.BorderBottomWidth = 1
        Me.grpHistMatch.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpHistMatch.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistMatch.Style.BorderLeftWidth = 1
        Me.grpHistMatch.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistMatch.Style.BorderRightWidth = 1
        Me.grpHistMatch.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistMatch.Style.BorderTopWidth = 1
        Me.grpHistMatch.Style.CornerDiameter = 4
        Me.grpHistMatch.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpHistMatch.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpHistMatch.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpHistMatch.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpHistMatch.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpHistMatch.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpHistMatch.TabIndex = 0
        Me.grpHistMatch.Text = "Setup History Match"
        '
        'lblSTOOIPInter
        '
        Me.lblSTOOIPInter.BackColor = System.Drawing.Color.Transparent
        Me.lblSTOOIPInter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIPInter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIPInter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIPInter.Location = New System.Drawing.Point(10, 50)
        Me.lblSTOOIPInter.Name = "lblSTOOIPInter"
        Me.lblSTOOIPInter.PaddingRight = 2
        Me.lblSTOOIPInter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIPInter.Size = New System.Drawing.Size(105, 20)
        Me.lblSTOOIPInter.TabIndex = 9
        Me.lblSTOOIPInter.Text = "STOOIP Interval"
        Me.lblSTOOIPInter.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSTOOIP
        '
        Me.lblSTOOIP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIP.Location = New System.Drawing.Point(10, 25)
        Me.lblSTOOIP.Name = "lblSTOOIP"
        Me.lblSTOOIP.PaddingRight = 2
        Me.lblSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIP.Size = New System.Drawing.Size(105, 20)
        Me.lblSTOOIP.TabIndex = 2
        Me.lblSTOOIP.Text = "STOOIP [mmstb]"
        Me.lblSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkHArealSweep
        '
        Me.chkHArealSweep.BackColor = System.Drawing.Color.Transparent
        Me.chkHArealSweep.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHArealSweep.Checked = True
        Me.chkHArealSweep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHArealSweep.CheckValue = "Y"
        Me.chkHArealSweep.Location = New System.Drawing.Point(15, 90)
        Me.chkHArealSweep.Name = "chkHArealSweep"
        Me.chkHArealSweep.Size = New System.Drawing.Size(185, 20)
        Me.chkHArealSweep.TabIndex = 4
        Me.chkHArealSweep.Text = "Use Areal Sweep Correlation ?"
        '
        'lblHMethod
        '
        Me.lblHMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblHMethod.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHMethod.Location = New System.Drawing.Point(15, 120)
        Me.lblHMethod.Name = "lblHMethod"
        Me.lblHMethod.Size = New System.Drawing.Size(185, 20)
        Me.lblHMethod.TabIndex = 204
        Me.lblHMethod.Text = "Select Pattern Method"
        Me.lblHMethod.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "History Match"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClose.Location = New System.Drawing.Point(740, 651)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel2)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.ProgressBar1)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 682)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(856, 22)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Visible = False
        '
        'frmLayeredFracFlow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 704)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLayeredFracFlow"
        Me.Text = "Multi Layer Fractional Flow Model"
        CType(Me.gridWelge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridWelgePrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridRelPerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPLTTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udIterate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.chartWelge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartWelge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.grpPolyFit.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput.ResumeLayout(False)
        Me.grpLayerProp.ResumeLayout(False)
        CType(Me.gridLayerProps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMethod.ResumeLayout(False)
        Me.grpAverage.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl6.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartFFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel16.ResumeLayout(False)
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl7.ResumeLayout(False)
        Me.TabControlPanel17.ResumeLayout(False)
        CType(Me.chartPLT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartPLT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel18.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabPredictionSetup.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.grpConstraints.ResumeLayout(False)
        CType(Me.gridFacCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel13.ResumeLayout(False)
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartRates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel14.ResumeLayout(False)
        CType(Me.chartPredNpN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel15.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.gridHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.chartHistFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartHistFw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHistMatch.ResumeLayout(False)
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
