Partial Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuickVLPIPR))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.txtResP = New System.Windows.Forms.TextBox()
        Me.lblResP = New DevComponents.DotNetBar.LabelX()
        Me.lblAPIGravity = New DevComponents.DotNetBar.LabelX()
        Me.Label9 = New DevComponents.DotNetBar.LabelX()
        Me.txtAPIGravity = New System.Windows.Forms.TextBox()
        Me.txtSalinity = New System.Windows.Forms.TextBox()
        Me.lblResT = New DevComponents.DotNetBar.LabelX()
        Me.lblSalinity = New DevComponents.DotNetBar.LabelX()
        Me.txtResT = New System.Windows.Forms.TextBox()
        Me.lblUoCalc = New DevComponents.DotNetBar.LabelX()
        Me.lblGOR = New DevComponents.DotNetBar.LabelX()
        Me.lblCoCalc = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR = New System.Windows.Forms.TextBox()
        Me.lblBoCalc = New DevComponents.DotNetBar.LabelX()
        Me.txtN2 = New System.Windows.Forms.TextBox()
        Me.lblPbCalc = New DevComponents.DotNetBar.LabelX()
        Me.txtCO2 = New System.Windows.Forms.TextBox()
        Me.txtH2S = New System.Windows.Forms.TextBox()
        Me.lblUoCorr = New DevComponents.DotNetBar.LabelX()
        Me.lblN2b = New DevComponents.DotNetBar.LabelX()
        Me.lblC02b = New DevComponents.DotNetBar.LabelX()
        Me.lblCoCorr = New DevComponents.DotNetBar.LabelX()
        Me.lblH2Sb = New DevComponents.DotNetBar.LabelX()
        Me.Label2 = New DevComponents.DotNetBar.LabelX()
        Me.lblBoCorr = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity = New DevComponents.DotNetBar.LabelX()
        Me.txtGasGravity = New System.Windows.Forms.TextBox()
        Me.lblPbCorr = New DevComponents.DotNetBar.LabelX()
        Me.lblSepP = New DevComponents.DotNetBar.LabelX()
        Me.txtSepP = New System.Windows.Forms.TextBox()
        Me.txtSepT = New System.Windows.Forms.TextBox()
        Me.lblSepT = New DevComponents.DotNetBar.LabelX()
        Me.gridPVTCalculate = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblWHP = New DevComponents.DotNetBar.LabelX()
        Me.grpRates = New System.Windows.Forms.GroupBox()
        Me.lstPoints = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblNoPoints = New DevComponents.DotNetBar.LabelX()
        Me.txtMaxRate = New System.Windows.Forms.TextBox()
        Me.lblMaxRate = New DevComponents.DotNetBar.LabelX()
        Me.txtMinRate = New System.Windows.Forms.TextBox()
        Me.lblMinRate = New DevComponents.DotNetBar.LabelX()
        Me.txtWHP = New System.Windows.Forms.TextBox()
        Me.udRoughness = New System.Windows.Forms.NumericUpDown()
        Me.lblWatercut = New DevComponents.DotNetBar.LabelX()
        Me.txtWatercut = New System.Windows.Forms.TextBox()
        Me.grpWellDetails = New System.Windows.Forms.GroupBox()
        Me.btnImportWell = New DevComponents.DotNetBar.ButtonX()
        Me.gridWellInput = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblProdGOR = New DevComponents.DotNetBar.LabelX()
        Me.txtProdGOR = New System.Windows.Forms.TextBox()
        Me.lblRoughness = New DevComponents.DotNetBar.LabelX()
        Me.txtGeoGrad = New System.Windows.Forms.TextBox()
        Me.lblHeatTrans = New DevComponents.DotNetBar.LabelX()
        Me.lblGeoGrad = New DevComponents.DotNetBar.LabelX()
        Me.txtHeatTrans = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtiRate = New System.Windows.Forms.TextBox()
        Me.lbliRATE = New DevComponents.DotNetBar.LabelX()
        Me.txtiBHP = New System.Windows.Forms.TextBox()
        Me.lbliBHP = New DevComponents.DotNetBar.LabelX()
        Me.lblPIMethod = New DevComponents.DotNetBar.LabelX()
        Me.grpFetkovich = New System.Windows.Forms.GroupBox()
        Me.txtFetn = New System.Windows.Forms.TextBox()
        Me.lblFetn = New DevComponents.DotNetBar.LabelX()
        Me.txtFetC = New System.Windows.Forms.TextBox()
        Me.lblFetC = New DevComponents.DotNetBar.LabelX()
        Me.grpActualData = New System.Windows.Forms.GroupBox()
        Me.gridRateBHP = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.grpVogel = New System.Windows.Forms.GroupBox()
        Me.txtVQmax = New System.Windows.Forms.TextBox()
        Me.lblVQmax = New DevComponents.DotNetBar.LabelX()
        Me.grpConstPI = New System.Windows.Forms.GroupBox()
        Me.txtConstPI = New System.Windows.Forms.TextBox()
        Me.lblConstPI = New DevComponents.DotNetBar.LabelX()
        Me.txtIPRPres = New System.Windows.Forms.TextBox()
        Me.lblIPRPres = New DevComponents.DotNetBar.LabelX()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCalcHTC = New DevComponents.DotNetBar.ButtonX()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.menuBar = New DevComponents.DotNetBar.Bar()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cboUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabPVTData = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnCalcPVT = New DevComponents.DotNetBar.ButtonX()
        Me.lstBoCorrelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstCoCorrelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstUoCorrelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstPbCorrelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartPVT = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cboPVTChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPageIPR = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabIPRData = New DevComponents.DotNetBar.TabControlPanel()
        Me.lstPIMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnIPRBackCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalcIPR = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartIPR = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPageWell = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabWellData = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnMDIncrement = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalcVLP = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartVLP = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cboVLPChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.gridPVTCalculate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRates.SuspendLayout()
        CType(Me.udRoughness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWellDetails.SuspendLayout()
        CType(Me.gridWellInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grpFetkovich.SuspendLayout()
        Me.grpActualData.SuspendLayout()
        CType(Me.gridRateBHP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVogel.SuspendLayout()
        Me.grpConstPI.SuspendLayout()
        CType(Me.menuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPVTData.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.chartPVT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabPageIPR.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabIPRData.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.chartIPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageWell.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabWellData.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.chartVLP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtResP
        '
        Me.txtResP.Location = New System.Drawing.Point(128, 10)
        Me.txtResP.Name = "txtResP"
        Me.txtResP.Size = New System.Drawing.Size(85, 20)
        Me.txtResP.TabIndex = 0
        '
        'lblResP
        '
        Me.lblResP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP.Location = New System.Drawing.Point(13, 10)
        Me.lblResP.Name = "lblResP"
        Me.lblResP.Size = New System.Drawing.Size(110, 20)
        Me.lblResP.TabIndex = 263
        Me.lblResP.Text = "Reservoir P [psi]"
        Me.lblResP.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblResP, "Reservoir pressure")
        '
        'lblAPIGravity
        '
        Me.lblAPIGravity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAPIGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity.Location = New System.Drawing.Point(13, 85)
        Me.lblAPIGravity.Name = "lblAPIGravity"
        Me.lblAPIGravity.Size = New System.Drawing.Size(110, 20)
        Me.lblAPIGravity.TabIndex = 226
        Me.lblAPIGravity.Text = "Oil API Gravity"
        Me.lblAPIGravity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label9.Location = New System.Drawing.Point(218, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(275, 20)
        Me.Label9.TabIndex = 255
        Me.Label9.Text = "Select Correlations"
        Me.Label9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAPIGravity
        '
        Me.txtAPIGravity.Location = New System.Drawing.Point(128, 85)
        Me.txtAPIGravity.Name = "txtAPIGravity"
        Me.txtAPIGravity.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity.TabIndex = 4
        '
        'txtSalinity
        '
        Me.txtSalinity.Location = New System.Drawing.Point(128, 300)
        Me.txtSalinity.Name = "txtSalinity"
        Me.txtSalinity.Size = New System.Drawing.Size(85, 20)
        Me.txtSalinity.TabIndex = 14
        '
        'lblResT
        '
        Me.lblResT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT.Location = New System.Drawing.Point(13, 35)
        Me.lblResT.Name = "lblResT"
        Me.lblResT.Size = New System.Drawing.Size(110, 20)
        Me.lblResT.TabIndex = 227
        Me.lblResT.Text = "Reservoir T [deg F]"
        Me.lblResT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSalinity
        '
        Me.lblSalinity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSalinity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSalinity.Location = New System.Drawing.Point(13, 300)
        Me.lblSalinity.Name = "lblSalinity"
        Me.lblSalinity.Size = New System.Drawing.Size(110, 20)
        Me.lblSalinity.TabIndex = 254
        Me.lblSalinity.Text = "Water Salinity [ppm]"
        Me.lblSalinity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT
        '
        Me.txtResT.Location = New System.Drawing.Point(128, 35)
        Me.txtResT.Name = "txtResT"
        Me.txtResT.Size = New System.Drawing.Size(85, 20)
        Me.txtResT.TabIndex = 1
        '
        'lblUoCalc
        '
        Me.lblUoCalc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUoCalc.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUoCalc.BackgroundStyle.BorderBottomWidth = 1
        Me.lblUoCalc.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblUoCalc.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUoCalc.BackgroundStyle.BorderLeftWidth = 1
        Me.lblUoCalc.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUoCalc.BackgroundStyle.BorderRightWidth = 1
        Me.lblUoCalc.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUoCalc.BackgroundStyle.BorderTopWidth = 1
        Me.lblUoCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUoCalc.Location = New System.Drawing.Point(498, 160)
        Me.lblUoCalc.Name = "lblUoCalc"
        Me.lblUoCalc.Size = New System.Drawing.Size(100, 20)
        Me.lblUoCalc.TabIndex = 248
        '
        'lblGOR
        '
        Me.lblGOR.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR.Location = New System.Drawing.Point(13, 110)
        Me.lblGOR.Name = "lblGOR"
        Me.lblGOR.Size = New System.Drawing.Size(110, 20)
        Me.lblGOR.TabIndex = 228
        Me.lblGOR.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCoCalc
        '
        Me.lblCoCalc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoCalc.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblCoCalc.BackgroundStyle.BorderBottomWidth = 1
        Me.lblCoCalc.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblCoCalc.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblCoCalc.BackgroundStyle.BorderLeftWidth = 1
        Me.lblCoCalc.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblCoCalc.BackgroundStyle.BorderRightWidth = 1
        Me.lblCoCalc.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblCoCalc.BackgroundStyle.BorderTopWidth = 1
        Me.lblCoCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoCalc.Location = New System.Drawing.Point(498, 135)
        Me.lblCoCalc.Name = "lblCoCalc"
        Me.lblCoCalc.Size = New System.Drawing.Size(100, 20)
        Me.lblCoCalc.TabIndex = 247
        '
        'txtGOR
        '
        Me.txtGOR.Location = New System.Drawing.Point(128, 110)
        Me.txtGOR.Name = "txtGOR"
        Me.txtGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR.TabIndex = 5
        '
        'lblBoCalc
        '
        Me.lblBoCalc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBoCalc.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBoCalc.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBoCalc.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblBoCalc.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBoCalc.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBoCalc.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBoCalc.BackgroundStyle.BorderRightWidth = 1
        Me.lblBoCalc.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBoCalc.BackgroundStyle.BorderTopWidth = 1
        Me.lblBoCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBoCalc.Location = New System.Drawing.Point(498, 110)
        Me.lblBoCalc.Name = "lblBoCalc"
        Me.lblBoCalc.Size = New System.Drawing.Size(100, 20)
        Me.lblBoCalc.TabIndex = 246
        '
        'txtN2
        '
        Me.txtN2.Location = New System.Drawing.Point(128, 210)
        Me.txtN2.Name = "txtN2"
        Me.txtN2.Size = New System.Drawing.Size(85, 20)
        Me.txtN2.TabIndex = 11
        '
        'lblPbCalc
        '
        Me.lblPbCalc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPbCalc.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPbCalc.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPbCalc.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPbCalc.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPbCalc.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPbCalc.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPbCalc.BackgroundStyle.BorderRightWidth = 1
        Me.lblPbCalc.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPbCalc.BackgroundStyle.BorderTopWidth = 1
        Me.lblPbCalc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPbCalc.Location = New System.Drawing.Point(498, 85)
        Me.lblPbCalc.Name = "lblPbCalc"
        Me.lblPbCalc.Size = New System.Drawing.Size(100, 20)
        Me.lblPbCalc.TabIndex = 245
        '
        'txtCO2
        '
        Me.txtCO2.Location = New System.Drawing.Point(128, 235)
        Me.txtCO2.Name = "txtCO2"
        Me.txtCO2.Size = New System.Drawing.Size(85, 20)
        Me.txtCO2.TabIndex = 12
        '
        'txtH2S
        '
        Me.txtH2S.Location = New System.Drawing.Point(128, 260)
        Me.txtH2S.Name = "txtH2S"
        Me.txtH2S.Size = New System.Drawing.Size(85, 20)
        Me.txtH2S.TabIndex = 13
        '
        'lblUoCorr
        '
        Me.lblUoCorr.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUoCorr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUoCorr.Location = New System.Drawing.Point(218, 160)
        Me.lblUoCorr.Name = "lblUoCorr"
        Me.lblUoCorr.Size = New System.Drawing.Size(30, 20)
        Me.lblUoCorr.TabIndex = 9
        Me.lblUoCorr.Text = "µo"
        Me.lblUoCorr.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblUoCorr, "Oil Viscosity Correlation")
        '
        'lblN2b
        '
        Me.lblN2b.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblN2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN2b.Location = New System.Drawing.Point(13, 210)
        Me.lblN2b.Name = "lblN2b"
        Me.lblN2b.Size = New System.Drawing.Size(110, 20)
        Me.lblN2b.TabIndex = 229
        Me.lblN2b.Text = "N2"
        Me.lblN2b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblC02b
        '
        Me.lblC02b.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblC02b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC02b.Location = New System.Drawing.Point(13, 235)
        Me.lblC02b.Name = "lblC02b"
        Me.lblC02b.Size = New System.Drawing.Size(110, 20)
        Me.lblC02b.TabIndex = 230
        Me.lblC02b.Text = "CO2"
        Me.lblC02b.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCoCorr
        '
        Me.lblCoCorr.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoCorr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoCorr.Location = New System.Drawing.Point(218, 135)
        Me.lblCoCorr.Name = "lblCoCorr"
        Me.lblCoCorr.Size = New System.Drawing.Size(30, 20)
        Me.lblCoCorr.TabIndex = 251
        Me.lblCoCorr.Text = "Co"
        Me.lblCoCorr.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblCoCorr, "Co Correlation")
        '
        'lblH2Sb
        '
        Me.lblH2Sb.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblH2Sb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2Sb.Location = New System.Drawing.Point(13, 260)
        Me.lblH2Sb.Name = "lblH2Sb"
        Me.lblH2Sb.Size = New System.Drawing.Size(110, 20)
        Me.lblH2Sb.TabIndex = 231
        Me.lblH2Sb.Text = "H2S"
        Me.lblH2Sb.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label2.Location = New System.Drawing.Point(13, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 232
        Me.Label2.Text = "Composition (Mole Percent)"
        Me.Label2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBoCorr
        '
        Me.lblBoCorr.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBoCorr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBoCorr.Location = New System.Drawing.Point(218, 110)
        Me.lblBoCorr.Name = "lblBoCorr"
        Me.lblBoCorr.Size = New System.Drawing.Size(30, 20)
        Me.lblBoCorr.TabIndex = 250
        Me.lblBoCorr.Text = "Bo"
        Me.lblBoCorr.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblBoCorr, "Bo Correlation")
        '
        'lblGasGravity
        '
        Me.lblGasGravity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGasGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity.Location = New System.Drawing.Point(13, 160)
        Me.lblGasGravity.Name = "lblGasGravity"
        Me.lblGasGravity.Size = New System.Drawing.Size(110, 20)
        Me.lblGasGravity.TabIndex = 233
        Me.lblGasGravity.Text = "Gas Gravity"
        Me.lblGasGravity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGasGravity
        '
        Me.txtGasGravity.Location = New System.Drawing.Point(128, 160)
        Me.txtGasGravity.Name = "txtGasGravity"
        Me.txtGasGravity.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity.TabIndex = 10
        '
        'lblPbCorr
        '
        Me.lblPbCorr.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPbCorr.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPbCorr.Location = New System.Drawing.Point(218, 85)
        Me.lblPbCorr.Name = "lblPbCorr"
        Me.lblPbCorr.Size = New System.Drawing.Size(30, 20)
        Me.lblPbCorr.TabIndex = 249
        Me.lblPbCorr.Text = "Pb"
        Me.lblPbCorr.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblPbCorr, "Pb Correlation")
        '
        'lblSepP
        '
        Me.lblSepP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSepP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP.Location = New System.Drawing.Point(218, 10)
        Me.lblSepP.Name = "lblSepP"
        Me.lblSepP.Size = New System.Drawing.Size(110, 20)
        Me.lblSepP.TabIndex = 234
        Me.lblSepP.Text = "Separator P [psi]"
        Me.lblSepP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP
        '
        Me.txtSepP.Location = New System.Drawing.Point(333, 10)
        Me.txtSepP.Name = "txtSepP"
        Me.txtSepP.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP.TabIndex = 2
        '
        'txtSepT
        '
        Me.txtSepT.Location = New System.Drawing.Point(333, 35)
        Me.txtSepT.Name = "txtSepT"
        Me.txtSepT.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT.TabIndex = 3
        '
        'lblSepT
        '
        Me.lblSepT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSepT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT.Location = New System.Drawing.Point(218, 35)
        Me.lblSepT.Name = "lblSepT"
        Me.lblSepT.Size = New System.Drawing.Size(110, 20)
        Me.lblSepT.TabIndex = 235
        Me.lblSepT.Text = "Separator T [deg F]"
        Me.lblSepT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridPVTCalculate
        '
        Me.gridPVTCalculate.AutoClipboard = True
        Me.gridPVTCalculate.ColumnInfo = "1,0,0,0,0,85,Columns:0{Name:""Year"";Caption:""Year"";Style:""TextAlign:CenterCenter;""" & _
            ";StyleFixed:""TextAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.gridPVTCalculate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPVTCalculate.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridPVTCalculate.Location = New System.Drawing.Point(1, 1)
        Me.gridPVTCalculate.Name = "gridPVTCalculate"
        Me.gridPVTCalculate.Rows.DefaultSize = 17
        Me.gridPVTCalculate.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridPVTCalculate.Size = New System.Drawing.Size(631, 483)
        Me.gridPVTCalculate.TabIndex = 218
        Me.gridPVTCalculate.Visible = False
        Me.gridPVTCalculate.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblWHP
        '
        Me.lblWHP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWHP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWHP.Location = New System.Drawing.Point(13, 10)
        Me.lblWHP.Name = "lblWHP"
        Me.lblWHP.Size = New System.Drawing.Size(210, 20)
        Me.lblWHP.TabIndex = 237
        Me.lblWHP.Text = "Wellhead pressure [psi]"
        Me.lblWHP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpRates
        '
        Me.grpRates.BackColor = System.Drawing.Color.Transparent
        Me.grpRates.Controls.Add(Me.lstPoints)
        Me.grpRates.Controls.Add(Me.lblNoPoints)
        Me.grpRates.Controls.Add(Me.txtMaxRate)
        Me.grpRates.Controls.Add(Me.lblMaxRate)
        Me.grpRates.Controls.Add(Me.txtMinRate)
        Me.grpRates.Controls.Add(Me.lblMinRate)
        Me.grpRates.Location = New System.Drawing.Point(13, 225)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(300, 105)
        Me.grpRates.TabIndex = 10
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Input Liquid Rates"
        '
        'lstPoints
        '
        Me.lstPoints.DisplayMember = "Text"
        Me.lstPoints.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPoints.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPoints.FormattingEnabled = True
        Me.lstPoints.ItemHeight = 14
        Me.lstPoints.Location = New System.Drawing.Point(200, 70)
        Me.lstPoints.Name = "lstPoints"
        Me.lstPoints.Size = New System.Drawing.Size(85, 20)
        Me.lstPoints.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPoints.TabIndex = 295
        '
        'lblNoPoints
        '
        '
        '
        '
        Me.lblNoPoints.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoPoints.Location = New System.Drawing.Point(15, 70)
        Me.lblNoPoints.Name = "lblNoPoints"
        Me.lblNoPoints.Size = New System.Drawing.Size(180, 20)
        Me.lblNoPoints.TabIndex = 277
        Me.lblNoPoints.Text = "Number of Points"
        Me.lblNoPoints.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblNoPoints, "0.0018 for new pipe and 0.0072 for old pipe")
        '
        'txtMaxRate
        '
        Me.txtMaxRate.Location = New System.Drawing.Point(200, 45)
        Me.txtMaxRate.Name = "txtMaxRate"
        Me.txtMaxRate.Size = New System.Drawing.Size(85, 20)
        Me.txtMaxRate.TabIndex = 1
        '
        'lblMaxRate
        '
        '
        '
        '
        Me.lblMaxRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMaxRate.Location = New System.Drawing.Point(15, 45)
        Me.lblMaxRate.Name = "lblMaxRate"
        Me.lblMaxRate.Size = New System.Drawing.Size(180, 20)
        Me.lblMaxRate.TabIndex = 276
        Me.lblMaxRate.Text = "Maximum Liquid Rate [stb/d]"
        Me.lblMaxRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtMinRate
        '
        Me.txtMinRate.Location = New System.Drawing.Point(200, 20)
        Me.txtMinRate.Name = "txtMinRate"
        Me.txtMinRate.Size = New System.Drawing.Size(85, 20)
        Me.txtMinRate.TabIndex = 0
        '
        'lblMinRate
        '
        '
        '
        '
        Me.lblMinRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMinRate.Location = New System.Drawing.Point(15, 20)
        Me.lblMinRate.Name = "lblMinRate"
        Me.lblMinRate.Size = New System.Drawing.Size(180, 20)
        Me.lblMinRate.TabIndex = 274
        Me.lblMinRate.Text = "Minimum Liquid Rate [stb/d]"
        Me.lblMinRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtWHP
        '
        Me.txtWHP.Location = New System.Drawing.Point(228, 10)
        Me.txtWHP.Name = "txtWHP"
        Me.txtWHP.Size = New System.Drawing.Size(85, 20)
        Me.txtWHP.TabIndex = 0
        '
        'udRoughness
        '
        Me.udRoughness.DecimalPlaces = 4
        Me.udRoughness.Increment = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.udRoughness.Location = New System.Drawing.Point(228, 85)
        Me.udRoughness.Maximum = New Decimal(New Integer() {72, 0, 0, 262144})
        Me.udRoughness.Minimum = New Decimal(New Integer() {18, 0, 0, 262144})
        Me.udRoughness.Name = "udRoughness"
        Me.udRoughness.Size = New System.Drawing.Size(85, 20)
        Me.udRoughness.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.udRoughness, "0.0018 for new pipe and 0.0072 for old pipe")
        Me.udRoughness.Value = New Decimal(New Integer() {18, 0, 0, 262144})
        '
        'lblWatercut
        '
        Me.lblWatercut.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatercut.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatercut.Location = New System.Drawing.Point(13, 35)
        Me.lblWatercut.Name = "lblWatercut"
        Me.lblWatercut.Size = New System.Drawing.Size(210, 20)
        Me.lblWatercut.TabIndex = 238
        Me.lblWatercut.Text = "Watercut [fraction]"
        Me.lblWatercut.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtWatercut
        '
        Me.txtWatercut.Location = New System.Drawing.Point(228, 35)
        Me.txtWatercut.Name = "txtWatercut"
        Me.txtWatercut.Size = New System.Drawing.Size(85, 20)
        Me.txtWatercut.TabIndex = 1
        '
        'grpWellDetails
        '
        Me.grpWellDetails.BackColor = System.Drawing.Color.Transparent
        Me.grpWellDetails.Controls.Add(Me.btnImportWell)
        Me.grpWellDetails.Controls.Add(Me.gridWellInput)
        Me.grpWellDetails.Location = New System.Drawing.Point(323, 5)
        Me.grpWellDetails.Name = "grpWellDetails"
        Me.grpWellDetails.Size = New System.Drawing.Size(285, 414)
        Me.grpWellDetails.TabIndex = 11
        Me.grpWellDetails.TabStop = False
        Me.grpWellDetails.Text = "Well Details"
        '
        'btnImportWell
        '
        Me.btnImportWell.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportWell.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnImportWell.Location = New System.Drawing.Point(195, 382)
        Me.btnImportWell.Name = "btnImportWell"
        Me.btnImportWell.Size = New System.Drawing.Size(85, 23)
        Me.btnImportWell.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnImportWell.TabIndex = 264
        Me.btnImportWell.Text = "Import CSV"
        '
        'gridWellInput
        '
        Me.gridWellInput.AutoClipboard = True
        Me.gridWellInput.ColumnInfo = resources.GetString("gridWellInput.ColumnInfo")
        Me.gridWellInput.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridWellInput.Location = New System.Drawing.Point(5, 20)
        Me.gridWellInput.Name = "gridWellInput"
        Me.gridWellInput.Rows.Count = 1001
        Me.gridWellInput.Rows.DefaultSize = 17
        Me.gridWellInput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridWellInput.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridWellInput.Size = New System.Drawing.Size(275, 357)
        Me.gridWellInput.TabIndex = 263
        Me.gridWellInput.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblProdGOR
        '
        Me.lblProdGOR.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblProdGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblProdGOR.Location = New System.Drawing.Point(13, 60)
        Me.lblProdGOR.Name = "lblProdGOR"
        Me.lblProdGOR.Size = New System.Drawing.Size(210, 20)
        Me.lblProdGOR.TabIndex = 240
        Me.lblProdGOR.Text = "Producing GOR [scf/stb]"
        Me.lblProdGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtProdGOR
        '
        Me.txtProdGOR.Location = New System.Drawing.Point(228, 60)
        Me.txtProdGOR.Name = "txtProdGOR"
        Me.txtProdGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtProdGOR.TabIndex = 2
        '
        'lblRoughness
        '
        Me.lblRoughness.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRoughness.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRoughness.Location = New System.Drawing.Point(13, 85)
        Me.lblRoughness.Name = "lblRoughness"
        Me.lblRoughness.Size = New System.Drawing.Size(210, 20)
        Me.lblRoughness.TabIndex = 242
        Me.lblRoughness.Text = "Pipe roughness [inches]"
        Me.lblRoughness.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblRoughness, "0.0018 for new pipe and 0.0072 for old pipe")
        '
        'txtGeoGrad
        '
        Me.txtGeoGrad.Location = New System.Drawing.Point(228, 135)
        Me.txtGeoGrad.Name = "txtGeoGrad"
        Me.txtGeoGrad.Size = New System.Drawing.Size(85, 20)
        Me.txtGeoGrad.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtGeoGrad, "0.0018 for new pipe and 0.0072 for old pipe")
        '
        'lblHeatTrans
        '
        Me.lblHeatTrans.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblHeatTrans.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHeatTrans.Location = New System.Drawing.Point(13, 160)
        Me.lblHeatTrans.Name = "lblHeatTrans"
        Me.lblHeatTrans.Size = New System.Drawing.Size(210, 20)
        Me.lblHeatTrans.TabIndex = 244
        Me.lblHeatTrans.Text = "Heat Transfer Coefficient [BTU/hr-ft2-F]"
        Me.lblHeatTrans.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblHeatTrans, "Overall heat transfer coefficient")
        '
        'lblGeoGrad
        '
        Me.lblGeoGrad.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGeoGrad.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGeoGrad.Location = New System.Drawing.Point(13, 135)
        Me.lblGeoGrad.Name = "lblGeoGrad"
        Me.lblGeoGrad.Size = New System.Drawing.Size(210, 20)
        Me.lblGeoGrad.TabIndex = 248
        Me.lblGeoGrad.Text = "Geothermal gradient [deg F/100ft]"
        Me.lblGeoGrad.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtHeatTrans
        '
        Me.txtHeatTrans.Location = New System.Drawing.Point(228, 160)
        Me.txtHeatTrans.Name = "txtHeatTrans"
        Me.txtHeatTrans.Size = New System.Drawing.Size(85, 20)
        Me.txtHeatTrans.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtHeatTrans, "0.0018 for new pipe and 0.0072 for old pipe")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtiRate)
        Me.GroupBox1.Controls.Add(Me.lbliRATE)
        Me.GroupBox1.Controls.Add(Me.txtiBHP)
        Me.GroupBox1.Controls.Add(Me.lbliBHP)
        Me.GroupBox1.Location = New System.Drawing.Point(335, 315)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 85)
        Me.GroupBox1.TabIndex = 262
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "VLP / IPR Intersection Point"
        '
        'txtiRate
        '
        Me.txtiRate.Location = New System.Drawing.Point(150, 50)
        Me.txtiRate.Name = "txtiRate"
        Me.txtiRate.Size = New System.Drawing.Size(85, 20)
        Me.txtiRate.TabIndex = 1
        '
        'lbliRATE
        '
        '
        '
        '
        Me.lbliRATE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliRATE.Location = New System.Drawing.Point(10, 50)
        Me.lbliRATE.Name = "lbliRATE"
        Me.lbliRATE.Size = New System.Drawing.Size(135, 20)
        Me.lbliRATE.TabIndex = 263
        Me.lbliRATE.Text = "Liquid Rate [bbl/d]"
        Me.lbliRATE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtiBHP
        '
        Me.txtiBHP.Location = New System.Drawing.Point(150, 25)
        Me.txtiBHP.Name = "txtiBHP"
        Me.txtiBHP.Size = New System.Drawing.Size(85, 20)
        Me.txtiBHP.TabIndex = 0
        '
        'lbliBHP
        '
        '
        '
        '
        Me.lbliBHP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliBHP.Location = New System.Drawing.Point(10, 25)
        Me.lbliBHP.Name = "lbliBHP"
        Me.lbliBHP.Size = New System.Drawing.Size(135, 20)
        Me.lbliBHP.TabIndex = 261
        Me.lbliBHP.Text = "Flowing BHP [psi]"
        Me.lbliBHP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPIMethod
        '
        Me.lblPIMethod.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPIMethod.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPIMethod.Location = New System.Drawing.Point(20, 19)
        Me.lblPIMethod.Name = "lblPIMethod"
        Me.lblPIMethod.Size = New System.Drawing.Size(105, 20)
        Me.lblPIMethod.TabIndex = 256
        Me.lblPIMethod.Text = "PI Method"
        Me.lblPIMethod.TextAlignment = System.Drawing.StringAlignment.Far
        Me.ToolTip1.SetToolTip(Me.lblPIMethod, "Productivity Index Method")
        '
        'grpFetkovich
        '
        Me.grpFetkovich.BackColor = System.Drawing.Color.Transparent
        Me.grpFetkovich.Controls.Add(Me.txtFetn)
        Me.grpFetkovich.Controls.Add(Me.lblFetn)
        Me.grpFetkovich.Controls.Add(Me.txtFetC)
        Me.grpFetkovich.Controls.Add(Me.lblFetC)
        Me.grpFetkovich.Location = New System.Drawing.Point(335, 184)
        Me.grpFetkovich.Name = "grpFetkovich"
        Me.grpFetkovich.Size = New System.Drawing.Size(245, 85)
        Me.grpFetkovich.TabIndex = 5
        Me.grpFetkovich.TabStop = False
        Me.grpFetkovich.Text = "Fetkovich's Method"
        '
        'txtFetn
        '
        Me.txtFetn.Location = New System.Drawing.Point(150, 50)
        Me.txtFetn.Name = "txtFetn"
        Me.txtFetn.Size = New System.Drawing.Size(85, 20)
        Me.txtFetn.TabIndex = 1
        '
        'lblFetn
        '
        '
        '
        '
        Me.lblFetn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFetn.Location = New System.Drawing.Point(10, 50)
        Me.lblFetn.Name = "lblFetn"
        Me.lblFetn.Size = New System.Drawing.Size(135, 20)
        Me.lblFetn.TabIndex = 263
        Me.lblFetn.Text = "n"
        Me.lblFetn.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtFetC
        '
        Me.txtFetC.Location = New System.Drawing.Point(150, 25)
        Me.txtFetC.Name = "txtFetC"
        Me.txtFetC.Size = New System.Drawing.Size(85, 20)
        Me.txtFetC.TabIndex = 0
        '
        'lblFetC
        '
        '
        '
        '
        Me.lblFetC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFetC.Location = New System.Drawing.Point(10, 25)
        Me.lblFetC.Name = "lblFetC"
        Me.lblFetC.Size = New System.Drawing.Size(135, 20)
        Me.lblFetC.TabIndex = 261
        Me.lblFetC.Text = "C"
        Me.lblFetC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpActualData
        '
        Me.grpActualData.BackColor = System.Drawing.Color.Transparent
        Me.grpActualData.Controls.Add(Me.gridRateBHP)
        Me.grpActualData.Location = New System.Drawing.Point(20, 49)
        Me.grpActualData.Name = "grpActualData"
        Me.grpActualData.Size = New System.Drawing.Size(250, 407)
        Me.grpActualData.TabIndex = 2
        Me.grpActualData.TabStop = False
        Me.grpActualData.Text = "Input Actual Data to Compare to :"
        '
        'gridRateBHP
        '
        Me.gridRateBHP.AutoClipboard = True
        Me.gridRateBHP.ColumnInfo = "2,0,0,0,0,85,Columns:0{Style:""DataType:System.Double;TextAlign:RightCenter;"";" & _
            "StyleFixed:""TextAlign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:S" & _
            "ystem.Double;TextAlign:RightCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.gridRateBHP.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Manual
        Me.gridRateBHP.Location = New System.Drawing.Point(16, 25)
        Me.gridRateBHP.Name = "gridRateBHP"
        Me.gridRateBHP.Rows.Count = 101
        Me.gridRateBHP.Rows.DefaultSize = 17
        Me.gridRateBHP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridRateBHP.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridRateBHP.Size = New System.Drawing.Size(214, 366)
        Me.gridRateBHP.TabIndex = 264
        Me.gridRateBHP.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'grpVogel
        '
        Me.grpVogel.BackColor = System.Drawing.Color.Transparent
        Me.grpVogel.Controls.Add(Me.txtVQmax)
        Me.grpVogel.Controls.Add(Me.lblVQmax)
        Me.grpVogel.Location = New System.Drawing.Point(335, 114)
        Me.grpVogel.Name = "grpVogel"
        Me.grpVogel.Size = New System.Drawing.Size(245, 60)
        Me.grpVogel.TabIndex = 4
        Me.grpVogel.TabStop = False
        Me.grpVogel.Text = "Vogel's Method"
        '
        'txtVQmax
        '
        Me.txtVQmax.Location = New System.Drawing.Point(150, 25)
        Me.txtVQmax.Name = "txtVQmax"
        Me.txtVQmax.Size = New System.Drawing.Size(85, 20)
        Me.txtVQmax.TabIndex = 0
        '
        'lblVQmax
        '
        '
        '
        '
        Me.lblVQmax.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVQmax.Location = New System.Drawing.Point(10, 25)
        Me.lblVQmax.Name = "lblVQmax"
        Me.lblVQmax.Size = New System.Drawing.Size(135, 20)
        Me.lblVQmax.TabIndex = 261
        Me.lblVQmax.Text = "Qmax [bbl/d]"
        Me.lblVQmax.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpConstPI
        '
        Me.grpConstPI.BackColor = System.Drawing.Color.Transparent
        Me.grpConstPI.Controls.Add(Me.txtConstPI)
        Me.grpConstPI.Controls.Add(Me.lblConstPI)
        Me.grpConstPI.Location = New System.Drawing.Point(335, 49)
        Me.grpConstPI.Name = "grpConstPI"
        Me.grpConstPI.Size = New System.Drawing.Size(245, 60)
        Me.grpConstPI.TabIndex = 3
        Me.grpConstPI.TabStop = False
        Me.grpConstPI.Text = "Constant PI Method"
        '
        'txtConstPI
        '
        Me.txtConstPI.Location = New System.Drawing.Point(150, 25)
        Me.txtConstPI.Name = "txtConstPI"
        Me.txtConstPI.Size = New System.Drawing.Size(85, 20)
        Me.txtConstPI.TabIndex = 0
        '
        'lblConstPI
        '
        '
        '
        '
        Me.lblConstPI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblConstPI.Location = New System.Drawing.Point(10, 25)
        Me.lblConstPI.Name = "lblConstPI"
        Me.lblConstPI.Size = New System.Drawing.Size(135, 20)
        Me.lblConstPI.TabIndex = 261
        Me.lblConstPI.Text = "PI [bbl/d/psi], J "
        Me.lblConstPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtIPRPres
        '
        Me.txtIPRPres.Location = New System.Drawing.Point(485, 19)
        Me.txtIPRPres.Name = "txtIPRPres"
        Me.txtIPRPres.Size = New System.Drawing.Size(85, 20)
        Me.txtIPRPres.TabIndex = 1
        '
        'lblIPRPres
        '
        Me.lblIPRPres.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIPRPres.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIPRPres.Location = New System.Drawing.Point(345, 19)
        Me.lblIPRPres.Name = "lblIPRPres"
        Me.lblIPRPres.Size = New System.Drawing.Size(135, 20)
        Me.lblIPRPres.TabIndex = 261
        Me.lblIPRPres.Text = "Reservoir pressure [psi]"
        Me.lblIPRPres.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalcHTC
        '
        Me.btnCalcHTC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcHTC.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCalcHTC.Location = New System.Drawing.Point(83, 194)
        Me.btnCalcHTC.Name = "btnCalcHTC"
        Me.btnCalcHTC.Size = New System.Drawing.Size(170, 25)
        Me.btnCalcHTC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcHTC.TabIndex = 300
        Me.btnCalcHTC.Text = "Quick Calculate HTC"
        Me.ToolTip1.SetToolTip(Me.btnCalcHTC, "Quick Calculate Heat Transfer Coefficient")
        '
        'odlgTextFile
        '
        '
        'sdlgTextFile
        '
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "shortcut.ico")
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
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        Me.ImageList2.Images.SetKeyName(14, "Profile3.ico")
        '
        'menuBar
        '
        Me.menuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.menuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.menuBar.Images = Me.ImageList2
        Me.menuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnScreen, Me.btnExcel, Me.cboUnits, Me.btnExit})
        Me.menuBar.Location = New System.Drawing.Point(0, 0)
        Me.menuBar.Name = "menuBar"
        Me.menuBar.Size = New System.Drawing.Size(635, 28)
        Me.menuBar.Stretch = True
        Me.menuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.menuBar.TabIndex = 4
        Me.menuBar.TabStop = False
        Me.menuBar.Text = "Bar1"
        '
        'btnOpen
        '
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tooltip = "Save File"
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnExcel
        '
        Me.btnExcel.ImageIndex = 10
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "ButtonItem1"
        Me.btnExcel.Tooltip = "Create Microsoft Excel Report"
        '
        'cboUnits
        '
        Me.cboUnits.ComboWidth = 100
        Me.cboUnits.DropDownHeight = 106
        Me.cboUnits.ItemHeight = 17
        Me.cboUnits.Name = "cboUnits"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Tooltip = "Close Quicklook VLP/IPR"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(635, 582)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 5
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(534, 542)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 81
        Me.btnCancel.Text = "Close"
        Me.btnCancel.Tooltip = "Close Form"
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
        '
        '
        '
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabPageIPR)
        Me.TabControl1.Controls.Add(Me.TabPageWell)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(635, 531)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabControl2)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(635, 509)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabPVTData)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(633, 507)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabPVTData
        '
        Me.TabPVTData.Controls.Add(Me.btnCalcPVT)
        Me.TabPVTData.Controls.Add(Me.lstBoCorrelation)
        Me.TabPVTData.Controls.Add(Me.lstCoCorrelation)
        Me.TabPVTData.Controls.Add(Me.lstUoCorrelation)
        Me.TabPVTData.Controls.Add(Me.lstPbCorrelation)
        Me.TabPVTData.Controls.Add(Me.txtResP)
        Me.TabPVTData.Controls.Add(Me.lblResP)
        Me.TabPVTData.Controls.Add(Me.lblSepT)
        Me.TabPVTData.Controls.Add(Me.lblAPIGravity)
        Me.TabPVTData.Controls.Add(Me.txtSepT)
        Me.TabPVTData.Controls.Add(Me.Label9)
        Me.TabPVTData.Controls.Add(Me.txtSepP)
        Me.TabPVTData.Controls.Add(Me.txtAPIGravity)
        Me.TabPVTData.Controls.Add(Me.txtSalinity)
        Me.TabPVTData.Controls.Add(Me.lblSepP)
        Me.TabPVTData.Controls.Add(Me.lblResT)
        Me.TabPVTData.Controls.Add(Me.lblPbCorr)
        Me.TabPVTData.Controls.Add(Me.lblSalinity)
        Me.TabPVTData.Controls.Add(Me.txtGasGravity)
        Me.TabPVTData.Controls.Add(Me.txtResT)
        Me.TabPVTData.Controls.Add(Me.lblUoCalc)
        Me.TabPVTData.Controls.Add(Me.lblGasGravity)
        Me.TabPVTData.Controls.Add(Me.lblGOR)
        Me.TabPVTData.Controls.Add(Me.lblBoCorr)
        Me.TabPVTData.Controls.Add(Me.lblCoCalc)
        Me.TabPVTData.Controls.Add(Me.Label2)
        Me.TabPVTData.Controls.Add(Me.txtGOR)
        Me.TabPVTData.Controls.Add(Me.lblBoCalc)
        Me.TabPVTData.Controls.Add(Me.lblH2Sb)
        Me.TabPVTData.Controls.Add(Me.txtN2)
        Me.TabPVTData.Controls.Add(Me.lblCoCorr)
        Me.TabPVTData.Controls.Add(Me.lblPbCalc)
        Me.TabPVTData.Controls.Add(Me.lblC02b)
        Me.TabPVTData.Controls.Add(Me.txtCO2)
        Me.TabPVTData.Controls.Add(Me.lblN2b)
        Me.TabPVTData.Controls.Add(Me.txtH2S)
        Me.TabPVTData.Controls.Add(Me.lblUoCorr)
        Me.TabPVTData.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPVTData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPVTData.Location = New System.Drawing.Point(0, 22)
        Me.TabPVTData.Name = "TabPVTData"
        Me.TabPVTData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPVTData.Size = New System.Drawing.Size(633, 485)
        Me.TabPVTData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPVTData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPVTData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPVTData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPVTData.Style.GradientAngle = 90
        Me.TabPVTData.TabIndex = 1
        Me.TabPVTData.TabItem = Me.TabItem4
        '
        'btnCalcPVT
        '
        Me.btnCalcPVT.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcPVT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcPVT.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCalcPVT.Location = New System.Drawing.Point(501, 435)
        Me.btnCalcPVT.Name = "btnCalcPVT"
        Me.btnCalcPVT.Size = New System.Drawing.Size(107, 31)
        Me.btnCalcPVT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcPVT.TabIndex = 297
        Me.btnCalcPVT.Text = "Calculate"
        '
        'lstBoCorrelation
        '
        Me.lstBoCorrelation.DisplayMember = "Text"
        Me.lstBoCorrelation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoCorrelation.FormattingEnabled = True
        Me.lstBoCorrelation.ItemHeight = 14
        Me.lstBoCorrelation.Location = New System.Drawing.Point(253, 109)
        Me.lstBoCorrelation.Name = "lstBoCorrelation"
        Me.lstBoCorrelation.Size = New System.Drawing.Size(240, 20)
        Me.lstBoCorrelation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoCorrelation.TabIndex = 296
        '
        'lstCoCorrelation
        '
        Me.lstCoCorrelation.DisplayMember = "Text"
        Me.lstCoCorrelation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoCorrelation.FormattingEnabled = True
        Me.lstCoCorrelation.ItemHeight = 14
        Me.lstCoCorrelation.Location = New System.Drawing.Point(253, 135)
        Me.lstCoCorrelation.Name = "lstCoCorrelation"
        Me.lstCoCorrelation.Size = New System.Drawing.Size(240, 20)
        Me.lstCoCorrelation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstCoCorrelation.TabIndex = 295
        '
        'lstUoCorrelation
        '
        Me.lstUoCorrelation.DisplayMember = "Text"
        Me.lstUoCorrelation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoCorrelation.FormattingEnabled = True
        Me.lstUoCorrelation.ItemHeight = 14
        Me.lstUoCorrelation.Location = New System.Drawing.Point(253, 160)
        Me.lstUoCorrelation.Name = "lstUoCorrelation"
        Me.lstUoCorrelation.Size = New System.Drawing.Size(240, 20)
        Me.lstUoCorrelation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstUoCorrelation.TabIndex = 294
        '
        'lstPbCorrelation
        '
        Me.lstPbCorrelation.DisplayMember = "Text"
        Me.lstPbCorrelation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPbCorrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPbCorrelation.FormattingEnabled = True
        Me.lstPbCorrelation.ItemHeight = 14
        Me.lstPbCorrelation.Location = New System.Drawing.Point(253, 85)
        Me.lstPbCorrelation.Name = "lstPbCorrelation"
        Me.lstPbCorrelation.Size = New System.Drawing.Size(240, 20)
        Me.lstPbCorrelation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPbCorrelation.TabIndex = 293
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabPVTData
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "PVT Data"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.chartPVT)
        Me.TabControlPanel5.Controls.Add(Me.cboPVTChart)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(633, 485)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'chartPVT
        '
        Me.chartPVT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.chartPVT.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.chartPVT.Legends.Add(Legend1)
        Me.chartPVT.Location = New System.Drawing.Point(5, 6)
        Me.chartPVT.Name = "chartPVT"
        Me.chartPVT.Size = New System.Drawing.Size(624, 437)
        Me.chartPVT.TabIndex = 296
        Me.chartPVT.Text = "Chart1"
        Me.chartPVT.Visible = False
        '
        'cboPVTChart
        '
        Me.cboPVTChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPVTChart.DisplayMember = "Text"
        Me.cboPVTChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPVTChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPVTChart.FormattingEnabled = True
        Me.cboPVTChart.ItemHeight = 14
        Me.cboPVTChart.Location = New System.Drawing.Point(378, 454)
        Me.cboPVTChart.Name = "cboPVTChart"
        Me.cboPVTChart.Size = New System.Drawing.Size(240, 20)
        Me.cboPVTChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboPVTChart.TabIndex = 295
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Charts"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridPVTCalculate)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(633, 485)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 3
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Tables"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "PVT Input"
        '
        'TabPageIPR
        '
        Me.TabPageIPR.Controls.Add(Me.TabControl4)
        Me.TabPageIPR.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageIPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageIPR.Location = New System.Drawing.Point(0, 22)
        Me.TabPageIPR.Name = "TabPageIPR"
        Me.TabPageIPR.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageIPR.Size = New System.Drawing.Size(635, 509)
        Me.TabPageIPR.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageIPR.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageIPR.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPageIPR.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageIPR.Style.GradientAngle = 90
        Me.TabPageIPR.TabIndex = 3
        Me.TabPageIPR.TabItem = Me.TabItem3
        '
        'TabControl4
        '
        Me.TabControl4.BackColor = System.Drawing.Color.Transparent
        Me.TabControl4.CanReorderTabs = True
        '
        '
        '
        '
        '
        '
        Me.TabControl4.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl4.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl4.Controls.Add(Me.TabIPRData)
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(1, 1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(633, 507)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl4.TabIndex = 0
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl4.Tabs.Add(Me.TabItem9)
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabIPRData
        '
        Me.TabIPRData.Controls.Add(Me.lstPIMethod)
        Me.TabIPRData.Controls.Add(Me.btnIPRBackCalculate)
        Me.TabIPRData.Controls.Add(Me.btnCalcIPR)
        Me.TabIPRData.Controls.Add(Me.GroupBox1)
        Me.TabIPRData.Controls.Add(Me.lblPIMethod)
        Me.TabIPRData.Controls.Add(Me.lblIPRPres)
        Me.TabIPRData.Controls.Add(Me.txtIPRPres)
        Me.TabIPRData.Controls.Add(Me.grpConstPI)
        Me.TabIPRData.Controls.Add(Me.grpVogel)
        Me.TabIPRData.Controls.Add(Me.grpFetkovich)
        Me.TabIPRData.Controls.Add(Me.grpActualData)
        Me.TabIPRData.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabIPRData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabIPRData.Location = New System.Drawing.Point(0, 22)
        Me.TabIPRData.Name = "TabIPRData"
        Me.TabIPRData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabIPRData.Size = New System.Drawing.Size(633, 485)
        Me.TabIPRData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabIPRData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabIPRData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabIPRData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabIPRData.Style.GradientAngle = 90
        Me.TabIPRData.TabIndex = 1
        Me.TabIPRData.TabItem = Me.TabItem9
        '
        'lstPIMethod
        '
        Me.lstPIMethod.DisplayMember = "Text"
        Me.lstPIMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPIMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPIMethod.FormattingEnabled = True
        Me.lstPIMethod.ItemHeight = 14
        Me.lstPIMethod.Location = New System.Drawing.Point(130, 19)
        Me.lstPIMethod.Name = "lstPIMethod"
        Me.lstPIMethod.Size = New System.Drawing.Size(140, 20)
        Me.lstPIMethod.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPIMethod.TabIndex = 301
        '
        'btnIPRBackCalculate
        '
        Me.btnIPRBackCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIPRBackCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnIPRBackCalculate.Location = New System.Drawing.Point(389, 433)
        Me.btnIPRBackCalculate.Name = "btnIPRBackCalculate"
        Me.btnIPRBackCalculate.Size = New System.Drawing.Size(107, 31)
        Me.btnIPRBackCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIPRBackCalculate.TabIndex = 300
        Me.btnIPRBackCalculate.Text = "Back Calculate"
        Me.btnIPRBackCalculate.Visible = False
        '
        'btnCalcIPR
        '
        Me.btnCalcIPR.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcIPR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcIPR.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCalcIPR.Location = New System.Drawing.Point(511, 433)
        Me.btnCalcIPR.Name = "btnCalcIPR"
        Me.btnCalcIPR.Size = New System.Drawing.Size(107, 31)
        Me.btnCalcIPR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcIPR.TabIndex = 299
        Me.btnCalcIPR.Text = "Calculate"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabIPRData
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "IPR Data"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.chartIPR)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(633, 485)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 2
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'chartIPR
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartIPR.ChartAreas.Add(ChartArea2)
        Me.chartIPR.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.chartIPR.Legends.Add(Legend2)
        Me.chartIPR.Location = New System.Drawing.Point(1, 1)
        Me.chartIPR.Name = "chartIPR"
        Me.chartIPR.Size = New System.Drawing.Size(631, 483)
        Me.chartIPR.TabIndex = 0
        Me.chartIPR.Text = "Chart1"
        Me.chartIPR.Visible = False
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Chart"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabPageIPR
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Inflow Performance"
        '
        'TabPageWell
        '
        Me.TabPageWell.Controls.Add(Me.TabControl3)
        Me.TabPageWell.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageWell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageWell.Location = New System.Drawing.Point(0, 22)
        Me.TabPageWell.Name = "TabPageWell"
        Me.TabPageWell.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageWell.Size = New System.Drawing.Size(635, 509)
        Me.TabPageWell.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageWell.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageWell.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPageWell.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageWell.Style.GradientAngle = 90
        Me.TabPageWell.TabIndex = 2
        Me.TabPageWell.TabItem = Me.TabItem2
        '
        'TabControl3
        '
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        '
        '
        '
        '
        '
        '
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend(3) {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl3.Controls.Add(Me.TabWellData)
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(633, 507)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.TabControl3.TabIndex = 0
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabItem7)
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabWellData
        '
        Me.TabWellData.Controls.Add(Me.btnCalcHTC)
        Me.TabWellData.Controls.Add(Me.btnMDIncrement)
        Me.TabWellData.Controls.Add(Me.btnCalcVLP)
        Me.TabWellData.Controls.Add(Me.lblWHP)
        Me.TabWellData.Controls.Add(Me.txtHeatTrans)
        Me.TabWellData.Controls.Add(Me.lblGeoGrad)
        Me.TabWellData.Controls.Add(Me.grpRates)
        Me.TabWellData.Controls.Add(Me.lblHeatTrans)
        Me.TabWellData.Controls.Add(Me.txtWHP)
        Me.TabWellData.Controls.Add(Me.txtGeoGrad)
        Me.TabWellData.Controls.Add(Me.udRoughness)
        Me.TabWellData.Controls.Add(Me.lblRoughness)
        Me.TabWellData.Controls.Add(Me.lblWatercut)
        Me.TabWellData.Controls.Add(Me.txtProdGOR)
        Me.TabWellData.Controls.Add(Me.lblProdGOR)
        Me.TabWellData.Controls.Add(Me.txtWatercut)
        Me.TabWellData.Controls.Add(Me.grpWellDetails)
        Me.TabWellData.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabWellData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabWellData.Location = New System.Drawing.Point(0, 22)
        Me.TabWellData.Name = "TabWellData"
        Me.TabWellData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabWellData.Size = New System.Drawing.Size(633, 485)
        Me.TabWellData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabWellData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabWellData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabWellData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabWellData.Style.GradientAngle = 90
        Me.TabWellData.TabIndex = 1
        Me.TabWellData.TabItem = Me.TabItem7
        '
        'btnMDIncrement
        '
        Me.btnMDIncrement.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMDIncrement.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnMDIncrement.Location = New System.Drawing.Point(83, 345)
        Me.btnMDIncrement.Name = "btnMDIncrement"
        Me.btnMDIncrement.Size = New System.Drawing.Size(170, 25)
        Me.btnMDIncrement.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMDIncrement.TabIndex = 299
        Me.btnMDIncrement.Text = "Set MD Increment"
        '
        'btnCalcVLP
        '
        Me.btnCalcVLP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcVLP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcVLP.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCalcVLP.Location = New System.Drawing.Point(501, 435)
        Me.btnCalcVLP.Name = "btnCalcVLP"
        Me.btnCalcVLP.Size = New System.Drawing.Size(107, 31)
        Me.btnCalcVLP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalcVLP.TabIndex = 298
        Me.btnCalcVLP.Text = "Calculate"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabWellData
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Well Data"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.chartVLP)
        Me.TabControlPanel8.Controls.Add(Me.cboVLPChart)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(633, 485)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 2
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'chartVLP
        '
        Me.chartVLP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.chartVLP.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.chartVLP.Legends.Add(Legend3)
        Me.chartVLP.Location = New System.Drawing.Point(4, 8)
        Me.chartVLP.Name = "chartVLP"
        Me.chartVLP.Size = New System.Drawing.Size(621, 431)
        Me.chartVLP.TabIndex = 297
        Me.chartVLP.Text = "Chart1"
        Me.chartVLP.Visible = False
        '
        'cboVLPChart
        '
        Me.cboVLPChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboVLPChart.DisplayMember = "Text"
        Me.cboVLPChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboVLPChart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVLPChart.FormattingEnabled = True
        Me.cboVLPChart.ItemHeight = 14
        Me.cboVLPChart.Location = New System.Drawing.Point(386, 453)
        Me.cboVLPChart.Name = "cboVLPChart"
        Me.cboVLPChart.Size = New System.Drawing.Size(240, 20)
        Me.cboVLPChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboVLPChart.TabIndex = 296
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Charts"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabPageWell
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Tubing Parameters"
        '
        'frmQuickVLPIPR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(635, 610)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.menuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuickVLPIPR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quicklook VLP/IPR"
        CType(Me.gridPVTCalculate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRates.ResumeLayout(False)
        Me.grpRates.PerformLayout()
        CType(Me.udRoughness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWellDetails.ResumeLayout(False)
        CType(Me.gridWellInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpFetkovich.ResumeLayout(False)
        Me.grpFetkovich.PerformLayout()
        Me.grpActualData.ResumeLayout(False)
        CType(Me.gridRateBHP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVogel.ResumeLayout(False)
        Me.grpVogel.PerformLayout()
        Me.grpConstPI.ResumeLayout(False)
        Me.grpConstPI.PerformLayout()
        CType(Me.menuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPVTData.ResumeLayout(False)
        Me.TabPVTData.PerformLayout()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.chartPVT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabPageIPR.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabIPRData.ResumeLayout(False)
        Me.TabIPRData.PerformLayout()
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.chartIPR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageWell.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabWellData.ResumeLayout(False)
        Me.TabWellData.PerformLayout()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.chartVLP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
