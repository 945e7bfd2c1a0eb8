Partial Class frmDPRecPreds
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDPRecPreds))
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend10 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend11 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea12 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend12 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtCoreyNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCoreyNw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtBreakthoughTime = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMobility = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtkrw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtkro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtSor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDykstra = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboReport = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtPorosity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSg = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopySimpleTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyExtendedTable = New DevComponents.DotNetBar.ButtonItem()
        Me.gridSimpleProfile = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridExtendedProfile = New C1.Win.C1FlexGrid.C1FlexGrid()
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
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.StatusBarPanel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.StatusBarPanel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpRelPerms = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TabControl8 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartRelPerm = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel20 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblCoreyNo = New DevComponents.DotNetBar.LabelX()
        Me.lblCoreyNw = New DevComponents.DotNetBar.LabelX()
        Me.TabRelPermCorey = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel21 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridRelPerms = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabRelPermTable = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.rdoRelPerm2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoRelPerm1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartExtendedProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartETime = New DevComponents.DotNetBar.Bar()
        Me.cboExtendedPredictionChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizeERates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartERates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartERates = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartEWORRecovery = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartWORE = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeWORE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWORE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWORE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWORAxisE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinearE = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLogE = New DevComponents.DotNetBar.ButtonItem()
        Me.gridEWORRecovery = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblBreakthoughTime3 = New DevComponents.DotNetBar.LabelX()
        Me.txtBreakthoughTime3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartSWORRecovery = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartWOR = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWORAxis = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinear = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLog = New DevComponents.DotNetBar.ButtonItem()
        Me.gridSWORRecovery = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblBreakthoughTime = New DevComponents.DotNetBar.LabelX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartSimpleProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartTime = New DevComponents.DotNetBar.Bar()
        Me.cboSimplePredictionChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizeRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpMobility = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblMobility = New DevComponents.DotNetBar.LabelX()
        Me.lblkrw = New DevComponents.DotNetBar.LabelX()
        Me.lblkro = New DevComponents.DotNetBar.LabelX()
        Me.lblUw = New DevComponents.DotNetBar.LabelX()
        Me.lblUo = New DevComponents.DotNetBar.LabelX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.lblMethod = New DevComponents.DotNetBar.LabelX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.lblDykstra = New DevComponents.DotNetBar.LabelX()
        Me.lblSor = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblReport = New DevComponents.DotNetBar.LabelX()
        Me.lblSEndDate = New DevComponents.DotNetBar.LabelX()
        Me.lblSStartDate = New DevComponents.DotNetBar.LabelX()
        Me.lblSwc = New DevComponents.DotNetBar.LabelX()
        Me.lblPorosity = New DevComponents.DotNetBar.LabelX()
        Me.lblSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.lblQi = New DevComponents.DotNetBar.LabelX()
        Me.lblSg = New DevComponents.DotNetBar.LabelX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSimpleProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridExtendedProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.grpRelPerms.SuspendLayout()
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl8.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel20.SuspendLayout()
        Me.TabControlPanel21.SuspendLayout()
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.chartExtendedProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartETime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel11.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.chartEWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartWORE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.chartSWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartWOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.chartSimpleProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        Me.grpMobility.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0!
        Me._c1pdf.UseFileCaching = False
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
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtCoreyNo
        '
        Me.txtCoreyNo.AcceptsReturn = True
        Me.txtCoreyNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtCoreyNo.Border.Class = "TextBoxBorder"
        Me.txtCoreyNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNo, True)
        Me.txtCoreyNo.Location = New System.Drawing.Point(270, 18)
        Me.txtCoreyNo.MaxLength = 0
        Me.txtCoreyNo.Name = "txtCoreyNo"
        Me.txtCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNo.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNo.TabIndex = 214
        '
        'txtCoreyNw
        '
        Me.txtCoreyNw.AcceptsReturn = True
        Me.txtCoreyNw.BackColor = System.Drawing.SystemColors.Window
        Me.txtCoreyNw.Border.Class = "TextBoxBorder"
        Me.txtCoreyNw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNw, True)
        Me.txtCoreyNw.Location = New System.Drawing.Point(270, 43)
        Me.txtCoreyNw.MaxLength = 0
        Me.txtCoreyNw.Name = "txtCoreyNw"
        Me.txtCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNw.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNw.TabIndex = 216
        '
        'dtSEndDate
        '
        Me.dtSEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSEndDate.ButtonDropDown.Visible = True
        Me.dtSEndDate.CustomFormat = "MMM-yyyy"
        Me.dtSEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSEndDate, True)
        Me.dtSEndDate.IsPopupCalendarOpen = False
        Me.dtSEndDate.Location = New System.Drawing.Point(150, 33)
        Me.dtSEndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.ClearButtonVisible = True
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
        Me.dtSEndDate.TabIndex = 1
        '
        'dtSStartDate
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM-yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(150, 8)
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.ClearButtonVisible = True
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
        Me.dtSStartDate.TabIndex = 0
        '
        'txtBreakthoughTime
        '
        Me.txtBreakthoughTime.AcceptsReturn = True
        Me.txtBreakthoughTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBreakthoughTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtBreakthoughTime.Border.Class = "TextBoxBorder"
        Me.txtBreakthoughTime.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthoughTime.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthoughTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthoughTime, True)
        Me.txtBreakthoughTime.Location = New System.Drawing.Point(230, 464)
        Me.txtBreakthoughTime.MaxLength = 0
        Me.txtBreakthoughTime.Name = "txtBreakthoughTime"
        Me.txtBreakthoughTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthoughTime.Size = New System.Drawing.Size(80, 20)
        Me.txtBreakthoughTime.TabIndex = 200
        '
        'txtMobility
        '
        Me.txtMobility.Border.Class = "TextBoxBorder"
        Me.txtMobility.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobility, True)
        Me.txtMobility.Location = New System.Drawing.Point(170, 104)
        Me.txtMobility.Name = "txtMobility"
        Me.txtMobility.Size = New System.Drawing.Size(100, 20)
        Me.txtMobility.TabIndex = 4
        '
        'txtkrw
        '
        Me.txtkrw.Border.Class = "TextBoxBorder"
        Me.txtkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkrw, True)
        Me.txtkrw.Location = New System.Drawing.Point(170, 74)
        Me.txtkrw.Name = "txtkrw"
        Me.txtkrw.Size = New System.Drawing.Size(100, 20)
        Me.txtkrw.TabIndex = 3
        '
        'txtkro
        '
        Me.txtkro.Border.Class = "TextBoxBorder"
        Me.txtkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkro, True)
        Me.txtkro.Location = New System.Drawing.Point(170, 52)
        Me.txtkro.Name = "txtkro"
        Me.txtkro.Size = New System.Drawing.Size(100, 20)
        Me.txtkro.TabIndex = 2
        '
        'txtUw
        '
        Me.txtUw.Border.Class = "TextBoxBorder"
        Me.txtUw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUw, True)
        Me.txtUw.Location = New System.Drawing.Point(170, 30)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(100, 20)
        Me.txtUw.TabIndex = 1
        '
        'txtUo
        '
        Me.txtUo.Border.Class = "TextBoxBorder"
        Me.txtUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUo, True)
        Me.txtUo.Location = New System.Drawing.Point(170, 8)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(100, 20)
        Me.txtUo.TabIndex = 0
        '
        'lstMethod
        '
        Me.lstMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstMethod, True)
        Me.lstMethod.ItemHeight = 14
        Me.lstMethod.Location = New System.Drawing.Point(153, 433)
        Me.lstMethod.Name = "lstMethod"
        Me.lstMethod.Size = New System.Drawing.Size(160, 20)
        Me.lstMethod.TabIndex = 10
        '
        'txtSor
        '
        Me.txtSor.AcceptsReturn = True
        Me.txtSor.BackColor = System.Drawing.SystemColors.Window
        Me.txtSor.Border.Class = "TextBoxBorder"
        Me.txtSor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSor, True)
        Me.txtSor.Location = New System.Drawing.Point(232, 249)
        Me.txtSor.MaxLength = 0
        Me.txtSor.Name = "txtSor"
        Me.txtSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSor.Size = New System.Drawing.Size(81, 20)
        Me.txtSor.TabIndex = 3
        '
        'txtDykstra
        '
        Me.txtDykstra.AcceptsReturn = True
        Me.txtDykstra.BackColor = System.Drawing.SystemColors.Window
        Me.txtDykstra.Border.Class = "TextBoxBorder"
        Me.txtDykstra.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDykstra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDykstra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDykstra, True)
        Me.txtDykstra.Location = New System.Drawing.Point(232, 199)
        Me.txtDykstra.MaxLength = 0
        Me.txtDykstra.Name = "txtDykstra"
        Me.txtDykstra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDykstra.Size = New System.Drawing.Size(81, 20)
        Me.txtDykstra.TabIndex = 1
        '
        'cboReport
        '
        Me.cboReport.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboReport, True)
        Me.cboReport.ItemHeight = 14
        Me.cboReport.Location = New System.Drawing.Point(150, 58)
        Me.cboReport.Name = "cboReport"
        Me.cboReport.Size = New System.Drawing.Size(144, 20)
        Me.cboReport.TabIndex = 2
        '
        'txtPorosity
        '
        Me.txtPorosity.AcceptsReturn = True
        Me.txtPorosity.BackColor = System.Drawing.SystemColors.Window
        Me.txtPorosity.Border.Class = "TextBoxBorder"
        Me.txtPorosity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPorosity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPorosity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPorosity, True)
        Me.txtPorosity.Location = New System.Drawing.Point(232, 224)
        Me.txtPorosity.MaxLength = 0
        Me.txtPorosity.Name = "txtPorosity"
        Me.txtPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPorosity.Size = New System.Drawing.Size(81, 20)
        Me.txtPorosity.TabIndex = 2
        '
        'txtSwc
        '
        Me.txtSwc.AcceptsReturn = True
        Me.txtSwc.BackColor = System.Drawing.SystemColors.Window
        Me.txtSwc.Border.Class = "TextBoxBorder"
        Me.txtSwc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwc, True)
        Me.txtSwc.Location = New System.Drawing.Point(232, 274)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(81, 20)
        Me.txtSwc.TabIndex = 4
        '
        'txtSg
        '
        Me.txtSg.AcceptsReturn = True
        Me.txtSg.BackColor = System.Drawing.SystemColors.Window
        Me.txtSg.Border.Class = "TextBoxBorder"
        Me.txtSg.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSg, True)
        Me.txtSg.Location = New System.Drawing.Point(232, 299)
        Me.txtSg.MaxLength = 0
        Me.txtSg.Name = "txtSg"
        Me.txtSg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSg.Size = New System.Drawing.Size(81, 20)
        Me.txtSg.TabIndex = 5
        '
        'txtQi
        '
        Me.txtQi.AcceptsReturn = True
        Me.txtQi.BackColor = System.Drawing.SystemColors.Window
        Me.txtQi.Border.Class = "TextBoxBorder"
        Me.txtQi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtQi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtQi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQi, True)
        Me.txtQi.Location = New System.Drawing.Point(232, 409)
        Me.txtQi.MaxLength = 0
        Me.txtQi.Name = "txtQi"
        Me.txtQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQi.Size = New System.Drawing.Size(81, 20)
        Me.txtQi.TabIndex = 9
        '
        'txtBw
        '
        Me.txtBw.AcceptsReturn = True
        Me.txtBw.BackColor = System.Drawing.SystemColors.Window
        Me.txtBw.Border.Class = "TextBoxBorder"
        Me.txtBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBw, True)
        Me.txtBw.Location = New System.Drawing.Point(232, 349)
        Me.txtBw.MaxLength = 0
        Me.txtBw.Name = "txtBw"
        Me.txtBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBw.Size = New System.Drawing.Size(81, 20)
        Me.txtBw.TabIndex = 7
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
        Me.txtSTOOIP.Location = New System.Drawing.Point(232, 384)
        Me.txtSTOOIP.MaxLength = 0
        Me.txtSTOOIP.Name = "txtSTOOIP"
        Me.txtSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTOOIP.Size = New System.Drawing.Size(81, 20)
        Me.txtSTOOIP.TabIndex = 8
        '
        'txtBo
        '
        Me.txtBo.AcceptsReturn = True
        Me.txtBo.BackColor = System.Drawing.SystemColors.Window
        Me.txtBo.Border.Class = "TextBoxBorder"
        Me.txtBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(232, 324)
        Me.txtBo.MaxLength = 0
        Me.txtBo.Name = "txtBo"
        Me.txtBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBo.Size = New System.Drawing.Size(81, 20)
        Me.txtBo.TabIndex = 6
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.XPBalloon)
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.C1StatusBar1)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.grpMobility)
        Me.PanelEx1.Controls.Add(Me.lstMethod)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.lblMethod)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.txtSor)
        Me.PanelEx1.Controls.Add(Me.lblDykstra)
        Me.PanelEx1.Controls.Add(Me.lblSor)
        Me.PanelEx1.Controls.Add(Me.txtDykstra)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.lblSwc)
        Me.PanelEx1.Controls.Add(Me.txtPorosity)
        Me.PanelEx1.Controls.Add(Me.txtSwc)
        Me.PanelEx1.Controls.Add(Me.lblPorosity)
        Me.PanelEx1.Controls.Add(Me.lblSTOOIP)
        Me.PanelEx1.Controls.Add(Me.txtSg)
        Me.PanelEx1.Controls.Add(Me.lblQi)
        Me.PanelEx1.Controls.Add(Me.lblSg)
        Me.PanelEx1.Controls.Add(Me.txtQi)
        Me.PanelEx1.Controls.Add(Me.txtBw)
        Me.PanelEx1.Controls.Add(Me.txtSTOOIP)
        Me.PanelEx1.Controls.Add(Me.lblBw)
        Me.PanelEx1.Controls.Add(Me.lblBo)
        Me.PanelEx1.Controls.Add(Me.txtBo)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(828, 646)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(16, 580)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 206
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopySimpleTable, Me.btnCopyExtendedTable})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopySimpleTable
        '
        Me.btnCopySimpleTable.ImageIndex = 5
        Me.btnCopySimpleTable.Name = "btnCopySimpleTable"
        Me.btnCopySimpleTable.Text = "Copy Simple Method Prediction Results Table"
        Me.btnCopySimpleTable.Tooltip = "Copy Simple Method Prediction Results Table to Clipboard"
        '
        'btnCopyExtendedTable
        '
        Me.btnCopyExtendedTable.BeginGroup = True
        Me.btnCopyExtendedTable.ImageIndex = 5
        Me.btnCopyExtendedTable.Name = "btnCopyExtendedTable"
        Me.btnCopyExtendedTable.Text = "Copy Extended Method Prediction Results Table"
        Me.btnCopyExtendedTable.Tooltip = "Copy Extended Method Prediction Results Table to Clipboard"
        '
        'gridSimpleProfile
        '
        Me.gridSimpleProfile.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridSimpleProfile.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSimpleProfile.AutoClipboard = True
        Me.gridSimpleProfile.ColumnInfo = "2,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridSimpleProfile, Me.ctmnuTable)
        Me.gridSimpleProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSimpleProfile.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridSimpleProfile.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridSimpleProfile.Location = New System.Drawing.Point(1, 1)
        Me.gridSimpleProfile.Name = "gridSimpleProfile"
        Me.gridSimpleProfile.Rows.Count = 1001
        Me.gridSimpleProfile.Rows.DefaultSize = 17
        Me.gridSimpleProfile.Size = New System.Drawing.Size(484, 470)
        Me.gridSimpleProfile.TabIndex = 200
        Me.gridSimpleProfile.Visible = False
        '
        'gridExtendedProfile
        '
        Me.gridExtendedProfile.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridExtendedProfile.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridExtendedProfile.AutoClipboard = True
        Me.gridExtendedProfile.ColumnInfo = "2,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridExtendedProfile, Me.ctmnuTable)
        Me.gridExtendedProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridExtendedProfile.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridExtendedProfile.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridExtendedProfile.Location = New System.Drawing.Point(1, 1)
        Me.gridExtendedProfile.Name = "gridExtendedProfile"
        Me.gridExtendedProfile.Rows.Count = 1001
        Me.gridExtendedProfile.Rows.DefaultSize = 17
        Me.gridExtendedProfile.Size = New System.Drawing.Size(484, 470)
        Me.gridExtendedProfile.TabIndex = 201
        Me.gridExtendedProfile.Visible = False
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
        Me.mnuBar.Size = New System.Drawing.Size(828, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 204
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
        Me.ComboItem1.Text = "Oilfield Units"
        Me.ComboItem2.Text = "Metric Units"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel2)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 624)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(828, 22)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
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
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(326, 45)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(490, 542)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl1.TabIndex = 203
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl4)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(490, 520)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl4
        '
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel7)
        Me.TabControl4.Controls.Add(Me.TabControlPanel9)
        Me.TabControl4.Controls.Add(Me.TabControlPanel8)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(488, 518)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl4.TabIndex = 0
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem7)
        Me.TabControl4.Tabs.Add(Me.TabItem8)
        Me.TabControl4.Tabs.Add(Me.TabItem9)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.grpRelPerms)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(488, 496)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 1
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'grpRelPerms
        '
        Me.grpRelPerms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpRelPerms.BackColor = System.Drawing.Color.Transparent
        Me.grpRelPerms.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpRelPerms.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpRelPerms.Controls.Add(Me.TabControl8)
        Me.grpRelPerms.Controls.Add(Me.rdoRelPerm2)
        Me.grpRelPerms.Controls.Add(Me.rdoRelPerm1)
        Me.grpRelPerms.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpRelPerms.Location = New System.Drawing.Point(14, 7)
        Me.grpRelPerms.Name = "grpRelPerms"
        Me.grpRelPerms.Size = New System.Drawing.Size(469, 475)
        Me.grpRelPerms.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpRelPerms.Style.BackColorGradientAngle = 90
        Me.grpRelPerms.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpRelPerms.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRelPerms.Style.BorderBottomWidth = 1
        Me.grpRelPerms.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpRelPerms.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRelPerms.Style.BorderLeftWidth = 1
        Me.grpRelPerms.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRelPerms.Style.BorderRightWidth = 1
        Me.grpRelPerms.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpRelPerms.Style.BorderTopWidth = 1
        Me.grpRelPerms.Style.CornerDiameter = 4
        Me.grpRelPerms.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpRelPerms.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpRelPerms.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpRelPerms.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpRelPerms.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpRelPerms.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpRelPerms.TabIndex = 200
        Me.grpRelPerms.Text = "Input Relative Permeabilities"
        '
        'TabControl8
        '
        Me.TabControl8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl8.BackColor = System.Drawing.Color.Transparent
        Me.TabControl8.CanReorderTabs = True
        Me.TabControl8.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl8.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl8.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl8.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl8.Controls.Add(Me.TabControlPanel20)
        Me.TabControl8.Controls.Add(Me.TabControlPanel12)
        Me.TabControl8.Controls.Add(Me.TabControlPanel21)
        Me.TabControl8.Location = New System.Drawing.Point(3, 41)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl8.SelectedTabIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(451, 386)
        Me.TabControl8.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl8.TabIndex = 4
        Me.TabControl8.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl8.Tabs.Add(Me.TabRelPermCorey)
        Me.TabControl8.Tabs.Add(Me.TabRelPermTable)
        Me.TabControl8.Tabs.Add(Me.TabItem12)
        Me.TabControl8.Text = "TabControl8"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.chartRelPerm)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(451, 364)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 3
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'chartRelPerm
        '
        ChartArea9.Name = "ChartArea1"
        Me.chartRelPerm.ChartAreas.Add(ChartArea9)
        Me.chartRelPerm.Dock = System.Windows.Forms.DockStyle.Fill
        Legend9.Name = "Legend1"
        Me.chartRelPerm.Legends.Add(Legend9)
        Me.chartRelPerm.Location = New System.Drawing.Point(1, 1)
        Me.chartRelPerm.Name = "chartRelPerm"
        Me.chartRelPerm.Size = New System.Drawing.Size(449, 362)
        Me.chartRelPerm.TabIndex = 14
        Me.chartRelPerm.Text = "Chart1"
        Me.chartRelPerm.Visible = False
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Chart"
        '
        'TabControlPanel20
        '
        Me.TabControlPanel20.Controls.Add(Me.lblCoreyNo)
        Me.TabControlPanel20.Controls.Add(Me.lblCoreyNw)
        Me.TabControlPanel20.Controls.Add(Me.txtCoreyNo)
        Me.TabControlPanel20.Controls.Add(Me.txtCoreyNw)
        Me.TabControlPanel20.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel20.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel20.Name = "TabControlPanel20"
        Me.TabControlPanel20.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel20.Size = New System.Drawing.Size(451, 364)
        Me.TabControlPanel20.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel20.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel20.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel20.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel20.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel20.Style.GradientAngle = 90
        Me.TabControlPanel20.TabIndex = 1
        Me.TabControlPanel20.TabItem = Me.TabRelPermCorey
        '
        'lblCoreyNo
        '
        Me.lblCoreyNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCoreyNo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNo.Location = New System.Drawing.Point(93, 18)
        Me.lblCoreyNo.Name = "lblCoreyNo"
        Me.lblCoreyNo.PaddingRight = 2
        Me.lblCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNo.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNo.TabIndex = 213
        Me.lblCoreyNo.Text = "Corey Oil Exponent, No"
        Me.lblCoreyNo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCoreyNw
        '
        Me.lblCoreyNw.BackColor = System.Drawing.Color.Transparent
        Me.lblCoreyNw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNw.Location = New System.Drawing.Point(93, 43)
        Me.lblCoreyNw.Name = "lblCoreyNw"
        Me.lblCoreyNw.PaddingRight = 2
        Me.lblCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNw.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNw.TabIndex = 215
        Me.lblCoreyNw.Text = "Corey Water Exponent, Nw"
        Me.lblCoreyNw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabRelPermCorey
        '
        Me.TabRelPermCorey.AttachedControl = Me.TabControlPanel20
        Me.TabRelPermCorey.Name = "TabRelPermCorey"
        Me.TabRelPermCorey.Text = "Input Corey Coefficients"
        '
        'TabControlPanel21
        '
        Me.TabControlPanel21.Controls.Add(Me.gridRelPerms)
        Me.TabControlPanel21.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel21.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel21.Name = "TabControlPanel21"
        Me.TabControlPanel21.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel21.Size = New System.Drawing.Size(451, 364)
        Me.TabControlPanel21.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel21.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel21.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel21.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel21.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel21.Style.GradientAngle = 90
        Me.TabControlPanel21.TabIndex = 2
        Me.TabControlPanel21.TabItem = Me.TabRelPermTable
        '
        'gridRelPerms
        '
        Me.gridRelPerms.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridRelPerms.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridRelPerms.AutoClipboard = True
        Me.gridRelPerms.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.gridRelPerms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridRelPerms.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridRelPerms.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRelPerms.Location = New System.Drawing.Point(1, 1)
        Me.gridRelPerms.Name = "gridRelPerms"
        Me.gridRelPerms.Rows.Count = 1001
        Me.gridRelPerms.Rows.DefaultSize = 17
        Me.gridRelPerms.Size = New System.Drawing.Size(449, 362)
        Me.gridRelPerms.TabIndex = 199
        '
        'TabRelPermTable
        '
        Me.TabRelPermTable.AttachedControl = Me.TabControlPanel21
        Me.TabRelPermTable.Name = "TabRelPermTable"
        Me.TabRelPermTable.Text = "Input Table Values"
        '
        'rdoRelPerm2
        '
        Me.rdoRelPerm2.BackColor = System.Drawing.Color.Transparent
        Me.rdoRelPerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm2.Location = New System.Drawing.Point(183, 11)
        Me.rdoRelPerm2.Name = "rdoRelPerm2"
        Me.rdoRelPerm2.Size = New System.Drawing.Size(154, 19)
        Me.rdoRelPerm2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoRelPerm2.TabIndex = 3
        Me.rdoRelPerm2.Text = "Input Table Values"
        '
        'rdoRelPerm1
        '
        Me.rdoRelPerm1.BackColor = System.Drawing.Color.Transparent
        Me.rdoRelPerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm1.Checked = True
        Me.rdoRelPerm1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoRelPerm1.CheckValue = "Y"
        Me.rdoRelPerm1.Location = New System.Drawing.Point(13, 11)
        Me.rdoRelPerm1.Name = "rdoRelPerm1"
        Me.rdoRelPerm1.Size = New System.Drawing.Size(154, 19)
        Me.rdoRelPerm1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoRelPerm1.TabIndex = 2
        Me.rdoRelPerm1.Text = "Input Corey Coefficients"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Additional Input Data"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.TabControl5)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(488, 496)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 3
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'TabControl5
        '
        Me.TabControl5.CanReorderTabs = True
        Me.TabControl5.Controls.Add(Me.TabControlPanel10)
        Me.TabControl5.Controls.Add(Me.TabControlPanel11)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(1, 1)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(486, 494)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl5.TabIndex = 0
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl5.Tabs.Add(Me.TabItem10)
        Me.TabControl5.Tabs.Add(Me.TabItem11)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.chartExtendedProfile)
        Me.TabControlPanel10.Controls.Add(Me.barChartETime)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(486, 472)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'chartExtendedProfile
        '
        Me.chartExtendedProfile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea10.Name = "ChartArea1"
        Me.chartExtendedProfile.ChartAreas.Add(ChartArea10)
        Legend10.Name = "Legend1"
        Me.chartExtendedProfile.Legends.Add(Legend10)
        Me.chartExtendedProfile.Location = New System.Drawing.Point(2, 27)
        Me.chartExtendedProfile.Name = "chartExtendedProfile"
        Me.chartExtendedProfile.Size = New System.Drawing.Size(482, 442)
        Me.chartExtendedProfile.TabIndex = 205
        Me.chartExtendedProfile.Text = "Chart1"
        Me.chartExtendedProfile.Visible = False
        '
        'barChartETime
        '
        Me.barChartETime.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartETime.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartETime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartETime.Images = Me.ImageList2
        Me.barChartETime.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboExtendedPredictionChart, Me.btnMarkerSizeERates, Me.btnCopyChartERates, Me.btnSaveChartERates})
        Me.barChartETime.Location = New System.Drawing.Point(1, 1)
        Me.barChartETime.Name = "barChartETime"
        Me.barChartETime.Size = New System.Drawing.Size(484, 28)
        Me.barChartETime.Stretch = True
        Me.barChartETime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartETime.TabIndex = 8
        Me.barChartETime.TabStop = False
        Me.barChartETime.Text = "Bar1"
        '
        'cboExtendedPredictionChart
        '
        Me.cboExtendedPredictionChart.ComboWidth = 235
        Me.cboExtendedPredictionChart.DropDownHeight = 106
        Me.cboExtendedPredictionChart.ItemHeight = 17
        Me.cboExtendedPredictionChart.Name = "cboExtendedPredictionChart"
        Me.cboExtendedPredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnMarkerSizeERates
        '
        Me.btnMarkerSizeERates.Icon = CType(resources.GetObject("btnMarkerSizeERates.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeERates.Name = "btnMarkerSizeERates"
        Me.btnMarkerSizeERates.Text = "ButtonItem1"
        Me.btnMarkerSizeERates.Tooltip = "Change Marker Size"
        '
        'btnCopyChartERates
        '
        Me.btnCopyChartERates.BeginGroup = True
        Me.btnCopyChartERates.ImageIndex = 5
        Me.btnCopyChartERates.Name = "btnCopyChartERates"
        Me.btnCopyChartERates.Text = "ButtonItem9"
        Me.btnCopyChartERates.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartERates
        '
        Me.btnSaveChartERates.ImageIndex = 2
        Me.btnSaveChartERates.Name = "btnSaveChartERates"
        Me.btnSaveChartERates.Text = "ButtonItem10"
        Me.btnSaveChartERates.Tooltip = "Save Chart to File"
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Chart"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.gridExtendedProfile)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(486, 472)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Table"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Prediction Results"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.chartEWORRecovery)
        Me.TabControlPanel8.Controls.Add(Me.barChartWORE)
        Me.TabControlPanel8.Controls.Add(Me.gridEWORRecovery)
        Me.TabControlPanel8.Controls.Add(Me.lblBreakthoughTime3)
        Me.TabControlPanel8.Controls.Add(Me.txtBreakthoughTime3)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(488, 496)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 2
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'chartEWORRecovery
        '
        Me.chartEWORRecovery.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea11.Name = "ChartArea1"
        Me.chartEWORRecovery.ChartAreas.Add(ChartArea11)
        Legend11.Name = "Legend1"
        Me.chartEWORRecovery.Legends.Add(Legend11)
        Me.chartEWORRecovery.Location = New System.Drawing.Point(3, 28)
        Me.chartEWORRecovery.Name = "chartEWORRecovery"
        Me.chartEWORRecovery.Size = New System.Drawing.Size(326, 431)
        Me.chartEWORRecovery.TabIndex = 213
        Me.chartEWORRecovery.Text = "Chart1"
        Me.chartEWORRecovery.Visible = False
        '
        'barChartWORE
        '
        Me.barChartWORE.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartWORE.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartWORE.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartWORE.Images = Me.ImageList2
        Me.barChartWORE.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeWORE, Me.btnCopyChartWORE, Me.btnSaveChartWORE, Me.btnWORAxisE})
        Me.barChartWORE.Location = New System.Drawing.Point(1, 1)
        Me.barChartWORE.Name = "barChartWORE"
        Me.barChartWORE.Size = New System.Drawing.Size(486, 25)
        Me.barChartWORE.Stretch = True
        Me.barChartWORE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartWORE.TabIndex = 212
        Me.barChartWORE.TabStop = False
        Me.barChartWORE.Text = "Bar1"
        '
        'btnMarkerSizeWORE
        '
        Me.btnMarkerSizeWORE.Icon = CType(resources.GetObject("btnMarkerSizeWORE.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeWORE.Name = "btnMarkerSizeWORE"
        Me.btnMarkerSizeWORE.Text = "ButtonItem1"
        Me.btnMarkerSizeWORE.Tooltip = "Change Marker Size"
        '
        'btnCopyChartWORE
        '
        Me.btnCopyChartWORE.BeginGroup = True
        Me.btnCopyChartWORE.ImageIndex = 5
        Me.btnCopyChartWORE.Name = "btnCopyChartWORE"
        Me.btnCopyChartWORE.Text = "ButtonItem9"
        Me.btnCopyChartWORE.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartWORE
        '
        Me.btnSaveChartWORE.ImageIndex = 2
        Me.btnSaveChartWORE.Name = "btnSaveChartWORE"
        Me.btnSaveChartWORE.Text = "ButtonItem10"
        Me.btnSaveChartWORE.Tooltip = "Save Chart to File"
        '
        'btnWORAxisE
        '
        Me.btnWORAxisE.BeginGroup = True
        Me.btnWORAxisE.Name = "btnWORAxisE"
        Me.btnWORAxisE.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinearE, Me.btnYAxisLogE})
        Me.btnWORAxisE.Text = "Set WOR Chart Y Axis Type"
        '
        'btnYAxisLinearE
        '
        Me.btnYAxisLinearE.Name = "btnYAxisLinearE"
        Me.btnYAxisLinearE.Text = "Linear Y Axis"
        '
        'btnYAxisLogE
        '
        Me.btnYAxisLogE.Name = "btnYAxisLogE"
        Me.btnYAxisLogE.Text = "Logarithmic Y Axis"
        '
        'gridEWORRecovery
        '
        Me.gridEWORRecovery.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridEWORRecovery.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEWORRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridEWORRecovery.AutoClipboard = True
        Me.gridEWORRecovery.ColumnInfo = "2,0,0,0,0,85,Columns:"
        Me.gridEWORRecovery.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridEWORRecovery.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridEWORRecovery.Location = New System.Drawing.Point(333, 27)
        Me.gridEWORRecovery.Name = "gridEWORRecovery"
        Me.gridEWORRecovery.Rows.Count = 1001
        Me.gridEWORRecovery.Rows.DefaultSize = 17
        Me.gridEWORRecovery.Size = New System.Drawing.Size(150, 455)
        Me.gridEWORRecovery.TabIndex = 211
        Me.gridEWORRecovery.Visible = False
        '
        'lblBreakthoughTime3
        '
        Me.lblBreakthoughTime3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBreakthoughTime3.BackColor = System.Drawing.Color.Transparent
        Me.lblBreakthoughTime3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBreakthoughTime3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBreakthoughTime3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBreakthoughTime3.Location = New System.Drawing.Point(16, 462)
        Me.lblBreakthoughTime3.Name = "lblBreakthoughTime3"
        Me.lblBreakthoughTime3.PaddingRight = 2
        Me.lblBreakthoughTime3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBreakthoughTime3.Size = New System.Drawing.Size(210, 21)
        Me.lblBreakthoughTime3.TabIndex = 209
        Me.lblBreakthoughTime3.Text = "BreakthoughTime [days]"
        Me.lblBreakthoughTime3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBreakthoughTime3
        '
        Me.txtBreakthoughTime3.AcceptsReturn = True
        Me.txtBreakthoughTime3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBreakthoughTime3.BackColor = System.Drawing.SystemColors.Window
        Me.txtBreakthoughTime3.Border.Class = "TextBoxBorder"
        Me.txtBreakthoughTime3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthoughTime3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthoughTime3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBreakthoughTime3.Location = New System.Drawing.Point(231, 462)
        Me.txtBreakthoughTime3.MaxLength = 0
        Me.txtBreakthoughTime3.Name = "txtBreakthoughTime3"
        Me.txtBreakthoughTime3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthoughTime3.Size = New System.Drawing.Size(80, 20)
        Me.txtBreakthoughTime3.TabIndex = 208
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Water Oil Ratio v's Recovery"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Extended Method"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabControl2)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(490, 520)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(488, 518)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl2.TabIndex = 204
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.chartSWORRecovery)
        Me.TabControlPanel3.Controls.Add(Me.barChartWOR)
        Me.TabControlPanel3.Controls.Add(Me.gridSWORRecovery)
        Me.TabControlPanel3.Controls.Add(Me.lblBreakthoughTime)
        Me.TabControlPanel3.Controls.Add(Me.txtBreakthoughTime)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(488, 496)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'chartSWORRecovery
        '
        Me.chartSWORRecovery.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea12.Name = "ChartArea1"
        Me.chartSWORRecovery.ChartAreas.Add(ChartArea12)
        Legend12.Name = "Legend1"
        Me.chartSWORRecovery.Legends.Add(Legend12)
        Me.chartSWORRecovery.Location = New System.Drawing.Point(2, 27)
        Me.chartSWORRecovery.Name = "chartSWORRecovery"
        Me.chartSWORRecovery.Size = New System.Drawing.Size(322, 431)
        Me.chartSWORRecovery.TabIndex = 203
        Me.chartSWORRecovery.Text = "Chart1"
        Me.chartSWORRecovery.Visible = False
        '
        'barChartWOR
        '
        Me.barChartWOR.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartWOR.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartWOR.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartWOR.Images = Me.ImageList2
        Me.barChartWOR.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeWOR, Me.btnCopyChartWOR, Me.btnSaveChartWOR, Me.btnWORAxis})
        Me.barChartWOR.Location = New System.Drawing.Point(1, 1)
        Me.barChartWOR.Name = "barChartWOR"
        Me.barChartWOR.Size = New System.Drawing.Size(486, 25)
        Me.barChartWOR.Stretch = True
        Me.barChartWOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartWOR.TabIndex = 202
        Me.barChartWOR.TabStop = False
        Me.barChartWOR.Text = "Bar1"
        '
        'btnMarkerSizeWOR
        '
        Me.btnMarkerSizeWOR.Icon = CType(resources.GetObject("btnMarkerSizeWOR.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeWOR.Name = "btnMarkerSizeWOR"
        Me.btnMarkerSizeWOR.Text = "ButtonItem1"
        Me.btnMarkerSizeWOR.Tooltip = "Change Marker Size"
        '
        'btnCopyChartWOR
        '
        Me.btnCopyChartWOR.BeginGroup = True
        Me.btnCopyChartWOR.ImageIndex = 5
        Me.btnCopyChartWOR.Name = "btnCopyChartWOR"
        Me.btnCopyChartWOR.Text = "ButtonItem9"
        Me.btnCopyChartWOR.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartWOR
        '
        Me.btnSaveChartWOR.ImageIndex = 2
        Me.btnSaveChartWOR.Name = "btnSaveChartWOR"
        Me.btnSaveChartWOR.Text = "ButtonItem10"
        Me.btnSaveChartWOR.Tooltip = "Save Chart to File"
        '
        'btnWORAxis
        '
        Me.btnWORAxis.BeginGroup = True
        Me.btnWORAxis.Name = "btnWORAxis"
        Me.btnWORAxis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinear, Me.btnYAxisLog})
        Me.btnWORAxis.Text = "Set WOR Chart Y Axis Type"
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
        'gridSWORRecovery
        '
        Me.gridSWORRecovery.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridSWORRecovery.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSWORRecovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridSWORRecovery.AutoClipboard = True
        Me.gridSWORRecovery.ColumnInfo = "2,0,0,0,0,85,Columns:"
        Me.gridSWORRecovery.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridSWORRecovery.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridSWORRecovery.Location = New System.Drawing.Point(326, 27)
        Me.gridSWORRecovery.Name = "gridSWORRecovery"
        Me.gridSWORRecovery.Rows.Count = 1001
        Me.gridSWORRecovery.Rows.DefaultSize = 17
        Me.gridSWORRecovery.Size = New System.Drawing.Size(157, 457)
        Me.gridSWORRecovery.TabIndex = 199
        Me.gridSWORRecovery.Visible = False
        Me.gridSWORRecovery.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'lblBreakthoughTime
        '
        Me.lblBreakthoughTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBreakthoughTime.BackColor = System.Drawing.Color.Transparent
        Me.lblBreakthoughTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBreakthoughTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBreakthoughTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBreakthoughTime.Location = New System.Drawing.Point(15, 464)
        Me.lblBreakthoughTime.Name = "lblBreakthoughTime"
        Me.lblBreakthoughTime.PaddingRight = 2
        Me.lblBreakthoughTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBreakthoughTime.Size = New System.Drawing.Size(210, 21)
        Me.lblBreakthoughTime.TabIndex = 201
        Me.lblBreakthoughTime.Text = "BreakthoughTime [days]"
        Me.lblBreakthoughTime.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Water Oil Ratio v's Recovery"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.TabControl3)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(488, 496)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabControl3
        '
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel5)
        Me.TabControl3.Controls.Add(Me.TabControlPanel6)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(486, 494)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl3.TabIndex = 204
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem5)
        Me.TabControl3.Tabs.Add(Me.TabItem6)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.chartSimpleProfile)
        Me.TabControlPanel5.Controls.Add(Me.barChartTime)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(486, 472)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 1
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'chartSimpleProfile
        '
        Me.chartSimpleProfile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea8.Name = "ChartArea1"
        Me.chartSimpleProfile.ChartAreas.Add(ChartArea8)
        Legend8.Name = "Legend1"
        Me.chartSimpleProfile.Legends.Add(Legend8)
        Me.chartSimpleProfile.Location = New System.Drawing.Point(2, 28)
        Me.chartSimpleProfile.Name = "chartSimpleProfile"
        Me.chartSimpleProfile.Size = New System.Drawing.Size(482, 442)
        Me.chartSimpleProfile.TabIndex = 204
        Me.chartSimpleProfile.Text = "Chart1"
        Me.chartSimpleProfile.Visible = False
        '
        'barChartTime
        '
        Me.barChartTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartTime.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartTime.Images = Me.ImageList2
        Me.barChartTime.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboSimplePredictionChart, Me.btnMarkerSizeRates, Me.btnCopyChartRates, Me.btnSaveChartRates})
        Me.barChartTime.Location = New System.Drawing.Point(1, 1)
        Me.barChartTime.Name = "barChartTime"
        Me.barChartTime.Size = New System.Drawing.Size(484, 28)
        Me.barChartTime.Stretch = True
        Me.barChartTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartTime.TabIndex = 8
        Me.barChartTime.TabStop = False
        Me.barChartTime.Text = "Bar1"
        '
        'cboSimplePredictionChart
        '
        Me.cboSimplePredictionChart.ComboWidth = 235
        Me.cboSimplePredictionChart.DropDownHeight = 106
        Me.cboSimplePredictionChart.ItemHeight = 17
        Me.cboSimplePredictionChart.Name = "cboSimplePredictionChart"
        Me.cboSimplePredictionChart.Tooltip = "Select Chart to Display"
        '
        'btnMarkerSizeRates
        '
        Me.btnMarkerSizeRates.Icon = CType(resources.GetObject("btnMarkerSizeRates.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeRates.Name = "btnMarkerSizeRates"
        Me.btnMarkerSizeRates.Text = "ButtonItem1"
        Me.btnMarkerSizeRates.Tooltip = "Change Marker Size"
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
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Chart"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridSimpleProfile)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(486, 472)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 2
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Table"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Prediction Results"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Simple Method"
        '
        'grpMobility
        '
        Me.grpMobility.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMobility.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpMobility.Controls.Add(Me.txtMobility)
        Me.grpMobility.Controls.Add(Me.lblMobility)
        Me.grpMobility.Controls.Add(Me.txtkrw)
        Me.grpMobility.Controls.Add(Me.lblkrw)
        Me.grpMobility.Controls.Add(Me.txtkro)
        Me.grpMobility.Controls.Add(Me.lblkro)
        Me.grpMobility.Controls.Add(Me.txtUw)
        Me.grpMobility.Controls.Add(Me.lblUw)
        Me.grpMobility.Controls.Add(Me.txtUo)
        Me.grpMobility.Controls.Add(Me.lblUo)
        Me.grpMobility.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpMobility.Location = New System.Drawing.Point(12, 34)
        Me.grpMobility.Name = "grpMobility"
        Me.grpMobility.Size = New System.Drawing.Size(300, 150)
        Me.grpMobility.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMobility.Style.BackColorGradientAngle = 90
        Me.grpMobility.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMobility.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderBottomWidth = 1
        Me.grpMobility.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMobility.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderLeftWidth = 1
        Me.grpMobility.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderRightWidth = 1
        Me.grpMobility.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMobility.Style.BorderTopWidth = 1
        Me.grpMobility.Style.CornerDiameter = 4
        Me.grpMobility.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMobility.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMobility.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMobility.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpMobility.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpMobility.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpMobility.TabIndex = 0
        Me.grpMobility.Text = "Mobility Ratio"
        '
        'lblMobility
        '
        Me.lblMobility.BackColor = System.Drawing.Color.Transparent
        Me.lblMobility.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMobility.Location = New System.Drawing.Point(25, 104)
        Me.lblMobility.Name = "lblMobility"
        Me.lblMobility.PaddingRight = 2
        Me.lblMobility.Size = New System.Drawing.Size(135, 20)
        Me.lblMobility.TabIndex = 59
        Me.lblMobility.Text = "Mobility Ratio"
        Me.lblMobility.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkrw
        '
        Me.lblkrw.BackColor = System.Drawing.Color.Transparent
        Me.lblkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkrw.Location = New System.Drawing.Point(25, 74)
        Me.lblkrw.Name = "lblkrw"
        Me.lblkrw.PaddingRight = 2
        Me.lblkrw.Size = New System.Drawing.Size(135, 20)
        Me.lblkrw.TabIndex = 58
        Me.lblkrw.Text = "Endpoint krw, fraction"
        Me.lblkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkro
        '
        Me.lblkro.BackColor = System.Drawing.Color.Transparent
        Me.lblkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkro.Location = New System.Drawing.Point(25, 52)
        Me.lblkro.Name = "lblkro"
        Me.lblkro.PaddingRight = 2
        Me.lblkro.Size = New System.Drawing.Size(135, 20)
        Me.lblkro.TabIndex = 57
        Me.lblkro.Text = "Endpoint kro, fraction"
        Me.lblkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUw
        '
        Me.lblUw.BackColor = System.Drawing.Color.Transparent
        Me.lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw.Location = New System.Drawing.Point(25, 30)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.PaddingRight = 2
        Me.lblUw.Size = New System.Drawing.Size(135, 20)
        Me.lblUw.TabIndex = 56
        Me.lblUw.Text = "Water viscosity, cP"
        Me.lblUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUo
        '
        Me.lblUo.BackColor = System.Drawing.Color.Transparent
        Me.lblUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUo.Location = New System.Drawing.Point(25, 8)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.PaddingRight = 2
        Me.lblUo.Size = New System.Drawing.Size(135, 20)
        Me.lblUo.TabIndex = 55
        Me.lblUo.Text = "Oil viscosity, cP"
        Me.lblUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(616, 593)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 18
        Me.btnCalculate.Text = "Calculate"
        '
        'lblMethod
        '
        Me.lblMethod.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMethod.Location = New System.Drawing.Point(12, 434)
        Me.lblMethod.Name = "lblMethod"
        Me.lblMethod.PaddingRight = 2
        Me.lblMethod.Size = New System.Drawing.Size(135, 20)
        Me.lblMethod.TabIndex = 202
        Me.lblMethod.Text = "Method"
        Me.lblMethod.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClose.Location = New System.Drawing.Point(721, 593)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Close"
        '
        'lblDykstra
        '
        Me.lblDykstra.BackColor = System.Drawing.Color.Transparent
        Me.lblDykstra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDykstra.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDykstra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDykstra.Location = New System.Drawing.Point(12, 199)
        Me.lblDykstra.Name = "lblDykstra"
        Me.lblDykstra.PaddingRight = 2
        Me.lblDykstra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDykstra.Size = New System.Drawing.Size(215, 21)
        Me.lblDykstra.TabIndex = 172
        Me.lblDykstra.Text = "Dykstra-Parsons Permeability Variation"
        Me.lblDykstra.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSor
        '
        Me.lblSor.BackColor = System.Drawing.Color.Transparent
        Me.lblSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSor.Location = New System.Drawing.Point(12, 249)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.PaddingRight = 2
        Me.lblSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSor.Size = New System.Drawing.Size(215, 21)
        Me.lblSor.TabIndex = 191
        Me.lblSor.Text = "Residual Oil Saturation, Sor [fraction]"
        Me.lblSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox1
        '
        Me.GroupBox1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupBox1.Controls.Add(Me.dtSEndDate)
        Me.GroupBox1.Controls.Add(Me.dtSStartDate)
        Me.GroupBox1.Controls.Add(Me.cboReport)
        Me.GroupBox1.Controls.Add(Me.lblReport)
        Me.GroupBox1.Controls.Add(Me.lblSEndDate)
        Me.GroupBox1.Controls.Add(Me.lblSStartDate)
        Me.GroupBox1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox1.Location = New System.Drawing.Point(12, 469)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 105)
        Me.GroupBox1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox1.Style.BackColorGradientAngle = 90
        Me.GroupBox1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderBottomWidth = 1
        Me.GroupBox1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderLeftWidth = 1
        Me.GroupBox1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderRightWidth = 1
        Me.GroupBox1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderTopWidth = 1
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.Text = "Prediction Setup"
        '
        'lblReport
        '
        Me.lblReport.BackColor = System.Drawing.Color.Transparent
        Me.lblReport.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblReport.Location = New System.Drawing.Point(10, 58)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.PaddingRight = 2
        Me.lblReport.Size = New System.Drawing.Size(135, 20)
        Me.lblReport.TabIndex = 62
        Me.lblReport.Text = "Reporting Frequency"
        Me.lblReport.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSEndDate
        '
        Me.lblSEndDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSEndDate.Location = New System.Drawing.Point(10, 33)
        Me.lblSEndDate.Name = "lblSEndDate"
        Me.lblSEndDate.PaddingRight = 2
        Me.lblSEndDate.Size = New System.Drawing.Size(135, 20)
        Me.lblSEndDate.TabIndex = 60
        Me.lblSEndDate.Text = "End Date"
        Me.lblSEndDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSStartDate
        '
        Me.lblSStartDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSStartDate.Location = New System.Drawing.Point(10, 8)
        Me.lblSStartDate.Name = "lblSStartDate"
        Me.lblSStartDate.PaddingRight = 2
        Me.lblSStartDate.Size = New System.Drawing.Size(135, 20)
        Me.lblSStartDate.TabIndex = 58
        Me.lblSStartDate.Text = "Start Date"
        Me.lblSStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        Me.lblSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwc.Location = New System.Drawing.Point(12, 274)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwc.Size = New System.Drawing.Size(215, 21)
        Me.lblSwc.TabIndex = 174
        Me.lblSwc.Text = "Initial Water Saturation, Swc [fraction]"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPorosity
        '
        Me.lblPorosity.BackColor = System.Drawing.Color.Transparent
        Me.lblPorosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPorosity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPorosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPorosity.Location = New System.Drawing.Point(12, 224)
        Me.lblPorosity.Name = "lblPorosity"
        Me.lblPorosity.PaddingRight = 2
        Me.lblPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPorosity.Size = New System.Drawing.Size(215, 21)
        Me.lblPorosity.TabIndex = 189
        Me.lblPorosity.Text = "Porosity [fraction]"
        Me.lblPorosity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSTOOIP
        '
        Me.lblSTOOIP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIP.Location = New System.Drawing.Point(12, 384)
        Me.lblSTOOIP.Name = "lblSTOOIP"
        Me.lblSTOOIP.PaddingRight = 2
        Me.lblSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIP.Size = New System.Drawing.Size(215, 21)
        Me.lblSTOOIP.TabIndex = 176
        Me.lblSTOOIP.Text = "STOOIP [mmstb]"
        Me.lblSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQi
        '
        Me.lblQi.BackColor = System.Drawing.Color.Transparent
        Me.lblQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQi.Location = New System.Drawing.Point(12, 409)
        Me.lblQi.Name = "lblQi"
        Me.lblQi.PaddingRight = 2
        Me.lblQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQi.Size = New System.Drawing.Size(215, 21)
        Me.lblQi.TabIndex = 179
        Me.lblQi.Text = "Injection Rate [mstb/d]"
        Me.lblQi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSg
        '
        Me.lblSg.BackColor = System.Drawing.Color.Transparent
        Me.lblSg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSg.Location = New System.Drawing.Point(12, 299)
        Me.lblSg.Name = "lblSg"
        Me.lblSg.PaddingRight = 2
        Me.lblSg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSg.Size = New System.Drawing.Size(215, 21)
        Me.lblSg.TabIndex = 186
        Me.lblSg.Text = "Initial Gas Saturation, Sg [fraction]"
        Me.lblSg.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBw.Location = New System.Drawing.Point(12, 349)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.PaddingRight = 2
        Me.lblBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBw.Size = New System.Drawing.Size(215, 21)
        Me.lblBw.TabIndex = 184
        Me.lblBw.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(12, 324)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(215, 21)
        Me.lblBo.TabIndex = 183
        Me.lblBo.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmDPRecPreds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 646)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDPRecPreds"
        Me.Text = APP_NAME
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSimpleProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridExtendedProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.grpRelPerms.ResumeLayout(False)
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl8.ResumeLayout(False)
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel20.ResumeLayout(False)
        Me.TabControlPanel21.ResumeLayout(False)
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.chartExtendedProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartETime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel11.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.chartEWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartWORE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.chartSWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartWOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSWORRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.chartSimpleProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.grpMobility.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
