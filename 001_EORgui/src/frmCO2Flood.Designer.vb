Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtVWAT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVISC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVOIL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSALN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBCO2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSGG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtYK = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVDP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboLayers = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTRES = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPRES = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSORW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWCN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXNW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXNO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXKRWE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXKROE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVDPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXKVH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTHICK = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPERM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOROS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDEPTH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPVMAX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHPVWSI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtQRES = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDELC3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDELTR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOINIT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.udWAG = New System.Windows.Forms.NumericUpDown
        Me.cboISOL = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIOUT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIRES = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIECON = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtIYCS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIYPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIDISC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIPLIF = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIDEBT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtPCTDBT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDBTINT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNYRRPY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNYPAID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXDR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXINF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXROY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXSEV = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXFIT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXSTX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDTIM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCCI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCCT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCTR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCFO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCWO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCSEP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCSCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWOCOST = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWTCOST = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCOSTRT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUNCO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCPIPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPFOC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPDPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIPEL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.lblNYRRPY = New DevComponents.DotNetBar.LabelX
        Me.gridProfiles = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.mnuBar = New DevComponents.DotNetBar.Bar
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.lblEconomics = New DevComponents.DotNetBar.LabelX
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuCopyProfile = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuCopyEconomics1 = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuCopyEconomics2 = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuCopyChartEconomics = New DevComponents.DotNetBar.ButtonItem
        Me.ctmnuSaveChartEconomics = New DevComponents.DotNetBar.ButtonItem
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.gridEconomicResults = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.chartEconomics = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.gridEconomicSummary = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabMain = New DevComponents.DotNetBar.TabControl
        Me.TabPanelEconomics = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpPatterns = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.tblPatternPerYear = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpDebt = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblNYPAID = New DevComponents.DotNetBar.LabelX
        Me.lblDBTINT = New DevComponents.DotNetBar.LabelX
        Me.lblPCTDBT = New DevComponents.DotNetBar.LabelX
        Me.lblIDEBT = New DevComponents.DotNetBar.LabelX
        Me.lblIPLIF = New DevComponents.DotNetBar.LabelX
        Me.lblM = New DevComponents.DotNetBar.LabelX
        Me.lblIDISC = New DevComponents.DotNetBar.LabelX
        Me.lblIYPL = New DevComponents.DotNetBar.LabelX
        Me.lblIYCS = New DevComponents.DotNetBar.LabelX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpRangePriceCosts = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX
        Me.lblPOM = New DevComponents.DotNetBar.LabelX
        Me.lblCIPM = New DevComponents.DotNetBar.LabelX
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX
        Me.lblPGM = New DevComponents.DotNetBar.LabelX
        Me.lblCTPM = New DevComponents.DotNetBar.LabelX
        Me.lblPIM = New DevComponents.DotNetBar.LabelX
        Me.lblTRPM = New DevComponents.DotNetBar.LabelX
        Me.lblFOCM = New DevComponents.DotNetBar.LabelX
        Me.lblOPCM = New DevComponents.DotNetBar.LabelX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicSetup = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelReservoirData = New DevComponents.DotNetBar.TabControlPanel
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.btnOptional = New DevComponents.DotNetBar.ButtonX
        Me.btnClearOptional = New DevComponents.DotNetBar.ButtonX
        Me.lblVWAT = New DevComponents.DotNetBar.LabelX
        Me.lblVISC = New DevComponents.DotNetBar.LabelX
        Me.lblVOIL = New DevComponents.DotNetBar.LabelX
        Me.lblSALN = New DevComponents.DotNetBar.LabelX
        Me.lblBW = New DevComponents.DotNetBar.LabelX
        Me.lblBCO2 = New DevComponents.DotNetBar.LabelX
        Me.lblBO = New DevComponents.DotNetBar.LabelX
        Me.lblRS = New DevComponents.DotNetBar.LabelX
        Me.lblSGG = New DevComponents.DotNetBar.LabelX
        Me.lblYK = New DevComponents.DotNetBar.LabelX
        Me.lblVDP = New DevComponents.DotNetBar.LabelX
        Me.lblLayers = New DevComponents.DotNetBar.LabelX
        Me.lblTRES = New DevComponents.DotNetBar.LabelX
        Me.lblPRES = New DevComponents.DotNetBar.LabelX
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblSORW = New DevComponents.DotNetBar.LabelX
        Me.lblSWCN = New DevComponents.DotNetBar.LabelX
        Me.lblXNW = New DevComponents.DotNetBar.LabelX
        Me.lblXNO = New DevComponents.DotNetBar.LabelX
        Me.lblXKRWE = New DevComponents.DotNetBar.LabelX
        Me.lblXKROE = New DevComponents.DotNetBar.LabelX
        Me.lblAPI = New DevComponents.DotNetBar.LabelX
        Me.lblVDPL = New DevComponents.DotNetBar.LabelX
        Me.lblXKVH = New DevComponents.DotNetBar.LabelX
        Me.lblTHICK = New DevComponents.DotNetBar.LabelX
        Me.lblPERM = New DevComponents.DotNetBar.LabelX
        Me.lblPOROS = New DevComponents.DotNetBar.LabelX
        Me.lblArea = New DevComponents.DotNetBar.LabelX
        Me.lblDepth = New DevComponents.DotNetBar.LabelX
        Me.TabReservoirData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.txtboxResults = New System.Windows.Forms.RichTextBox
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.chkEconCutoff = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.cboEcoChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicResults = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX
        Me.cboPredictionChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelControls = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalcQwi = New DevComponents.DotNetBar.ButtonX
        Me.btnResetDefaults = New DevComponents.DotNetBar.ButtonX
        Me.btnClearAllProd = New DevComponents.DotNetBar.ButtonX
        Me.lblPVMAX = New DevComponents.DotNetBar.LabelX
        Me.lblHPVWSI = New DevComponents.DotNetBar.LabelX
        Me.lblWAG = New DevComponents.DotNetBar.LabelX
        Me.lblQRES = New DevComponents.DotNetBar.LabelX
        Me.lblDELC3 = New DevComponents.DotNetBar.LabelX
        Me.lblDELTR = New DevComponents.DotNetBar.LabelX
        Me.lblFOINIT = New DevComponents.DotNetBar.LabelX
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX
        Me.TabControls = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.lblTitle = New DevComponents.DotNetBar.LabelX
        Me.lblSOLUBILITY = New DevComponents.DotNetBar.LabelX
        Me.lblRecoveryCalc = New DevComponents.DotNetBar.LabelX
        Me.lblResults = New DevComponents.DotNetBar.LabelX
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udWAG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMain.SuspendLayout()
        Me.TabPanelEconomics.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpPatterns.SuspendLayout()
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDebt.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.grpRangePriceCosts.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabPanelReservoirData.SuspendLayout()
        Me.grpOptResData.SuspendLayout()
        Me.grpReqResData.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        Me.TabPanelControls.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtVWAT
        '
        '
        '
        '
        Me.txtVWAT.Border.Class = "TextBoxBorder"
        Me.txtVWAT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVWAT, True)
        Me.txtVWAT.Location = New System.Drawing.Point(174, 347)
        Me.txtVWAT.Name = "txtVWAT"
        Me.txtVWAT.Size = New System.Drawing.Size(85, 20)
        Me.txtVWAT.TabIndex = 12
        '
        'txtVISC
        '
        '
        '
        '
        Me.txtVISC.Border.Class = "TextBoxBorder"
        Me.txtVISC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISC, True)
        Me.txtVISC.Location = New System.Drawing.Point(174, 321)
        Me.txtVISC.Name = "txtVISC"
        Me.txtVISC.Size = New System.Drawing.Size(85, 20)
        Me.txtVISC.TabIndex = 11
        '
        'txtVOIL
        '
        '
        '
        '
        Me.txtVOIL.Border.Class = "TextBoxBorder"
        Me.txtVOIL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVOIL, True)
        Me.txtVOIL.Location = New System.Drawing.Point(174, 295)
        Me.txtVOIL.Name = "txtVOIL"
        Me.txtVOIL.Size = New System.Drawing.Size(85, 20)
        Me.txtVOIL.TabIndex = 10
        '
        'txtSALN
        '
        '
        '
        '
        Me.txtSALN.Border.Class = "TextBoxBorder"
        Me.txtSALN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSALN, True)
        Me.txtSALN.Location = New System.Drawing.Point(174, 269)
        Me.txtSALN.Name = "txtSALN"
        Me.txtSALN.Size = New System.Drawing.Size(85, 20)
        Me.txtSALN.TabIndex = 9
        '
        'txtBW
        '
        '
        '
        '
        Me.txtBW.Border.Class = "TextBoxBorder"
        Me.txtBW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBW, True)
        Me.txtBW.Location = New System.Drawing.Point(174, 243)
        Me.txtBW.Name = "txtBW"
        Me.txtBW.Size = New System.Drawing.Size(85, 20)
        Me.txtBW.TabIndex = 8
        '
        'txtBCO2
        '
        '
        '
        '
        Me.txtBCO2.Border.Class = "TextBoxBorder"
        Me.txtBCO2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBCO2, True)
        Me.txtBCO2.Location = New System.Drawing.Point(174, 217)
        Me.txtBCO2.Name = "txtBCO2"
        Me.txtBCO2.Size = New System.Drawing.Size(85, 20)
        Me.txtBCO2.TabIndex = 7
        '
        'txtBO
        '
        '
        '
        '
        Me.txtBO.Border.Class = "TextBoxBorder"
        Me.txtBO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBO, True)
        Me.txtBO.Location = New System.Drawing.Point(174, 191)
        Me.txtBO.Name = "txtBO"
        Me.txtBO.Size = New System.Drawing.Size(85, 20)
        Me.txtBO.TabIndex = 6
        '
        'txtRS
        '
        '
        '
        '
        Me.txtRS.Border.Class = "TextBoxBorder"
        Me.txtRS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRS, True)
        Me.txtRS.Location = New System.Drawing.Point(174, 165)
        Me.txtRS.Name = "txtRS"
        Me.txtRS.Size = New System.Drawing.Size(85, 20)
        Me.txtRS.TabIndex = 5
        '
        'txtSGG
        '
        '
        '
        '
        Me.txtSGG.Border.Class = "TextBoxBorder"
        Me.txtSGG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSGG, True)
        Me.txtSGG.Location = New System.Drawing.Point(174, 139)
        Me.txtSGG.Name = "txtSGG"
        Me.txtSGG.Size = New System.Drawing.Size(85, 20)
        Me.txtSGG.TabIndex = 4
        '
        'txtYK
        '
        '
        '
        '
        Me.txtYK.Border.Class = "TextBoxBorder"
        Me.txtYK.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtYK, True)
        Me.txtYK.Location = New System.Drawing.Point(174, 113)
        Me.txtYK.Name = "txtYK"
        Me.txtYK.Size = New System.Drawing.Size(85, 20)
        Me.txtYK.TabIndex = 3
        '
        'txtVDP
        '
        '
        '
        '
        Me.txtVDP.Border.Class = "TextBoxBorder"
        Me.txtVDP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDP, True)
        Me.txtVDP.Location = New System.Drawing.Point(174, 87)
        Me.txtVDP.Name = "txtVDP"
        Me.txtVDP.Size = New System.Drawing.Size(85, 20)
        Me.txtVDP.TabIndex = 2
        '
        'cboLayers
        '
        Me.cboLayers.DisplayMember = "Text"
        Me.cboLayers.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayers.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayers, True)
        Me.cboLayers.ItemHeight = 14
        Me.cboLayers.Location = New System.Drawing.Point(174, 61)
        Me.cboLayers.Name = "cboLayers"
        Me.cboLayers.Size = New System.Drawing.Size(85, 20)
        Me.cboLayers.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboLayers.TabIndex = 1
        '
        'txtTRES
        '
        '
        '
        '
        Me.txtTRES.Border.Class = "TextBoxBorder"
        Me.txtTRES.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTRES, True)
        Me.txtTRES.Location = New System.Drawing.Point(174, 35)
        Me.txtTRES.Name = "txtTRES"
        Me.txtTRES.Size = New System.Drawing.Size(85, 20)
        Me.txtTRES.TabIndex = 0
        '
        'txtPRES
        '
        '
        '
        '
        Me.txtPRES.Border.Class = "TextBoxBorder"
        Me.txtPRES.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPRES, True)
        Me.txtPRES.Location = New System.Drawing.Point(174, 9)
        Me.txtPRES.Name = "txtPRES"
        Me.txtPRES.Size = New System.Drawing.Size(85, 20)
        Me.txtPRES.TabIndex = 166
        '
        'txtSORW
        '
        '
        '
        '
        Me.txtSORW.Border.Class = "TextBoxBorder"
        Me.txtSORW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSORW, True)
        Me.txtSORW.Location = New System.Drawing.Point(174, 346)
        Me.txtSORW.Name = "txtSORW"
        Me.txtSORW.Size = New System.Drawing.Size(85, 20)
        Me.txtSORW.TabIndex = 14
        '
        'txtSWCN
        '
        '
        '
        '
        Me.txtSWCN.Border.Class = "TextBoxBorder"
        Me.txtSWCN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSWCN, True)
        Me.txtSWCN.Location = New System.Drawing.Point(174, 320)
        Me.txtSWCN.Name = "txtSWCN"
        Me.txtSWCN.Size = New System.Drawing.Size(85, 20)
        Me.txtSWCN.TabIndex = 13
        '
        'txtXNW
        '
        '
        '
        '
        Me.txtXNW.Border.Class = "TextBoxBorder"
        Me.txtXNW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXNW, True)
        Me.txtXNW.Location = New System.Drawing.Point(174, 294)
        Me.txtXNW.Name = "txtXNW"
        Me.txtXNW.Size = New System.Drawing.Size(85, 20)
        Me.txtXNW.TabIndex = 12
        '
        'txtXNO
        '
        '
        '
        '
        Me.txtXNO.Border.Class = "TextBoxBorder"
        Me.txtXNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXNO, True)
        Me.txtXNO.Location = New System.Drawing.Point(174, 268)
        Me.txtXNO.Name = "txtXNO"
        Me.txtXNO.Size = New System.Drawing.Size(85, 20)
        Me.txtXNO.TabIndex = 11
        '
        'txtXKRWE
        '
        '
        '
        '
        Me.txtXKRWE.Border.Class = "TextBoxBorder"
        Me.txtXKRWE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKRWE, True)
        Me.txtXKRWE.Location = New System.Drawing.Point(174, 242)
        Me.txtXKRWE.Name = "txtXKRWE"
        Me.txtXKRWE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKRWE.TabIndex = 10
        '
        'txtXKROE
        '
        '
        '
        '
        Me.txtXKROE.Border.Class = "TextBoxBorder"
        Me.txtXKROE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKROE, True)
        Me.txtXKROE.Location = New System.Drawing.Point(174, 216)
        Me.txtXKROE.Name = "txtXKROE"
        Me.txtXKROE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKROE.TabIndex = 9
        '
        'txtAPI
        '
        '
        '
        '
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.txtAPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(174, 190)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 8
        '
        'txtVDPL
        '
        '
        '
        '
        Me.txtVDPL.Border.Class = "TextBoxBorder"
        Me.txtVDPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDPL, True)
        Me.txtVDPL.Location = New System.Drawing.Point(174, 164)
        Me.txtVDPL.Name = "txtVDPL"
        Me.txtVDPL.Size = New System.Drawing.Size(85, 20)
        Me.txtVDPL.TabIndex = 7
        '
        'txtXKVH
        '
        '
        '
        '
        Me.txtXKVH.Border.Class = "TextBoxBorder"
        Me.txtXKVH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKVH, True)
        Me.txtXKVH.Location = New System.Drawing.Point(174, 138)
        Me.txtXKVH.Name = "txtXKVH"
        Me.txtXKVH.Size = New System.Drawing.Size(85, 20)
        Me.txtXKVH.TabIndex = 6
        '
        'txtTHICK
        '
        '
        '
        '
        Me.txtTHICK.Border.Class = "TextBoxBorder"
        Me.txtTHICK.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTHICK, True)
        Me.txtTHICK.Location = New System.Drawing.Point(174, 112)
        Me.txtTHICK.Name = "txtTHICK"
        Me.txtTHICK.Size = New System.Drawing.Size(85, 20)
        Me.txtTHICK.TabIndex = 5
        '
        'txtPERM
        '
        '
        '
        '
        Me.txtPERM.Border.Class = "TextBoxBorder"
        Me.txtPERM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPERM, True)
        Me.txtPERM.Location = New System.Drawing.Point(174, 86)
        Me.txtPERM.Name = "txtPERM"
        Me.txtPERM.Size = New System.Drawing.Size(85, 20)
        Me.txtPERM.TabIndex = 4
        '
        'txtPOROS
        '
        '
        '
        '
        Me.txtPOROS.Border.Class = "TextBoxBorder"
        Me.txtPOROS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOROS, True)
        Me.txtPOROS.Location = New System.Drawing.Point(174, 60)
        Me.txtPOROS.Name = "txtPOROS"
        Me.txtPOROS.Size = New System.Drawing.Size(85, 20)
        Me.txtPOROS.TabIndex = 3
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Text"
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(174, 34)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(85, 20)
        Me.cboArea.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboArea.TabIndex = 2
        '
        'txtArea
        '
        '
        '
        '
        Me.txtArea.Border.Class = "TextBoxBorder"
        Me.txtArea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea, True)
        Me.txtArea.Location = New System.Drawing.Point(83, 34)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(85, 20)
        Me.txtArea.TabIndex = 1
        '
        'txtDEPTH
        '
        '
        '
        '
        Me.txtDEPTH.Border.Class = "TextBoxBorder"
        Me.txtDEPTH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDEPTH, True)
        Me.txtDEPTH.Location = New System.Drawing.Point(174, 8)
        Me.txtDEPTH.Name = "txtDEPTH"
        Me.txtDEPTH.Size = New System.Drawing.Size(85, 20)
        Me.txtDEPTH.TabIndex = 0
        '
        'txtPVMAX
        '
        '
        '
        '
        Me.txtPVMAX.Border.Class = "TextBoxBorder"
        Me.txtPVMAX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPVMAX, True)
        Me.txtPVMAX.Location = New System.Drawing.Point(430, 246)
        Me.txtPVMAX.Name = "txtPVMAX"
        Me.txtPVMAX.Size = New System.Drawing.Size(85, 20)
        Me.txtPVMAX.TabIndex = 7
        Me.txtPVMAX.Text = "4.0"
        '
        'txtHPVWSI
        '
        '
        '
        '
        Me.txtHPVWSI.Border.Class = "TextBoxBorder"
        Me.txtHPVWSI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtHPVWSI, True)
        Me.txtHPVWSI.Location = New System.Drawing.Point(430, 220)
        Me.txtHPVWSI.Name = "txtHPVWSI"
        Me.txtHPVWSI.Size = New System.Drawing.Size(85, 20)
        Me.txtHPVWSI.TabIndex = 6
        '
        'txtQRES
        '
        '
        '
        '
        Me.txtQRES.Border.Class = "TextBoxBorder"
        Me.txtQRES.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQRES, True)
        Me.txtQRES.Location = New System.Drawing.Point(430, 168)
        Me.txtQRES.Name = "txtQRES"
        Me.txtQRES.Size = New System.Drawing.Size(85, 20)
        Me.txtQRES.TabIndex = 4
        '
        'txtDELC3
        '
        '
        '
        '
        Me.txtDELC3.Border.Class = "TextBoxBorder"
        Me.txtDELC3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDELC3, True)
        Me.txtDELC3.Location = New System.Drawing.Point(430, 142)
        Me.txtDELC3.Name = "txtDELC3"
        Me.txtDELC3.Size = New System.Drawing.Size(85, 20)
        Me.txtDELC3.TabIndex = 3
        Me.txtDELC3.Text = "0.001"
        '
        'txtDELTR
        '
        '
        '
        '
        Me.txtDELTR.Border.Class = "TextBoxBorder"
        Me.txtDELTR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDELTR, True)
        Me.txtDELTR.Location = New System.Drawing.Point(430, 116)
        Me.txtDELTR.Name = "txtDELTR"
        Me.txtDELTR.Size = New System.Drawing.Size(85, 20)
        Me.txtDELTR.TabIndex = 2
        Me.txtDELTR.Text = "0.5"
        '
        'txtFOINIT
        '
        '
        '
        '
        Me.txtFOINIT.Border.Class = "TextBoxBorder"
        Me.txtFOINIT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOINIT, True)
        Me.txtFOINIT.Location = New System.Drawing.Point(430, 90)
        Me.txtFOINIT.Name = "txtFOINIT"
        Me.txtFOINIT.Size = New System.Drawing.Size(85, 20)
        Me.txtFOINIT.TabIndex = 1
        Me.txtFOINIT.Text = "0.001"
        '
        'lstFrequency
        '
        Me.lstFrequency.DisplayMember = "Text"
        Me.lstFrequency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstFrequency.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstFrequency, True)
        Me.lstFrequency.ItemHeight = 14
        Me.lstFrequency.Location = New System.Drawing.Point(439, 10)
        Me.lstFrequency.Name = "lstFrequency"
        Me.lstFrequency.Size = New System.Drawing.Size(135, 20)
        Me.lstFrequency.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstFrequency.TabIndex = 2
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
        Me.dtSStartDate.CustomFormat = "MMM yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(147, 10)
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
        Me.dtSStartDate.Size = New System.Drawing.Size(135, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtSStartDate.TabIndex = 0
        '
        'udWAG
        '
        Me.udWAG.DecimalPlaces = 2
        Me.Highlighter1.SetHighlightOnFocus(Me.udWAG, True)
        Me.udWAG.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.udWAG.Location = New System.Drawing.Point(430, 194)
        Me.udWAG.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udWAG.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.udWAG.Name = "udWAG"
        Me.udWAG.Size = New System.Drawing.Size(85, 20)
        Me.udWAG.TabIndex = 5
        Me.udWAG.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        '
        'cboISOL
        '
        Me.cboISOL.DisplayMember = "Text"
        Me.cboISOL.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboISOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboISOL.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboISOL, True)
        Me.cboISOL.ItemHeight = 14
        Me.cboISOL.Location = New System.Drawing.Point(192, 89)
        Me.cboISOL.Name = "cboISOL"
        Me.cboISOL.Size = New System.Drawing.Size(530, 20)
        Me.cboISOL.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboISOL.TabIndex = 3
        '
        'txtTitle
        '
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(112, 11)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(610, 20)
        Me.txtTitle.TabIndex = 0
        '
        'cboIOUT
        '
        Me.cboIOUT.DisplayMember = "Text"
        Me.cboIOUT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIOUT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIOUT, True)
        Me.cboIOUT.ItemHeight = 14
        Me.cboIOUT.Location = New System.Drawing.Point(192, 63)
        Me.cboIOUT.Name = "cboIOUT"
        Me.cboIOUT.Size = New System.Drawing.Size(530, 20)
        Me.cboIOUT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIOUT.TabIndex = 2
        '
        'cboIRES
        '
        Me.cboIRES.DisplayMember = "Text"
        Me.cboIRES.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIRES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIRES.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIRES, True)
        Me.cboIRES.ItemHeight = 14
        Me.cboIRES.Location = New System.Drawing.Point(192, 37)
        Me.cboIRES.Name = "cboIRES"
        Me.cboIRES.Size = New System.Drawing.Size(530, 20)
        Me.cboIRES.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIRES.TabIndex = 1
        '
        'cboIECON
        '
        Me.cboIECON.DisplayMember = "Text"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
#End Region
End Class
