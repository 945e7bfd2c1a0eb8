Imports System.Math
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.ComponentModel


Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TabControlMain.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControlMain.SelectedTabIndex = 0
        '
        'TabControlMain
        '
        Me.TabControlMain.Size = New System.Drawing.Size(958, 618)
        Me.TabControlMain.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabControlMain.TabIndex = 7
        Me.TabControlMain.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControlMain.Tabs.Add(Me.TabMainChart)
        Me.TabControlMain.Tabs.Add(Me.TabExcessChart)
        Me.TabControlMain.Tabs.Add(Me.TabMobilityChart)
        Me.TabControlMain.Tabs.Add(Me.TabWellData)
        Me.TabControlMain.Text = "TabControl1"
        Me.TabControlMain.ThemeAware = True
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.TabInputData)
        Me.TabControlPanel5.Controls.Add(Me.dtWellDate)
        Me.TabControlPanel5.Controls.Add(Me.lblWellDate)
        Me.TabControlPanel5.Controls.Add(Me.lblWellName)
        Me.TabControlPanel5.Controls.Add(Me.lstWellName)
        Me.TabControlPanel5.Controls.Add(Me.btnDelWell)
        Me.TabControlPanel5.Controls.Add(Me.btnAddWell)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(958, 596)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 4
        Me.TabControlPanel5.TabItem = Me.TabWellData
        '
        'TabInputData
        '
        Me.TabInputData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabInputData.BackColor = System.Drawing.Color.Transparent
        Me.TabInputData.CanReorderTabs = True
        Me.TabInputData.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabInputData.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabInputData.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabInputData.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabInputData.Controls.Add(Me.TabPanelPressure)
        Me.TabInputData.Controls.Add(Me.TabPanelLayer)
        Me.TabInputData.Controls.Add(Me.TabPanelLogs)
        Me.TabInputData.Controls.Add(Me.TabPanelGradients)
        Me.TabInputData.Location = New System.Drawing.Point(4, 43)
        Me.TabInputData.Name = "TabInputData"
        Me.TabInputData.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabInputData.SelectedTabIndex = 2
        Me.TabInputData.Size = New System.Drawing.Size(948, 551)
        Me.TabInputData.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010Backstage
        Me.TabInputData.TabIndex = 15
        Me.TabInputData.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabInputData.Tabs.Add(Me.TabPagePressure)
        Me.TabInputData.Tabs.Add(Me.TabPageLayer)
        Me.TabInputData.Tabs.Add(Me.TabPageGradients)
        Me.TabInputData.Tabs.Add(Me.TabPageLogs)
        Me.TabInputData.Text = "TabControl1"
        '
        'TabPanelPressure
        '
        Me.TabPanelPressure.Controls.Add(Me.ContextMenuBar1)
        Me.TabPanelPressure.Controls.Add(Me.btnImportCSV1)
        Me.TabPanelPressure.Controls.Add(Me.btnClearAll1)
        Me.TabPanelPressure.Controls.Add(Me.gridPressureDepth)
        Me.TabPanelPressure.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelPressure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelPressure.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelPressure.Name = "TabPanelPressure"
        Me.TabPanelPressure.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelPressure.Size = New System.Drawing.Size(948, 529)
        Me.TabPanelPressure.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelPressure.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelPressure.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelPressure.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelPressure.Style.GradientAngle = 90
        Me.TabPanelPressure.TabIndex = 1
        Me.TabPanelPressure.TabItem = Me.TabPagePressure
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuPressureData})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(315, 491)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(130, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.ContextMenuBar1.TabIndex = 136
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuPressureData
        '
        Me.ctmnuPressureData.AutoExpandOnClick = True
        Me.ctmnuPressureData.Name = "ctmnuPressureData"
        Me.ctmnuPressureData.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnEnableAllPoints, Me.btnDisableAllPoints})
        Me.ctmnuPressureData.Text = "PressureData"
        '
        'btnEnableAllPoints
        '
        Me.btnEnableAllPoints.Icon = CType(resources.GetObject("btnEnableAllPoints.Icon"), System.Drawing.Icon)
        Me.btnEnableAllPoints.Name = "btnEnableAllPoints"
        Me.btnEnableAllPoints.Text = "Enable All Points"
        '
        'btnDisableAllPoints
        '
        Me.btnDisableAllPoints.Icon = CType(resources.GetObject("btnDisableAllPoints.Icon"), System.Drawing.Icon)
        Me.btnDisableAllPoints.Name = "btnDisableAllPoints"
        Me.btnDisableAllPoints.Text = "Disable All Points"
        '
        'gridPressureDepth
        '
        Me.gridPressureDepth.AllowDelete = True
        Me.gridPressureDepth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridPressureDepth.AutoClipboard = True
        Me.gridPressureDepth.ColumnInfo = "11,1,0,0,0,85,Columns:0{Style:" & Global.Microsoft.VisualBasic.ChrW(34) & "DataType:System.Boolean;TextAlign:LeftCenter;ImageAlign:CenterCenter;" & Global.Microsoft.VisualBasic.ChrW(34) & ";}" & Global.Microsoft.VisualBasic.ChrW(9) & ""
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridPressureDepth, Me.ctmnuPressureData)
        Me.gridPressureDepth.Location = New System.Drawing.Point(4, 4)
        Me.gridPressureDepth.Name = "gridPressureDepth"
        Me.gridPressureDepth.Rows.Count = 301
        Me.gridPressureDepth.Rows.DefaultSize = 17
        Me.gridPressureDepth.Size = New System.Drawing.Size(940, 481)
        Me.gridPressureDepth.TabIndex = 133
        Me.gridPressureDepth.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnImportCSV1
        '
        Me.btnImportCSV1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV1.Location = New System.Drawing.Point(804, 494)
        Me.btnImportCSV1.Name = "btnImportCSV1"
        Me.btnImportCSV1.Size = New System.Drawing.Size(134, 26)
        Me.btnImportCSV1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnImportCSV1.TabIndex = 135
        Me.btnImportCSV1.Text = "Import CSV File"
        '
        'btnClearAll1
        '
        Me.btnClearAll1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearAll1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll1.Location = New System.Drawing.Point(648, 494)
        Me.btnClearAll1.Name = "btnClearAll1"
        Me.btnClearAll1.Size = New System.Drawing.Size(134, 26)
        Me.btnClearAll1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnClearAll1.TabIndex = 134
        Me.btnClearAll1.Text = "Clear All Values"
        '
        'TabPagePressure
        '
        Me.TabPagePressure.AttachedControl = Me.TabPanelPressure
        Me.TabPagePressure.Name = "TabPagePressure"
        Me.TabPagePressure.Text = "Pressure Data"
        '
        'TabPanelLayer
        '
        Me.TabPanelLayer.Controls.Add(Me.btnImportCSV2)
        Me.TabPanelLayer.Controls.Add(Me.btnClearAll2)
        Me.TabPanelLayer.Controls.Add(Me.gridLayers)
        Me.TabPanelLayer.Controls.Add(Me.btnDelLayer)
        Me.TabPanelLayer.Controls.Add(Me.btnAddLayer)
        Me.TabPanelLayer.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelLayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelLayer.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelLayer.Name = "TabPanelLayer"
        Me.TabPanelLayer.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelLayer.Size = New System.Drawing.Size(948, 529)
        Me.TabPanelLayer.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelLayer.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelLayer.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelLayer.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelLayer.Style.GradientAngle = 90
        Me.TabPanelLayer.TabIndex = 2
        Me.TabPanelLayer.TabItem = Me.TabPageLayer
        '
        'btnImportCSV2
        '
        Me.btnImportCSV2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV2.Location = New System.Drawing.Point(801, 486)
        Me.btnImportCSV2.Name = "btnImportCSV2"
        Me.btnImportCSV2.Size = New System.Drawing.Size(134, 26)
        Me.btnImportCSV2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnImportCSV2.TabIndex = 137
        Me.btnImportCSV2.Text = "Import CSV File"
        '
        'btnClearAll2
        '
        Me.btnClearAll2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearAll2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll2.Location = New System.Drawing.Point(644, 486)
        Me.btnClearAll2.Name = "btnClearAll2"
        Me.btnClearAll2.Size = New System.Drawing.Size(134, 26)
        Me.btnClearAll2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnClearAll2.TabIndex = 136
        Me.btnClearAll2.Text = "Clear All Values"
        '
        'gridLayers
        '
        Me.gridLayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridLayers.AutoClipboard = True
        Me.gridLayers.ColumnInfo = "2,1,0,0,0,85,Columns:0{Name:" & Global.Microsoft.VisualBasic.ChrW(34) & "LayerName" & Global.Microsoft.VisualBasic.ChrW(34) & ";Style:" & Global.Microsoft.VisualBasic.ChrW(34) & "DataType:System.String;TextAlign:LeftCenter;ImageAlign:CenterCenter;" & Global.Microsoft.VisualBasic.ChrW(34) & ";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Name:" & Global.Microsoft.VisualBasic.ChrW(34) & "LayerDe" & _
            "pth" & Global.Microsoft.VisualBasic.ChrW(34) & ";}" & Global.Microsoft.VisualBasic.ChrW(9) & ""
        Me.gridLayers.Location = New System.Drawing.Point(180, 20)
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Rows.Count = 301
        Me.gridLayers.Rows.DefaultSize = 17
        Me.gridLayers.Size = New System.Drawing.Size(315, 493)
        Me.gridLayers.TabIndex = 134
        Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'btnDelLayer
        '
        Me.btnDelLayer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelLayer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelLayer.Location = New System.Drawing.Point(23, 64)
        Me.btnDelLayer.Name = "btnDelLayer"
        Me.btnDelLayer.Size = New System.Drawing.Size(134, 26)
        Me.btnDelLayer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDelLayer.TabIndex = 3
        Me.btnDelLayer.Text = "Delete Layer"
        '
        'btnAddLayer
        '
        Me.btnAddLayer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddLayer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAddLayer.Location = New System.Drawing.Point(23, 20)
        Me.btnAddLayer.Name = "btnAddLayer"
        Me.btnAddLayer.Size = New System.Drawing.Size(134, 26)
        Me.btnAddLayer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnAddLayer.TabIndex = 2
        Me.btnAddLayer.Text = "Add Layer"
        '
        'TabPageLayer
        '
        Me.TabPageLayer.AttachedControl = Me.TabPanelLayer
        Me.TabPageLayer.Name = "TabPageLayer"
        Me.TabPageLayer.Text = "Layer Data"
        '
        'TabPanelLogs
        '
        Me.TabPanelLogs.Controls.Add(Me.ChartLog)
        Me.TabPanelLogs.Controls.Add(Me.barLog)
        Me.TabPanelLogs.Controls.Add(Me.grpboxClipLogs)
        Me.TabPanelLogs.Controls.Add(Me.btnImportCSV3)
        Me.TabPanelLogs.Controls.Add(Me.gridLogs)
        Me.TabPanelLogs.Controls.Add(Me.lblLogName)
        Me.TabPanelLogs.Controls.Add(Me.lstLogName)
        Me.TabPanelLogs.Controls.Add(Me.btnDelLog)
        Me.TabPanelLogs.Controls.Add(Me.btnAddLog)
        Me.TabPanelLogs.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelLogs.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelLogs.Name = "TabPanelLogs"
        Me.TabPanelLogs.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelLogs.Size = New System.Drawing.Size(948, 529)
        Me.TabPanelLogs.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelLogs.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelLogs.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelLogs.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelLogs.Style.GradientAngle = 90
        Me.TabPanelLogs.TabIndex = 4
        Me.TabPanelLogs.TabItem = Me.TabPageLogs
        '
        'ChartLog
        '
        Me.ChartLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartLog.BorderlineColor = System.Drawing.Color.Black
        Me.ChartLog.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.Name = "Default"
        Me.ChartLog.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Second"
        Me.ChartLog.Legends.Add(Legend1)
        Me.ChartLog.Location = New System.Drawing.Point(544, 26)
        Me.ChartLog.Name = "ChartLog"
        Series1.ChartArea = "Default"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Second"
        Series1.Name = "Shale"
        Series2.ChartArea = "Default"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Second"
        Series2.Name = "Sand"
        Me.ChartLog.Series.Add(Series1)
        Me.ChartLog.Series.Add(Series2)
        Me.ChartLog.Size = New System.Drawing.Size(400, 496)
        Me.ChartLog.TabIndex = 160
        Me.ChartLog.Text = "Chart1"
        '
        'barLog
        '
        Me.barLog.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barLog.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barLog.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mbtnMoveLayer})
        Me.barLog.Location = New System.Drawing.Point(543, 4)
        Me.barLog.Name = "barLog"
        Me.barLog.Size = New System.Drawing.Size(273, 25)
        Me.barLog.Stretch = True
        Me.barLog.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.barLog.TabIndex = 159
        Me.barLog.TabStop = False
        Me.barLog.Text = "Bar1"
        '
        'mbtnMoveLayer
        '
        Me.mbtnMoveLayer.Name = "mbtnMoveLayer"
        Me.mbtnMoveLayer.Text = "Move Layer Values"
        '
        'grpboxClipLogs
        '
        Me.grpboxClipLogs.BackColor = System.Drawing.Color.Transparent
        Me.grpboxClipLogs.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpboxClipLogs.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpboxClipLogs.Controls.Add(Me.txtMinLayerDepth)
        Me.grpboxClipLogs.Controls.Add(Me.lblMinLayerDepth)
        Me.grpboxClipLogs.Controls.Add(Me.txtMaxLogDepth)
        Me.grpboxClipLogs.Controls.Add(Me.lblMaxLogDepth)
        Me.grpboxClipLogs.Controls.Add(Me.txtMinLogDepth)
        Me.grpboxClipLogs.Controls.Add(Me.lblMinLogDepth)
        Me.grpboxClipLogs.Controls.Add(Me.txtMaxLayerDepth)
        Me.grpboxClipLogs.Controls.Add(Me.lblMaxLayerDepth)
        Me.grpboxClipLogs.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpboxClipLogs.Location = New System.Drawing.Point(23, 124)
        Me.grpboxClipLogs.Name = "grpboxClipLogs"
        Me.grpboxClipLogs.Size = New System.Drawing.Size(290, 164)
        Me.grpboxClipLogs.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpboxClipLogs.Style.BackColorGradientAngle = 90
        Me.grpboxClipLogs.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpboxClipLogs.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpboxClipLogs.Style.BorderBottomWidth = 1
        Me.grpboxClipLogs.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpboxClipLogs.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpboxClipLogs.Style.BorderLeftWidth = 1
        Me.grpboxClipLogs.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpboxClipLogs.Style.BorderRightWidth = 1
        Me.grpboxClipLogs.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpboxClipLogs.Style.BorderTopWidth = 1
        Me.grpboxClipLogs.Style.CornerDiameter = 4
        Me.grpboxClipLogs.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpboxClipLogs.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpboxClipLogs.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpboxClipLogs.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpboxClipLogs.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpboxClipLogs.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpboxClipLogs.TabIndex = 157
        Me.grpboxClipLogs.Text = "Log Depths and Layer Depths"
        '
        'txtMinLayerDepth
        '
        Me.txtMinLayerDepth.Border.Class = "TextBoxBorder"
        Me.txtMinLayerDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMinLayerDepth.Location = New System.Drawing.Point(144, 84)
        Me.txtMinLayerDepth.Name = "txtMinLayerDepth"
        Me.txtMinLayerDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtMinLayerDepth.TabIndex = 24
        '
        'lblMinLayerDepth
        '
        Me.lblMinLayerDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblMinLayerDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMinLayerDepth.Location = New System.Drawing.Point(17, 84)
        Me.lblMinLayerDepth.Name = "lblMinLayerDepth"
        Me.lblMinLayerDepth.Size = New System.Drawing.Size(121, 20)
        Me.lblMinLayerDepth.TabIndex = 23
        Me.lblMinLayerDepth.Text = "Min Layer Depth"
        Me.lblMinLayerDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMaxLogDepth
        '
        Me.txtMaxLogDepth.Border.Class = "TextBoxBorder"
        Me.txtMaxLogDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMaxLogDepth.Location = New System.Drawing.Point(144, 43)
        Me.txtMaxLogDepth.Name = "txtMaxLogDepth"
        Me.txtMaxLogDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtMaxLogDepth.TabIndex = 22
        '
        'lblMaxLogDepth
        '
        Me.lblMaxLogDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxLogDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMaxLogDepth.Location = New System.Drawing.Point(17, 43)
        Me.lblMaxLogDepth.Name = "lblMaxLogDepth"
        Me.lblMaxLogDepth.Size = New System.Drawing.Size(121, 20)
        Me.lblMaxLogDepth.TabIndex = 21
        Me.lblMaxLogDepth.Text = "Max Log Depth"
        Me.lblMaxLogDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMinLogDepth
        '
        Me.txtMinLogDepth.Border.Class = "TextBoxBorder"
        Me.txtMinLogDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMinLogDepth.Location = New System.Drawing.Point(144, 17)
        Me.txtMinLogDepth.Name = "txtMinLogDepth"
        Me.txtMinLogDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtMinLogDepth.TabIndex = 20
        '
        'lblMinLogDepth
        '
        Me.lblMinLogDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblMinLogDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMinLogDepth.Location = New System.Drawing.Point(17, 17)
        Me.lblMinLogDepth.Name = "lblMinLogDepth"
        Me.lblMinLogDepth.Size = New System.Drawing.Size(121, 20)
        Me.lblMinLogDepth.TabIndex = 19
        Me.lblMinLogDepth.Text = "Min Log Depth"
        Me.lblMinLogDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMaxLayerDepth
        '
        Me.txtMaxLayerDepth.Border.Class = "TextBoxBorder"
        Me.txtMaxLayerDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMaxLayerDepth.Location = New System.Drawing.Point(144, 110)
        Me.txtMaxLayerDepth.Name = "txtMaxLayerDepth"
        Me.txtMaxLayerDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtMaxLayerDepth.TabIndex = 18
        '
        'lblMaxLayerDepth
        '
        Me.lblMaxLayerDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxLayerDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMaxLayerDepth.Location = New System.Drawing.Point(17, 110)
        Me.lblMaxLayerDepth.Name = "lblMaxLayerDepth"
        Me.lblMaxLayerDepth.Size = New System.Drawing.Size(121, 20)
        Me.lblMaxLayerDepth.TabIndex = 17
        Me.lblMaxLayerDepth.Text = "Max Layer Depth"
        Me.lblMaxLayerDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnImportCSV3
        '
        Me.btnImportCSV3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV3.Location = New System.Drawing.Point(404, 476)
        Me.btnImportCSV3.Name = "btnImportCSV3"
        Me.btnImportCSV3.Size = New System.Drawing.Size(134, 26)
        Me.btnImportCSV3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnImportCSV3.TabIndex = 156
        Me.btnImportCSV3.Text = "Import CSV File"
        '
        'gridLogs
        '
        Me.gridLogs.AllowDelete = True
        Me.gridLogs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridLogs.AutoClipboard = True
        Me.gridLogs.ColumnInfo = "2,0,0,0,0,85,Columns:0{Name:" & Global.Microsoft.VisualBasic.ChrW(34) & "LayerName" & Global.Microsoft.VisualBasic.ChrW(34) & ";Style:" & Global.Microsoft.VisualBasic.ChrW(34) & "DataType:System.String;TextAlign:LeftCenter;ImageAlign:CenterCenter;" & Global.Microsoft.VisualBasic.ChrW(34) & ";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Name:" & Global.Microsoft.VisualBasic.ChrW(34) & "LayerDe" & _
            "pth" & Global.Microsoft.VisualBasic.ChrW(34) & ";}" & Global.Microsoft.VisualBasic.ChrW(9) & ""
        Me.gridLogs.Location = New System.Drawing.Point(338, 4)
        Me.gridLogs.Name = "gridLogs"
        Me.gridLogs.Rows.Count = 10001
        Me.gridLogs.Rows.DefaultSize = 17
        Me.gridLogs.Size = New System.Drawing.Size(200, 466)
        Me.gridLogs.TabIndex = 155
        '
        'lblLogName
        '
        Me.lblLogName.BackColor = System.Drawing.Color.Transparent
        Me.lblLogName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLogName.Location = New System.Drawing.Point(23, 69)
        Me.lblLogName.Name = "lblLogName"
        Me.lblLogName.Size = New System.Drawing.Size(95, 20)
        Me.lblLogName.TabIndex = 16
        Me.lblLogName.Text = "Select Log"
        Me.lblLogName.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lstLogName
        '
        Me.lstLogName.DisplayMember = "Text"
        Me.lstLogName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstLogName.FormattingEnabled = True
        Me.lstLogName.ItemHeight = 14
        Me.lstLogName.Location = New System.Drawing.Point(124, 69)
        Me.lstLogName.Name = "lstLogName"
        Me.lstLogName.Size = New System.Drawing.Size(190, 20)
        Me.lstLogName.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lstLogName.TabIndex = 15
        '
        'btnDelLog
        '
        Me.btnDelLog.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelLog.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelLog.Location = New System.Drawing.Point(180, 18)
        Me.btnDelLog.Name = "btnDelLog"
        Me.btnDelLog.Size = New System.Drawing.Size(134, 26)
        Me.btnDelLog.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDelLog.TabIndex = 5
        Me.btnDelLog.Text = "Delete Log"
        '
        'btnAddLog
        '
        Me.btnAddLog.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddLog.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAddLog.Location = New System.Drawing.Point(23, 18)
        Me.btnAddLog.Name = "btnAddLog"
        Me.btnAddLog.Size = New System.Drawing.Size(134, 26)
        Me.btnAddLog.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnAddLog.TabIndex = 4
        Me.btnAddLog.Text = "Add Log"
        '
        'TabPageLogs
        '
        Me.TabPageLogs.AttachedControl = Me.TabPanelLogs
        Me.TabPageLogs.Name = "TabPageLogs"
        Me.TabPageLogs.Text = "Log Data"
        '
        'TabPanelGradients
        '
        Me.TabPanelGradients.Controls.Add(Me.grpPVTInput)
        Me.TabPanelGradients.Controls.Add(Me.btnDelFluid)
        Me.TabPanelGradients.Controls.Add(Me.btnAddFluid)
        Me.TabPanelGradients.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPanelGradients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelGradients.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelGradients.Name = "TabPanelGradients"
        Me.TabPanelGradients.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelGradients.Size = New System.Drawing.Size(948, 529)
        Me.TabPanelGradients.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelGradients.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelGradients.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelGradients.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelGradients.Style.GradientAngle = 90
        Me.TabPanelGradients.TabIndex = 3
        Me.TabPanelGradients.TabItem = Me.TabPageGradients
        '
        'grpPVTInput
        '
        Me.grpPVTInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPVTInput.BackColor = System.Drawing.Color.Transparent
        Me.grpPVTInput.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPVTInput.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPVTInput.Controls.Add(Me.GroupPanel3)
        Me.grpPVTInput.Controls.Add(Me.btnCalcPVT)
        Me.grpPVTInput.Controls.Add(Me.GroupPanel2)
        Me.grpPVTInput.Controls.Add(Me.TabPVTGradients)
        Me.grpPVTInput.Controls.Add(Me.GroupPanel1)
        Me.grpPVTInput.Controls.Add(Me.txtPressurePVT)
        Me.grpPVTInput.Controls.Add(Me.lblPVTPressure)
        Me.grpPVTInput.Controls.Add(Me.txtDepthPVT)
        Me.grpPVTInput.Controls.Add(Me.lblPVTDepth)
        Me.grpPVTInput.Controls.Add(Me.lblPVTName)
        Me.grpPVTInput.Controls.Add(Me.lstPVTName)
        Me.grpPVTInput.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPVTInput.Location = New System.Drawing.Point(16, 35)
        Me.grpPVTInput.Name = "grpPVTInput"
        Me.grpPVTInput.Size = New System.Drawing.Size(917, 487)
        Me.grpPVTInput.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPVTInput.Style.BackColorGradientAngle = 90
        Me.grpPVTInput.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPVTInput.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPVTInput.Style.BorderBottomWidth = 1
        Me.grpPVTInput.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPVTInput.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPVTInput.Style.BorderLeftWidth = 1
        Me.grpPVTInput.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPVTInput.Style.BorderRightWidth = 1
        Me.grpPVTInput.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPVTInput.Style.BorderTopWidth = 1
        Me.grpPVTInput.Style.CornerDiameter = 4
        Me.grpPVTInput.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPVTInput.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPVTInput.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPVTInput.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpPVTInput.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPVTInput.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPVTInput.TabIndex = 4
        Me.grpPVTInput.Text = "Input Fluid Property and Density Data"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.txtGradMaxDepth)
        Me.GroupPanel3.Controls.Add(Me.lblGradMaxDepth)
        Me.GroupPanel3.Controls.Add(Me.txtGradMinDepth)
        Me.GroupPanel3.Controls.Add(Me.lblGradMinDepth)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(14, 199)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(314, 108)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 23
        Me.GroupPanel3.Text = "Fix Minimum and Maximum Depths"
        '
        'txtGradMaxDepth
        '
        Me.txtGradMaxDepth.Border.Class = "TextBoxBorder"
        Me.txtGradMaxDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGradMaxDepth.Location = New System.Drawing.Point(167, 51)
        Me.txtGradMaxDepth.Name = "txtGradMaxDepth"
        Me.txtGradMaxDepth.Size = New System.Drawing.Size(115, 20)
        Me.txtGradMaxDepth.TabIndex = 20
        '
        'lblGradMaxDepth
        '
        Me.lblGradMaxDepth.BackColor = System.Drawing.Color.Transparent
        Me.lblGradMaxDepth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradMaxDepth.Location = New System.Drawing.Point(18, 50)
        Me.lblGradMaxDepth.Name = "lblGradMaxDepth"
        Me.lblGradMaxDepth.Size = New System.Drawing.Size(143, 20)
        Me.lblGradMaxDepth.TabIndex = 19
        Me.lblGradMaxDepth.Text = "Maximum Depth [ft tvdss]"
        Me.lblGradMaxDepth.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGradMinDepth
        '
        Me.txtGradMinDepth.Border.Class = "TextBoxBorder"
        Me.txtGradMinDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGradMinDepth.Location = New System.Drawing.Point(167, 22)
        Me.txtGradMinDepth.Name = "txtGradMinDepth"
    End Sub

End Class
