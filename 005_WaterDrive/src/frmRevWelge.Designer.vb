Partial Class frmRevWelge
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRevWelge))
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend10 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend11 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.btnPLiquidRate = New DevComponents.DotNetBar.ButtonItem()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.btnPOilRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPWatercut = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHOilRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHWatercut = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRWPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWOilRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWLiquidRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWWatercut = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHLiquidRate = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnWMarkerSize = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddPoints = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSelectPoints = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEndSelection = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartMain = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartMain = New DevComponents.DotNetBar.ButtonItem()
        Me.lblWYAxis = New DevComponents.DotNetBar.LabelItem()
        Me.cboWYaxis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblWXAxis = New DevComponents.DotNetBar.LabelItem()
        Me.cboWXaxis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartRates = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartTime = New DevComponents.DotNetBar.Bar()
        Me.btnRMarkerSize = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRHistory = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyPredCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyHistoryCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyWelgeCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnCalcPred = New DevComponents.DotNetBar.ButtonX()
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblEndDate = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.grpConstraints = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.gridFacCon = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grpPolyFit = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtSwec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTerm3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSweb = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTerm2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSwea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTerm1 = New DevComponents.DotNetBar.LabelX()
        Me.btnBestFit = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridWelgePrediction = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.cboPredictionChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnPMarkerSize = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPRate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridHistoryCalc = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridPredictionCalc = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnImportCSVH = New DevComponents.DotNetBar.ButtonX()
        Me.GridHistory = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GridPrediction = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnImportCSVP = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.txtSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.lblSwc = New DevComponents.DotNetBar.LabelX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.txtBoi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSor = New DevComponents.DotNetBar.LabelX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.lblBoi = New DevComponents.DotNetBar.LabelX()
        Me.txtSor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.chartRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.grpDates.SuspendLayout()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConstraints.SuspendLayout()
        CType(Me.gridFacCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPolyFit.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.gridWelgePrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel13.SuspendLayout()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.gridPredictionCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.GridPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPLiquidRate
        '
        Me.btnPLiquidRate.Name = "btnPLiquidRate"
        Me.btnPLiquidRate.Text = "Display Prediction Liquid Rate"
        '
        'btnPOilRate
        '
        Me.btnPOilRate.Name = "btnPOilRate"
        Me.btnPOilRate.Text = "Display Prediction Oil Rate"
        '
        'btnPWatercut
        '
        Me.btnPWatercut.Name = "btnPWatercut"
        Me.btnPWatercut.Text = "Display Prediction Watercut"
        '
        'btnRPrediction
        '
        Me.btnRPrediction.Name = "btnRPrediction"
        Me.btnRPrediction.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPOilRate, Me.btnPLiquidRate, Me.btnPWatercut})
        Me.btnRPrediction.Text = "Prediction"
        '
        'btnHOilRate
        '
        Me.btnHOilRate.Name = "btnHOilRate"
        Me.btnHOilRate.Text = "Display Historical Oil Rate"
        '
        'btnHWatercut
        '
        Me.btnHWatercut.Name = "btnHWatercut"
        Me.btnHWatercut.Text = "Display Historical Watercut"
        '
        'btnRWPrediction
        '
        Me.btnRWPrediction.BeginGroup = True
        Me.btnRWPrediction.Name = "btnRWPrediction"
        Me.btnRWPrediction.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWOilRate, Me.btnWLiquidRate, Me.btnWWatercut})
        Me.btnRWPrediction.Text = "Welge Prediction"
        '
        'btnWOilRate
        '
        Me.btnWOilRate.Name = "btnWOilRate"
        Me.btnWOilRate.Text = "Display Welge Predicted Oil Rate"
        '
        'btnWLiquidRate
        '
        Me.btnWLiquidRate.Name = "btnWLiquidRate"
        Me.btnWLiquidRate.Text = "Display Welge Predicted Liquid Rate"
        '
        'btnWWatercut
        '
        Me.btnWWatercut.Name = "btnWWatercut"
        Me.btnWWatercut.Text = "Display Welge Predicted Watercut"
        '
        'btnHLiquidRate
        '
        Me.btnHLiquidRate.Name = "btnHLiquidRate"
        Me.btnHLiquidRate.Text = "Display Historical Liquid Rate"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.chartMain)
        Me.TabControlPanel8.Controls.Add(Me.Bar1)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(828, 540)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 2
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'chartMain
        '
        ChartArea9.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea9)
        Me.chartMain.Dock = System.Windows.Forms.DockStyle.Fill
        Legend9.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend9)
        Me.chartMain.Location = New System.Drawing.Point(1, 29)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(826, 510)
        Me.chartMain.TabIndex = 17
        Me.chartMain.Text = "Chart1"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Images = Me.ImageList2
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWMarkerSize, Me.btnAddPoints, Me.btnCopyChartMain, Me.btnSaveChartMain, Me.lblWYAxis, Me.cboWYaxis, Me.lblWXAxis, Me.cboWXaxis})
        Me.Bar1.Location = New System.Drawing.Point(1, 1)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(826, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 6
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "smallShortcut.png")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "pdf.png")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        '
        'btnWMarkerSize
        '
        Me.btnWMarkerSize.Icon = CType(resources.GetObject("btnWMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnWMarkerSize.Name = "btnWMarkerSize"
        Me.btnWMarkerSize.Text = "ButtonItem1"
        Me.btnWMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnAddPoints
        '
        Me.btnAddPoints.BeginGroup = True
        Me.btnAddPoints.Name = "btnAddPoints"
        Me.btnAddPoints.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSelectPoints, Me.btnEndSelection})
        Me.btnAddPoints.Text = "Add Extrapolation Points"
        '
        'btnSelectPoints
        '
        Me.btnSelectPoints.Icon = CType(resources.GetObject("btnSelectPoints.Icon"), System.Drawing.Icon)
        Me.btnSelectPoints.Name = "btnSelectPoints"
        Me.btnSelectPoints.Text = "Select Points"
        '
        'btnEndSelection
        '
        Me.btnEndSelection.BeginGroup = True
        Me.btnEndSelection.Name = "btnEndSelection"
        Me.btnEndSelection.Text = "End Selection"
        '
        'btnCopyChartMain
        '
        Me.btnCopyChartMain.BeginGroup = True
        Me.btnCopyChartMain.ImageIndex = 5
        Me.btnCopyChartMain.Name = "btnCopyChartMain"
        Me.btnCopyChartMain.Text = "ButtonItem9"
        Me.btnCopyChartMain.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartMain
        '
        Me.btnSaveChartMain.ImageIndex = 2
        Me.btnSaveChartMain.Name = "btnSaveChartMain"
        Me.btnSaveChartMain.Text = "btnSaveChartMain"
        Me.btnSaveChartMain.Tooltip = "Save Chart to File"
        '
        'lblWYAxis
        '
        Me.lblWYAxis.BeginGroup = True
        Me.lblWYAxis.Name = "lblWYAxis"
        Me.lblWYAxis.Text = " Y Axis"
        '
        'cboWYaxis
        '
        Me.cboWYaxis.CanCustomize = False
        Me.cboWYaxis.Caption = "Y Axis"
        Me.cboWYaxis.ComboWidth = 140
        Me.cboWYaxis.DropDownHeight = 106
        Me.cboWYaxis.ItemHeight = 17
        Me.cboWYaxis.Name = "cboWYaxis"
        '
        'lblWXAxis
        '
        Me.lblWXAxis.Name = "lblWXAxis"
        Me.lblWXAxis.Text = " X Axis"
        '
        'cboWXaxis
        '
        Me.cboWXaxis.ComboWidth = 140
        Me.cboWXaxis.DropDownHeight = 106
        Me.cboWXaxis.ItemHeight = 17
        Me.cboWXaxis.Name = "cboWXaxis"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Welge Fractional Flow"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Time Series"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.chartRates)
        Me.TabControlPanel7.Controls.Add(Me.barChartTime)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(828, 540)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 1
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'chartRates
        '
        ChartArea10.Name = "ChartArea1"
        Me.chartRates.ChartAreas.Add(ChartArea10)
        Me.chartRates.Dock = System.Windows.Forms.DockStyle.Fill
        Legend10.Name = "Legend1"
        Me.chartRates.Legends.Add(Legend10)
        Me.chartRates.Location = New System.Drawing.Point(1, 26)
        Me.chartRates.Name = "chartRates"
        Me.chartRates.Size = New System.Drawing.Size(826, 513)
        Me.chartRates.TabIndex = 17
        Me.chartRates.Text = "Chart1"
        '
        'barChartTime
        '
        Me.barChartTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartTime.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartTime.Images = Me.ImageList2
        Me.barChartTime.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRMarkerSize, Me.btnRHistory, Me.btnRPrediction, Me.btnRWPrediction, Me.btnCopyChartRates, Me.btnSaveChartRates})
        Me.barChartTime.Location = New System.Drawing.Point(1, 1)
        Me.barChartTime.Name = "barChartTime"
        Me.barChartTime.Size = New System.Drawing.Size(826, 25)
        Me.barChartTime.Stretch = True
        Me.barChartTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartTime.TabIndex = 5
        Me.barChartTime.TabStop = False
        Me.barChartTime.Text = "Bar1"
        '
        'btnRMarkerSize
        '
        Me.btnRMarkerSize.Icon = CType(resources.GetObject("btnRMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnRMarkerSize.Name = "btnRMarkerSize"
        Me.btnRMarkerSize.Text = "ButtonItem1"
        Me.btnRMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnRHistory
        '
        Me.btnRHistory.BeginGroup = True
        Me.btnRHistory.Name = "btnRHistory"
        Me.btnRHistory.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHOilRate, Me.btnHLiquidRate, Me.btnHWatercut})
        Me.btnRHistory.Text = "History"
        '
        'btnCopyChartRates
        '
        Me.btnCopyChartRates.BeginGroup = True
        Me.btnCopyChartRates.ImageIndex = 5
        Me.btnCopyChartRates.Name = "btnCopyChartRates"
        Me.btnCopyChartRates.Text = "ButtonItem9"
        Me.btnCopyChartRates.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartRates
        '
        Me.btnSaveChartRates.ImageIndex = 2
        Me.btnSaveChartRates.Name = "btnSaveChartRates"
        Me.btnSaveChartRates.Text = "ButtonItem10"
        Me.btnSaveChartRates.Tooltip = "Save Chart to File"
        '
        'btnCopyPredCalc
        '
        Me.btnCopyPredCalc.ImageIndex = 5
        Me.btnCopyPredCalc.Name = "btnCopyPredCalc"
        Me.btnCopyPredCalc.Text = "Copy Input Prediction Calculations"
        Me.btnCopyPredCalc.Tooltip = "Copy Input History Calculations to Clipboard"
        '
        'btnCopyHistoryCalc
        '
        Me.btnCopyHistoryCalc.ImageIndex = 5
        Me.btnCopyHistoryCalc.Name = "btnCopyHistoryCalc"
        Me.btnCopyHistoryCalc.Text = "Copy Input History Calculations"
        Me.btnCopyHistoryCalc.Tooltip = "Copy Input History Calculations to Clipboard"
        '
        'btnCopyWelgeCalc
        '
        Me.btnCopyWelgeCalc.BeginGroup = True
        Me.btnCopyWelgeCalc.ImageIndex = 5
        Me.btnCopyWelgeCalc.Name = "btnCopyWelgeCalc"
        Me.btnCopyWelgeCalc.Text = "Copy Welge Prediction Calculations"
        Me.btnCopyWelgeCalc.Tooltip = "Copy Welge Prediction Calculations to Clipboard"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyHistoryCalc, Me.btnCopyPredCalc, Me.btnCopyWelgeCalc})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        '
        '
        '
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(20, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(830, 586)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TabControl5)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(830, 564)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabControl5
        '
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Controls.Add(Me.TabControlPanel13)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(828, 562)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl5.TabIndex = 2
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Tabs.Add(Me.TabItem12)
        Me.TabControl5.Tabs.Add(Me.TabItem13)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.btnCalcPred)
        Me.TabControlPanel11.Controls.Add(Me.grpDates)
        Me.TabControlPanel11.Controls.Add(Me.grpConstraints)
        Me.TabControlPanel11.Controls.Add(Me.grpPolyFit)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(828, 540)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 1
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'btnCalcPred
        '
        Me.btnCalcPred.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcPred.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcPred.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalcPred.Location = New System.Drawing.Point(721, 488)
        Me.btnCalcPred.Name = "btnCalcPred"
        Me.btnCalcPred.Size = New System.Drawing.Size(95, 25)
        Me.btnCalcPred.TabIndex = 3
        Me.btnCalcPred.Text = "Calculate"
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpDates.Controls.Add(Me.dtSEndDate)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.lblEndDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(361, 11)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(340, 124)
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
        Me.grpDates.TabIndex = 1
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'dtSEndDate
        '
        '
        '
        '
        Me.dtSEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSEndDate.ButtonDropDown.Visible = True
        Me.dtSEndDate.CustomFormat = "MMM-yyyy"
        Me.dtSEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSEndDate, True)
        Me.dtSEndDate.IsPopupCalendarOpen = False
        Me.dtSEndDate.Location = New System.Drawing.Point(131, 41)
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSEndDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSEndDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSEndDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSEndDate.Name = "dtSEndDate"
        Me.dtSEndDate.ShowUpDown = True
        Me.dtSEndDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSEndDate.TabIndex = 8
        '
        'dtSStartDate
        '
        '
        '
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM-yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(131, 15)
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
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
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSStartDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSStartDate.Name = "dtSStartDate"
        Me.dtSStartDate.ShowUpDown = True
        Me.dtSStartDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 7
        '
        'lstFrequency
        '
        Me.lstFrequency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstFrequency.ItemHeight = 14
        Me.lstFrequency.Location = New System.Drawing.Point(180, 67)
        Me.lstFrequency.MaxDropDownItems = 15
        Me.lstFrequency.Name = "lstFrequency"
        Me.lstFrequency.Size = New System.Drawing.Size(95, 20)
        Me.lstFrequency.TabIndex = 5
        '
        'lblFrequency
        '
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrequency.Location = New System.Drawing.Point(59, 66)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.PaddingRight = 2
        Me.lblFrequency.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFrequency.Size = New System.Drawing.Size(115, 21)
        Me.lblFrequency.TabIndex = 4
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEndDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(60, 41)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.PaddingRight = 2
        Me.lblEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndDate.Size = New System.Drawing.Size(65, 21)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "End Date"
        Me.lblEndDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(60, 15)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.PaddingRight = 2
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(65, 21)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpConstraints
        '
        Me.grpConstraints.BackColor = System.Drawing.Color.Transparent
        Me.grpConstraints.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpConstraints.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpConstraints.Controls.Add(Me.gridFacCon)
        Me.grpConstraints.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpConstraints.Enabled = False
        Me.grpConstraints.Location = New System.Drawing.Point(11, 150)
        Me.grpConstraints.Name = "grpConstraints"
        Me.grpConstraints.Size = New System.Drawing.Size(690, 321)
        '
        '
        '
        Me.grpConstraints.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpConstraints.Style.BackColorGradientAngle = 90
        Me.grpConstraints.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpConstraints.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderBottomWidth = 1
        Me.grpConstraints.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpConstraints.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderLeftWidth = 1
        Me.grpConstraints.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderRightWidth = 1
        Me.grpConstraints.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpConstraints.Style.BorderTopWidth = 1
        Me.grpConstraints.Style.CornerDiameter = 4
        Me.grpConstraints.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpConstraints.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpConstraints.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpConstraints.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpConstraints.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpConstraints.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpConstraints.TabIndex = 2
        Me.grpConstraints.Text = "Facilities Constraints"
        '
        'gridFacCon
        '
        Me.gridFacCon.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridFacCon.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridFacCon.AutoClipboard = True
        Me.gridFacCon.ColumnInfo = "5,0,0,0,0,85,Columns:"
        Me.gridFacCon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridFacCon.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridFacCon.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridFacCon.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacCon.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacCon.Location = New System.Drawing.Point(0, 0)
        Me.gridFacCon.Name = "gridFacCon"
        Me.gridFacCon.Rows.Count = 1001
        Me.gridFacCon.Rows.DefaultSize = 17
        Me.gridFacCon.Size = New System.Drawing.Size(684, 300)
        Me.gridFacCon.TabIndex = 199
        Me.gridFacCon.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'grpPolyFit
        '
        Me.grpPolyFit.BackColor = System.Drawing.Color.Transparent
        Me.grpPolyFit.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPolyFit.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpPolyFit.Controls.Add(Me.txtSwec)
        Me.grpPolyFit.Controls.Add(Me.lblTerm3)
        Me.grpPolyFit.Controls.Add(Me.txtSweb)
        Me.grpPolyFit.Controls.Add(Me.lblTerm2)
        Me.grpPolyFit.Controls.Add(Me.txtSwea)
        Me.grpPolyFit.Controls.Add(Me.lblTerm1)
        Me.grpPolyFit.Controls.Add(Me.btnBestFit)
        Me.grpPolyFit.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPolyFit.Location = New System.Drawing.Point(11, 11)
        Me.grpPolyFit.Name = "grpPolyFit"
        Me.grpPolyFit.Size = New System.Drawing.Size(340, 124)
        '
        '
        '
        Me.grpPolyFit.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPolyFit.Style.BackColorGradientAngle = 90
        Me.grpPolyFit.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPolyFit.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderBottomWidth = 1
        Me.grpPolyFit.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPolyFit.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderLeftWidth = 1
        Me.grpPolyFit.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderRightWidth = 1
        Me.grpPolyFit.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderTopWidth = 1
        Me.grpPolyFit.Style.CornerDiameter = 4
        Me.grpPolyFit.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPolyFit.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPolyFit.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPolyFit.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpPolyFit.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpPolyFit.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPolyFit.TabIndex = 10
        Me.grpPolyFit.Text = "Bestfit Prediction Function"
        '
        'txtSwec
        '
        Me.txtSwec.AcceptsReturn = True
        Me.txtSwec.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSwec.Border.Class = "TextBoxBorder"
        Me.txtSwec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwec, True)
        Me.txtSwec.Location = New System.Drawing.Point(129, 64)
        Me.txtSwec.MaxLength = 0
        Me.txtSwec.Name = "txtSwec"
        Me.txtSwec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwec.Size = New System.Drawing.Size(81, 20)
        Me.txtSwec.TabIndex = 159
        '
        'lblTerm3
        '
        Me.lblTerm3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTerm3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm3.Location = New System.Drawing.Point(28, 64)
        Me.lblTerm3.Name = "lblTerm3"
        Me.lblTerm3.PaddingRight = 2
        Me.lblTerm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm3.Size = New System.Drawing.Size(96, 21)
        Me.lblTerm3.TabIndex = 160
        Me.lblTerm3.Text = "Coefficient 3 "
        Me.lblTerm3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSweb
        '
        Me.txtSweb.AcceptsReturn = True
        Me.txtSweb.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSweb.Border.Class = "TextBoxBorder"
        Me.txtSweb.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSweb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSweb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSweb, True)
        Me.txtSweb.Location = New System.Drawing.Point(129, 40)
        Me.txtSweb.MaxLength = 0
        Me.txtSweb.Name = "txtSweb"
        Me.txtSweb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSweb.Size = New System.Drawing.Size(81, 20)
        Me.txtSweb.TabIndex = 157
        '
        'lblTerm2
        '
        Me.lblTerm2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm2.Location = New System.Drawing.Point(28, 40)
        Me.lblTerm2.Name = "lblTerm2"
        Me.lblTerm2.PaddingRight = 2
        Me.lblTerm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm2.Size = New System.Drawing.Size(96, 21)
        Me.lblTerm2.TabIndex = 158
        Me.lblTerm2.Text = "Coefficient 2 "
        Me.lblTerm2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSwea
        '
        Me.txtSwea.AcceptsReturn = True
        Me.txtSwea.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSwea.Border.Class = "TextBoxBorder"
        Me.txtSwea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwea, True)
        Me.txtSwea.Location = New System.Drawing.Point(129, 15)
        Me.txtSwea.MaxLength = 0
        Me.txtSwea.Name = "txtSwea"
        Me.txtSwea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwea.Size = New System.Drawing.Size(81, 20)
        Me.txtSwea.TabIndex = 155
        '
        'lblTerm1
        '
        Me.lblTerm1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm1.Location = New System.Drawing.Point(28, 15)
        Me.lblTerm1.Name = "lblTerm1"
        Me.lblTerm1.PaddingRight = 2
        Me.lblTerm1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm1.Size = New System.Drawing.Size(96, 21)
        Me.lblTerm1.TabIndex = 156
        Me.lblTerm1.Text = "Coefficient 1 "
        Me.lblTerm1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnBestFit
        '
        Me.btnBestFit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBestFit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBestFit.Location = New System.Drawing.Point(225, 39)
        Me.btnBestFit.Name = "btnBestFit"
        Me.btnBestFit.Size = New System.Drawing.Size(95, 25)
        Me.btnBestFit.TabIndex = 120
        Me.btnBestFit.Text = "Best Fit"
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Prediction Setup"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.gridWelgePrediction)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(828, 540)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 2
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'gridWelgePrediction
        '
        Me.gridWelgePrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridWelgePrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWelgePrediction.AutoClipboard = True
        Me.gridWelgePrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridWelgePrediction, Me.ctmnuTable)
        Me.gridWelgePrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWelgePrediction.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridWelgePrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridWelgePrediction.Location = New System.Drawing.Point(1, 1)
        Me.gridWelgePrediction.Name = "gridWelgePrediction"
        Me.gridWelgePrediction.Rows.Count = 41
        Me.gridWelgePrediction.Rows.DefaultSize = 17
        Me.gridWelgePrediction.Size = New System.Drawing.Size(826, 538)
        Me.gridWelgePrediction.TabIndex = 198
        Me.gridWelgePrediction.Visible = False
        Me.gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Prediction Results - Table"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel13.Controls.Add(Me.Bar2)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(828, 540)
        Me.TabControlPanel13.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel13.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel13.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel13.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel13.Style.GradientAngle = 90
        Me.TabControlPanel13.TabIndex = 3
        Me.TabControlPanel13.TabItem = Me.TabItem13
        '
        'ChartPrediction
        '
        ChartArea11.Name = "ChartArea1"
        Me.ChartPrediction.ChartAreas.Add(ChartArea11)
        Me.ChartPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Legend11.Name = "Legend1"
        Me.ChartPrediction.Legends.Add(Legend11)
        Me.ChartPrediction.Location = New System.Drawing.Point(1, 29)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(826, 510)
        Me.ChartPrediction.TabIndex = 18
        Me.ChartPrediction.Text = "Chart1"
        '
        'Bar2
        '
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Images = Me.ImageList2
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPredictionChart, Me.btnPMarkerSize, Me.ButtonItem2, Me.btnCopyChartPrediction, Me.btnSaveChartPrediction})
        Me.Bar2.Location = New System.Drawing.Point(1, 1)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(826, 28)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 9
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar1"
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.ComboWidth = 235
        Me.cboPredictionChart.DropDownHeight = 106
        Me.cboPredictionChart.ItemHeight = 17
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnPMarkerSize
        '
        Me.btnPMarkerSize.Icon = CType(resources.GetObject("btnPMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnPMarkerSize.Name = "btnPMarkerSize"
        Me.btnPMarkerSize.Tooltip = "Change Marker Size"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.BeginGroup = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHRate, Me.btnPRate})
        Me.ButtonItem2.Text = "Display"
        '
        'btnHRate
        '
        Me.btnHRate.Name = "btnHRate"
        Me.btnHRate.Text = "Display Historical Rate"
        '
        'btnPRate
        '
        Me.btnPRate.Name = "btnPRate"
        Me.btnPRate.Text = "Display Prediction Rate"
        '
        'btnCopyChartPrediction
        '
        Me.btnCopyChartPrediction.BeginGroup = True
        Me.btnCopyChartPrediction.ImageIndex = 5
        Me.btnCopyChartPrediction.Name = "btnCopyChartPrediction"
        Me.btnCopyChartPrediction.Text = "btnCopyChartPrediction"
        Me.btnCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartPrediction
        '
        Me.btnSaveChartPrediction.ImageIndex = 2
        Me.btnSaveChartPrediction.Name = "btnSaveChartPrediction"
        Me.btnSaveChartPrediction.Text = "btnSaveChartPrediction"
        Me.btnSaveChartPrediction.Tooltip = "Save Chart to File"
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Prediction Results - Chart"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Welge Prediction"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl4)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(830, 564)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Controls.Add(Me.TabControlPanel9)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(828, 562)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl4.TabIndex = 1
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Tabs.Add(Me.TabItem9)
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
        Me.TabControlPanel10.Size = New System.Drawing.Size(828, 540)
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
        'gridHistoryCalc
        '
        Me.gridHistoryCalc.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridHistoryCalc.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridHistoryCalc.AutoClipboard = True
        Me.gridHistoryCalc.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridHistoryCalc, Me.ctmnuTable)
        Me.gridHistoryCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridHistoryCalc.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridHistoryCalc.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridHistoryCalc.Location = New System.Drawing.Point(1, 1)
        Me.gridHistoryCalc.Name = "gridHistoryCalc"
        Me.gridHistoryCalc.Rows.Count = 41
        Me.gridHistoryCalc.Rows.DefaultSize = 17
        Me.gridHistoryCalc.Size = New System.Drawing.Size(826, 538)
        Me.gridHistoryCalc.TabIndex = 197
        Me.gridHistoryCalc.Visible = False
        Me.gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Historical Data"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.gridPredictionCalc)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(828, 540)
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
        'gridPredictionCalc
        '
        Me.gridPredictionCalc.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridPredictionCalc.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridPredictionCalc.AutoClipboard = True
        Me.gridPredictionCalc.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridPredictionCalc, Me.ctmnuTable)
        Me.gridPredictionCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPredictionCalc.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridPredictionCalc.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridPredictionCalc.Location = New System.Drawing.Point(1, 1)
        Me.gridPredictionCalc.Name = "gridPredictionCalc"
        Me.gridPredictionCalc.Rows.Count = 41
        Me.gridPredictionCalc.Rows.DefaultSize = 17
        Me.gridPredictionCalc.Size = New System.Drawing.Size(826, 538)
        Me.gridPredictionCalc.TabIndex = 198
        Me.gridPredictionCalc.Visible = False
        Me.gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Prediction Data"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Tables"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl3)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(830, 564)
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
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel7)
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(828, 562)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl3.TabIndex = 0
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem7)
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Charts"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ContextMenuBar1)
        Me.TabControlPanel1.Controls.Add(Me.TabControl2)
        Me.TabControlPanel1.Controls.Add(Me.txtSTOOIP)
        Me.TabControlPanel1.Controls.Add(Me.lblSTOOIP)
        Me.TabControlPanel1.Controls.Add(Me.lblSwc)
        Me.TabControlPanel1.Controls.Add(Me.lblBw)
        Me.TabControlPanel1.Controls.Add(Me.txtBoi)
        Me.TabControlPanel1.Controls.Add(Me.lblSor)
        Me.TabControlPanel1.Controls.Add(Me.txtBw)
        Me.TabControlPanel1.Controls.Add(Me.txtSwc)
        Me.TabControlPanel1.Controls.Add(Me.btnCalculate)
        Me.TabControlPanel1.Controls.Add(Me.lblBoi)
        Me.TabControlPanel1.Controls.Add(Me.txtSor)
        Me.TabControlPanel1.Controls.Add(Me.lblBo)
        Me.TabControlPanel1.Controls.Add(Me.txtBo)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(830, 564)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(41, 209)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(148, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 162
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Location = New System.Drawing.Point(280, 14)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(510, 506)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl2.TabIndex = 161
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.btnImportCSVH)
        Me.TabControlPanel5.Controls.Add(Me.GridHistory)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(510, 484)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'btnImportCSVH
        '
        Me.btnImportCSVH.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSVH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSVH.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnImportCSVH.Location = New System.Drawing.Point(399, 445)
        Me.btnImportCSVH.Name = "btnImportCSVH"
        Me.btnImportCSVH.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSVH.TabIndex = 0
        Me.btnImportCSVH.Text = "Import CSV"
        '
        'GridHistory
        '
        Me.GridHistory.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.GridHistory.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.GridHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHistory.AutoClipboard = True
        Me.GridHistory.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.GridHistory.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.GridHistory.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.GridHistory.Location = New System.Drawing.Point(4, 4)
        Me.GridHistory.Name = "GridHistory"
        Me.GridHistory.Rows.Count = 5001
        Me.GridHistory.Rows.DefaultSize = 17
        Me.GridHistory.Size = New System.Drawing.Size(495, 436)
        Me.GridHistory.TabIndex = 196
        Me.GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Historical Data"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.GridPrediction)
        Me.TabControlPanel6.Controls.Add(Me.btnImportCSVP)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(510, 484)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'GridPrediction
        '
        Me.GridPrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.GridPrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.GridPrediction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPrediction.AutoClipboard = True
        Me.GridPrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.GridPrediction.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.GridPrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.GridPrediction.Location = New System.Drawing.Point(4, 4)
        Me.GridPrediction.Name = "GridPrediction"
        Me.GridPrediction.Rows.Count = 5001
        Me.GridPrediction.Rows.DefaultSize = 17
        Me.GridPrediction.Size = New System.Drawing.Size(495, 436)
        Me.GridPrediction.TabIndex = 195
        Me.GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnImportCSVP
        '
        Me.btnImportCSVP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSVP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSVP.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnImportCSVP.Location = New System.Drawing.Point(399, 445)
        Me.btnImportCSVP.Name = "btnImportCSVP"
        Me.btnImportCSVP.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSVP.TabIndex = 0
        Me.btnImportCSVP.Text = "Import CSV"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Prediction Data"
        '
        'txtSTOOIP
        '
        Me.txtSTOOIP.AcceptsReturn = True
        Me.txtSTOOIP.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSTOOIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTOOIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSTOOIP, True)
        Me.txtSTOOIP.Location = New System.Drawing.Point(180, 14)
        Me.txtSTOOIP.MaxLength = 0
        Me.txtSTOOIP.Name = "txtSTOOIP"
        Me.txtSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTOOIP.Size = New System.Drawing.Size(81, 20)
        Me.txtSTOOIP.TabIndex = 0
        '
        'lblSTOOIP
        '
        Me.lblSTOOIP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIP.Location = New System.Drawing.Point(15, 14)
        Me.lblSTOOIP.Name = "lblSTOOIP"
        Me.lblSTOOIP.PaddingRight = 2
        Me.lblSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIP.Size = New System.Drawing.Size(160, 21)
        Me.lblSTOOIP.TabIndex = 154
        Me.lblSTOOIP.Text = "STOOIP [mmstb]"
        Me.lblSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwc.Location = New System.Drawing.Point(15, 129)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwc.Size = New System.Drawing.Size(160, 21)
        Me.lblSwc.TabIndex = 158
        Me.lblSwc.Text = "Swc, fraction"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBw.Location = New System.Drawing.Point(15, 94)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.PaddingRight = 2
        Me.lblBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBw.Size = New System.Drawing.Size(160, 21)
        Me.lblBw.TabIndex = 151
        Me.lblBw.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBoi
        '
        Me.txtBoi.AcceptsReturn = True
        Me.txtBoi.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBoi.Border.Class = "TextBoxBorder"
        Me.txtBoi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBoi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBoi, True)
        Me.txtBoi.Location = New System.Drawing.Point(180, 44)
        Me.txtBoi.MaxLength = 0
        Me.txtBoi.Name = "txtBoi"
        Me.txtBoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoi.Size = New System.Drawing.Size(81, 20)
        Me.txtBoi.TabIndex = 1
        '
        'lblSor
        '
        Me.lblSor.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSor.Location = New System.Drawing.Point(15, 154)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.PaddingRight = 2
        Me.lblSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSor.Size = New System.Drawing.Size(160, 21)
        Me.lblSor.TabIndex = 159
        Me.lblSor.Text = "Sor, fraction"
        Me.lblSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBw
        '
        Me.txtBw.AcceptsReturn = True
        Me.txtBw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBw.Border.Class = "TextBoxBorder"
        Me.txtBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBw, True)
        Me.txtBw.Location = New System.Drawing.Point(180, 94)
        Me.txtBw.MaxLength = 0
        Me.txtBw.Name = "txtBw"
        Me.txtBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBw.Size = New System.Drawing.Size(81, 20)
        Me.txtBw.TabIndex = 3
        '
        'txtSwc
        '
        Me.txtSwc.AcceptsReturn = True
        Me.txtSwc.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSwc.Border.Class = "TextBoxBorder"
        Me.txtSwc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwc, True)
        Me.txtSwc.Location = New System.Drawing.Point(180, 129)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(81, 20)
        Me.txtSwc.TabIndex = 4
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(695, 526)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 160
        Me.btnCalculate.Text = "Calculate"
        '
        'lblBoi
        '
        Me.lblBoi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBoi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBoi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBoi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoi.Location = New System.Drawing.Point(15, 44)
        Me.lblBoi.Name = "lblBoi"
        Me.lblBoi.PaddingRight = 2
        Me.lblBoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBoi.Size = New System.Drawing.Size(160, 21)
        Me.lblBoi.TabIndex = 153
        Me.lblBoi.Text = "Initial Oil FVF, Bo [rb/stb]"
        Me.lblBoi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSor
        '
        Me.txtSor.AcceptsReturn = True
        Me.txtSor.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSor.Border.Class = "TextBoxBorder"
        Me.txtSor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSor, True)
        Me.txtSor.Location = New System.Drawing.Point(180, 154)
        Me.txtSor.MaxLength = 0
        Me.txtSor.Name = "txtSor"
        Me.txtSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSor.Size = New System.Drawing.Size(81, 20)
        Me.txtSor.TabIndex = 5
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(15, 69)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(160, 21)
        Me.lblBo.TabIndex = 150
        Me.lblBo.Text = "Current Oil FVF, Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBo
        '
        Me.txtBo.AcceptsReturn = True
        Me.txtBo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBo.Border.Class = "TextBoxBorder"
        Me.txtBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(180, 69)
        Me.txtBo.MaxLength = 0
        Me.txtBo.Name = "txtBo"
        Me.txtBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBo.Size = New System.Drawing.Size(81, 20)
        Me.txtBo.TabIndex = 2
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        Me.ControlContainerItem1.Text = "ControlContainerItem1"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Metric Units"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(872, 662)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(872, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 2
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        '
        'btnOpen
        '
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnPDF
        '
        Me.btnPDF.Enabled = False
        Me.btnPDF.ImageIndex = 11
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "ButtonItem5"
        Me.btnPDF.Tooltip = "Create Adobe PDF Report"
        '
        'btnExcel
        '
        Me.btnExcel.Enabled = False
        Me.btnExcel.ImageIndex = 10
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "ButtonItem6"
        Me.btnExcel.Tooltip = "Create Microsoft Excel Report"
        '
        'cboAppUnits
        '
        Me.cboAppUnits.ComboWidth = 120
        Me.cboAppUnits.DropDownHeight = 106
        Me.cboAppUnits.ItemHeight = 17
        Me.cboAppUnits.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cboAppUnits.Name = "cboAppUnits"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Oilfield Units"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClose.Location = New System.Drawing.Point(742, 625)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System)
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'frmRevWelge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 662)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRevWelge"
        Me.Text = APP_NAME
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.chartRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConstraints.ResumeLayout(False)
        CType(Me.gridFacCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPolyFit.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.gridWelgePrediction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel13.ResumeLayout(False)
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.gridPredictionCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        CType(Me.GridPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
