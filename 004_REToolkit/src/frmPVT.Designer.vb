Partial Class frmPVT
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        Me.gridUoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAPIGravity4 = New DevComponents.DotNetBar.LabelX()
        Me.lblResP4 = New DevComponents.DotNetBar.LabelX()
        Me.txtResP4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStdUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.lblResT4 = New DevComponents.DotNetBar.LabelX()
        Me.lblStdUo = New DevComponents.DotNetBar.LabelX()
        Me.txtResT4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasGravity3 = New DevComponents.DotNetBar.LabelX()
        Me.txtAvgUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGOR4 = New DevComponents.DotNetBar.LabelX()
        Me.gridBoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAPIGravity3 = New DevComponents.DotNetBar.LabelX()
        Me.txtAPIGravity3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabPageAdv3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtSepT3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepT3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepP3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGravity3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepP3 = New DevComponents.DotNetBar.LabelX()
        Me.lblAvgBo = New DevComponents.DotNetBar.LabelX()
        Me.btnCalculateFVF = New DevComponents.DotNetBar.ButtonX()
        Me.txtAvgBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkUndersaturated = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblStdBo = New DevComponents.DotNetBar.LabelX()
        Me.txtPb3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStdBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPb3 = New DevComponents.DotNetBar.LabelX()
        Me.lblResP3 = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtResP3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGOR3 = New DevComponents.DotNetBar.LabelX()
        Me.lblResT3 = New DevComponents.DotNetBar.LabelX()
        Me.txtResT3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblAvgUo = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGravity4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPb4 = New DevComponents.DotNetBar.LabelX()
        Me.TabPageAdv2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridPbCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAPIGravity1 = New DevComponents.DotNetBar.LabelX()
        Me.lblStdPb = New DevComponents.DotNetBar.LabelX()
        Me.txtStdPb = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAvgPb = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblResT1 = New DevComponents.DotNetBar.LabelX()
        Me.lblAvgPb = New DevComponents.DotNetBar.LabelX()
        Me.txtResT1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGravity1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGOR1 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity1 = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPIGravity1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnCalculatePb = New DevComponents.DotNetBar.ButtonX()
        Me.lblSepP1 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepT1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSepP1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepT1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPageAdv4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblGasGravity4 = New DevComponents.DotNetBar.LabelX()
        Me.txtPb4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPIGravity4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkUndersaturated2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnCalculateUo = New DevComponents.DotNetBar.ButtonX()
        Me.txtSepT4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepP4 = New DevComponents.DotNetBar.LabelX()
        Me.lblSepT4 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepP4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gridCoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAPIGravity5 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepT5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPIGravity5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepT5 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity5 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepP5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGravity5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepP5 = New DevComponents.DotNetBar.LabelX()
        Me.lblResP5 = New DevComponents.DotNetBar.LabelX()
        Me.btnCalculateCo = New DevComponents.DotNetBar.ButtonX()
        Me.txtStdCo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtResP5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabPageAdv5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblResT5 = New DevComponents.DotNetBar.LabelX()
        Me.lblStdCo = New DevComponents.DotNetBar.LabelX()
        Me.txtResT5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAvgCo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGOR5 = New DevComponents.DotNetBar.LabelX()
        Me.lblAvgCo = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabPageAdv6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtSepT6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblAPIGravity6 = New DevComponents.DotNetBar.LabelX()
        Me.lblSepT6 = New DevComponents.DotNetBar.LabelX()
        Me.txtAPIGravity6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSepP6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasGravity6 = New DevComponents.DotNetBar.LabelX()
        Me.lblSepP6 = New DevComponents.DotNetBar.LabelX()
        Me.txtGasGravity6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPSteps = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblResT6 = New DevComponents.DotNetBar.LabelX()
        Me.lblPSteps = New DevComponents.DotNetBar.LabelX()
        Me.txtResT6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMinPress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGOR6 = New DevComponents.DotNetBar.LabelX()
        Me.lblMinPress = New DevComponents.DotNetBar.LabelX()
        Me.txtGOR6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpCo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label5 = New DevComponents.DotNetBar.LabelX()
        Me.cboCo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblResP6 = New DevComponents.DotNetBar.LabelX()
        Me.grpMuo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label4 = New DevComponents.DotNetBar.LabelX()
        Me.cboMuo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtResP6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.grpBo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label3 = New DevComponents.DotNetBar.LabelX()
        Me.cboBo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnOilCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.grpPb = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label1 = New DevComponents.DotNetBar.LabelX()
        Me.cboPb = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartOil = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cboOilChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridOil = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblwPSteps = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuOil = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyTableOil = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyChartOil = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSaveChartOil = New DevComponents.DotNetBar.ButtonItem()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ctmnuGas = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyTableGas = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyChartGas = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSaveChartGas = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyTableWater = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyTableWater = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCopyChartWater = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSaveChartWater = New DevComponents.DotNetBar.ButtonItem()
        Me.gridGas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chartGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.gridWater = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chartWater = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGas = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOil = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWater = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelOil = New DevComponents.DotNetBar.PanelEx()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabPageAdv1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridRsCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblAPIGravity2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepT2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPIGravity2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepT2 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSepP2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGravity2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSepP2 = New DevComponents.DotNetBar.LabelX()
        Me.lblAvgGOR = New DevComponents.DotNetBar.LabelX()
        Me.btnCalculateGOR = New DevComponents.DotNetBar.ButtonX()
        Me.txtAvgGOR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPb2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblStdGOR = New DevComponents.DotNetBar.LabelX()
        Me.lblPb2 = New DevComponents.DotNetBar.LabelX()
        Me.txtStdGOR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtResT2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblResT2 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelGas = New DevComponents.DotNetBar.PanelEx()
        Me.TabControl6 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtgPSteps = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblgPSteps = New DevComponents.DotNetBar.LabelX()
        Me.txtgMinPress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblgMinPress = New DevComponents.DotNetBar.LabelX()
        Me.txtTemperature = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTemperature = New DevComponents.DotNetBar.LabelX()
        Me.txtPressure = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPressure = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblWobbe = New DevComponents.DotNetBar.LabelX()
        Me.lblWobbe0 = New DevComponents.DotNetBar.LabelX()
        Me.lstHeatValue = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblGHV = New DevComponents.DotNetBar.LabelX()
        Me.lblGHV0 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGradient = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGradient0 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasCompressibilty = New DevComponents.DotNetBar.LabelX()
        Me.lblGasCompressibilty0 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasViscosity = New DevComponents.DotNetBar.LabelX()
        Me.lblGasViscosity0 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravity0 = New DevComponents.DotNetBar.LabelX()
        Me.btnCalculateGas = New DevComponents.DotNetBar.ButtonX()
        Me.lblGasFVF = New DevComponents.DotNetBar.LabelX()
        Me.lblGasFVF0 = New DevComponents.DotNetBar.LabelX()
        Me.lblExpfactor = New DevComponents.DotNetBar.LabelX()
        Me.lblExpfactor0 = New DevComponents.DotNetBar.LabelX()
        Me.lblZfactor = New DevComponents.DotNetBar.LabelX()
        Me.lblZfactor0 = New DevComponents.DotNetBar.LabelX()
        Me.lblPsTr = New DevComponents.DotNetBar.LabelX()
        Me.lblPsTr0 = New DevComponents.DotNetBar.LabelX()
        Me.lblPsPr = New DevComponents.DotNetBar.LabelX()
        Me.lblPsPr0 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl7 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem18 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel19 = New DevComponents.DotNetBar.TabControlPanel()
        Me.cboGasChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem19 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem17 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabGasInput = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblH2Sb = New DevComponents.DotNetBar.LabelX()
        Me.lblC1 = New DevComponents.DotNetBar.LabelX()
        Me.Label2 = New DevComponents.DotNetBar.LabelX()
        Me.txtN2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblC02b = New DevComponents.DotNetBar.LabelX()
        Me.lblC02 = New DevComponents.DotNetBar.LabelX()
        Me.lblN2 = New DevComponents.DotNetBar.LabelX()
        Me.lblN2b = New DevComponents.DotNetBar.LabelX()
        Me.txtCO2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblC7b = New DevComponents.DotNetBar.LabelX()
        Me.lblH2S = New DevComponents.DotNetBar.LabelX()
        Me.lblC2 = New DevComponents.DotNetBar.LabelX()
        Me.lblC7 = New DevComponents.DotNetBar.LabelX()
        Me.lblC6b = New DevComponents.DotNetBar.LabelX()
        Me.txtH2S = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbliC5b = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalMole0 = New DevComponents.DotNetBar.LabelX()
        Me.lblC3 = New DevComponents.DotNetBar.LabelX()
        Me.lblC6 = New DevComponents.DotNetBar.LabelX()
        Me.lblC5b = New DevComponents.DotNetBar.LabelX()
        Me.txtiC5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRemainder0 = New DevComponents.DotNetBar.LabelX()
        Me.lbliC4b = New DevComponents.DotNetBar.LabelX()
        Me.lbliC5 = New DevComponents.DotNetBar.LabelX()
        Me.lblC4 = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalMole = New DevComponents.DotNetBar.LabelX()
        Me.lblC4b = New DevComponents.DotNetBar.LabelX()
        Me.txtC5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtC4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRemainder = New DevComponents.DotNetBar.LabelX()
        Me.lblC3b = New DevComponents.DotNetBar.LabelX()
        Me.lblC5 = New DevComponents.DotNetBar.LabelX()
        Me.lbliC4 = New DevComponents.DotNetBar.LabelX()
        Me.lblC1b = New DevComponents.DotNetBar.LabelX()
        Me.lblC2b = New DevComponents.DotNetBar.LabelX()
        Me.txtiC4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblH2S2b = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGravityG = New DevComponents.DotNetBar.LabelX()
        Me.txtGasGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCO2b = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblC022b = New DevComponents.DotNetBar.LabelX()
        Me.lblC022 = New DevComponents.DotNetBar.LabelX()
        Me.lblH2S2 = New DevComponents.DotNetBar.LabelX()
        Me.txtH2Sb = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label48 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelWater = New DevComponents.DotNetBar.PanelEx()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabPageAdv7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox15 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnCalculateWater = New DevComponents.DotNetBar.ButtonX()
        Me.lblRhow = New DevComponents.DotNetBar.LabelX()
        Me.lblRhow0 = New DevComponents.DotNetBar.LabelX()
        Me.lblGWR = New DevComponents.DotNetBar.LabelX()
        Me.lblGWR0 = New DevComponents.DotNetBar.LabelX()
        Me.lblCw = New DevComponents.DotNetBar.LabelX()
        Me.lblCw0 = New DevComponents.DotNetBar.LabelX()
        Me.lblUw = New DevComponents.DotNetBar.LabelX()
        Me.lblUw0 = New DevComponents.DotNetBar.LabelX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.lblBw0 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.cboWaterChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox14 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtwPSteps = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtwMinPress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblwMinPress = New DevComponents.DotNetBar.LabelX()
        Me.txtSalinity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSalinity = New DevComponents.DotNetBar.LabelX()
        Me.lstTemperatureW = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstPressureW = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtTemperatureW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTemperatureW = New DevComponents.DotNetBar.LabelX()
        Me.txtPressureW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPressureW = New DevComponents.DotNetBar.LabelX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.Button1 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBox1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.gridUoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAdv3.SuspendLayout()
        Me.TabPageAdv2.SuspendLayout()
        CType(Me.gridPbCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAdv4.SuspendLayout()
        CType(Me.gridCoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAdv5.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPageAdv6.SuspendLayout()
        Me.grpCo.SuspendLayout()
        Me.grpMuo.SuspendLayout()
        Me.grpBo.SuspendLayout()
        Me.grpPb.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.chartOil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.gridOil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridGas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartGas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridWater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartWater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOil.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        CType(Me.gridRsCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGas.SuspendLayout()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl6.SuspendLayout()
        Me.TabControlPanel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControlPanel17.SuspendLayout()
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl7.SuspendLayout()
        Me.TabControlPanel18.SuspendLayout()
        Me.TabControlPanel19.SuspendLayout()
        CType(Me.TabGasInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGasInput.SuspendLayout()
        Me.TabControlPanel14.SuspendLayout()
        Me.TabControlPanel15.SuspendLayout()
        Me.PanelWater.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabPageAdv7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.SuspendLayout()
        '
        'gridUoCorrelation
        '
        Me.gridUoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridUoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridUoCorrelation.AutoClipboard = True
        Me.gridUoCorrelation.ColumnInfo = resources.GetString("gridUoCorrelation.ColumnInfo")
        Me.gridUoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridUoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridUoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridUoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridUoCorrelation.Location = New System.Drawing.Point(265, 5)
        Me.gridUoCorrelation.Name = "gridUoCorrelation"
        Me.gridUoCorrelation.Rows.Count = 15
        Me.gridUoCorrelation.Rows.DefaultSize = 17
        Me.gridUoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridUoCorrelation.Size = New System.Drawing.Size(476, 283)
        Me.gridUoCorrelation.TabIndex = 321
        Me.gridUoCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity4
        '
        Me.lblAPIGravity4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAPIGravity4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity4.Location = New System.Drawing.Point(4, 4)
        Me.lblAPIGravity4.Name = "lblAPIGravity4"
        Me.lblAPIGravity4.PaddingRight = 2
        Me.lblAPIGravity4.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity4.TabIndex = 309
        Me.lblAPIGravity4.Text = "API Gravity"
        Me.lblAPIGravity4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResP4
        '
        Me.lblResP4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResP4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP4.Location = New System.Drawing.Point(4, 116)
        Me.lblResP4.Name = "lblResP4"
        Me.lblResP4.PaddingRight = 2
        Me.lblResP4.Size = New System.Drawing.Size(163, 20)
        Me.lblResP4.TabIndex = 313
        Me.lblResP4.Text = "Reservoir P [psia]"
        Me.lblResP4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResP4
        '
        '
        '
        '
        Me.txtResP4.Border.Class = "TextBoxBorder"
        Me.txtResP4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResP4.Location = New System.Drawing.Point(173, 116)
        Me.txtResP4.Name = "txtResP4"
        Me.txtResP4.Size = New System.Drawing.Size(85, 20)
        Me.txtResP4.TabIndex = 297
        '
        'txtStdUo
        '
        Me.txtStdUo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtStdUo.Border.Class = "TextBoxBorder"
        Me.txtStdUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStdUo.Location = New System.Drawing.Point(656, 319)
        Me.txtStdUo.Name = "txtStdUo"
        Me.txtStdUo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdUo.TabIndex = 307
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(679, 506)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Close"
        '
        'lblResT4
        '
        Me.lblResT4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResT4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT4.Location = New System.Drawing.Point(4, 137)
        Me.lblResT4.Name = "lblResT4"
        Me.lblResT4.PaddingRight = 2
        Me.lblResT4.Size = New System.Drawing.Size(163, 20)
        Me.lblResT4.TabIndex = 314
        Me.lblResT4.Text = "Reservoir T [deg F]"
        Me.lblResT4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStdUo
        '
        Me.lblStdUo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStdUo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStdUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdUo.Location = New System.Drawing.Point(546, 319)
        Me.lblStdUo.Name = "lblStdUo"
        Me.lblStdUo.PaddingRight = 2
        Me.lblStdUo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdUo.TabIndex = 312
        Me.lblStdUo.Text = "Standard Deviation"
        Me.lblStdUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT4
        '
        '
        '
        '
        Me.txtResT4.Border.Class = "TextBoxBorder"
        Me.txtResT4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT4.Location = New System.Drawing.Point(173, 137)
        Me.txtResT4.Name = "txtResT4"
        Me.txtResT4.Size = New System.Drawing.Size(85, 20)
        Me.txtResT4.TabIndex = 299
        Me.ToolTip1.SetToolTip(Me.txtResT4, "Input Reservoir Temperature")
        '
        'lblGasGravity3
        '
        Me.lblGasGravity3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGasGravity3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity3.Location = New System.Drawing.Point(4, 25)
        Me.lblGasGravity3.Name = "lblGasGravity3"
        Me.lblGasGravity3.PaddingRight = 2
        Me.lblGasGravity3.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity3.TabIndex = 309
        Me.lblGasGravity3.Text = "Gas Gravity"
        Me.lblGasGravity3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAvgUo
        '
        Me.txtAvgUo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtAvgUo.Border.Class = "TextBoxBorder"
        Me.txtAvgUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAvgUo.Location = New System.Drawing.Point(656, 294)
        Me.txtAvgUo.Name = "txtAvgUo"
        Me.txtAvgUo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgUo.TabIndex = 306
        '
        'lblGOR4
        '
        Me.lblGOR4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGOR4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR4.Location = New System.Drawing.Point(4, 177)
        Me.lblGOR4.Name = "lblGOR4"
        Me.lblGOR4.PaddingRight = 2
        Me.lblGOR4.Size = New System.Drawing.Size(163, 20)
        Me.lblGOR4.TabIndex = 315
        Me.lblGOR4.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridBoCorrelation
        '
        Me.gridBoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridBoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridBoCorrelation.AutoClipboard = True
        Me.gridBoCorrelation.ColumnInfo = resources.GetString("gridBoCorrelation.ColumnInfo")
        Me.gridBoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridBoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridBoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridBoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridBoCorrelation.Location = New System.Drawing.Point(265, 5)
        Me.gridBoCorrelation.Name = "gridBoCorrelation"
        Me.gridBoCorrelation.Rows.Count = 15
        Me.gridBoCorrelation.Rows.DefaultSize = 17
        Me.gridBoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridBoCorrelation.Size = New System.Drawing.Size(476, 283)
        Me.gridBoCorrelation.TabIndex = 320
        Me.gridBoCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity3
        '
        Me.lblAPIGravity3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAPIGravity3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity3.Location = New System.Drawing.Point(4, 4)
        Me.lblAPIGravity3.Name = "lblAPIGravity3"
        Me.lblAPIGravity3.PaddingRight = 2
        Me.lblAPIGravity3.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity3.TabIndex = 308
        Me.lblAPIGravity3.Text = "API Gravity"
        Me.lblAPIGravity3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAPIGravity3
        '
        '
        '
        '
        Me.txtAPIGravity3.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity3.Location = New System.Drawing.Point(173, 4)
        Me.txtAPIGravity3.Name = "txtAPIGravity3"
        Me.txtAPIGravity3.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity3.TabIndex = 290
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity3, "Input API Gravity")
        '
        'TabPageAdv3
        '
        Me.TabPageAdv3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPageAdv3.Controls.Add(Me.gridBoCorrelation)
        Me.TabPageAdv3.Controls.Add(Me.lblAPIGravity3)
        Me.TabPageAdv3.Controls.Add(Me.txtSepT3)
        Me.TabPageAdv3.Controls.Add(Me.txtAPIGravity3)
        Me.TabPageAdv3.Controls.Add(Me.lblSepT3)
        Me.TabPageAdv3.Controls.Add(Me.lblGasGravity3)
        Me.TabPageAdv3.Controls.Add(Me.txtSepP3)
        Me.TabPageAdv3.Controls.Add(Me.txtGasGravity3)
        Me.TabPageAdv3.Controls.Add(Me.lblSepP3)
        Me.TabPageAdv3.Controls.Add(Me.lblAvgBo)
        Me.TabPageAdv3.Controls.Add(Me.btnCalculateFVF)
        Me.TabPageAdv3.Controls.Add(Me.txtAvgBo)
        Me.TabPageAdv3.Controls.Add(Me.chkUndersaturated)
        Me.TabPageAdv3.Controls.Add(Me.lblStdBo)
        Me.TabPageAdv3.Controls.Add(Me.txtPb3)
        Me.TabPageAdv3.Controls.Add(Me.txtStdBo)
        Me.TabPageAdv3.Controls.Add(Me.lblPb3)
        Me.TabPageAdv3.Controls.Add(Me.lblResP3)
        Me.TabPageAdv3.Controls.Add(Me.txtGOR3)
        Me.TabPageAdv3.Controls.Add(Me.txtResP3)
        Me.TabPageAdv3.Controls.Add(Me.lblGOR3)
        Me.TabPageAdv3.Controls.Add(Me.lblResT3)
        Me.TabPageAdv3.Controls.Add(Me.txtResT3)
        Me.TabPageAdv3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv3.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv3.Name = "TabPageAdv3"
        Me.TabPageAdv3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv3.Size = New System.Drawing.Size(749, 391)
        Me.TabPageAdv3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv3.Style.GradientAngle = 90
        Me.TabPageAdv3.TabIndex = 3
        Me.TabPageAdv3.TabItem = Me.TabItem3
        '
        'txtSepT3
        '
        '
        '
        '
        Me.txtSepT3.Border.Class = "TextBoxBorder"
        Me.txtSepT3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT3.Location = New System.Drawing.Point(173, 71)
        Me.txtSepT3.Name = "txtSepT3"
        Me.txtSepT3.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT3.TabIndex = 294
        Me.ToolTip1.SetToolTip(Me.txtSepT3, "Input Separator Temperature")
        '
        'lblSepT3
        '
        Me.lblSepT3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSepT3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT3.Location = New System.Drawing.Point(4, 71)
        Me.lblSepT3.Name = "lblSepT3"
        Me.lblSepT3.PaddingRight = 2
        Me.lblSepT3.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT3.TabIndex = 319
        Me.lblSepT3.Text = "Separator T [deg F]"
        Me.lblSepT3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP3
        '
        '
        '
        '
        Me.txtSepP3.Border.Class = "TextBoxBorder"
        Me.txtSepP3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP3.Location = New System.Drawing.Point(173, 50)
        Me.txtSepP3.Name = "txtSepP3"
        Me.txtSepP3.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP3.TabIndex = 292
        Me.ToolTip1.SetToolTip(Me.txtSepP3, "Input Separator Pressure")
        '
        'txtGasGravity3
        '
        '
        '
        '
        Me.txtGasGravity3.Border.Class = "TextBoxBorder"
        Me.txtGasGravity3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity3.Location = New System.Drawing.Point(173, 25)
        Me.txtGasGravity3.Name = "txtGasGravity3"
        Me.txtGasGravity3.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity3.TabIndex = 291
        Me.ToolTip1.SetToolTip(Me.txtGasGravity3, "Input Gas Gravity")
        '
        'lblSepP3
        '
        Me.lblSepP3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSepP3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP3.Location = New System.Drawing.Point(4, 50)
        Me.lblSepP3.Name = "lblSepP3"
        Me.lblSepP3.PaddingRight = 2
        Me.lblSepP3.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP3.TabIndex = 318
        Me.lblSepP3.Text = "Separator P [psia]"
        Me.lblSepP3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgBo
        '
        Me.lblAvgBo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvgBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAvgBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgBo.Location = New System.Drawing.Point(546, 294)
        Me.lblAvgBo.Name = "lblAvgBo"
        Me.lblAvgBo.PaddingRight = 2
        Me.lblAvgBo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgBo.TabIndex = 310
        Me.lblAvgBo.Text = "Average"
        Me.lblAvgBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalculateFVF
        '
        Me.btnCalculateFVF.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateFVF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculateFVF.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateFVF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateFVF.Location = New System.Drawing.Point(656, 344)
        Me.btnCalculateFVF.Name = "btnCalculateFVF"
        Me.btnCalculateFVF.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateFVF.TabIndex = 307
        Me.btnCalculateFVF.Text = "Calculate"
        '
        'txtAvgBo
        '
        Me.txtAvgBo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtAvgBo.Border.Class = "TextBoxBorder"
        Me.txtAvgBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAvgBo.Location = New System.Drawing.Point(656, 294)
        Me.txtAvgBo.Name = "txtAvgBo"
        Me.txtAvgBo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgBo.TabIndex = 305
        '
        'chkUndersaturated
        '
        Me.chkUndersaturated.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkUndersaturated.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUndersaturated.Location = New System.Drawing.Point(4, 202)
        Me.chkUndersaturated.Name = "chkUndersaturated"
        Me.chkUndersaturated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkUndersaturated.Size = New System.Drawing.Size(163, 20)
        Me.chkUndersaturated.TabIndex = 302
        Me.chkUndersaturated.Text = "Undersaturated ?"
        Me.ToolTip1.SetToolTip(Me.chkUndersaturated, "Tick if the Fluid is Undersaturated ")
        '
        'lblStdBo
        '
        Me.lblStdBo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStdBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStdBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdBo.Location = New System.Drawing.Point(546, 319)
        Me.lblStdBo.Name = "lblStdBo"
        Me.lblStdBo.PaddingRight = 2
        Me.lblStdBo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdBo.TabIndex = 311
        Me.lblStdBo.Text = "Standard Deviation"
        Me.lblStdBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPb3
        '
        '
        '
        '
        Me.txtPb3.Border.Class = "TextBoxBorder"
        Me.txtPb3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPb3.Enabled = False
        Me.txtPb3.Location = New System.Drawing.Point(173, 227)
        Me.txtPb3.Name = "txtPb3"
        Me.txtPb3.Size = New System.Drawing.Size(85, 20)
        Me.txtPb3.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.txtPb3, "Input Bubblepoint Pressure")
        '
        'txtStdBo
        '
        Me.txtStdBo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtStdBo.Border.Class = "TextBoxBorder"
        Me.txtStdBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStdBo.Location = New System.Drawing.Point(656, 319)
        Me.txtStdBo.Name = "txtStdBo"
        Me.txtStdBo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdBo.TabIndex = 306
        '
        'lblPb3
        '
        Me.lblPb3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPb3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb3.Enabled = False
        Me.lblPb3.Location = New System.Drawing.Point(4, 227)
        Me.lblPb3.Name = "lblPb3"
        Me.lblPb3.PaddingRight = 2
        Me.lblPb3.Size = New System.Drawing.Size(163, 20)
        Me.lblPb3.TabIndex = 317
        Me.lblPb3.Text = "Pb [psia]"
        Me.lblPb3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResP3
        '
        Me.lblResP3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResP3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP3.Location = New System.Drawing.Point(4, 116)
        Me.lblResP3.Name = "lblResP3"
        Me.lblResP3.PaddingRight = 2
        Me.lblResP3.Size = New System.Drawing.Size(163, 20)
        Me.lblResP3.TabIndex = 312
        Me.lblResP3.Text = "Reservoir P [psia]"
        Me.lblResP3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR3
        '
        '
        '
        '
        Me.txtGOR3.Border.Class = "TextBoxBorder"
        Me.txtGOR3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
