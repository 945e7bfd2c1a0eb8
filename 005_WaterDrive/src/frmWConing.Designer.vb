Partial Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWConing))
        Me.GroupBox2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtBreakthroughBJ = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRateBJ = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBreakthroughSC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRateSC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.lblBJ = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate = New DevComponents.DotNetBar.LabelX()
        Me.lblSC = New DevComponents.DotNetBar.LabelX()
        Me.lblEPkrw = New DevComponents.DotNetBar.LabelX()
        Me.lblRadPerm = New DevComponents.DotNetBar.LabelX()
        Me.lblDrainageRadius = New DevComponents.DotNetBar.LabelX()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.lblWatUw = New DevComponents.DotNetBar.LabelX()
        Me.cboOilDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblPerf = New DevComponents.DotNetBar.LabelX()
        Me.txtOilZone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Frame1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.optCalculate0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optCalculate1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtVertPerm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopy = New DevComponents.DotNetBar.ButtonItem()
        Me.cboWatDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtOilBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOilUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWatUw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOilFlowRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtRadPerm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.grpHistory = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.C1FlexHistory = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnImportCSV = New DevComponents.DotNetBar.ButtonX()
        Me.txtWatBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.lblOilFlowRate = New DevComponents.DotNetBar.LabelX()
        Me.Label3 = New DevComponents.DotNetBar.LabelX()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.lblEPkro = New DevComponents.DotNetBar.LabelX()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtDrainageRadius = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEPkrw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOilDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPerf = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWatDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWellRadius = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtThickness = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEPkro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPoro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.updnkv = New System.Windows.Forms.NumericUpDown()
        Me.txtkvkh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtkh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBreakthroughSC1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBreakthroughBJ1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBreakthroughAct = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblThickness = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabInput = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblVertPerm = New DevComponents.DotNetBar.LabelX()
        Me.lblWatBw = New DevComponents.DotNetBar.LabelX()
        Me.lblOilUo = New DevComponents.DotNetBar.LabelX()
        Me.lblWatDens = New DevComponents.DotNetBar.LabelX()
        Me.lblWellRadius = New DevComponents.DotNetBar.LabelX()
        Me.lblOilDens = New DevComponents.DotNetBar.LabelX()
        Me.grpCritRate = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblCritRate3 = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate5 = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate4 = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate2 = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate1 = New DevComponents.DotNetBar.LabelX()
        Me.lblOilBo = New DevComponents.DotNetBar.LabelX()
        Me.lblPoro = New DevComponents.DotNetBar.LabelX()
        Me.lblOilZone = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabTable = New DevComponents.DotNetBar.TabControlPanel()
        Me.C1FlexGridResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChart = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSize = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDisplay = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDispBJ = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDispSC = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabMatch = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblkvkh = New DevComponents.DotNetBar.LabelX()
        Me.lblkh = New DevComponents.DotNetBar.LabelX()
        Me.lblkv = New DevComponents.DotNetBar.LabelX()
        Me.Label4 = New DevComponents.DotNetBar.LabelX()
        Me.Label1 = New DevComponents.DotNetBar.LabelX()
        Me.Label2 = New DevComponents.DotNetBar.LabelX()
        Me.btnCalcActual = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.GroupBox2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.grpHistory.SuspendLayout()
        CType(Me.C1FlexHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updnkv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabInput.SuspendLayout()
        Me.grpCritRate.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabTable.SuspendLayout()
        CType(Me.C1FlexGridResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMatch.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupBox2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupBox2.Controls.Add(Me.txtBreakthroughBJ)
        Me.GroupBox2.Controls.Add(Me.txtCritRateBJ)
        Me.GroupBox2.Controls.Add(Me.txtBreakthroughSC)
        Me.GroupBox2.Controls.Add(Me.txtCritRateSC)
        Me.GroupBox2.Controls.Add(Me.lblBreakthrough)
        Me.GroupBox2.Controls.Add(Me.lblBJ)
        Me.GroupBox2.Controls.Add(Me.lblCritRate)
        Me.GroupBox2.Controls.Add(Me.lblSC)
        '
        '
        '
        Me.GroupBox2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox2.Location = New System.Drawing.Point(9, 399)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(505, 110)
        '
        '
        '
        Me.GroupBox2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.GroupBox2.Style.BackColorGradientAngle = 90
        Me.GroupBox2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.GroupBox2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderBottomWidth = 1
        Me.GroupBox2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupBox2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderLeftWidth = 1
        Me.GroupBox2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderRightWidth = 1
        Me.GroupBox2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox2.Style.BorderTopWidth = 1
        Me.GroupBox2.Style.CornerDiameter = 4
        Me.GroupBox2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.GroupBox2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.Text = "Results for Production above Critical Rate"
        '
        'txtBreakthroughBJ
        '
        Me.txtBreakthroughBJ.AcceptsReturn = True
        Me.txtBreakthroughBJ.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBreakthroughBJ.Border.Class = "TextBoxBorder"
        Me.txtBreakthroughBJ.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthroughBJ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthroughBJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthroughBJ, True)
        Me.txtBreakthroughBJ.Location = New System.Drawing.Point(385, 64)
        Me.txtBreakthroughBJ.MaxLength = 0
        Me.txtBreakthroughBJ.Name = "txtBreakthroughBJ"
        Me.txtBreakthroughBJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthroughBJ.Size = New System.Drawing.Size(100, 20)
        Me.txtBreakthroughBJ.TabIndex = 3
        '
        'txtCritRateBJ
        '
        Me.txtCritRateBJ.AcceptsReturn = True
        Me.txtCritRateBJ.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRateBJ.Border.Class = "TextBoxBorder"
        Me.txtCritRateBJ.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRateBJ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRateBJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRateBJ, True)
        Me.txtCritRateBJ.Location = New System.Drawing.Point(280, 64)
        Me.txtCritRateBJ.MaxLength = 0
        Me.txtCritRateBJ.Name = "txtCritRateBJ"
        Me.txtCritRateBJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRateBJ.Size = New System.Drawing.Size(100, 20)
        Me.txtCritRateBJ.TabIndex = 2
        '
        'txtBreakthroughSC
        '
        Me.txtBreakthroughSC.AcceptsReturn = True
        Me.txtBreakthroughSC.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBreakthroughSC.Border.Class = "TextBoxBorder"
        Me.txtBreakthroughSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthroughSC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthroughSC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthroughSC, True)
        Me.txtBreakthroughSC.Location = New System.Drawing.Point(385, 39)
        Me.txtBreakthroughSC.MaxLength = 0
        Me.txtBreakthroughSC.Name = "txtBreakthroughSC"
        Me.txtBreakthroughSC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthroughSC.Size = New System.Drawing.Size(100, 20)
        Me.txtBreakthroughSC.TabIndex = 1
        '
        'txtCritRateSC
        '
        Me.txtCritRateSC.AcceptsReturn = True
        Me.txtCritRateSC.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRateSC.Border.Class = "TextBoxBorder"
        Me.txtCritRateSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRateSC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRateSC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRateSC, True)
        Me.txtCritRateSC.Location = New System.Drawing.Point(280, 39)
        Me.txtCritRateSC.MaxLength = 0
        Me.txtCritRateSC.Name = "txtCritRateSC"
        Me.txtCritRateSC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRateSC.Size = New System.Drawing.Size(100, 20)
        Me.txtCritRateSC.TabIndex = 0
        '
        'lblBreakthrough
        '
        Me.lblBreakthrough.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBreakthrough.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBreakthrough.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBreakthrough.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBreakthrough.Location = New System.Drawing.Point(385, 4)
        Me.lblBreakthrough.Name = "lblBreakthrough"
        Me.lblBreakthrough.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBreakthrough.Size = New System.Drawing.Size(100, 30)
        Me.lblBreakthrough.TabIndex = 103
        Me.lblBreakthrough.Text = "Breakthrough Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "days"
        Me.lblBreakthrough.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBJ
        '
        Me.lblBJ.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBJ.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBJ.Location = New System.Drawing.Point(135, 64)
        Me.lblBJ.Name = "lblBJ"
        Me.lblBJ.PaddingRight = 2
        Me.lblBJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBJ.Size = New System.Drawing.Size(140, 21)
        Me.lblBJ.TabIndex = 102
        Me.lblBJ.Text = "Bournazel and Jeanson"
        Me.lblBJ.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate
        '
        Me.lblCritRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate.Location = New System.Drawing.Point(280, 4)
        Me.lblCritRate.Name = "lblCritRate"
        Me.lblCritRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate.Size = New System.Drawing.Size(100, 30)
        Me.lblCritRate.TabIndex = 101
        Me.lblCritRate.Text = "Critical Flow Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bbl/d"
        Me.lblCritRate.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSC
        '
        Me.lblSC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSC.Location = New System.Drawing.Point(135, 39)
        Me.lblSC.Name = "lblSC"
        Me.lblSC.PaddingRight = 2
        Me.lblSC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSC.Size = New System.Drawing.Size(140, 21)
        Me.lblSC.TabIndex = 100
        Me.lblSC.Text = "Sobocinski and Cornelius"
        Me.lblSC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEPkrw
        '
        Me.lblEPkrw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEPkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPkrw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPkrw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEPkrw.Location = New System.Drawing.Point(9, 284)
        Me.lblEPkrw.Name = "lblEPkrw"
        Me.lblEPkrw.PaddingRight = 2
        Me.lblEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPkrw.Size = New System.Drawing.Size(160, 21)
        Me.lblEPkrw.TabIndex = 110
        Me.lblEPkrw.Text = "Endpoint krw, fraction"
        Me.lblEPkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRadPerm
        '
        Me.lblRadPerm.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRadPerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRadPerm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadPerm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadPerm.Location = New System.Drawing.Point(9, 209)
        Me.lblRadPerm.Name = "lblRadPerm"
        Me.lblRadPerm.PaddingRight = 2
        Me.lblRadPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadPerm.Size = New System.Drawing.Size(160, 21)
        Me.lblRadPerm.TabIndex = 109
        Me.lblRadPerm.Text = "Radial Permeability, mD"
        Me.lblRadPerm.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDrainageRadius
        '
        Me.lblDrainageRadius.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDrainageRadius.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDrainageRadius.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDrainageRadius.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDrainageRadius.Location = New System.Drawing.Point(9, 159)
        Me.lblDrainageRadius.Name = "lblDrainageRadius"
        Me.lblDrainageRadius.PaddingRight = 2
        Me.lblDrainageRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDrainageRadius.Size = New System.Drawing.Size(160, 21)
        Me.lblDrainageRadius.TabIndex = 108
        Me.lblDrainageRadius.Text = "Drainage Boundary Radius, ft"
        Me.lblDrainageRadius.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'lblWatUw
        '
        Me.lblWatUw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatUw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatUw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatUw.Location = New System.Drawing.Point(269, 184)
        Me.lblWatUw.Name = "lblWatUw"
        Me.lblWatUw.PaddingRight = 2
        Me.lblWatUw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatUw.Size = New System.Drawing.Size(160, 21)
        Me.lblWatUw.TabIndex = 111
        Me.lblWatUw.Text = "Water Viscosity, cP"
        Me.lblWatUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboOilDensityRC
        '
        Me.cboOilDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOilDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboOilDensityRC, True)
        Me.cboOilDensityRC.ItemHeight = 14
        Me.cboOilDensityRC.Location = New System.Drawing.Point(434, 59)
        Me.cboOilDensityRC.Name = "cboOilDensityRC"
        Me.cboOilDensityRC.Size = New System.Drawing.Size(80, 20)
        Me.cboOilDensityRC.TabIndex = 12
        '
        'lblPerf
        '
        Me.lblPerf.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPerf.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPerf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPerf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerf.Location = New System.Drawing.Point(9, 59)
        Me.lblPerf.Name = "lblPerf"
        Me.lblPerf.PaddingRight = 2
        Me.lblPerf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPerf.Size = New System.Drawing.Size(160, 21)
        Me.lblPerf.TabIndex = 106
        Me.lblPerf.Text = "Perforated Interval, ft"
        Me.lblPerf.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtOilZone
        '
        Me.txtOilZone.AcceptsReturn = True
        Me.txtOilZone.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilZone.Border.Class = "TextBoxBorder"
        Me.txtOilZone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilZone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilZone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilZone, True)
        Me.txtOilZone.Location = New System.Drawing.Point(174, 84)
        Me.txtOilZone.MaxLength = 0
        Me.txtOilZone.Name = "txtOilZone"
        Me.txtOilZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilZone.Size = New System.Drawing.Size(81, 20)
        Me.txtOilZone.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Frame1.CanvasColor = System.Drawing.SystemColors.Control
        Me.Frame1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Frame1.Controls.Add(Me.optCalculate0)
        Me.Frame1.Controls.Add(Me.optCalculate1)
        '
        '
        '
        Me.Frame1.DisabledBackColor = System.Drawing.Color.Empty
        Me.Frame1.Location = New System.Drawing.Point(9, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(506, 49)
        '
        '
        '
        Me.Frame1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.Frame1.Style.BackColorGradientAngle = 90
        Me.Frame1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.Frame1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Frame1.Style.BorderBottomWidth = 1
        Me.Frame1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.Frame1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Frame1.Style.BorderLeftWidth = 1
        Me.Frame1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Frame1.Style.BorderRightWidth = 1
        Me.Frame1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Frame1.Style.BorderTopWidth = 1
        Me.Frame1.Style.CornerDiameter = 4
        Me.Frame1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Frame1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Frame1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.Frame1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.Frame1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.Frame1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Frame1.TabIndex = 0
        Me.Frame1.Text = "Calculate ?"
        '
        'optCalculate0
        '
        Me.optCalculate0.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optCalculate0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optCalculate0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCalculate0.Checked = True
        Me.optCalculate0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optCalculate0.CheckValue = "Y"
        Me.optCalculate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCalculate0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCalculate0.Location = New System.Drawing.Point(47, 3)
        Me.optCalculate0.Name = "optCalculate0"
        Me.optCalculate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCalculate0.Size = New System.Drawing.Size(197, 21)
        Me.optCalculate0.TabIndex = 0
        Me.optCalculate0.Text = "Critical Rate"
        '
        'optCalculate1
        '
        Me.optCalculate1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optCalculate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optCalculate1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optCalculate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCalculate1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optCalculate1.Location = New System.Drawing.Point(247, 3)
        Me.optCalculate1.Name = "optCalculate1"
        Me.optCalculate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCalculate1.Size = New System.Drawing.Size(208, 21)
        Me.optCalculate1.TabIndex = 1
        Me.optCalculate1.Text = "Production above Critical Rate"
        '
        'txtVertPerm
        '
        Me.txtVertPerm.AcceptsReturn = True
        Me.txtVertPerm.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtVertPerm.Border.Class = "TextBoxBorder"
        Me.txtVertPerm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVertPerm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVertPerm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVertPerm, True)
        Me.txtVertPerm.Location = New System.Drawing.Point(174, 234)
        Me.txtVertPerm.MaxLength = 0
        Me.txtVertPerm.Name = "txtVertPerm"
        Me.txtVertPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVertPerm.Size = New System.Drawing.Size(81, 20)
        Me.txtVertPerm.TabIndex = 7
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(340, 593)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 0
        Me.btnCalculate.Text = "Calculate"
        '
        'btnPDF
        '
        Me.btnPDF.Enabled = False
        Me.btnPDF.ImageIndex = 11
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "ButtonItem5"
        Me.btnPDF.Tooltip = "Create Adobe PDF Report"
        '
        'btnCopy
        '
        Me.btnCopy.Enabled = False
        Me.btnCopy.ImageIndex = 5
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Text = "btnCopy"
        Me.btnCopy.Tooltip = "Copy Grid Data to Clipboard"
        '
        'cboWatDensityRC
        '
        Me.cboWatDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWatDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboWatDensityRC, True)
        Me.cboWatDensityRC.ItemHeight = 14
        Me.cboWatDensityRC.Location = New System.Drawing.Point(434, 84)
        Me.cboWatDensityRC.Name = "cboWatDensityRC"
        Me.cboWatDensityRC.Size = New System.Drawing.Size(80, 20)
        Me.cboWatDensityRC.TabIndex = 13
        '
        'txtOilBo
        '
        Me.txtOilBo.AcceptsReturn = True
        Me.txtOilBo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilBo.Border.Class = "TextBoxBorder"
        Me.txtOilBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilBo, True)
        Me.txtOilBo.Location = New System.Drawing.Point(434, 109)
        Me.txtOilBo.MaxLength = 0
        Me.txtOilBo.Name = "txtOilBo"
        Me.txtOilBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilBo.Size = New System.Drawing.Size(81, 20)
        Me.txtOilBo.TabIndex = 14
        '
        'txtOilUo
        '
        Me.txtOilUo.AcceptsReturn = True
        Me.txtOilUo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilUo.Border.Class = "TextBoxBorder"
        Me.txtOilUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilUo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilUo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilUo, True)
        Me.txtOilUo.Location = New System.Drawing.Point(434, 159)
        Me.txtOilUo.MaxLength = 0
        Me.txtOilUo.Name = "txtOilUo"
        Me.txtOilUo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilUo.Size = New System.Drawing.Size(81, 20)
        Me.txtOilUo.TabIndex = 16
        '
        'txtWatUw
        '
        Me.txtWatUw.AcceptsReturn = True
        Me.txtWatUw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWatUw.Border.Class = "TextBoxBorder"
        Me.txtWatUw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWatUw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWatUw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWatUw, True)
        Me.txtWatUw.Location = New System.Drawing.Point(434, 184)
        Me.txtWatUw.MaxLength = 0
        Me.txtWatUw.Name = "txtWatUw"
        Me.txtWatUw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatUw.Size = New System.Drawing.Size(81, 20)
        Me.txtWatUw.TabIndex = 17
        '
        'txtOilFlowRate
        '
        Me.txtOilFlowRate.AcceptsReturn = True
        Me.txtOilFlowRate.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilFlowRate.Border.Class = "TextBoxBorder"
        Me.txtOilFlowRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilFlowRate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilFlowRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilFlowRate, True)
        Me.txtOilFlowRate.Location = New System.Drawing.Point(434, 209)
        Me.txtOilFlowRate.MaxLength = 0
        Me.txtOilFlowRate.Name = "txtOilFlowRate"
        Me.txtOilFlowRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilFlowRate.Size = New System.Drawing.Size(81, 20)
        Me.txtOilFlowRate.TabIndex = 18
        '
        'txtRadPerm
        '
        Me.txtRadPerm.AcceptsReturn = True
        Me.txtRadPerm.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtRadPerm.Border.Class = "TextBoxBorder"
        Me.txtRadPerm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRadPerm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadPerm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRadPerm, True)
        Me.txtRadPerm.Location = New System.Drawing.Point(174, 209)
        Me.txtRadPerm.MaxLength = 0
        Me.txtRadPerm.Name = "txtRadPerm"
        Me.txtRadPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadPerm.Size = New System.Drawing.Size(81, 20)
        Me.txtRadPerm.TabIndex = 6
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003)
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
        'grpHistory
        '
        Me.grpHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpHistory.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpHistory.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpHistory.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpHistory.Controls.Add(Me.C1FlexHistory)
        Me.grpHistory.Controls.Add(Me.btnImportCSV)
        '
        '
        '
        Me.grpHistory.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpHistory.Location = New System.Drawing.Point(14, 14)
        Me.grpHistory.Name = "grpHistory"
        Me.grpHistory.Size = New System.Drawing.Size(231, 461)
        '
        '
        '
        Me.grpHistory.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.grpHistory.Style.BackColorGradientAngle = 90
        Me.grpHistory.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.grpHistory.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderBottomWidth = 1
        Me.grpHistory.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.grpHistory.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderLeftWidth = 1
        Me.grpHistory.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderRightWidth = 1
        Me.grpHistory.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderTopWidth = 1
        Me.grpHistory.Style.CornerDiameter = 4
        Me.grpHistory.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpHistory.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpHistory.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.grpHistory.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpHistory.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpHistory.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpHistory.TabIndex = 0
        Me.grpHistory.Text = "Production History"
        '
        'C1FlexHistory
        '
        Me.C1FlexHistory.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FlexHistory.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FlexHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexHistory.AutoClipboard = True
        Me.C1FlexHistory.ColumnInfo = "2,0,0,0,0,85,Columns:0{Name:""WellName"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Name:""WellQi"";StyleFixed:""TextAlign" & _
            ":RightCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & ""
        Me.C1FlexHistory.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticMove
        Me.C1FlexHistory.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.C1FlexHistory.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexHistory.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.C1FlexHistory.Location = New System.Drawing.Point(5, 20)
        Me.C1FlexHistory.Name = "C1FlexHistory"
        Me.C1FlexHistory.Rows.Count = 5001
        Me.C1FlexHistory.Rows.DefaultSize = 17
        Me.C1FlexHistory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.C1FlexHistory.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.C1FlexHistory.Size = New System.Drawing.Size(211, 365)
        Me.C1FlexHistory.TabIndex = 286
        Me.C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnImportCSV
        '
        Me.btnImportCSV.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV.Location = New System.Drawing.Point(121, 391)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSV.TabIndex = 27
        Me.btnImportCSV.Text = "Import CSV"
        '
        'txtWatBw
        '
        Me.txtWatBw.AcceptsReturn = True
        Me.txtWatBw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWatBw.Border.Class = "TextBoxBorder"
        Me.txtWatBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWatBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWatBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWatBw, True)
        Me.txtWatBw.Location = New System.Drawing.Point(434, 134)
        Me.txtWatBw.MaxLength = 0
        Me.txtWatBw.Name = "txtWatBw"
        Me.txtWatBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatBw.Size = New System.Drawing.Size(81, 20)
        Me.txtWatBw.TabIndex = 15
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        '
        'lblOilFlowRate
        '
        Me.lblOilFlowRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilFlowRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilFlowRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilFlowRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilFlowRate.Location = New System.Drawing.Point(269, 209)
        Me.lblOilFlowRate.Name = "lblOilFlowRate"
        Me.lblOilFlowRate.PaddingRight = 2
        Me.lblOilFlowRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilFlowRate.Size = New System.Drawing.Size(160, 21)
        Me.lblOilFlowRate.TabIndex = 113
        Me.lblOilFlowRate.Text = "Oil Flow Rate, bbl/d"
        Me.lblOilFlowRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(260, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.PaddingRight = 2
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(140, 21)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Sobocinski and Cornelius"
        Me.Label3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnOpen
        '
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        '
        'lblEPkro
        '
        Me.lblEPkro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEPkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPkro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPkro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEPkro.Location = New System.Drawing.Point(9, 259)
        Me.lblEPkro.Name = "lblEPkro"
        Me.lblEPkro.PaddingRight = 2
        Me.lblEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPkro.Size = New System.Drawing.Size(160, 21)
        Me.lblEPkro.TabIndex = 104
        Me.lblEPkro.Text = "Endpoint kro, fraction"
        Me.lblEPkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtDrainageRadius
        '
        Me.txtDrainageRadius.AcceptsReturn = True
        Me.txtDrainageRadius.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtDrainageRadius.Border.Class = "TextBoxBorder"
        Me.txtDrainageRadius.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDrainageRadius.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDrainageRadius.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDrainageRadius, True)
        Me.txtDrainageRadius.Location = New System.Drawing.Point(174, 159)
        Me.txtDrainageRadius.MaxLength = 0
        Me.txtDrainageRadius.Name = "txtDrainageRadius"
        Me.txtDrainageRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDrainageRadius.Size = New System.Drawing.Size(81, 20)
        Me.txtDrainageRadius.TabIndex = 4
        '
        'txtEPkrw
        '
        Me.txtEPkrw.AcceptsReturn = True
        Me.txtEPkrw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtEPkrw.Border.Class = "TextBoxBorder"
        Me.txtEPkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPkrw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEPkrw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEPkrw, True)
        Me.txtEPkrw.Location = New System.Drawing.Point(174, 284)
        Me.txtEPkrw.MaxLength = 0
        Me.txtEPkrw.Name = "txtEPkrw"
        Me.txtEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEPkrw.Size = New System.Drawing.Size(81, 20)
        Me.txtEPkrw.TabIndex = 9
        '
        'txtOilDens
        '
        Me.txtOilDens.AcceptsReturn = True
        Me.txtOilDens.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilDens.Border.Class = "TextBoxBorder"
        Me.txtOilDens.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilDens.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilDens.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilDens, True)
        Me.txtOilDens.Location = New System.Drawing.Point(354, 59)
        Me.txtOilDens.MaxLength = 0
        Me.txtOilDens.Name = "txtOilDens"
        Me.txtOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilDens.Size = New System.Drawing.Size(75, 20)
        Me.txtOilDens.TabIndex = 10
        '
        'txtPerf
        '
        Me.txtPerf.AcceptsReturn = True
        Me.txtPerf.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPerf.Border.Class = "TextBoxBorder"
        Me.txtPerf.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPerf, True)
        Me.txtPerf.Location = New System.Drawing.Point(174, 59)
        Me.txtPerf.MaxLength = 0
        Me.txtPerf.Name = "txtPerf"
        Me.txtPerf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPerf.Size = New System.Drawing.Size(81, 20)
        Me.txtPerf.TabIndex = 0
        '
        'txtWatDens
        '
        Me.txtWatDens.AcceptsReturn = True
        Me.txtWatDens.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWatDens.Border.Class = "TextBoxBorder"
        Me.txtWatDens.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWatDens.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWatDens.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWatDens, True)
        Me.txtWatDens.Location = New System.Drawing.Point(354, 84)
        Me.txtWatDens.MaxLength = 0
        Me.txtWatDens.Name = "txtWatDens"
        Me.txtWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatDens.Size = New System.Drawing.Size(75, 20)
        Me.txtWatDens.TabIndex = 11
        '
        'txtCritRate3
        '
        Me.txtCritRate3.AcceptsReturn = True
        Me.txtCritRate3.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate3.Border.Class = "TextBoxBorder"
        Me.txtCritRate3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate3, True)
        Me.txtCritRate3.Location = New System.Drawing.Point(145, 50)
        Me.txtCritRate3.MaxLength = 0
        Me.txtCritRate3.Name = "txtCritRate3"
        Me.txtCritRate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate3.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate3.TabIndex = 2
        '
        'txtCritRate5
        '
        Me.txtCritRate5.AcceptsReturn = True
        Me.txtCritRate5.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate5.Border.Class = "TextBoxBorder"
        Me.txtCritRate5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate5, True)
        Me.txtCritRate5.Location = New System.Drawing.Point(145, 94)
        Me.txtCritRate5.MaxLength = 0
        Me.txtCritRate5.Name = "txtCritRate5"
        Me.txtCritRate5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate5.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate5.TabIndex = 4
        '
        'txtCritRate4
        '
        Me.txtCritRate4.AcceptsReturn = True
        Me.txtCritRate4.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate4.Border.Class = "TextBoxBorder"
        Me.txtCritRate4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate4, True)
        Me.txtCritRate4.Location = New System.Drawing.Point(145, 72)
        Me.txtCritRate4.MaxLength = 0
        Me.txtCritRate4.Name = "txtCritRate4"
        Me.txtCritRate4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate4.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate4.TabIndex = 3
        '
        'txtCritRate2
        '
        Me.txtCritRate2.AcceptsReturn = True
        Me.txtCritRate2.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate2.Border.Class = "TextBoxBorder"
        Me.txtCritRate2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate2, True)
        Me.txtCritRate2.Location = New System.Drawing.Point(145, 28)
        Me.txtCritRate2.MaxLength = 0
        Me.txtCritRate2.Name = "txtCritRate2"
        Me.txtCritRate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate2.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate2.TabIndex = 1
        '
        'txtCritRate1
        '
        Me.txtCritRate1.AcceptsReturn = True
        Me.txtCritRate1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate1.Border.Class = "TextBoxBorder"
        Me.txtCritRate1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate1, True)
        Me.txtCritRate1.Location = New System.Drawing.Point(145, 6)
        Me.txtCritRate1.MaxLength = 0
        Me.txtCritRate1.Name = "txtCritRate1"
        Me.txtCritRate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate1.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate1.TabIndex = 0
        '
        'txtWellRadius
        '
        Me.txtWellRadius.AcceptsReturn = True
        Me.txtWellRadius.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWellRadius.Border.Class = "TextBoxBorder"
        Me.txtWellRadius.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWellRadius.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWellRadius.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWellRadius, True)
        Me.txtWellRadius.Location = New System.Drawing.Point(174, 134)
        Me.txtWellRadius.MaxLength = 0
        Me.txtWellRadius.Name = "txtWellRadius"
        Me.txtWellRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWellRadius.Size = New System.Drawing.Size(81, 20)
        Me.txtWellRadius.TabIndex = 3
        '
        'txtThickness
        '
        Me.txtThickness.AcceptsReturn = True
        Me.txtThickness.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtThickness.Border.Class = "TextBoxBorder"
        Me.txtThickness.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtThickness, True)
        Me.txtThickness.Location = New System.Drawing.Point(174, 109)
        Me.txtThickness.MaxLength = 0
        Me.txtThickness.Name = "txtThickness"
        Me.txtThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtThickness.Size = New System.Drawing.Size(81, 20)
        Me.txtThickness.TabIndex = 2
        '
        'txtEPkro
        '
        Me.txtEPkro.AcceptsReturn = True
        Me.txtEPkro.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtEPkro.Border.Class = "TextBoxBorder"
        Me.txtEPkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPkro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEPkro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEPkro, True)
        Me.txtEPkro.Location = New System.Drawing.Point(174, 259)
        Me.txtEPkro.MaxLength = 0
        Me.txtEPkro.Name = "txtEPkro"
        Me.txtEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEPkro.Size = New System.Drawing.Size(81, 20)
        Me.txtEPkro.TabIndex = 8
        '
        'txtPoro
        '
        Me.txtPoro.AcceptsReturn = True
        Me.txtPoro.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPoro.Border.Class = "TextBoxBorder"
        Me.txtPoro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPoro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPoro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPoro, True)
        Me.txtPoro.Location = New System.Drawing.Point(174, 184)
        Me.txtPoro.MaxLength = 0
        Me.txtPoro.Name = "txtPoro"
        Me.txtPoro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPoro.Size = New System.Drawing.Size(81, 20)
        Me.txtPoro.TabIndex = 5
        '
        'updnkv
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.updnkv, True)
        Me.updnkv.Location = New System.Drawing.Point(100, 38)
        Me.updnkv.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.updnkv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.updnkv.Name = "updnkv"
        Me.updnkv.Size = New System.Drawing.Size(81, 20)
        Me.updnkv.TabIndex = 116
        Me.updnkv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtkvkh
        '
        Me.txtkvkh.AcceptsReturn = True
        Me.txtkvkh.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtkvkh.Border.Class = "TextBoxBorder"
        Me.txtkvkh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkvkh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkvkh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkvkh, True)
        Me.txtkvkh.Location = New System.Drawing.Point(100, 63)
        Me.txtkvkh.MaxLength = 0
        Me.txtkvkh.Name = "txtkvkh"
        Me.txtkvkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkvkh.Size = New System.Drawing.Size(81, 20)
        Me.txtkvkh.TabIndex = 4
        '
        'txtkh
        '
        Me.txtkh.AcceptsReturn = True
        Me.txtkh.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtkh.Border.Class = "TextBoxBorder"
        Me.txtkh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkh, True)
        Me.txtkh.Location = New System.Drawing.Point(100, 13)
        Me.txtkh.MaxLength = 0
        Me.txtkh.Name = "txtkh"
        Me.txtkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkh.Size = New System.Drawing.Size(81, 20)
        Me.txtkh.TabIndex = 2
        '
        'txtBreakthroughSC1
        '
        Me.txtBreakthroughSC1.AcceptsReturn = True
        Me.txtBreakthroughSC1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBreakthroughSC1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBreakthroughSC1.Border.Class = "TextBoxBorder"
        Me.txtBreakthroughSC1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthroughSC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthroughSC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthroughSC1, True)
        Me.txtBreakthroughSC1.Location = New System.Drawing.Point(410, 64)
        Me.txtBreakthroughSC1.MaxLength = 0
        Me.txtBreakthroughSC1.Name = "txtBreakthroughSC1"
        Me.txtBreakthroughSC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthroughSC1.Size = New System.Drawing.Size(100, 20)
        Me.txtBreakthroughSC1.TabIndex = 1
        '
        'txtBreakthroughBJ1
        '
        Me.txtBreakthroughBJ1.AcceptsReturn = True
        Me.txtBreakthroughBJ1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBreakthroughBJ1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBreakthroughBJ1.Border.Class = "TextBoxBorder"
        Me.txtBreakthroughBJ1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthroughBJ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthroughBJ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthroughBJ1, True)
        Me.txtBreakthroughBJ1.Location = New System.Drawing.Point(410, 89)
        Me.txtBreakthroughBJ1.MaxLength = 0
        Me.txtBreakthroughBJ1.Name = "txtBreakthroughBJ1"
        Me.txtBreakthroughBJ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthroughBJ1.Size = New System.Drawing.Size(100, 20)
        Me.txtBreakthroughBJ1.TabIndex = 2
        '
        'txtBreakthroughAct
        '
        Me.txtBreakthroughAct.AcceptsReturn = True
        Me.txtBreakthroughAct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBreakthroughAct.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBreakthroughAct.Border.Class = "TextBoxBorder"
        Me.txtBreakthroughAct.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBreakthroughAct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreakthroughAct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBreakthroughAct, True)
        Me.txtBreakthroughAct.Location = New System.Drawing.Point(410, 114)
        Me.txtBreakthroughAct.MaxLength = 0
        Me.txtBreakthroughAct.Name = "txtBreakthroughAct"
        Me.txtBreakthroughAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreakthroughAct.Size = New System.Drawing.Size(100, 20)
        Me.txtBreakthroughAct.TabIndex = 3
        '
        'lblThickness
        '
        Me.lblThickness.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblThickness.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThickness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThickness.Location = New System.Drawing.Point(9, 109)
        Me.lblThickness.Name = "lblThickness"
        Me.lblThickness.PaddingRight = 2
        Me.lblThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThickness.Size = New System.Drawing.Size(160, 21)
        Me.lblThickness.TabIndex = 114
        Me.lblThickness.Text = "Total Thickness, ft"
        Me.lblThickness.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        '
        '
        '
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(554, 631)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnCopy, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(554, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 3
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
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
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabInput)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(529, 549)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.Frame1)
        Me.TabInput.Controls.Add(Me.txtVertPerm)
        Me.TabInput.Controls.Add(Me.GroupBox2)
        Me.TabInput.Controls.Add(Me.lblWatUw)
        Me.TabInput.Controls.Add(Me.cboOilDensityRC)
        Me.TabInput.Controls.Add(Me.lblEPkrw)
        Me.TabInput.Controls.Add(Me.cboWatDensityRC)
        Me.TabInput.Controls.Add(Me.lblPerf)
        Me.TabInput.Controls.Add(Me.txtOilBo)
        Me.TabInput.Controls.Add(Me.lblRadPerm)
        Me.TabInput.Controls.Add(Me.txtOilUo)
        Me.TabInput.Controls.Add(Me.lblDrainageRadius)
        Me.TabInput.Controls.Add(Me.txtWatUw)
        Me.TabInput.Controls.Add(Me.txtOilZone)
        Me.TabInput.Controls.Add(Me.txtOilFlowRate)
        Me.TabInput.Controls.Add(Me.txtRadPerm)
        Me.TabInput.Controls.Add(Me.txtWatBw)
        Me.TabInput.Controls.Add(Me.lblVertPerm)
        Me.TabInput.Controls.Add(Me.lblOilFlowRate)
        Me.TabInput.Controls.Add(Me.lblEPkro)
        Me.TabInput.Controls.Add(Me.lblThickness)
        Me.TabInput.Controls.Add(Me.txtDrainageRadius)
        Me.TabInput.Controls.Add(Me.lblWatBw)
        Me.TabInput.Controls.Add(Me.lblOilUo)
        Me.TabInput.Controls.Add(Me.txtEPkrw)
        Me.TabInput.Controls.Add(Me.txtOilDens)
        Me.TabInput.Controls.Add(Me.txtPerf)
        Me.TabInput.Controls.Add(Me.lblWatDens)
        Me.TabInput.Controls.Add(Me.lblWellRadius)
        Me.TabInput.Controls.Add(Me.lblOilDens)
        Me.TabInput.Controls.Add(Me.txtWatDens)
        Me.TabInput.Controls.Add(Me.grpCritRate)
        Me.TabInput.Controls.Add(Me.txtWellRadius)
        Me.TabInput.Controls.Add(Me.txtThickness)
        Me.TabInput.Controls.Add(Me.lblOilBo)
        Me.TabInput.Controls.Add(Me.lblPoro)
        Me.TabInput.Controls.Add(Me.txtEPkro)
        Me.TabInput.Controls.Add(Me.txtPoro)
        Me.TabInput.Controls.Add(Me.lblOilZone)
        '
        '
        '
        Me.TabInput.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabInput.Location = New System.Drawing.Point(0, 22)
        Me.TabInput.Name = "TabInput"
        Me.TabInput.Padding = New System.Windows.Forms.Padding(1)
        Me.TabInput.Size = New System.Drawing.Size(529, 527)
        '
        '
        '
        Me.TabInput.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabInput.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabInput.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabInput.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabInput.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabInput.Style.GradientAngle = 90
        Me.TabInput.TabIndex = 1
        Me.TabInput.TabItem = Me.TabItem1
        '
        'lblVertPerm
        '
        Me.lblVertPerm.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVertPerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVertPerm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVertPerm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVertPerm.Location = New System.Drawing.Point(9, 234)
        Me.lblVertPerm.Name = "lblVertPerm"
        Me.lblVertPerm.PaddingRight = 2
        Me.lblVertPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVertPerm.Size = New System.Drawing.Size(160, 21)
        Me.lblVertPerm.TabIndex = 105
        Me.lblVertPerm.Text = "Vertical Permeability, mD"
        Me.lblVertPerm.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWatBw
        '
        Me.lblWatBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatBw.Location = New System.Drawing.Point(269, 134)
        Me.lblWatBw.Name = "lblWatBw"
        Me.lblWatBw.PaddingRight = 2
        Me.lblWatBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatBw.Size = New System.Drawing.Size(160, 21)
        Me.lblWatBw.TabIndex = 115
        Me.lblWatBw.Text = "Water FVF, Bw rb/stb"
        Me.lblWatBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilUo
        '
        Me.lblOilUo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilUo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilUo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilUo.Location = New System.Drawing.Point(269, 159)
        Me.lblOilUo.Name = "lblOilUo"
        Me.lblOilUo.PaddingRight = 2
        Me.lblOilUo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilUo.Size = New System.Drawing.Size(160, 21)
        Me.lblOilUo.TabIndex = 103
        Me.lblOilUo.Text = "Oil Viscosity, cP"
        Me.lblOilUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWatDens
        '
        Me.lblWatDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatDens.Location = New System.Drawing.Point(269, 84)
        Me.lblWatDens.Name = "lblWatDens"
        Me.lblWatDens.PaddingRight = 2
        Me.lblWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatDens.Size = New System.Drawing.Size(80, 21)
        Me.lblWatDens.TabIndex = 101
        Me.lblWatDens.Text = "Water Density"
        Me.lblWatDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWellRadius
        '
        Me.lblWellRadius.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWellRadius.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellRadius.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWellRadius.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWellRadius.Location = New System.Drawing.Point(9, 134)
        Me.lblWellRadius.Name = "lblWellRadius"
        Me.lblWellRadius.PaddingRight = 2
        Me.lblWellRadius.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWellRadius.Size = New System.Drawing.Size(160, 21)
        Me.lblWellRadius.TabIndex = 122
        Me.lblWellRadius.Text = "Wellbore Radius, ft"
        Me.lblWellRadius.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilDens
        '
        Me.lblOilDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilDens.Location = New System.Drawing.Point(269, 59)
        Me.lblOilDens.Name = "lblOilDens"
        Me.lblOilDens.PaddingRight = 2
        Me.lblOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilDens.Size = New System.Drawing.Size(80, 21)
        Me.lblOilDens.TabIndex = 100
        Me.lblOilDens.Text = "Oil Density"
        Me.lblOilDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpCritRate
        '
        Me.grpCritRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpCritRate.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpCritRate.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpCritRate.Controls.Add(Me.txtCritRate3)
        Me.grpCritRate.Controls.Add(Me.lblCritRate3)
        Me.grpCritRate.Controls.Add(Me.txtCritRate5)
        Me.grpCritRate.Controls.Add(Me.lblCritRate5)
        Me.grpCritRate.Controls.Add(Me.txtCritRate4)
        Me.grpCritRate.Controls.Add(Me.lblCritRate4)
        Me.grpCritRate.Controls.Add(Me.txtCritRate2)
        Me.grpCritRate.Controls.Add(Me.lblCritRate2)
        Me.grpCritRate.Controls.Add(Me.txtCritRate1)
        Me.grpCritRate.Controls.Add(Me.lblCritRate1)
        '
        '
        '
        Me.grpCritRate.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpCritRate.Location = New System.Drawing.Point(269, 236)
        Me.grpCritRate.Name = "grpCritRate"
        Me.grpCritRate.Size = New System.Drawing.Size(245, 153)
        '
        '
        '
        Me.grpCritRate.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.grpCritRate.Style.BackColorGradientAngle = 90
        Me.grpCritRate.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.grpCritRate.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderBottomWidth = 1
        Me.grpCritRate.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.grpCritRate.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderLeftWidth = 1
        Me.grpCritRate.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderRightWidth = 1
        Me.grpCritRate.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderTopWidth = 1
        Me.grpCritRate.Style.CornerDiameter = 4
        Me.grpCritRate.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpCritRate.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpCritRate.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.grpCritRate.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpCritRate.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpCritRate.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpCritRate.TabIndex = 19
        Me.grpCritRate.Text = "Critical Flow Rate, bbl/d"
        '
        'lblCritRate3
        '
        Me.lblCritRate3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate3.Location = New System.Drawing.Point(20, 50)
        Me.lblCritRate3.Name = "lblCritRate3"
        Me.lblCritRate3.PaddingRight = 2
        Me.lblCritRate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate3.Size = New System.Drawing.Size(120, 20)
        Me.lblCritRate3.TabIndex = 139
        Me.lblCritRate3.Text = "Hoyland et al"
        Me.lblCritRate3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate5
        '
        Me.lblCritRate5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate5.Location = New System.Drawing.Point(20, 94)
        Me.lblCritRate5.Name = "lblCritRate5"
        Me.lblCritRate5.PaddingRight = 2
        Me.lblCritRate5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate5.Size = New System.Drawing.Size(120, 20)
        Me.lblCritRate5.TabIndex = 137
        Me.lblCritRate5.Text = "Schols"
        Me.lblCritRate5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate4
        '
        Me.lblCritRate4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate4.Location = New System.Drawing.Point(20, 72)
        Me.lblCritRate4.Name = "lblCritRate4"
        Me.lblCritRate4.PaddingRight = 2
        Me.lblCritRate4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate4.Size = New System.Drawing.Size(120, 20)
        Me.lblCritRate4.TabIndex = 135
        Me.lblCritRate4.Text = "Chaperon"
        Me.lblCritRate4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate2
        '
        Me.lblCritRate2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate2.Location = New System.Drawing.Point(20, 28)
        Me.lblCritRate2.Name = "lblCritRate2"
        Me.lblCritRate2.PaddingRight = 2
        Me.lblCritRate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate2.Size = New System.Drawing.Size(120, 20)
        Me.lblCritRate2.TabIndex = 133
        Me.lblCritRate2.Text = "Chierici"
        Me.lblCritRate2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate1
        '
        Me.lblCritRate1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate1.Location = New System.Drawing.Point(20, 6)
        Me.lblCritRate1.Name = "lblCritRate1"
        Me.lblCritRate1.PaddingRight = 2
        Me.lblCritRate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate1.Size = New System.Drawing.Size(120, 20)
        Me.lblCritRate1.TabIndex = 131
        Me.lblCritRate1.Text = "Meyer and Garder"
        Me.lblCritRate1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilBo
        '
        Me.lblOilBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilBo.Location = New System.Drawing.Point(269, 109)
        Me.lblOilBo.Name = "lblOilBo"
        Me.lblOilBo.PaddingRight = 2
        Me.lblOilBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilBo.Size = New System.Drawing.Size(160, 21)
        Me.lblOilBo.TabIndex = 102
        Me.lblOilBo.Text = "Oil FVF, Bo rb/stb"
        Me.lblOilBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPoro
        '
        Me.lblPoro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPoro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPoro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoro.Location = New System.Drawing.Point(9, 184)
        Me.lblPoro.Name = "lblPoro"
        Me.lblPoro.PaddingRight = 2
        Me.lblPoro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoro.Size = New System.Drawing.Size(160, 21)
        Me.lblPoro.TabIndex = 112
        Me.lblPoro.Text = "Porosity, fraction"
        Me.lblPoro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilZone
        '
        Me.lblOilZone.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilZone.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilZone.Location = New System.Drawing.Point(9, 84)
        Me.lblOilZone.Name = "lblOilZone"
        Me.lblOilZone.PaddingRight = 2
        Me.lblOilZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilZone.Size = New System.Drawing.Size(160, 21)
        Me.lblOilZone.TabIndex = 107
        Me.lblOilZone.Text = "Thickness of Oil Zone, ft"
        Me.lblOilZone.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabInput
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl2)
        '
        '
        '
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(529, 527)
        '
        '
        '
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
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabTable)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabMatch)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(527, 525)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl2.TabIndex = 1
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabTable
        '
        Me.TabTable.Controls.Add(Me.C1FlexGridResults)
        '
        '
        '
        Me.TabTable.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabTable.Location = New System.Drawing.Point(0, 22)
        Me.TabTable.Name = "TabTable"
        Me.TabTable.Padding = New System.Windows.Forms.Padding(1)
        Me.TabTable.Size = New System.Drawing.Size(527, 503)
        '
        '
        '
        Me.TabTable.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabTable.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabTable.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabTable.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabTable.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabTable.Style.GradientAngle = 90
        Me.TabTable.TabIndex = 1
        Me.TabTable.TabItem = Me.TabItem3
        '
        'C1FlexGridResults
        '
        Me.C1FlexGridResults.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.C1FlexGridResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FlexGridResults.AutoClipboard = True
        Me.C1FlexGridResults.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.C1FlexGridResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGridResults.Location = New System.Drawing.Point(1, 1)
        Me.C1FlexGridResults.Name = "C1FlexGridResults"
        Me.C1FlexGridResults.Rows.Count = 41
        Me.C1FlexGridResults.Rows.DefaultSize = 17
        Me.C1FlexGridResults.Size = New System.Drawing.Size(525, 501)
        Me.C1FlexGridResults.TabIndex = 112
        Me.C1FlexGridResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabTable
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Table"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.chartMain)
        Me.TabControlPanel4.Controls.Add(Me.barChart)
        '
        '
        '
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(527, 503)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'chartMain
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea2)
        Me.chartMain.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend2)
        Me.chartMain.Location = New System.Drawing.Point(1, 26)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(525, 476)
        Me.chartMain.TabIndex = 18
        Me.chartMain.Text = "Chart1"
        '
        'barChart
        '
        Me.barChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChart.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.barChart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChart.Images = Me.ImageList2
        Me.barChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSize, Me.btnCopyChart, Me.btnSaveChart, Me.btnDisplay})
        Me.barChart.Location = New System.Drawing.Point(1, 1)
        Me.barChart.Name = "barChart"
        Me.barChart.Size = New System.Drawing.Size(525, 25)
        Me.barChart.Stretch = True
        Me.barChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChart.TabIndex = 10
        Me.barChart.TabStop = False
        Me.barChart.Text = "Bar1"
        '
        'btnMarkerSize
        '
        Me.btnMarkerSize.Icon = CType(resources.GetObject("btnMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnMarkerSize.Name = "btnMarkerSize"
        Me.btnMarkerSize.Text = "ButtonItem1"
        Me.btnMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnCopyChart
        '
        Me.btnCopyChart.BeginGroup = True
        Me.btnCopyChart.ImageIndex = 5
        Me.btnCopyChart.Name = "btnCopyChart"
        Me.btnCopyChart.Text = "ButtonItem9"
        Me.btnCopyChart.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChart
        '
        Me.btnSaveChart.ImageIndex = 2
        Me.btnSaveChart.Name = "btnSaveChart"
        Me.btnSaveChart.Text = "ButtonItem10"
        Me.btnSaveChart.Tooltip = "Save Chart to File"
        '
        'btnDisplay
        '
        Me.btnDisplay.BeginGroup = True
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDispBJ, Me.btnDispSC})
        Me.btnDisplay.Text = "Display Series ?"
        '
        'btnDispBJ
        '
        Me.btnDispBJ.Name = "btnDispBJ"
        Me.btnDispBJ.Text = "Display Bournazel and Jeanson"
        '
        'btnDispSC
        '
        Me.btnDispSC.Name = "btnDispSC"
        Me.btnDispSC.Text = "Display Sobocinski and Cornelius"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Chart"
        '
        'TabMatch
        '
        Me.TabMatch.Controls.Add(Me.GroupBox3)
        Me.TabMatch.Controls.Add(Me.grpHistory)
        Me.TabMatch.Controls.Add(Me.Label4)
        Me.TabMatch.Controls.Add(Me.txtBreakthroughSC1)
        Me.TabMatch.Controls.Add(Me.txtBreakthroughBJ1)
        Me.TabMatch.Controls.Add(Me.Label1)
        Me.TabMatch.Controls.Add(Me.Label2)
        Me.TabMatch.Controls.Add(Me.txtBreakthroughAct)
        Me.TabMatch.Controls.Add(Me.Label3)
        Me.TabMatch.Controls.Add(Me.btnCalcActual)
        '
        '
        '
        Me.TabMatch.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabMatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMatch.Location = New System.Drawing.Point(0, 22)
        Me.TabMatch.Name = "TabMatch"
        Me.TabMatch.Padding = New System.Windows.Forms.Padding(1)
        Me.TabMatch.Size = New System.Drawing.Size(527, 503)
        '
        '
        '
        Me.TabMatch.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabMatch.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabMatch.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabMatch.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabMatch.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabMatch.Style.GradientAngle = 90
        Me.TabMatch.TabIndex = 3
        Me.TabMatch.TabItem = Me.TabItem5
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupBox3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupBox3.Controls.Add(Me.updnkv)
        Me.GroupBox3.Controls.Add(Me.txtkvkh)
        Me.GroupBox3.Controls.Add(Me.lblkvkh)
        Me.GroupBox3.Controls.Add(Me.txtkh)
        Me.GroupBox3.Controls.Add(Me.lblkh)
        Me.GroupBox3.Controls.Add(Me.lblkv)
        '
        '
        '
        Me.GroupBox3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox3.Location = New System.Drawing.Point(285, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 120)
        '
        '
        '
        Me.GroupBox3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.GroupBox3.Style.BackColorGradientAngle = 90
        Me.GroupBox3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.GroupBox3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderBottomWidth = 1
        Me.GroupBox3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupBox3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderLeftWidth = 1
        Me.GroupBox3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderRightWidth = 1
        Me.GroupBox3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderTopWidth = 1
        Me.GroupBox3.Style.CornerDiameter = 4
        Me.GroupBox3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.GroupBox3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.Text = "Tune Match to kv/kh"
        '
        'lblkvkh
        '
        Me.lblkvkh.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkvkh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkvkh.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkvkh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkvkh.Location = New System.Drawing.Point(30, 63)
        Me.lblkvkh.Name = "lblkvkh"
        Me.lblkvkh.PaddingRight = 2
        Me.lblkvkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkvkh.Size = New System.Drawing.Size(65, 21)
        Me.lblkvkh.TabIndex = 115
        Me.lblkvkh.Text = "kv/kh ratio"
        Me.lblkvkh.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkh
        '
        Me.lblkh.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkh.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkh.Location = New System.Drawing.Point(30, 13)
        Me.lblkh.Name = "lblkh"
        Me.lblkh.PaddingRight = 2
        Me.lblkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkh.Size = New System.Drawing.Size(65, 21)
        Me.lblkh.TabIndex = 113
        Me.lblkh.Text = "kh, mD"
        Me.lblkh.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkv
        '
        Me.lblkv.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkv.Location = New System.Drawing.Point(30, 38)
        Me.lblkv.Name = "lblkv"
        Me.lblkv.PaddingRight = 2
        Me.lblkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkv.Size = New System.Drawing.Size(65, 21)
        Me.lblkv.TabIndex = 112
        Me.lblkv.Text = "kv, mD"
        Me.lblkv.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(260, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.PaddingRight = 2
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(140, 21)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Actual"
        Me.Label4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(405, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(100, 30)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Breakthrough Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "days"
        Me.Label1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(260, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.PaddingRight = 2
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(140, 21)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "Bournazel and Jeanson"
        Me.Label2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalcActual
        '
        Me.btnCalcActual.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcActual.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcActual.Location = New System.Drawing.Point(410, 140)
        Me.btnCalcActual.Name = "btnCalcActual"
        Me.btnCalcActual.Size = New System.Drawing.Size(100, 25)
        Me.btnCalcActual.TabIndex = 4
        Me.btnCalcActual.Text = "Calculate Actual"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabMatch
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Match"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Results"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(445, 593)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'frmWConing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 631)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWConing"
        Me.Text = APP_NAME
        Me.GroupBox2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.grpHistory.ResumeLayout(False)
        CType(Me.C1FlexHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updnkv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabInput.ResumeLayout(False)
        Me.grpCritRate.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabTable.ResumeLayout(False)
        CType(Me.C1FlexGridResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMatch.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
