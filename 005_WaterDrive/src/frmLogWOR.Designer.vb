Imports C1.C1Pdf
Imports C1.C1Excel
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms

Partial Class frmLogWOR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogWOR))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.gridMidPrediction = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gridHistoryCalc = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gridLowPrediction = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gridHighPrediction = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyHistoryCalc = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyMidPredCalc = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyLowPredCalc = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyHighPredCalc = New DevComponents.DotNetBar.ButtonItem
        Me.mnuBar = New DevComponents.DotNetBar.Bar
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblSTOOIP = New DevComponents.DotNetBar.LabelX
        Me.btnImportCSVH = New DevComponents.DotNetBar.ButtonX
        Me.GridHistory = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.barChart = New DevComponents.DotNetBar.Bar
        Me.cboHistoryChart = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnFitMidTrend = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.btnFitMidSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnFitMidEndSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnFitLowTrend = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.btnFitLowSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnFitLowEndSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnFitHighTrend = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.btnFitHighSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnFitHighEndSelect = New DevComponents.DotNetBar.ButtonItem
        Me.btnMarkerSize = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyChartHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveChartHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnYAxis = New DevComponents.DotNetBar.ButtonItem
        Me.btnYAxisLinear = New DevComponents.DotNetBar.ButtonItem
        Me.btnYAxisLog = New DevComponents.DotNetBar.ButtonItem
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalcPred = New DevComponents.DotNetBar.ButtonX
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX
        Me.lblEndDate = New DevComponents.DotNetBar.LabelX
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX
        Me.grpLogWORSettings = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.chkLowPrediction = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkMidPrediction = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkHighPrediction = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtHigh_RemRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMid_RemRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLow_RemRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblRemainingRecovery = New DevComponents.DotNetBar.LabelX
        Me.txtHigh_UltRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMid_UltRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLow_UltRec = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblUltimateRecovery = New DevComponents.DotNetBar.LabelX
        Me.btnQuickPrediction = New DevComponents.DotNetBar.ButtonX
        Me.lblHIGHValues = New DevComponents.DotNetBar.LabelX
        Me.txtHighPredRate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboHighConvertTime = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtHighGradient = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHighFinalValue = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHighIntercept = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboHighInitialValue = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblLOWValues = New DevComponents.DotNetBar.LabelX
        Me.txtLowPredRate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboLowConvertTime = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtLowGradient = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLowFinalValue = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtLowIntercept = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboLowInitialValue = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblMIDValues = New DevComponents.DotNetBar.LabelX
        Me.txtMidPredRate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblPredRate = New DevComponents.DotNetBar.LabelX
        Me.lblConvertTime = New DevComponents.DotNetBar.LabelX
        Me.cboMidConvertTime = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtMidGradient = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMidFinalValue = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblGradient = New DevComponents.DotNetBar.LabelX
        Me.lblFinalValue = New DevComponents.DotNetBar.LabelX
        Me.lblIntercept = New DevComponents.DotNetBar.LabelX
        Me.lblInitialValue = New DevComponents.DotNetBar.LabelX
        Me.txtMidIntercept = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboMidInitialValue = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.BarPrediction = New DevComponents.DotNetBar.Bar
        Me.cboHistory = New DevComponents.DotNetBar.ComboBoxItem
        Me.cboPredictionChart = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnPredMarkerSize = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyChartPred = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveChartPred = New DevComponents.DotNetBar.ButtonItem
        Me.btnPredYAxis = New DevComponents.DotNetBar.ButtonItem
        Me.btnPredYAxisLinear = New DevComponents.DotNetBar.ButtonItem
        Me.btnPredYAxisLog = New DevComponents.DotNetBar.ButtonItem
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabMidPrediction = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabHighPrediction = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabLowPrediction = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        CType(Me.gridMidPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLowPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridHighPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.grpLogWORSettings.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.SuspendLayout()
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
        'gridMidPrediction
        '
        Me.gridMidPrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridMidPrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridMidPrediction.AutoClipboard = True
        Me.gridMidPrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridMidPrediction, Me.ctmnuTable)
        Me.gridMidPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridMidPrediction.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridMidPrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridMidPrediction.Location = New System.Drawing.Point(1, 1)
        Me.gridMidPrediction.Name = "gridMidPrediction"
        Me.gridMidPrediction.Rows.Count = 41
        Me.gridMidPrediction.Rows.DefaultSize = 17
        Me.gridMidPrediction.Size = New System.Drawing.Size(830, 503)
        Me.gridMidPrediction.TabIndex = 198
        Me.gridMidPrediction.Visible = False
        Me.gridMidPrediction.VisualStyle = CType(5, C1.Win.C1FlexGrid.VisualStyle)
        '
        'gridHistoryCalc
        '
        Me.gridHistoryCalc.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridHistoryCalc.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridHistoryCalc.AutoClipboard = True
        Me.gridHistoryCalc.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridHistoryCalc, Me.ctmnuTable)
        Me.gridHistoryCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridHistoryCalc.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridHistoryCalc.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridHistoryCalc.Location = New System.Drawing.Point(1, 1)
        Me.gridHistoryCalc.Name = "gridHistoryCalc"
        Me.gridHistoryCalc.Rows.Count = 41
        Me.gridHistoryCalc.Rows.DefaultSize = 17
        Me.gridHistoryCalc.Size = New System.Drawing.Size(834, 551)
        Me.gridHistoryCalc.TabIndex = 198
        Me.gridHistoryCalc.Visible = False
        Me.gridHistoryCalc.VisualStyle = CType(5, C1.Win.C1FlexGrid.VisualStyle)
        '
        'gridLowPrediction
        '
        Me.gridLowPrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridLowPrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLowPrediction.AutoClipboard = True
        Me.gridLowPrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridLowPrediction, Me.ctmnuTable)
        Me.gridLowPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLowPrediction.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridLowPrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridLowPrediction.Location = New System.Drawing.Point(1, 1)
        Me.gridLowPrediction.Name = "gridLowPrediction"
        Me.gridLowPrediction.Rows.Count = 41
        Me.gridLowPrediction.Rows.DefaultSize = 17
        Me.gridLowPrediction.Size = New System.Drawing.Size(830, 503)
        Me.gridLowPrediction.TabIndex = 199
        Me.gridLowPrediction.Visible = False
        Me.gridLowPrediction.VisualStyle = CType(5, C1.Win.C1FlexGrid.VisualStyle)
        '
        'gridHighPrediction
        '
        Me.gridHighPrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridHighPrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridHighPrediction.AutoClipboard = True
        Me.gridHighPrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridHighPrediction, Me.ctmnuTable)
        Me.gridHighPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridHighPrediction.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.gridHighPrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridHighPrediction.Location = New System.Drawing.Point(1, 1)
        Me.gridHighPrediction.Name = "gridHighPrediction"
        Me.gridHighPrediction.Rows.Count = 41
        Me.gridHighPrediction.Rows.DefaultSize = 17
        Me.gridHighPrediction.Size = New System.Drawing.Size(830, 503)
        Me.gridHighPrediction.TabIndex = 199
        Me.gridHighPrediction.Visible = False
        Me.gridHighPrediction.VisualStyle = CType(5, C1.Win.C1FlexGrid.VisualStyle)
        '
        'odlgTextFile
        '
        '
        'sdlgTextFile
        '
        '
        'txtSTOOIP
        '
        Me.txtSTOOIP.AcceptsReturn = True
        Me.txtSTOOIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSTOOIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTOOIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSTOOIP, True)
        Me.txtSTOOIP.Location = New System.Drawing.Point(173, 8)
        Me.txtSTOOIP.MaxLength = 0
        Me.txtSTOOIP.Name = "txtSTOOIP"
        Me.txtSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTOOIP.Size = New System.Drawing.Size(81, 20)
        Me.txtSTOOIP.TabIndex = 197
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
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(878, 654)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(28, 617)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 8
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyHistoryCalc, Me.btnCopyMidPredCalc, Me.btnCopyLowPredCalc, Me.btnCopyHighPredCalc})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyHistoryCalc
        '
        Me.btnCopyHistoryCalc.ImageIndex = 5
        Me.btnCopyHistoryCalc.Name = "btnCopyHistoryCalc"
        Me.btnCopyHistoryCalc.Text = "Copy Historical Calculations Table"
        Me.btnCopyHistoryCalc.Tooltip = "Copy Historical Calculations Table to Clipboard"
        '
        'btnCopyMidPredCalc
        '
        Me.btnCopyMidPredCalc.BeginGroup = True
        Me.btnCopyMidPredCalc.ImageIndex = 5
        Me.btnCopyMidPredCalc.Name = "btnCopyMidPredCalc"
        Me.btnCopyMidPredCalc.Text = "Copy Mid Prediction Calculations Table"
        Me.btnCopyMidPredCalc.Tooltip = "Copy Mid Prediction Calculations Table to Clipboard"
        '
        'btnCopyLowPredCalc
        '
        Me.btnCopyLowPredCalc.ImageIndex = 5
        Me.btnCopyLowPredCalc.Name = "btnCopyLowPredCalc"
        Me.btnCopyLowPredCalc.Text = "Copy Low Prediction Calculations Table"
        Me.btnCopyLowPredCalc.Tooltip = "Copy Low Prediction Calculations Table to Clipboard"
        '
        'btnCopyHighPredCalc
        '
        Me.btnCopyHighPredCalc.ImageIndex = 5
        Me.btnCopyHighPredCalc.Name = "btnCopyHighPredCalc"
        Me.btnCopyHighPredCalc.Text = "Copy High Prediction Calculations Table"
        Me.btnCopyHighPredCalc.Tooltip = "Copy High Prediction Calculations Table to Clipboard"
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
        Me.mnuBar.Size = New System.Drawing.Size(878, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 3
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
        Me.cboAppUnits.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.cboAppUnits.Name = "cboAppUnits"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Oilfield Units"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Metric Units"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Location = New System.Drawing.Point(20, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(836, 575)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.txtSTOOIP)
        Me.TabControlPanel1.Controls.Add(Me.lblSTOOIP)
        Me.TabControlPanel1.Controls.Add(Me.btnImportCSVH)
        Me.TabControlPanel1.Controls.Add(Me.GridHistory)
        Me.TabControlPanel1.Controls.Add(Me.btnCalculate)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(836, 553)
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
        'lblSTOOIP
        '
        Me.lblSTOOIP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIP.Location = New System.Drawing.Point(8, 8)
        Me.lblSTOOIP.Name = "lblSTOOIP"
        Me.lblSTOOIP.PaddingRight = 2
        Me.lblSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIP.Size = New System.Drawing.Size(160, 21)
        Me.lblSTOOIP.TabIndex = 198
        Me.lblSTOOIP.Text = "STOOIP [mmstb]"
        Me.lblSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnImportCSVH
        '
        Me.btnImportCSVH.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSVH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSVH.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnImportCSVH.Location = New System.Drawing.Point(8, 512)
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
        Me.GridHistory.DragMode = CType(2, C1.Win.C1FlexGrid.DragModeEnum)
        Me.GridHistory.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.GridHistory.Location = New System.Drawing.Point(8, 38)
        Me.GridHistory.Name = "GridHistory"
        Me.GridHistory.Rows.Count = 5001
        Me.GridHistory.Rows.DefaultSize = 17
        Me.GridHistory.Size = New System.Drawing.Size(818, 464)
        Me.GridHistory.TabIndex = 196
        Me.GridHistory.VisualStyle = CType(5, C1.Win.C1FlexGrid.VisualStyle)
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(728, 512)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 160
        Me.btnCalculate.Text = "Calculate"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.chartMain)
        Me.TabControlPanel2.Controls.Add(Me.barChart)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(836, 553)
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
        'chartMain
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea1)
        Me.chartMain.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend1)
        Me.chartMain.Location = New System.Drawing.Point(1, 29)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(834, 523)
        Me.chartMain.TabIndex = 16
        Me.chartMain.Text = "Chart1"
        '
        'barChart
        '
        Me.barChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChart.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChart.Images = Me.ImageList2
        Me.barChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboHistoryChart, Me.btnFitMidTrend, Me.btnFitLowTrend, Me.btnFitHighTrend, Me.btnMarkerSize, Me.btnCopyChartHistory, Me.btnSaveChartHistory, Me.btnYAxis})
        Me.barChart.Location = New System.Drawing.Point(1, 1)
        Me.barChart.Name = "barChart"
        Me.barChart.Size = New System.Drawing.Size(834, 28)
        Me.barChart.Stretch = True
        Me.barChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChart.TabIndex = 11
        Me.barChart.TabStop = False
        Me.barChart.Text = "Bar1"
        '
        'cboHistoryChart
        '
        Me.cboHistoryChart.ComboWidth = 110
        Me.cboHistoryChart.DropDownHeight = 106
        Me.cboHistoryChart.ItemHeight = 17
        Me.cboHistoryChart.Name = "cboHistoryChart"
        Me.cboHistoryChart.Tooltip = "Display Chart Type"
        '
        'btnFitMidTrend
        '
        Me.btnFitMidTrend.BeginGroup = True
        Me.btnFitMidTrend.Name = "btnFitMidTrend"
        Me.btnFitMidTrend.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.btnFitMidSelect, Me.btnFitMidEndSelect})
        Me.btnFitMidTrend.Text = "Fit Mid Trend"
        Me.btnFitMidTrend.Tooltip = "Select to Fit Mid Log(WOR) Trend"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem2.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 1
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 1
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.Text = "Mid WOR Trend"
        '
        'btnFitMidSelect
        '
        Me.btnFitMidSelect.Name = "btnFitMidSelect"
        Me.btnFitMidSelect.Text = "Select Points"
        '
        'btnFitMidEndSelect
        '
        Me.btnFitMidEndSelect.BeginGroup = True
        Me.btnFitMidEndSelect.Name = "btnFitMidEndSelect"
        Me.btnFitMidEndSelect.Text = "End Selection"
        '
        'btnFitLowTrend
        '
        Me.btnFitLowTrend.BeginGroup = True
        Me.btnFitLowTrend.Name = "btnFitLowTrend"
        Me.btnFitLowTrend.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.btnFitLowSelect, Me.btnFitLowEndSelect})
        Me.btnFitLowTrend.Text = "Fit Low Trend"
        Me.btnFitLowTrend.Tooltip = "Select to Fit Low Log(WOR) Trend"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Text = "Low WOR Trend"
        '
        'btnFitLowSelect
        '
        Me.btnFitLowSelect.Name = "btnFitLowSelect"
        Me.btnFitLowSelect.Text = "Select Points"
        '
        'btnFitLowEndSelect
        '
        Me.btnFitLowEndSelect.BeginGroup = True
        Me.btnFitLowEndSelect.Name = "btnFitLowEndSelect"
        Me.btnFitLowEndSelect.Text = "End Selection"
        '
        'btnFitHighTrend
        '
        Me.btnFitHighTrend.BeginGroup = True
        Me.btnFitHighTrend.Name = "btnFitHighTrend"
        Me.btnFitHighTrend.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.btnFitHighSelect, Me.btnFitHighEndSelect})
        Me.btnFitHighTrend.Text = "Fit High Trend"
        Me.btnFitHighTrend.Tooltip = "Select to Fit High Log(WOR) Trend"
        '
        'LabelItem3
        '
        Me.LabelItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem3.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem3.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.PaddingBottom = 1
        Me.LabelItem3.PaddingLeft = 10
        Me.LabelItem3.PaddingTop = 1
        Me.LabelItem3.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem3.Text = "High WOR Trend"
        '
        'btnFitHighSelect
        '
        Me.btnFitHighSelect.Name = "btnFitHighSelect"
        Me.btnFitHighSelect.Text = "Select Points"
        '
        'btnFitHighEndSelect
        '
        Me.btnFitHighEndSelect.BeginGroup = True
        Me.btnFitHighEndSelect.Name = "btnFitHighEndSelect"
        Me.btnFitHighEndSelect.Text = "End Selection"
        '
        'btnMarkerSize
        '
        Me.btnMarkerSize.BeginGroup = True
        Me.btnMarkerSize.Icon = CType(resources.GetObject("btnMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnMarkerSize.Name = "btnMarkerSize"
        Me.btnMarkerSize.Text = "ButtonItem1"
        Me.btnMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnCopyChartHistory
        '
        Me.btnCopyChartHistory.BeginGroup = True
        Me.btnCopyChartHistory.ImageIndex = 5
        Me.btnCopyChartHistory.Name = "btnCopyChartHistory"
        Me.btnCopyChartHistory.Text = "ButtonItem10"
        Me.btnCopyChartHistory.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartHistory
        '
        Me.btnSaveChartHistory.ImageIndex = 2
        Me.btnSaveChartHistory.Name = "btnSaveChartHistory"
        Me.btnSaveChartHistory.Text = "ButtonItem11"
        Me.btnSaveChartHistory.Tooltip = "Save Chart to File"
        '
        'btnYAxis
        '
        Me.btnYAxis.BeginGroup = True
        Me.btnYAxis.Name = "btnYAxis"
        Me.btnYAxis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinear, Me.btnYAxisLog})
        Me.btnYAxis.Text = "Set Chart Y Axis Type"
        '
        'btnYAxisLinear
        '
        Me.btnYAxisLinear.Name = "btnYAxisLinear"
        Me.btnYAxisLinear.Text = "Linear Y Axis"
        '
        'btnYAxisLog
        '
        Me.btnYAxisLog.Name = "btnYAxisLog"
        Me.btnYAxisLog.Text = "Logarithmic Y Axis"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Charts"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TabControl5)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(836, 553)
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
        Me.TabControl5.Controls.Add(Me.TabControlPanel13)
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(834, 551)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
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
        Me.TabControlPanel11.Controls.Add(Me.grpLogWORSettings)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(834, 529)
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
        Me.btnCalcPred.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCalcPred.Location = New System.Drawing.Point(727, 486)
        Me.btnCalcPred.Name = "btnCalcPred"
        Me.btnCalcPred.Size = New System.Drawing.Size(95, 25)
        Me.btnCalcPred.TabIndex = 165
        Me.btnCalcPred.Text = "Calculate"
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpDates.Controls.Add(Me.dtSEndDate)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.lblEndDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(482, 356)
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
        Me.grpDates.TabIndex = 164
        Me.grpDates.Text = "Prediction Timeframe"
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
        'grpLogWORSettings
        '
        Me.grpLogWORSettings.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpLogWORSettings.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpLogWORSettings.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpLogWORSettings.Controls.Add(Me.chkLowPrediction)
        Me.grpLogWORSettings.Controls.Add(Me.chkMidPrediction)
        Me.grpLogWORSettings.Controls.Add(Me.chkHighPrediction)
        Me.grpLogWORSettings.Controls.Add(Me.txtHigh_RemRec)
        Me.grpLogWORSettings.Controls.Add(Me.txtMid_RemRec)
        Me.grpLogWORSettings.Controls.Add(Me.txtLow_RemRec)
        Me.grpLogWORSettings.Controls.Add(Me.lblRemainingRecovery)
        Me.grpLogWORSettings.Controls.Add(Me.txtHigh_UltRec)
        Me.grpLogWORSettings.Controls.Add(Me.txtMid_UltRec)
        Me.grpLogWORSettings.Controls.Add(Me.txtLow_UltRec)
        Me.grpLogWORSettings.Controls.Add(Me.lblUltimateRecovery)
        Me.grpLogWORSettings.Controls.Add(Me.btnQuickPrediction)
        Me.grpLogWORSettings.Controls.Add(Me.lblHIGHValues)
        Me.grpLogWORSettings.Controls.Add(Me.txtHighPredRate)
        Me.grpLogWORSettings.Controls.Add(Me.cboHighConvertTime)
        Me.grpLogWORSettings.Controls.Add(Me.txtHighGradient)
        Me.grpLogWORSettings.Controls.Add(Me.txtHighFinalValue)
        Me.grpLogWORSettings.Controls.Add(Me.txtHighIntercept)
        Me.grpLogWORSettings.Controls.Add(Me.cboHighInitialValue)
        Me.grpLogWORSettings.Controls.Add(Me.lblLOWValues)
        Me.grpLogWORSettings.Controls.Add(Me.txtLowPredRate)
        Me.grpLogWORSettings.Controls.Add(Me.cboLowConvertTime)
        Me.grpLogWORSettings.Controls.Add(Me.txtLowGradient)
        Me.grpLogWORSettings.Controls.Add(Me.txtLowFinalValue)
        Me.grpLogWORSettings.Controls.Add(Me.txtLowIntercept)
        Me.grpLogWORSettings.Controls.Add(Me.cboLowInitialValue)
        Me.grpLogWORSettings.Controls.Add(Me.lblMIDValues)
        Me.grpLogWORSettings.Controls.Add(Me.txtMidPredRate)
        Me.grpLogWORSettings.Controls.Add(Me.lblPredRate)
        Me.grpLogWORSettings.Controls.Add(Me.lblConvertTime)
        Me.grpLogWORSettings.Controls.Add(Me.cboMidConvertTime)
        Me.grpLogWORSettings.Controls.Add(Me.txtMidGradient)
        Me.grpLogWORSettings.Controls.Add(Me.txtMidFinalValue)
        Me.grpLogWORSettings.Controls.Add(Me.lblGradient)
        Me.grpLogWORSettings.Controls.Add(Me.lblFinalValue)
        Me.grpLogWORSettings.Controls.Add(Me.lblIntercept)
        Me.grpLogWORSettings.Controls.Add(Me.lblInitialValue)
        Me.grpLogWORSettings.Controls.Add(Me.txtMidIntercept)
        Me.grpLogWORSettings.Controls.Add(Me.cboMidInitialValue)
        Me.grpLogWORSettings.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpLogWORSettings.Location = New System.Drawing.Point(15, 15)
        Me.grpLogWORSettings.Name = "grpLogWORSettings"
        Me.grpLogWORSettings.Size = New System.Drawing.Size(807, 328)
        '
        '
        '
        Me.grpLogWORSettings.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpLogWORSettings.Style.BackColorGradientAngle = 90
        Me.grpLogWORSettings.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpLogWORSettings.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLogWORSettings.Style.BorderBottomWidth = 1
        Me.grpLogWORSettings.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpLogWORSettings.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLogWORSettings.Style.BorderLeftWidth = 1
        Me.grpLogWORSettings.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLogWORSettings.Style.BorderRightWidth = 1
        Me.grpLogWORSettings.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLogWORSettings.Style.BorderTopWidth = 1
        Me.grpLogWORSettings.Style.CornerDiameter = 4
        Me.grpLogWORSettings.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpLogWORSettings.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpLogWORSettings.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpLogWORSettings.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpLogWORSettings.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpLogWORSettings.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpLogWORSettings.TabIndex = 0
        Me.grpLogWORSettings.Text = "Log(WOR) Prediction Settings"
        '
        'chkLowPrediction
        '
        '
        '
        '
        Me.chkLowPrediction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkLowPrediction.Checked = True
        Me.chkLowPrediction.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLowPrediction.CheckValue = "Y"
        Me.chkLowPrediction.Location = New System.Drawing.Point(226, 11)
        Me.chkLowPrediction.Name = "chkLowPrediction"
        Me.chkLowPrediction.Size = New System.Drawing.Size(151, 19)
        Me.chkLowPrediction.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkLowPrediction.TabIndex = 190
        Me.chkLowPrediction.Text = "Calculate Low Trend ?"
        '
        'chkMidPrediction
        '
        '
        '
        '
        Me.chkMidPrediction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkMidPrediction.Checked = True
        Me.chkMidPrediction.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMidPrediction.CheckValue = "Y"
        Me.chkMidPrediction.Location = New System.Drawing.Point(383, 11)
        Me.chkMidPrediction.Name = "chkMidPrediction"
        Me.chkMidPrediction.Size = New System.Drawing.Size(151, 19)
        Me.chkMidPrediction.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkMidPrediction.TabIndex = 189
        Me.chkMidPrediction.Text = "Calculate Mid Trend ?"
        '
        'chkHighPrediction
        '
        '
        '
        '
        Me.chkHighPrediction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHighPrediction.Checked = True
        Me.chkHighPrediction.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHighPrediction.CheckValue = "Y"
        Me.chkHighPrediction.Location = New System.Drawing.Point(540, 11)
        Me.chkHighPrediction.Name = "chkHighPrediction"
        Me.chkHighPrediction.Size = New System.Drawing.Size(151, 19)
        Me.chkHighPrediction.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkHighPrediction.TabIndex = 188
        Me.chkHighPrediction.Text = "Calculate High Trend ?"
        '
        'txtHigh_RemRec
        '
        Me.txtHigh_RemRec.AcceptsReturn = True
        Me.txtHigh_RemRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtHigh_RemRec.Border.Class = "TextBoxBorder"
        Me.txtHigh_RemRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHigh_RemRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHigh_RemRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHigh_RemRec.Location = New System.Drawing.Point(540, 271)
        Me.txtHigh_RemRec.MaxLength = 0
        Me.txtHigh_RemRec.Name = "txtHigh_RemRec"
        Me.txtHigh_RemRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHigh_RemRec.Size = New System.Drawing.Size(151, 20)
        Me.txtHigh_RemRec.TabIndex = 23
        '
        'txtMid_RemRec
        '
        Me.txtMid_RemRec.AcceptsReturn = True
        Me.txtMid_RemRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtMid_RemRec.Border.Class = "TextBoxBorder"
        Me.txtMid_RemRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMid_RemRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMid_RemRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMid_RemRec.Location = New System.Drawing.Point(383, 271)
        Me.txtMid_RemRec.MaxLength = 0
        Me.txtMid_RemRec.Name = "txtMid_RemRec"
        Me.txtMid_RemRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMid_RemRec.Size = New System.Drawing.Size(151, 20)
        Me.txtMid_RemRec.TabIndex = 15
        '
        'txtLow_RemRec
        '
        Me.txtLow_RemRec.AcceptsReturn = True
        Me.txtLow_RemRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtLow_RemRec.Border.Class = "TextBoxBorder"
        Me.txtLow_RemRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLow_RemRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLow_RemRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLow_RemRec.Location = New System.Drawing.Point(226, 271)
        Me.txtLow_RemRec.MaxLength = 0
        Me.txtLow_RemRec.Name = "txtLow_RemRec"
        Me.txtLow_RemRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLow_RemRec.Size = New System.Drawing.Size(151, 20)
        Me.txtLow_RemRec.TabIndex = 7
        '
        'lblRemainingRecovery
        '
        Me.lblRemainingRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainingRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRemainingRecovery.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRemainingRecovery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRemainingRecovery.Location = New System.Drawing.Point(18, 271)
        Me.lblRemainingRecovery.Name = "lblRemainingRecovery"
        Me.lblRemainingRecovery.PaddingRight = 2
        Me.lblRemainingRecovery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRemainingRecovery.Size = New System.Drawing.Size(185, 21)
        Me.lblRemainingRecovery.TabIndex = 187
        Me.lblRemainingRecovery.Text = "Remaining Recovery [mmstb]"
        Me.lblRemainingRecovery.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtHigh_UltRec
        '
        Me.txtHigh_UltRec.AcceptsReturn = True
        Me.txtHigh_UltRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtHigh_UltRec.Border.Class = "TextBoxBorder"
        Me.txtHigh_UltRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHigh_UltRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHigh_UltRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHigh_UltRec.Location = New System.Drawing.Point(540, 245)
        Me.txtHigh_UltRec.MaxLength = 0
        Me.txtHigh_UltRec.Name = "txtHigh_UltRec"
        Me.txtHigh_UltRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHigh_UltRec.Size = New System.Drawing.Size(151, 20)
        Me.txtHigh_UltRec.TabIndex = 22
        '
        'txtMid_UltRec
        '
        Me.txtMid_UltRec.AcceptsReturn = True
        Me.txtMid_UltRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtMid_UltRec.Border.Class = "TextBoxBorder"
        Me.txtMid_UltRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMid_UltRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMid_UltRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMid_UltRec.Location = New System.Drawing.Point(383, 245)
        Me.txtMid_UltRec.MaxLength = 0
        Me.txtMid_UltRec.Name = "txtMid_UltRec"
        Me.txtMid_UltRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMid_UltRec.Size = New System.Drawing.Size(151, 20)
        Me.txtMid_UltRec.TabIndex = 14
        '
        'txtLow_UltRec
        '
        Me.txtLow_UltRec.AcceptsReturn = True
        Me.txtLow_UltRec.BackColor = System.Drawing.SystemColors.Window
        Me.txtLow_UltRec.Border.Class = "TextBoxBorder"
        Me.txtLow_UltRec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLow_UltRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLow_UltRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLow_UltRec.Location = New System.Drawing.Point(226, 245)
        Me.txtLow_UltRec.MaxLength = 0
        Me.txtLow_UltRec.Name = "txtLow_UltRec"
        Me.txtLow_UltRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLow_UltRec.Size = New System.Drawing.Size(151, 20)
        Me.txtLow_UltRec.TabIndex = 6
        '
        'lblUltimateRecovery
        '
        Me.lblUltimateRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblUltimateRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUltimateRecovery.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUltimateRecovery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUltimateRecovery.Location = New System.Drawing.Point(18, 245)
        Me.lblUltimateRecovery.Name = "lblUltimateRecovery"
        Me.lblUltimateRecovery.PaddingRight = 2
        Me.lblUltimateRecovery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUltimateRecovery.Size = New System.Drawing.Size(185, 21)
        Me.lblUltimateRecovery.TabIndex = 183
        Me.lblUltimateRecovery.Text = "Ultimate Recovery [mmstb and %]"
        Me.lblUltimateRecovery.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnQuickPrediction
        '
        Me.btnQuickPrediction.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnQuickPrediction.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnQuickPrediction.Location = New System.Drawing.Point(700, 255)
        Me.btnQuickPrediction.Name = "btnQuickPrediction"
        Me.btnQuickPrediction.Size = New System.Drawing.Size(95, 25)
        Me.btnQuickPrediction.TabIndex = 24
        Me.btnQuickPrediction.Text = "Quick Calculate"
        '
        'lblHIGHValues
        '
        Me.lblHIGHValues.BackColor = System.Drawing.Color.Transparent
        Me.lblHIGHValues.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblHIGHValues.BackgroundStyle.BorderBottomWidth = 1
        Me.lblHIGHValues.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.lblHIGHValues.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblHIGHValues.BackgroundStyle.BorderLeftWidth = 1
        Me.lblHIGHValues.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblHIGHValues.BackgroundStyle.BorderRightWidth = 1
        Me.lblHIGHValues.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblHIGHValues.BackgroundStyle.BorderTopWidth = 1
        Me.lblHIGHValues.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHIGHValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHIGHValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHIGHValues.Location = New System.Drawing.Point(540, 39)
        Me.lblHIGHValues.Name = "lblHIGHValues"
        Me.lblHIGHValues.PaddingRight = 2
        Me.lblHIGHValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHIGHValues.Size = New System.Drawing.Size(151, 21)
        Me.lblHIGHValues.TabIndex = 181
        Me.lblHIGHValues.Text = "High Trend Values"
        Me.lblHIGHValues.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtHighPredRate
        '
        Me.txtHighPredRate.AcceptsReturn = True
        Me.txtHighPredRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtHighPredRate.Border.Class = "TextBoxBorder"
        Me.txtHighPredRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHighPredRate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHighPredRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHighPredRate.Location = New System.Drawing.Point(540, 198)
        Me.txtHighPredRate.MaxLength = 0
        Me.txtHighPredRate.Name = "txtHighPredRate"
        Me.txtHighPredRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHighPredRate.Size = New System.Drawing.Size(151, 20)
        Me.txtHighPredRate.TabIndex = 21
        '
        'cboHighConvertTime
        '
        Me.cboHighConvertTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboHighConvertTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHighConvertTime.ItemHeight = 14
        Me.cboHighConvertTime.Location = New System.Drawing.Point(540, 171)
        Me.cboHighConvertTime.Name = "cboHighConvertTime"
        Me.cboHighConvertTime.Size = New System.Drawing.Size(151, 20)
        Me.cboHighConvertTime.TabIndex = 20
        Me.cboHighConvertTime.TabStop = False
        '
        'txtHighGradient
        '
        Me.txtHighGradient.AcceptsReturn = True
        Me.txtHighGradient.BackColor = System.Drawing.SystemColors.Window
        Me.txtHighGradient.Border.Class = "TextBoxBorder"
        Me.txtHighGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHighGradient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHighGradient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHighGradient.Location = New System.Drawing.Point(540, 66)
        Me.txtHighGradient.MaxLength = 0
        Me.txtHighGradient.Name = "txtHighGradient"
        Me.txtHighGradient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHighGradient.Size = New System.Drawing.Size(151, 20)
        Me.txtHighGradient.TabIndex = 16
        '
        'txtHighFinalValue
        '
        Me.txtHighFinalValue.AcceptsReturn = True
        Me.txtHighFinalValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtHighFinalValue.Border.Class = "TextBoxBorder"
        Me.txtHighFinalValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHighFinalValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHighFinalValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHighFinalValue.Location = New System.Drawing.Point(540, 145)
        Me.txtHighFinalValue.MaxLength = 0
        Me.txtHighFinalValue.Name = "txtHighFinalValue"
        Me.txtHighFinalValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHighFinalValue.Size = New System.Drawing.Size(151, 20)
        Me.txtHighFinalValue.TabIndex = 19
        '
        'txtHighIntercept
        '
        Me.txtHighIntercept.AcceptsReturn = True
        Me.txtHighIntercept.BackColor = System.Drawing.SystemColors.Window
        Me.txtHighIntercept.Border.Class = "TextBoxBorder"
        Me.txtHighIntercept.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHighIntercept.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHighIntercept.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHighIntercept.Location = New System.Drawing.Point(540, 92)
        Me.txtHighIntercept.MaxLength = 0
        Me.txtHighIntercept.Name = "txtHighIntercept"
        Me.txtHighIntercept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHighIntercept.Size = New System.Drawing.Size(151, 20)
        Me.txtHighIntercept.TabIndex = 17
        '
        'cboHighInitialValue
        '
        Me.cboHighInitialValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboHighInitialValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHighInitialValue.ItemHeight = 14
        Me.cboHighInitialValue.Location = New System.Drawing.Point(540, 118)
        Me.cboHighInitialValue.Name = "cboHighInitialValue"
        Me.cboHighInitialValue.Size = New System.Drawing.Size(151, 20)
        Me.cboHighInitialValue.TabIndex = 18
        Me.cboHighInitialValue.TabStop = False
        '
        'lblLOWValues
        '
        Me.lblLOWValues.BackColor = System.Drawing.Color.Transparent
        Me.lblLOWValues.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblLOWValues.BackgroundStyle.BorderBottomWidth = 1
        Me.lblLOWValues.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.lblLOWValues.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblLOWValues.BackgroundStyle.BorderLeftWidth = 1
        Me.lblLOWValues.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblLOWValues.BackgroundStyle.BorderRightWidth = 1
        Me.lblLOWValues.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblLOWValues.BackgroundStyle.BorderTopWidth = 1
        Me.lblLOWValues.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLOWValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLOWValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLOWValues.Location = New System.Drawing.Point(226, 39)
        Me.lblLOWValues.Name = "lblLOWValues"
        Me.lblLOWValues.PaddingRight = 2
        Me.lblLOWValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLOWValues.Size = New System.Drawing.Size(151, 21)
        Me.lblLOWValues.TabIndex = 174
        Me.lblLOWValues.Text = "Low Trend Values"
        Me.lblLOWValues.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtLowPredRate
        '
        Me.txtLowPredRate.AcceptsReturn = True
        Me.txtLowPredRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtLowPredRate.Border.Class = "TextBoxBorder"
        Me.txtLowPredRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLowPredRate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLowPredRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLowPredRate.Location = New System.Drawing.Point(226, 198)
        Me.txtLowPredRate.MaxLength = 0
        Me.txtLowPredRate.Name = "txtLowPredRate"
        Me.txtLowPredRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLowPredRate.Size = New System.Drawing.Size(151, 20)
        Me.txtLowPredRate.TabIndex = 5
        '
        'cboLowConvertTime
        '
        Me.cboLowConvertTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLowConvertTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLowConvertTime.ItemHeight = 14
        Me.cboLowConvertTime.Location = New System.Drawing.Point(226, 171)
        Me.cboLowConvertTime.Name = "cboLowConvertTime"
        Me.cboLowConvertTime.Size = New System.Drawing.Size(151, 20)
        Me.cboLowConvertTime.TabIndex = 4
        Me.cboLowConvertTime.TabStop = False
        '
        'txtLowGradient
        '
        Me.txtLowGradient.AcceptsReturn = True
        Me.txtLowGradient.BackColor = System.Drawing.SystemColors.Window
        Me.txtLowGradient.Border.Class = "TextBoxBorder"
        Me.txtLowGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLowGradient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLowGradient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLowGradient.Location = New System.Drawing.Point(226, 66)
        Me.txtLowGradient.MaxLength = 0
        Me.txtLowGradient.Name = "txtLowGradient"
        Me.txtLowGradient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLowGradient.Size = New System.Drawing.Size(151, 20)
        Me.txtLowGradient.TabIndex = 0
        '
        'txtLowFinalValue
        '
        Me.txtLowFinalValue.AcceptsReturn = True
        Me.txtLowFinalValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtLowFinalValue.Border.Class = "TextBoxBorder"
        Me.txtLowFinalValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLowFinalValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLowFinalValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLowFinalValue.Location = New System.Drawing.Point(226, 145)
        Me.txtLowFinalValue.MaxLength = 0
        Me.txtLowFinalValue.Name = "txtLowFinalValue"
        Me.txtLowFinalValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLowFinalValue.Size = New System.Drawing.Size(151, 20)
        Me.txtLowFinalValue.TabIndex = 3
        '
        'txtLowIntercept
        '
        Me.txtLowIntercept.AcceptsReturn = True
        Me.txtLowIntercept.BackColor = System.Drawing.SystemColors.Window
        Me.txtLowIntercept.Border.Class = "TextBoxBorder"
        Me.txtLowIntercept.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLowIntercept.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLowIntercept.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLowIntercept.Location = New System.Drawing.Point(226, 92)
        Me.txtLowIntercept.MaxLength = 0
        Me.txtLowIntercept.Name = "txtLowIntercept"
        Me.txtLowIntercept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLowIntercept.Size = New System.Drawing.Size(151, 20)
        Me.txtLowIntercept.TabIndex = 1
        '
        'cboLowInitialValue
        '
        Me.cboLowInitialValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLowInitialValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLowInitialValue.ItemHeight = 14
        Me.cboLowInitialValue.Location = New System.Drawing.Point(226, 118)
        Me.cboLowInitialValue.Name = "cboLowInitialValue"
        Me.cboLowInitialValue.Size = New System.Drawing.Size(151, 20)
        Me.cboLowInitialValue.TabIndex = 2
        Me.cboLowInitialValue.TabStop = False
        '
        'lblMIDValues
        '
        Me.lblMIDValues.BackColor = System.Drawing.Color.Transparent
        Me.lblMIDValues.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMIDValues.BackgroundStyle.BorderBottomWidth = 1
        Me.lblMIDValues.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.lblMIDValues.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMIDValues.BackgroundStyle.BorderLeftWidth = 1
        Me.lblMIDValues.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMIDValues.BackgroundStyle.BorderRightWidth = 1
        Me.lblMIDValues.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMIDValues.BackgroundStyle.BorderTopWidth = 1
        Me.lblMIDValues.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMIDValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMIDValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMIDValues.Location = New System.Drawing.Point(383, 39)
        Me.lblMIDValues.Name = "lblMIDValues"
        Me.lblMIDValues.PaddingRight = 2
        Me.lblMIDValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMIDValues.Size = New System.Drawing.Size(151, 21)
        Me.lblMIDValues.TabIndex = 167
        Me.lblMIDValues.Text = "Mid Trend Values"
        Me.lblMIDValues.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMidPredRate
        '
        Me.txtMidPredRate.AcceptsReturn = True
        Me.txtMidPredRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtMidPredRate.Border.Class = "TextBoxBorder"
        Me.txtMidPredRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMidPredRate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMidPredRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMidPredRate.Location = New System.Drawing.Point(383, 198)
        Me.txtMidPredRate.MaxLength = 0
        Me.txtMidPredRate.Name = "txtMidPredRate"
        Me.txtMidPredRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMidPredRate.Size = New System.Drawing.Size(151, 20)
        Me.txtMidPredRate.TabIndex = 13
        '
        'lblPredRate
        '
        Me.lblPredRate.BackColor = System.Drawing.Color.Transparent
        Me.lblPredRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPredRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPredRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPredRate.Location = New System.Drawing.Point(43, 198)
        Me.lblPredRate.Name = "lblPredRate"
        Me.lblPredRate.PaddingRight = 2
        Me.lblPredRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPredRate.Size = New System.Drawing.Size(160, 21)
        Me.lblPredRate.TabIndex = 166
        Me.lblPredRate.Text = "Input Prediction Liquid Rate"
        Me.lblPredRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblConvertTime
        '
        Me.lblConvertTime.BackColor = System.Drawing.Color.Transparent
        Me.lblConvertTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblConvertTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConvertTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConvertTime.Location = New System.Drawing.Point(43, 171)
        Me.lblConvertTime.Name = "lblConvertTime"
        Me.lblConvertTime.PaddingRight = 2
        Me.lblConvertTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConvertTime.Size = New System.Drawing.Size(160, 21)
        Me.lblConvertTime.TabIndex = 164
        Me.lblConvertTime.Text = "Convert to Time Options "
        Me.lblConvertTime.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboMidConvertTime
        '
        Me.cboMidConvertTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMidConvertTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMidConvertTime.ItemHeight = 14
        Me.cboMidConvertTime.Location = New System.Drawing.Point(383, 171)
        Me.cboMidConvertTime.Name = "cboMidConvertTime"
        Me.cboMidConvertTime.Size = New System.Drawing.Size(151, 20)
        Me.cboMidConvertTime.TabIndex = 12
        Me.cboMidConvertTime.TabStop = False
        '
        'txtMidGradient
        '
        Me.txtMidGradient.AcceptsReturn = True
        Me.txtMidGradient.BackColor = System.Drawing.SystemColors.Window
        Me.txtMidGradient.Border.Class = "TextBoxBorder"
        Me.txtMidGradient.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMidGradient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMidGradient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMidGradient.Location = New System.Drawing.Point(383, 66)
        Me.txtMidGradient.MaxLength = 0
        Me.txtMidGradient.Name = "txtMidGradient"
        Me.txtMidGradient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMidGradient.Size = New System.Drawing.Size(151, 20)
        Me.txtMidGradient.TabIndex = 8
        '
        'txtMidFinalValue
        '
        Me.txtMidFinalValue.AcceptsReturn = True
        Me.txtMidFinalValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtMidFinalValue.Border.Class = "TextBoxBorder"
        Me.txtMidFinalValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMidFinalValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMidFinalValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMidFinalValue.Location = New System.Drawing.Point(383, 145)
        Me.txtMidFinalValue.MaxLength = 0
        Me.txtMidFinalValue.Name = "txtMidFinalValue"
        Me.txtMidFinalValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMidFinalValue.Size = New System.Drawing.Size(151, 20)
        Me.txtMidFinalValue.TabIndex = 11
        '
        'lblGradient
        '
        Me.lblGradient.BackColor = System.Drawing.Color.Transparent
        Me.lblGradient.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGradient.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGradient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGradient.Location = New System.Drawing.Point(43, 66)
        Me.lblGradient.Name = "lblGradient"
        Me.lblGradient.PaddingRight = 2
        Me.lblGradient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGradient.Size = New System.Drawing.Size(160, 21)
        Me.lblGradient.TabIndex = 156
        Me.lblGradient.Text = "Log(WOR) v's Np Gradient "
        Me.lblGradient.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFinalValue
        '
        Me.lblFinalValue.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalValue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFinalValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFinalValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinalValue.Location = New System.Drawing.Point(43, 145)
        Me.lblFinalValue.Name = "lblFinalValue"
        Me.lblFinalValue.PaddingRight = 2
        Me.lblFinalValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFinalValue.Size = New System.Drawing.Size(160, 21)
        Me.lblFinalValue.TabIndex = 162
        Me.lblFinalValue.Text = "Abandonment WOR Value "
        Me.lblFinalValue.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIntercept
        '
        Me.lblIntercept.BackColor = System.Drawing.Color.Transparent
        Me.lblIntercept.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIntercept.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIntercept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIntercept.Location = New System.Drawing.Point(43, 92)
        Me.lblIntercept.Name = "lblIntercept"
        Me.lblIntercept.PaddingRight = 2
        Me.lblIntercept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIntercept.Size = New System.Drawing.Size(160, 21)
        Me.lblIntercept.TabIndex = 158
        Me.lblIntercept.Text = "Log(WOR) v's Np Intercept "
        Me.lblIntercept.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblInitialValue
        '
        Me.lblInitialValue.BackColor = System.Drawing.Color.Transparent
        Me.lblInitialValue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInitialValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInitialValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInitialValue.Location = New System.Drawing.Point(43, 118)
        Me.lblInitialValue.Name = "lblInitialValue"
        Me.lblInitialValue.PaddingRight = 2
        Me.lblInitialValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInitialValue.Size = New System.Drawing.Size(160, 21)
        Me.lblInitialValue.TabIndex = 160
        Me.lblInitialValue.Text = "Set Initial Value from "
        Me.lblInitialValue.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtMidIntercept
        '
        Me.txtMidIntercept.AcceptsReturn = True
        Me.txtMidIntercept.BackColor = System.Drawing.SystemColors.Window
        Me.txtMidIntercept.Border.Class = "TextBoxBorder"
        Me.txtMidIntercept.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMidIntercept.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMidIntercept.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMidIntercept.Location = New System.Drawing.Point(383, 92)
        Me.txtMidIntercept.MaxLength = 0
        Me.txtMidIntercept.Name = "txtMidIntercept"
        Me.txtMidIntercept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMidIntercept.Size = New System.Drawing.Size(151, 20)
        Me.txtMidIntercept.TabIndex = 9
        '
        'cboMidInitialValue
        '
        Me.cboMidInitialValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMidInitialValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMidInitialValue.ItemHeight = 14
        Me.cboMidInitialValue.Location = New System.Drawing.Point(383, 118)
        Me.cboMidInitialValue.Name = "cboMidInitialValue"
        Me.cboMidInitialValue.Size = New System.Drawing.Size(151, 20)
        Me.cboMidInitialValue.TabIndex = 10
        Me.cboMidInitialValue.TabStop = False
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Prediction Setup"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel13.Controls.Add(Me.BarPrediction)
        Me.TabControlPanel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel13.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel13.Size = New System.Drawing.Size(834, 529)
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
        ChartArea2.Name = "ChartArea1"
        Me.ChartPrediction.ChartAreas.Add(ChartArea2)
        Me.ChartPrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.ChartPrediction.Legends.Add(Legend2)
        Me.ChartPrediction.Location = New System.Drawing.Point(1, 29)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(832, 499)
        Me.ChartPrediction.TabIndex = 16
        Me.ChartPrediction.Text = "Chart1"
        '
        'BarPrediction
        '
        Me.BarPrediction.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarPrediction.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.BarPrediction.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarPrediction.Images = Me.ImageList2
        Me.BarPrediction.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboHistory, Me.cboPredictionChart, Me.btnPredMarkerSize, Me.btnCopyChartPred, Me.btnSaveChartPred, Me.btnPredYAxis})
        Me.BarPrediction.Location = New System.Drawing.Point(1, 1)
        Me.BarPrediction.Name = "BarPrediction"
        Me.BarPrediction.Size = New System.Drawing.Size(832, 28)
        Me.BarPrediction.Stretch = True
        Me.BarPrediction.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BarPrediction.TabIndex = 12
        Me.BarPrediction.TabStop = False
        Me.BarPrediction.Text = "Bar1"
        '
        'cboHistory
        '
        Me.cboHistory.ComboWidth = 110
        Me.cboHistory.DropDownHeight = 106
        Me.cboHistory.ItemHeight = 17
        Me.cboHistory.Name = "cboHistory"
        Me.cboHistory.Tooltip = "Display Historical Production"
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.ComboWidth = 235
        Me.cboPredictionChart.DropDownHeight = 106
        Me.cboPredictionChart.DropDownWidth = 235
        Me.cboPredictionChart.ItemHeight = 17
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnPredMarkerSize
        '
        Me.btnPredMarkerSize.BeginGroup = True
        Me.btnPredMarkerSize.Icon = CType(resources.GetObject("btnPredMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnPredMarkerSize.Name = "btnPredMarkerSize"
        Me.btnPredMarkerSize.Text = "ButtonItem1"
        Me.btnPredMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnCopyChartPred
        '
        Me.btnCopyChartPred.BeginGroup = True
        Me.btnCopyChartPred.ImageIndex = 5
        Me.btnCopyChartPred.Name = "btnCopyChartPred"
        Me.btnCopyChartPred.Text = "ButtonItem10"
        Me.btnCopyChartPred.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartPred
        '
        Me.btnSaveChartPred.ImageIndex = 2
        Me.btnSaveChartPred.Name = "btnSaveChartPred"
        Me.btnSaveChartPred.Text = "ButtonItem11"
        Me.btnSaveChartPred.Tooltip = "Save Chart to File"
        '
        'btnPredYAxis
        '
        Me.btnPredYAxis.BeginGroup = True
        Me.btnPredYAxis.Name = "btnPredYAxis"
        Me.btnPredYAxis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPredYAxisLinear, Me.btnPredYAxisLog})
        Me.btnPredYAxis.Text = "Set Chart Y Axis Type"
        '
        'btnPredYAxisLinear
        '
        Me.btnPredYAxisLinear.Name = "btnPredYAxisLinear"
        Me.btnPredYAxisLinear.Text = "Linear Y Axis"
        '
        'btnPredYAxisLog
        '
        Me.btnPredYAxisLog.Name = "btnPredYAxisLog"
        Me.btnPredYAxisLog.Text = "Logarithmic Y Axis"
        '
        'TabItem13
        '
        Me.TabItem13.AttachedControl = Me.TabControlPanel13
        Me.TabItem13.Name = "TabItem13"
        Me.TabItem13.Text = "Prediction Results - Chart"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.TabControl2)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(834, 529)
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
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(832, 527)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.TabControl2.TabIndex = 199
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabMidPrediction)
        Me.TabControl2.Tabs.Add(Me.TabLowPrediction)
        Me.TabControl2.Tabs.Add(Me.TabHighPrediction)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.gridMidPrediction)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(832, 505)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabMidPrediction
        '
        'TabMidPrediction
        '
        Me.TabMidPrediction.AttachedControl = Me.TabControlPanel5
        Me.TabMidPrediction.Name = "TabMidPrediction"
        Me.TabMidPrediction.Text = "Mid Prediction"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.gridHighPrediction)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(832, 505)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 3
        Me.TabControlPanel7.TabItem = Me.TabHighPrediction
        '
        'TabHighPrediction
        '
        Me.TabHighPrediction.AttachedControl = Me.TabControlPanel7
        Me.TabHighPrediction.Name = "TabHighPrediction"
        Me.TabHighPrediction.Text = "High Prediction"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridLowPrediction)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(832, 505)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabLowPrediction
        '
        'TabLowPrediction
        '
        Me.TabLowPrediction.AttachedControl = Me.TabControlPanel6
        Me.TabLowPrediction.Name = "TabLowPrediction"
        Me.TabLowPrediction.Text = "Low Prediction"
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Prediction Results - Table"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Prediction"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.gridHistoryCalc)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(836, 553)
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
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Tables"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnClose.Location = New System.Drawing.Point(748, 617)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmLogWOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 654)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogWOR"
        Me.Text = "Log(WOR) Decline Prediction"
        CType(Me.gridMidPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLowPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridHighPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.GridHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel11.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.grpLogWORSettings.ResumeLayout(False)
        Me.TabControlPanel13.ResumeLayout(False)
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
