Partial Class frmActual
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActual))
        Me.C1FlexInput = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.txtInPlace = New System.Windows.Forms.TextBox()
        Me.txtRecovery = New System.Windows.Forms.TextBox()
        Me.C1FlexCalculate = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmnuGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCopyGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtNpa = New System.Windows.Forms.TextBox()
        Me.txtDeclQa = New System.Windows.Forms.TextBox()
        Me.txtDecln = New System.Windows.Forms.TextBox()
        Me.txtDeclA = New System.Windows.Forms.TextBox()
        Me.txtDeclQi = New System.Windows.Forms.TextBox()
        Me.txtTa = New System.Windows.Forms.TextBox()
        Me.txtAbandfw = New System.Windows.Forms.TextBox()
        Me.txtRF = New System.Windows.Forms.TextBox()
        Me.udLate = New System.Windows.Forms.NumericUpDown()
        Me.udEarly = New System.Windows.Forms.NumericUpDown()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblNpa = New DevComponents.DotNetBar.LabelX()
        Me.lblTa = New DevComponents.DotNetBar.LabelX()
        Me.lblDeclQa = New DevComponents.DotNetBar.LabelX()
        Me.lblDeclA = New DevComponents.DotNetBar.LabelX()
        Me.lblDeclQi = New DevComponents.DotNetBar.LabelX()
        Me.lblDecln = New DevComponents.DotNetBar.LabelX()
        Me.lblAbandfw = New DevComponents.DotNetBar.LabelX()
        Me.chkChart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.cboFieldType = New DevComponents.DotNetBar.ComboBoxItem()
        Me.cboUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.cboCalcFrequency = New DevComponents.DotNetBar.ComboBoxItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX()
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cmnuChart = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuYAxisScale = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuYAxisLinear = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuYAxisLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRegress = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSelectPoints = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuEndSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuColorPDRate = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMarkerSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopyChartMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveChartMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboMainChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkAnchor = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rdoDecline3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoDecline2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoDecline1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnPredict = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpCustomise = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblLateCurve = New DevComponents.DotNetBar.LabelX()
        Me.lblEarlyCurve = New DevComponents.DotNetBar.LabelX()
        Me.lblRF = New DevComponents.DotNetBar.LabelX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblInPlace = New DevComponents.DotNetBar.LabelX()
        Me.lblRecovery = New DevComponents.DotNetBar.LabelX()
        Me.btnImportProfile = New DevComponents.DotNetBar.ButtonX()
        Me.TabInput = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        CType(Me.C1FlexInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FlexCalculate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuGrid.SuspendLayout()
        CType(Me.udLate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEarly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuChart.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.grpCustomise.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1FlexInput
        '
        Me.C1FlexInput.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.C1FlexInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.C1FlexInput.AutoClipboard = True
        Me.C1FlexInput.ColumnInfo = "1,0,0,0,0,85,Columns:0{Name:""Year"";Caption:""Year"";Style:""TextAlign:CenterCenter;""" & _
            ";StyleFixed:""TextAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FlexInput.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.C1FlexInput.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.C1FlexInput.Location = New System.Drawing.Point(8, 4)
        Me.C1FlexInput.Name = "C1FlexInput"
        Me.C1FlexInput.Rows.Count = 1001
        Me.C1FlexInput.Rows.DefaultSize = 17
        Me.C1FlexInput.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.C1FlexInput.Size = New System.Drawing.Size(819, 413)
        Me.C1FlexInput.TabIndex = 6
        Me.C1FlexInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'txtInPlace
        '
        Me.txtInPlace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Highlighter1.SetHighlightOnFocus(Me.txtInPlace, True)
        Me.txtInPlace.Location = New System.Drawing.Point(171, 424)
        Me.txtInPlace.Name = "txtInPlace"
        Me.txtInPlace.Size = New System.Drawing.Size(90, 20)
        Me.txtInPlace.TabIndex = 2
        '
        'txtRecovery
        '
        Me.txtRecovery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRecovery, True)
        Me.txtRecovery.Location = New System.Drawing.Point(426, 424)
        Me.txtRecovery.Name = "txtRecovery"
        Me.txtRecovery.Size = New System.Drawing.Size(90, 20)
        Me.txtRecovery.TabIndex = 4
        '
        'C1FlexCalculate
        '
        Me.C1FlexCalculate.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.C1FlexCalculate.AutoClipboard = True
        Me.C1FlexCalculate.ColumnInfo = "1,0,0,0,0,85,Columns:0{Name:""Year"";Caption:""Year"";Style:""TextAlign:CenterCenter;""" & _
            ";StyleFixed:""TextAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FlexCalculate.ContextMenuStrip = Me.cmnuGrid
        Me.C1FlexCalculate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexCalculate.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.C1FlexCalculate.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.C1FlexCalculate.Location = New System.Drawing.Point(1, 1)
        Me.C1FlexCalculate.Name = "C1FlexCalculate"
        Me.C1FlexCalculate.Rows.DefaultSize = 17
        Me.C1FlexCalculate.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.C1FlexCalculate.Size = New System.Drawing.Size(835, 460)
        Me.C1FlexCalculate.TabIndex = 7
        Me.C1FlexCalculate.Visible = False
        Me.C1FlexCalculate.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'cmnuGrid
        '
        Me.cmnuGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyGrid})
        Me.cmnuGrid.Name = "cmnuGrid"
        Me.cmnuGrid.Size = New System.Drawing.Size(224, 26)
        '
        'mnuCopyGrid
        '
        Me.mnuCopyGrid.Name = "mnuCopyGrid"
        Me.mnuCopyGrid.Size = New System.Drawing.Size(223, 22)
        Me.mnuCopyGrid.Text = "Copy Grid Data to Clipboard"
        '
        'txtNpa
        '
        Me.txtNpa.Location = New System.Drawing.Point(126, 324)
        Me.txtNpa.Name = "txtNpa"
        Me.txtNpa.Size = New System.Drawing.Size(75, 20)
        Me.txtNpa.TabIndex = 11
        '
        'txtDeclQa
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDeclQa, True)
        Me.txtDeclQa.Location = New System.Drawing.Point(126, 264)
        Me.txtDeclQa.Name = "txtDeclQa"
        Me.txtDeclQa.Size = New System.Drawing.Size(75, 20)
        Me.txtDeclQa.TabIndex = 9
        '
        'txtDecln
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDecln, True)
        Me.txtDecln.Location = New System.Drawing.Point(126, 212)
        Me.txtDecln.Name = "txtDecln"
        Me.txtDecln.Size = New System.Drawing.Size(75, 20)
        Me.txtDecln.TabIndex = 6
        '
        'txtDeclA
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDeclA, True)
        Me.txtDeclA.Location = New System.Drawing.Point(126, 187)
        Me.txtDeclA.Name = "txtDeclA"
        Me.txtDeclA.Size = New System.Drawing.Size(75, 20)
        Me.txtDeclA.TabIndex = 5
        '
        'txtDeclQi
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDeclQi, True)
        Me.txtDeclQi.Location = New System.Drawing.Point(126, 162)
        Me.txtDeclQi.Name = "txtDeclQi"
        Me.txtDeclQi.Size = New System.Drawing.Size(75, 20)
        Me.txtDeclQi.TabIndex = 4
        '
        'txtTa
        '
        Me.txtTa.Location = New System.Drawing.Point(126, 349)
        Me.txtTa.Name = "txtTa"
        Me.txtTa.Size = New System.Drawing.Size(75, 20)
        Me.txtTa.TabIndex = 12
        '
        'txtAbandfw
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAbandfw, True)
        Me.txtAbandfw.Location = New System.Drawing.Point(152, 45)
        Me.txtAbandfw.Name = "txtAbandfw"
        Me.txtAbandfw.Size = New System.Drawing.Size(61, 20)
        Me.txtAbandfw.TabIndex = 1
        '
        'txtRF
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRF, True)
        Me.txtRF.Location = New System.Drawing.Point(152, 20)
        Me.txtRF.Name = "txtRF"
        Me.txtRF.Size = New System.Drawing.Size(61, 20)
        Me.txtRF.TabIndex = 0
        '
        'udLate
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.udLate, True)
        Me.udLate.Location = New System.Drawing.Point(145, 44)
        Me.udLate.Name = "udLate"
        Me.udLate.ReadOnly = True
        Me.udLate.Size = New System.Drawing.Size(40, 20)
        Me.udLate.TabIndex = 1
        '
        'udEarly
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.udEarly, True)
        Me.udEarly.Location = New System.Drawing.Point(145, 19)
        Me.udEarly.Name = "udEarly"
        Me.udEarly.ReadOnly = True
        Me.udEarly.Size = New System.Drawing.Size(40, 20)
        Me.udEarly.TabIndex = 0
        '
        'lblNpa
        '
        Me.lblNpa.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpa.Location = New System.Drawing.Point(46, 324)
        Me.lblNpa.Name = "lblNpa"
        Me.lblNpa.Size = New System.Drawing.Size(75, 20)
        Me.lblNpa.TabIndex = 296
        Me.lblNpa.Text = "Npa"
        Me.lblNpa.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblNpa, "Cumulative Production at Abandonment")
        '
        'lblTa
        '
        Me.lblTa.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTa.Location = New System.Drawing.Point(46, 350)
        Me.lblTa.Name = "lblTa"
        Me.lblTa.Size = New System.Drawing.Size(75, 20)
        Me.lblTa.TabIndex = 297
        Me.lblTa.Text = "Ta"
        Me.lblTa.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblTa, "Abandonment Time")
        '
        'lblDeclQa
        '
        Me.lblDeclQa.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDeclQa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDeclQa.Location = New System.Drawing.Point(46, 264)
        Me.lblDeclQa.Name = "lblDeclQa"
        Me.lblDeclQa.Size = New System.Drawing.Size(75, 20)
        Me.lblDeclQa.TabIndex = 298
        Me.lblDeclQa.Text = "Qa"
        Me.lblDeclQa.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblDeclQa, "Abandonment production rate")
        '
        'lblDeclA
        '
        Me.lblDeclA.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDeclA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDeclA.Location = New System.Drawing.Point(46, 188)
        Me.lblDeclA.Name = "lblDeclA"
        Me.lblDeclA.Size = New System.Drawing.Size(75, 20)
        Me.lblDeclA.TabIndex = 300
        Me.lblDeclA.Text = "a"
        Me.lblDeclA.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblDeclA, "Constant decline rate fraction")
        '
        'lblDeclQi
        '
        Me.lblDeclQi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDeclQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDeclQi.Location = New System.Drawing.Point(46, 162)
        Me.lblDeclQi.Name = "lblDeclQi"
        Me.lblDeclQi.Size = New System.Drawing.Size(75, 20)
        Me.lblDeclQi.TabIndex = 299
        Me.lblDeclQi.Text = "Qi"
        Me.lblDeclQi.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblDeclQi, "Initial production rate")
        '
        'lblDecln
        '
        Me.lblDecln.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDecln.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDecln.Location = New System.Drawing.Point(46, 212)
        Me.lblDecln.Name = "lblDecln"
        Me.lblDecln.Size = New System.Drawing.Size(75, 20)
        Me.lblDecln.TabIndex = 301
        Me.lblDecln.Text = "n"
        Me.lblDecln.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblDecln, "Decline Exponent")
        '
        'lblAbandfw
        '
        Me.lblAbandfw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAbandfw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAbandfw.Location = New System.Drawing.Point(21, 45)
        Me.lblAbandfw.Name = "lblAbandfw"
        Me.lblAbandfw.Size = New System.Drawing.Size(125, 20)
        Me.lblAbandfw.TabIndex = 301
        Me.lblAbandfw.Text = "Abandon't fw [%]"
        Me.lblAbandfw.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblAbandfw, "Abandonment Watercut")
        '
        'chkChart
        '
        Me.chkChart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChart.Checked = True
        Me.chkChart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChart.CheckValue = "Y"
        Me.chkChart.Location = New System.Drawing.Point(66, 375)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.Size = New System.Drawing.Size(135, 25)
        Me.chkChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkChart.TabIndex = 304
        Me.chkChart.Text = "Add to Chart ?"
        Me.ToolTip1.SetToolTip(Me.chkChart, "Add Prediction to Chart ?")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(13, "")
        Me.ImageList2.Images.SetKeyName(14, "")
        Me.ImageList2.Images.SetKeyName(15, "")
        Me.ImageList2.Images.SetKeyName(16, "")
        Me.ImageList2.Images.SetKeyName(17, "")
        Me.ImageList2.Images.SetKeyName(18, "")
        Me.ImageList2.Images.SetKeyName(19, "")
        Me.ImageList2.Images.SetKeyName(20, "")
        Me.ImageList2.Images.SetKeyName(21, "")
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Images = Me.ImageList2
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnScreen, Me.cboFieldType, Me.cboUnits, Me.cboCalcFrequency})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(837, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 16
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnOpen
        '
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "ButtonItem1"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File"
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 0
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 12
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'cboFieldType
        '
        Me.cboFieldType.ComboWidth = 120
        Me.cboFieldType.DropDownHeight = 106
        Me.cboFieldType.ItemHeight = 17
        Me.cboFieldType.Name = "cboFieldType"
        Me.cboFieldType.Tooltip = "Select Field Type"
        '
        'cboUnits
        '
        Me.cboUnits.ComboWidth = 120
        Me.cboUnits.DropDownHeight = 106
        Me.cboUnits.ItemHeight = 17
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Tooltip = "Select Units"
        '
        'cboCalcFrequency
        '
        Me.cboCalcFrequency.ComboWidth = 150
        Me.cboCalcFrequency.DropDownHeight = 106
        Me.cboCalcFrequency.ItemHeight = 17
        Me.cboCalcFrequency.Name = "cboCalcFrequency"
        Me.cboCalcFrequency.Tooltip = "Select Calculation Frequency"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 2
        Me.TabControl1.Size = New System.Drawing.Size(837, 484)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 17
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabInput)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel3.Controls.Add(Me.chartMain)
        Me.TabControlPanel3.Controls.Add(Me.cboMainChart)
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(837, 462)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSelectChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelectChart.Location = New System.Drawing.Point(225, 434)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(150, 20)
        Me.lblSelectChart.TabIndex = 295
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chartMain
        '
        Me.chartMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea1)
        Me.chartMain.ContextMenuStrip = Me.cmnuChart
        Legend1.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend1)
        Me.chartMain.Location = New System.Drawing.Point(4, 4)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(592, 424)
        Me.chartMain.TabIndex = 294
        Me.chartMain.Text = "Chart1"
        Me.chartMain.Visible = False
        '
        'cmnuChart
        '
        Me.cmnuChart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuYAxisScale, Me.ToolStripMenuItem1, Me.mnuRegress, Me.ToolStripMenuItem3, Me.mnuColorPDRate, Me.cmnuMarkerSize, Me.ToolStripMenuItem4, Me.mnuCopyChartMain, Me.mnuSaveChartMain})
        Me.cmnuChart.Name = "ContextMenuStrip1"
        Me.cmnuChart.Size = New System.Drawing.Size(214, 154)
        '
        'cmnuYAxisScale
        '
        Me.cmnuYAxisScale.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuYAxisLinear, Me.cmnuYAxisLog})
        Me.cmnuYAxisScale.Name = "cmnuYAxisScale"
        Me.cmnuYAxisScale.Size = New System.Drawing.Size(213, 22)
        Me.cmnuYAxisScale.Text = "Y Axis Type"
        '
        'cmnuYAxisLinear
        '
        Me.cmnuYAxisLinear.Checked = True
        Me.cmnuYAxisLinear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cmnuYAxisLinear.Name = "cmnuYAxisLinear"
        Me.cmnuYAxisLinear.Size = New System.Drawing.Size(138, 22)
        Me.cmnuYAxisLinear.Text = "Linear"
        '
        'cmnuYAxisLog
        '
        Me.cmnuYAxisLog.Name = "cmnuYAxisLog"
        Me.cmnuYAxisLog.Size = New System.Drawing.Size(138, 22)
        Me.cmnuYAxisLog.Text = "Logarithmic"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(210, 6)
        '
        'mnuRegress
        '
        Me.mnuRegress.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSelectPoints, Me.ToolStripMenuItem2, Me.cmnuEndSelection})
        Me.mnuRegress.Name = "mnuRegress"
        Me.mnuRegress.Size = New System.Drawing.Size(213, 22)
        Me.mnuRegress.Text = "Regress Decline Exponents"
        '
        'cmnuSelectPoints
        '
        Me.cmnuSelectPoints.Name = "cmnuSelectPoints"
        Me.cmnuSelectPoints.Size = New System.Drawing.Size(145, 22)
        Me.cmnuSelectPoints.Text = "Select Points"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(142, 6)
        '
        'cmnuEndSelection
        '
        Me.cmnuEndSelection.Name = "cmnuEndSelection"
        Me.cmnuEndSelection.Size = New System.Drawing.Size(145, 22)
        Me.cmnuEndSelection.Text = "End Selection"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(210, 6)
        '
        'mnuColorPDRate
        '
        Me.mnuColorPDRate.Name = "mnuColorPDRate"
        Me.mnuColorPDRate.Size = New System.Drawing.Size(213, 22)
        Me.mnuColorPDRate.Text = "Define Colour for PD Rate"
        '
        'cmnuMarkerSize
        '
        Me.cmnuMarkerSize.Name = "cmnuMarkerSize"
        Me.cmnuMarkerSize.Size = New System.Drawing.Size(213, 22)
        Me.cmnuMarkerSize.Text = "Change Marker Size"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(210, 6)
        '
        'mnuCopyChartMain
        '
        Me.mnuCopyChartMain.Name = "mnuCopyChartMain"
        Me.mnuCopyChartMain.Size = New System.Drawing.Size(213, 22)
        Me.mnuCopyChartMain.Text = "Copy Chart to Clipboard"
        '
        'mnuSaveChartMain
        '
        Me.mnuSaveChartMain.Name = "mnuSaveChartMain"
        Me.mnuSaveChartMain.Size = New System.Drawing.Size(213, 22)
        Me.mnuSaveChartMain.Text = "Save Chart to File"
        '
        'cboMainChart
        '
        Me.cboMainChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMainChart.DisplayMember = "Text"
        Me.cboMainChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboMainChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMainChart.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboMainChart, True)
        Me.cboMainChart.ItemHeight = 14
        Me.cboMainChart.Location = New System.Drawing.Point(381, 434)
        Me.cboMainChart.Name = "cboMainChart"
        Me.cboMainChart.Size = New System.Drawing.Size(215, 20)
        Me.cboMainChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboMainChart.TabIndex = 293
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Location = New System.Drawing.Point(602, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(234, 460)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlPanel4.Controls.Add(Me.chkChart)
        Me.TabControlPanel4.Controls.Add(Me.chkAnchor)
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel4.Controls.Add(Me.lblDecln)
        Me.TabControlPanel4.Controls.Add(Me.lblDeclA)
        Me.TabControlPanel4.Controls.Add(Me.lblDeclQi)
        Me.TabControlPanel4.Controls.Add(Me.lblDeclQa)
        Me.TabControlPanel4.Controls.Add(Me.lblTa)
        Me.TabControlPanel4.Controls.Add(Me.lblNpa)
        Me.TabControlPanel4.Controls.Add(Me.btnPredict)
        Me.TabControlPanel4.Controls.Add(Me.txtNpa)
        Me.TabControlPanel4.Controls.Add(Me.txtDeclQa)
        Me.TabControlPanel4.Controls.Add(Me.txtTa)
        Me.TabControlPanel4.Controls.Add(Me.txtDeclQi)
        Me.TabControlPanel4.Controls.Add(Me.txtDeclA)
        Me.TabControlPanel4.Controls.Add(Me.txtDecln)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(234, 438)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'chkAnchor
        '
        Me.chkAnchor.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkAnchor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAnchor.Checked = True
        Me.chkAnchor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAnchor.CheckValue = "Y"
        Me.chkAnchor.Location = New System.Drawing.Point(66, 131)
        Me.chkAnchor.Name = "chkAnchor"
        Me.chkAnchor.Size = New System.Drawing.Size(135, 25)
        Me.chkAnchor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAnchor.TabIndex = 303
        Me.chkAnchor.Text = "Fix Selected Qi ?"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rdoDecline3)
        Me.GroupPanel1.Controls.Add(Me.rdoDecline2)
        Me.GroupPanel1.Controls.Add(Me.rdoDecline1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(27, 13)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(186, 113)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 302
        Me.GroupPanel1.Text = "Decline Type"
        '
        'rdoDecline3
        '
        Me.rdoDecline3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoDecline3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline3.Location = New System.Drawing.Point(37, 60)
        Me.rdoDecline3.Name = "rdoDecline3"
        Me.rdoDecline3.Size = New System.Drawing.Size(110, 20)
        Me.rdoDecline3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline3.TabIndex = 2
        Me.rdoDecline3.Text = "Hyperbolic"
        '
        'rdoDecline2
        '
        Me.rdoDecline2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoDecline2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline2.Location = New System.Drawing.Point(37, 34)
        Me.rdoDecline2.Name = "rdoDecline2"
        Me.rdoDecline2.Size = New System.Drawing.Size(110, 20)
        Me.rdoDecline2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline2.TabIndex = 1
        Me.rdoDecline2.Text = "Harmonic"
        '
        'rdoDecline1
        '
        Me.rdoDecline1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoDecline1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoDecline1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoDecline1.Checked = True
        Me.rdoDecline1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoDecline1.CheckValue = "Y"
        Me.rdoDecline1.Location = New System.Drawing.Point(37, 8)
        Me.rdoDecline1.Name = "rdoDecline1"
        Me.rdoDecline1.Size = New System.Drawing.Size(110, 20)
        Me.rdoDecline1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdoDecline1.TabIndex = 0
        Me.rdoDecline1.Text = "Exponential"
        '
        'btnPredict
        '
        Me.btnPredict.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPredict.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPredict.Location = New System.Drawing.Point(80, 293)
        Me.btnPredict.Name = "btnPredict"
        Me.btnPredict.Size = New System.Drawing.Size(85, 23)
        Me.btnPredict.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPredict.TabIndex = 82
        Me.btnPredict.Text = "Predict"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Decline Fit"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlPanel5.Controls.Add(Me.grpCustomise)
        Me.TabControlPanel5.Controls.Add(Me.lblAbandfw)
        Me.TabControlPanel5.Controls.Add(Me.lblRF)
        Me.TabControlPanel5.Controls.Add(Me.txtAbandfw)
        Me.TabControlPanel5.Controls.Add(Me.txtRF)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(234, 438)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'grpCustomise
        '
        Me.grpCustomise.BackColor = System.Drawing.Color.Transparent
        Me.grpCustomise.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpCustomise.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpCustomise.Controls.Add(Me.lblLateCurve)
        Me.grpCustomise.Controls.Add(Me.lblEarlyCurve)
        Me.grpCustomise.Controls.Add(Me.udEarly)
        Me.grpCustomise.Controls.Add(Me.udLate)
        Me.grpCustomise.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpCustomise.Location = New System.Drawing.Point(15, 87)
        Me.grpCustomise.Name = "grpCustomise"
        Me.grpCustomise.Size = New System.Drawing.Size(208, 105)
        '
        '
        '
        Me.grpCustomise.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpCustomise.Style.BackColorGradientAngle = 90
        Me.grpCustomise.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpCustomise.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCustomise.Style.BorderBottomWidth = 1
        Me.grpCustomise.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpCustomise.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCustomise.Style.BorderLeftWidth = 1
        Me.grpCustomise.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCustomise.Style.BorderRightWidth = 1
        Me.grpCustomise.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCustomise.Style.BorderTopWidth = 1
        Me.grpCustomise.Style.CornerDiameter = 4
        Me.grpCustomise.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpCustomise.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpCustomise.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpCustomise.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpCustomise.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpCustomise.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpCustomise.TabIndex = 302
        Me.grpCustomise.Text = "Customise Predefined"
        '
        'lblLateCurve
        '
        Me.lblLateCurve.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLateCurve.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLateCurve.Location = New System.Drawing.Point(14, 44)
        Me.lblLateCurve.Name = "lblLateCurve"
        Me.lblLateCurve.Size = New System.Drawing.Size(125, 20)
        Me.lblLateCurve.TabIndex = 303
        Me.lblLateCurve.Text = "Late Curvature"
        Me.lblLateCurve.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblEarlyCurve
        '
        Me.lblEarlyCurve.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEarlyCurve.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEarlyCurve.Location = New System.Drawing.Point(14, 19)
        Me.lblEarlyCurve.Name = "lblEarlyCurve"
        Me.lblEarlyCurve.Size = New System.Drawing.Size(125, 20)
        Me.lblEarlyCurve.TabIndex = 302
        Me.lblEarlyCurve.Text = "Early Curvature"
        Me.lblEarlyCurve.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblRF
        '
        Me.lblRF.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRF.Location = New System.Drawing.Point(21, 20)
        Me.lblRF.Name = "lblRF"
        Me.lblRF.Size = New System.Drawing.Size(125, 20)
        Me.lblRF.TabIndex = 300
        Me.lblRF.Text = "Recovery Factor [%]"
        Me.lblRF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Water Production"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Charts"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.lblInPlace)
        Me.TabControlPanel1.Controls.Add(Me.lblRecovery)
        Me.TabControlPanel1.Controls.Add(Me.btnImportProfile)
        Me.TabControlPanel1.Controls.Add(Me.txtRecovery)
        Me.TabControlPanel1.Controls.Add(Me.C1FlexInput)
        Me.TabControlPanel1.Controls.Add(Me.txtInPlace)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(837, 462)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabInput
        '
        'lblInPlace
        '
        Me.lblInPlace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInPlace.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblInPlace.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInPlace.Location = New System.Drawing.Point(15, 424)
        Me.lblInPlace.Name = "lblInPlace"
        Me.lblInPlace.Size = New System.Drawing.Size(150, 20)
        Me.lblInPlace.TabIndex = 84
        Me.lblInPlace.Text = "STOOIP [MMstb]"
        Me.lblInPlace.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRecovery
        '
        Me.lblRecovery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRecovery.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRecovery.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRecovery.Location = New System.Drawing.Point(270, 424)
        Me.lblRecovery.Name = "lblRecovery"
        Me.lblRecovery.Size = New System.Drawing.Size(150, 20)
        Me.lblRecovery.TabIndex = 83
        Me.lblRecovery.Text = "Recoverable Oil [MMstb]"
        Me.lblRecovery.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnImportProfile
        '
        Me.btnImportProfile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportProfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportProfile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportProfile.Location = New System.Drawing.Point(730, 424)
        Me.btnImportProfile.Name = "btnImportProfile"
        Me.btnImportProfile.Size = New System.Drawing.Size(85, 23)
        Me.btnImportProfile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnImportProfile.TabIndex = 82
        Me.btnImportProfile.Text = "Import CSV"
        '
        'TabInput
        '
        Me.TabInput.AttachedControl = Me.TabControlPanel1
        Me.TabInput.Name = "TabInput"
        Me.TabInput.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.C1FlexCalculate)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(837, 462)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Calculated Data"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(730, 499)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 82
        Me.btnCancel.Text = "Cancel"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(629, 499)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 81
        Me.btnCalculate.Text = "Calculate"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(837, 536)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 83
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'frmActual
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(837, 564)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmActual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Analyse Actual Profile"
        CType(Me.C1FlexInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexCalculate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuGrid.ResumeLayout(False)
        CType(Me.udLate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEarly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuChart.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel5.PerformLayout()
        Me.grpCustomise.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
