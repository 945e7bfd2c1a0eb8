Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports System.Runtime.InteropServices

Partial Class frmHeterogeneity
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer
    Friend WithEvents barChartInput As DevComponents.DotNetBar.Bar
    Private WithEvents ImageList2 As System.Windows.Forms.ImageList

    Friend WithEvents btnMarkerSizeInput As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartInput As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartInput As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPermAxis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLinear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chartInput As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabDykstra As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chartDykstra As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents barChartDykstra As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeDykstra As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartDykstra As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartDykstra As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblDykstra As DevComponents.DotNetBar.LabelItem
    Friend WithEvents txtDykstra As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents txtDykstra2 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabLorenz As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chartLorenz As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents barChartLorenz As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeLorenz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartLorenz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartLorenz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblLorenz As DevComponents.DotNetBar.LabelItem
    Friend WithEvents txtLorenz As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnImport As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gridImport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridStats As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Private WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyStatsTable As DevComponents.DotNetBar.ButtonItem
    Public WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Private WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Private WithEvents btnExit As DevComponents.DotNetBar.ButtonItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHeterogeneity))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.barChartInput = New DevComponents.DotNetBar.Bar()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMarkerSizeInput = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartInput = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartInput = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPermAxis = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinear = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLog = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartInput = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabDykstra = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartDykstra = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartDykstra = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeDykstra = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartDykstra = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartDykstra = New DevComponents.DotNetBar.ButtonItem()
        Me.lblDykstra = New DevComponents.DotNetBar.LabelItem()
        Me.txtDykstra = New DevComponents.DotNetBar.TextBoxItem()
        Me.txtDykstra2 = New DevComponents.DotNetBar.TextBoxItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabLorenz = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartLorenz = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartLorenz = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeLorenz = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartLorenz = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartLorenz = New DevComponents.DotNetBar.ButtonItem()
        Me.lblLorenz = New DevComponents.DotNetBar.LabelItem()
        Me.txtLorenz = New DevComponents.DotNetBar.TextBoxItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnImport = New DevComponents.DotNetBar.ButtonX()
        Me.gridImport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridStats = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyStatsTable = New DevComponents.DotNetBar.ButtonItem()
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
        CType(Me.barChartInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.chartInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDykstra.SuspendLayout()
        CType(Me.chartDykstra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartDykstra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabLorenz.SuspendLayout()
        CType(Me.chartLorenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartLorenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.gridImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.gridStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'barChartInput
        '
        Me.barChartInput.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartInput.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartInput.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartInput.Images = Me.ImageList2
        Me.barChartInput.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeInput, Me.btnCopyChartInput, Me.btnSaveChartInput, Me.btnPermAxis})
        Me.barChartInput.Location = New System.Drawing.Point(1, 1)
        Me.barChartInput.Name = "barChartInput"
        Me.barChartInput.Size = New System.Drawing.Size(468, 25)
        Me.barChartInput.Stretch = True
        Me.barChartInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartInput.TabIndex = 9
        Me.barChartInput.TabStop = False
        Me.barChartInput.Text = "Bar1"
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
        'btnMarkerSizeInput
        '
        Me.btnMarkerSizeInput.Icon = CType(resources.GetObject("btnMarkerSizeInput.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeInput.Name = "btnMarkerSizeInput"
        Me.btnMarkerSizeInput.Text = "ButtonItem1"
        Me.btnMarkerSizeInput.Tooltip = "Change Marker Size"
        '
        'btnCopyChartInput
        '
        Me.btnCopyChartInput.BeginGroup = True
        Me.btnCopyChartInput.ImageIndex = 5
        Me.btnCopyChartInput.Name = "btnCopyChartInput"
        Me.btnCopyChartInput.Text = "ButtonItem9"
        Me.btnCopyChartInput.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartInput
        '
        Me.btnSaveChartInput.ImageIndex = 2
        Me.btnSaveChartInput.Name = "btnSaveChartInput"
        Me.btnSaveChartInput.Text = "ButtonItem10"
        Me.btnSaveChartInput.Tooltip = "Save Chart to File"
        '
        'btnPermAxis
        '
        Me.btnPermAxis.BeginGroup = True
        Me.btnPermAxis.Name = "btnPermAxis"
        Me.btnPermAxis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinear, Me.btnYAxisLog})
        Me.btnPermAxis.Text = "Set Input Permeability Axis Type"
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
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.chartInput)
        Me.TabControlPanel3.Controls.Add(Me.barChartInput)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(470, 455)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'chartInput
        '
        Me.chartInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        ChartArea2.Name = "ChartArea2"
        Me.chartInput.ChartAreas.Add(ChartArea1)
        Me.chartInput.ChartAreas.Add(ChartArea2)
        Legend1.Name = "Legend1"
        Me.chartInput.Legends.Add(Legend1)
        Me.chartInput.Location = New System.Drawing.Point(3, 28)
        Me.chartInput.Name = "chartInput"
        Me.chartInput.Size = New System.Drawing.Size(464, 423)
        Me.chartInput.TabIndex = 14
        Me.chartInput.Text = "Chart1"
        Me.chartInput.Visible = False
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Input Data"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabDykstra
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Dykstra / Parsons"
        '
        'TabDykstra
        '
        Me.TabDykstra.Controls.Add(Me.chartDykstra)
        Me.TabDykstra.Controls.Add(Me.barChartDykstra)
        Me.TabDykstra.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabDykstra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabDykstra.Location = New System.Drawing.Point(0, 22)
        Me.TabDykstra.Name = "TabDykstra"
        Me.TabDykstra.Padding = New System.Windows.Forms.Padding(1)
        Me.TabDykstra.Size = New System.Drawing.Size(470, 455)
        Me.TabDykstra.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabDykstra.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabDykstra.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabDykstra.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabDykstra.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabDykstra.Style.GradientAngle = 90
        Me.TabDykstra.TabIndex = 3
        Me.TabDykstra.TabItem = Me.TabItem5
        '
        'chartDykstra
        '
        Me.chartDykstra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.chartDykstra.ChartAreas.Add(ChartArea3)
        Legend2.Name = "Legend1"
        Me.chartDykstra.Legends.Add(Legend2)
        Me.chartDykstra.Location = New System.Drawing.Point(3, 28)
        Me.chartDykstra.Name = "chartDykstra"
        Me.chartDykstra.Size = New System.Drawing.Size(464, 423)
        Me.chartDykstra.TabIndex = 165
        Me.chartDykstra.Text = "Chart1"
        Me.chartDykstra.Visible = False
        '
        'barChartDykstra
        '
        Me.barChartDykstra.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartDykstra.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartDykstra.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartDykstra.Images = Me.ImageList2
        Me.barChartDykstra.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeDykstra, Me.btnCopyChartDykstra, Me.btnSaveChartDykstra, Me.lblDykstra, Me.txtDykstra, Me.txtDykstra2})
        Me.barChartDykstra.Location = New System.Drawing.Point(1, 1)
        Me.barChartDykstra.Name = "barChartDykstra"
        Me.barChartDykstra.Size = New System.Drawing.Size(468, 25)
        Me.barChartDykstra.Stretch = True
        Me.barChartDykstra.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartDykstra.TabIndex = 164
        Me.barChartDykstra.TabStop = False
        Me.barChartDykstra.Text = "Bar1"
        '
        'btnMarkerSizeDykstra
        '
        Me.btnMarkerSizeDykstra.Icon = CType(resources.GetObject("btnMarkerSizeDykstra.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeDykstra.Name = "btnMarkerSizeDykstra"
        Me.btnMarkerSizeDykstra.Text = "ButtonItem1"
        Me.btnMarkerSizeDykstra.Tooltip = "Change Marker Size"
        '
        'btnCopyChartDykstra
        '
        Me.btnCopyChartDykstra.BeginGroup = True
        Me.btnCopyChartDykstra.ImageIndex = 5
        Me.btnCopyChartDykstra.Name = "btnCopyChartDykstra"
        Me.btnCopyChartDykstra.Text = "ButtonItem9"
        Me.btnCopyChartDykstra.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartDykstra
        '
        Me.btnSaveChartDykstra.ImageIndex = 2
        Me.btnSaveChartDykstra.Name = "btnSaveChartDykstra"
        Me.btnSaveChartDykstra.Text = "ButtonItem10"
        Me.btnSaveChartDykstra.Tooltip = "Save Chart to File"
        '
        'lblDykstra
        '
        Me.lblDykstra.BeginGroup = True
        Me.lblDykstra.Name = "lblDykstra"
        Me.lblDykstra.Text = "Dykstra Parsons Coefficient"
        Me.lblDykstra.Tooltip = "Dykstra Parsons Permeability Variation"
        '
        'txtDykstra
        '
        Me.txtDykstra.Name = "txtDykstra"
        Me.txtDykstra.TextBoxWidth = 80
        Me.txtDykstra.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'txtDykstra2
        '
        Me.txtDykstra2.Name = "txtDykstra2"
        Me.txtDykstra2.TextBoxWidth = 80
        Me.txtDykstra2.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabLorenz
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Lorenz"
        '
        'TabLorenz
        '
        Me.TabLorenz.Controls.Add(Me.chartLorenz)
        Me.TabLorenz.Controls.Add(Me.barChartLorenz)
        Me.TabLorenz.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabLorenz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabLorenz.Location = New System.Drawing.Point(0, 22)
        Me.TabLorenz.Name = "TabLorenz"
        Me.TabLorenz.Padding = New System.Windows.Forms.Padding(1)
        Me.TabLorenz.Size = New System.Drawing.Size(470, 455)
        Me.TabLorenz.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabLorenz.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabLorenz.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabLorenz.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabLorenz.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabLorenz.Style.GradientAngle = 90
        Me.TabLorenz.TabIndex = 2
        Me.TabLorenz.TabItem = Me.TabItem4
        '
        'chartLorenz
        '
        Me.chartLorenz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea4.Name = "ChartArea1"
        Me.chartLorenz.ChartAreas.Add(ChartArea4)
        Legend3.Name = "Legend1"
        Me.chartLorenz.Legends.Add(Legend3)
        Me.chartLorenz.Location = New System.Drawing.Point(3, 28)
        Me.chartLorenz.Name = "chartLorenz"
        Me.chartLorenz.Size = New System.Drawing.Size(464, 423)
        Me.chartLorenz.TabIndex = 162
        Me.chartLorenz.Text = "Chart1"
        Me.chartLorenz.Visible = False
        '
        'barChartLorenz
        '
        Me.barChartLorenz.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartLorenz.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartLorenz.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartLorenz.Images = Me.ImageList2
        Me.barChartLorenz.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeLorenz, Me.btnCopyChartLorenz, Me.btnSaveChartLorenz, Me.lblLorenz, Me.txtLorenz})
        Me.barChartLorenz.Location = New System.Drawing.Point(1, 1)
        Me.barChartLorenz.Name = "barChartLorenz"
        Me.barChartLorenz.Size = New System.Drawing.Size(468, 25)
        Me.barChartLorenz.Stretch = True
        Me.barChartLorenz.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartLorenz.TabIndex = 161
        Me.barChartLorenz.TabStop = False
        Me.barChartLorenz.Text = "Bar1"
        '
        'btnMarkerSizeLorenz
        '
        Me.btnMarkerSizeLorenz.Icon = CType(resources.GetObject("btnMarkerSizeLorenz.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeLorenz.Name = "btnMarkerSizeLorenz"
        Me.btnMarkerSizeLorenz.Text = "ButtonItem1"
        Me.btnMarkerSizeLorenz.Tooltip = "Change Marker Size"
        '
        'btnCopyChartLorenz
        '
        Me.btnCopyChartLorenz.BeginGroup = True
        Me.btnCopyChartLorenz.ImageIndex = 5
        Me.btnCopyChartLorenz.Name = "btnCopyChartLorenz"
        Me.btnCopyChartLorenz.Text = "ButtonItem9"
        Me.btnCopyChartLorenz.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartLorenz
        '
        Me.btnSaveChartLorenz.ImageIndex = 2
        Me.btnSaveChartLorenz.Name = "btnSaveChartLorenz"
        Me.btnSaveChartLorenz.Text = "ButtonItem10"
        Me.btnSaveChartLorenz.Tooltip = "Save Chart to File"
        '
        'lblLorenz
        '
        Me.lblLorenz.BeginGroup = True
        Me.lblLorenz.Name = "lblLorenz"
        Me.lblLorenz.Text = "Lorenz Coefficient"
        '
        'txtLorenz
        '
        Me.txtLorenz.Name = "txtLorenz"
        Me.txtLorenz.TextBoxWidth = 80
        Me.txtLorenz.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 230, 249), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(199, 220, 248), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(179, 208, 245), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 229, 247), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 253, 235), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 236, 168), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 218, 89), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 230, 141), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(375, 497)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.btnImport)
        Me.TabControlPanel1.Controls.Add(Me.gridImport)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(375, 475)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'btnImport
        '
        Me.btnImport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImport.Location = New System.Drawing.Point(263, 437)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(95, 25)
        Me.btnImport.TabIndex = 14
        Me.btnImport.Text = "Import CSV"
        '
        'gridImport
        '
        Me.gridImport.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridImport.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridImport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridImport.AutoClipboard = True
        Me.gridImport.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.gridImport.Location = New System.Drawing.Point(6, 4)
        Me.gridImport.Name = "gridImport"
        Me.gridImport.Rows.Count = 7501
        Me.gridImport.Rows.DefaultSize = 17
        Me.gridImport.Size = New System.Drawing.Size(365, 427)
        Me.gridImport.TabIndex = 113
        Me.gridImport.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.gridStats)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(375, 475)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(253, 253, 254)
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(157, 188, 227)
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'gridStats
        '
        Me.gridStats.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridStats.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridStats.AutoClipboard = True
        Me.gridStats.ColumnInfo = "2,0,0,0,0,85,Columns:0{Width:74;}" & ChrW(9) & "1{Width:74;}" & ChrW(9)
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridStats, Me.ctmnuTable)
        Me.gridStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridStats.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridStats.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridStats.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridStats.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridStats.Location = New System.Drawing.Point(1, 1)
        Me.gridStats.Name = "gridStats"
        Me.gridStats.Rows.Count = 1001
        Me.gridStats.Rows.DefaultSize = 17
        Me.gridStats.Rows.Fixed = 0
        Me.gridStats.Size = New System.Drawing.Size(373, 473)
        Me.gridStats.TabIndex = 201
        Me.gridStats.Visible = False
        Me.gridStats.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Statistics"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 230, 249), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(199, 220, 248), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(179, 208, 245), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 229, 247), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 253, 235), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 236, 168), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 218, 89), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 230, 141), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Controls.Add(Me.TabDykstra)
        Me.TabControl2.Controls.Add(Me.TabLorenz)
        Me.TabControl2.Location = New System.Drawing.Point(398, 34)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(470, 477)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(659, 520)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 18
        Me.btnCalculate.Text = "Calculate"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(764, 520)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl2)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(880, 566)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 23
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(391, 520)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 20
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyStatsTable})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyStatsTable
        '
        Me.btnCopyStatsTable.ImageIndex = 5
        Me.btnCopyStatsTable.Name = "btnCopyStatsTable"
        Me.btnCopyStatsTable.Text = "Copy Statistics Results Table"
        Me.btnCopyStatsTable.Tooltip = "Copy Statistics Table to Clipboard"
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
        Me.mnuBar.Size = New System.Drawing.Size(880, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 19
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
        'ComboItem2
        '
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
        'frmHeterogeneity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 566)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHeterogeneity"
        Me.Text = APP_NAME
        CType(Me.barChartInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.chartInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDykstra.ResumeLayout(False)
        CType(Me.chartDykstra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartDykstra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabLorenz.ResumeLayout(False)
        CType(Me.chartLorenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartLorenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.gridImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.gridStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
