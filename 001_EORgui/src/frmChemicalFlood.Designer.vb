Partial Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    'Do Not remove or modify the following procedure
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtVISW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVISO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSALN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBWF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBOF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBOI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSGG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTEMP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPFORM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSORW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXNW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXNO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKORW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKORO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVDP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXKVKH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPAY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPERM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPHI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDEPTH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtQSS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEDIN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVPMB = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVPSDS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHOS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHOR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWCLAY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDSIN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFGC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFBW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCOIL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOOIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.cboICAUST = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboILIT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboNPC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIPLIF = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIDISC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUNCO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCWO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCCI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCCT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCTR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCFO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtESCPO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDTIM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXSTX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXFIT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXSEV = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXROY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXINF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXDR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCIPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCTPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTRPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOPCL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFOCM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCWAT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCWCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCOSTRT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWTCOST = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWOCOST = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCSCAP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCCHM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIECON = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtPPL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPPM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPPH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.mnuBar = New DevComponents.DotNetBar.Bar
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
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
        Me.gridProfiles = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.gridEconomicResults = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gridEconomicSummary = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.chartEconomics = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpPatterns = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.tblPatternPerYear = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblIPLIF = New DevComponents.DotNetBar.LabelX
        Me.lblM = New DevComponents.DotNetBar.LabelX
        Me.lblIDISC = New DevComponents.DotNetBar.LabelX
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpRangePriceCosts = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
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
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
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
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicSetup = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelReservoirData = New DevComponents.DotNetBar.TabControlPanel
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.btnOptional = New DevComponents.DotNetBar.ButtonX
        Me.btnClearOptional = New DevComponents.DotNetBar.ButtonX
        Me.lblVISW = New DevComponents.DotNetBar.LabelX
        Me.lblVISO = New DevComponents.DotNetBar.LabelX
        Me.lblSALN = New DevComponents.DotNetBar.LabelX
        Me.lblBWF = New DevComponents.DotNetBar.LabelX
        Me.lblBOF = New DevComponents.DotNetBar.LabelX
        Me.lblBOI = New DevComponents.DotNetBar.LabelX
        Me.lblRS = New DevComponents.DotNetBar.LabelX
        Me.lblSGG = New DevComponents.DotNetBar.LabelX
        Me.lblTEMP = New DevComponents.DotNetBar.LabelX
        Me.lblPFORM = New DevComponents.DotNetBar.LabelX
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblSORW = New DevComponents.DotNetBar.LabelX
        Me.lblSWC = New DevComponents.DotNetBar.LabelX
        Me.lblXNW = New DevComponents.DotNetBar.LabelX
        Me.lblXNO = New DevComponents.DotNetBar.LabelX
        Me.lblKORW = New DevComponents.DotNetBar.LabelX
        Me.lblKORO = New DevComponents.DotNetBar.LabelX
        Me.lblVDP = New DevComponents.DotNetBar.LabelX
        Me.lblXKVKH = New DevComponents.DotNetBar.LabelX
        Me.lblPAY = New DevComponents.DotNetBar.LabelX
        Me.lblPERM = New DevComponents.DotNetBar.LabelX
        Me.lblPHI = New DevComponents.DotNetBar.LabelX
        Me.lblAPI = New DevComponents.DotNetBar.LabelX
        Me.lblArea = New DevComponents.DotNetBar.LabelX
        Me.lblDEPTH = New DevComponents.DotNetBar.LabelX
        Me.TabReservoirData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.txtboxResults = New System.Windows.Forms.RichTextBox
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel
        Me.chkEconCutoff = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.cboEcoChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicResults = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel
        Me.cboPredictionChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelControls = New DevComponents.DotNetBar.TabControlPanel
        Me.grpOptResData2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblQSS = New DevComponents.DotNetBar.LabelX
        Me.btnResetDefaults = New DevComponents.DotNetBar.ButtonX
        Me.btnCalcQwi = New DevComponents.DotNetBar.ButtonX
        Me.btnClearAllProd = New DevComponents.DotNetBar.ButtonX
        Me.lblEDIN = New DevComponents.DotNetBar.LabelX
        Me.lblCP = New DevComponents.DotNetBar.LabelX
        Me.lblVPMB = New DevComponents.DotNetBar.LabelX
        Me.lblVPSDS = New DevComponents.DotNetBar.LabelX
        Me.lblCS = New DevComponents.DotNetBar.LabelX
        Me.lblRHOS = New DevComponents.DotNetBar.LabelX
        Me.lblRHOR = New DevComponents.DotNetBar.LabelX
        Me.lblWCLAY = New DevComponents.DotNetBar.LabelX
        Me.lblDSIN = New DevComponents.DotNetBar.LabelX
        Me.grpReqResData2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblFGC = New DevComponents.DotNetBar.LabelX
        Me.lblFBW = New DevComponents.DotNetBar.LabelX
        Me.lblCOIL = New DevComponents.DotNetBar.LabelX
        Me.lblOOIP = New DevComponents.DotNetBar.LabelX
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX
        Me.TabControls = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblTitle = New DevComponents.DotNetBar.LabelX
        Me.lblNPC = New DevComponents.DotNetBar.LabelX
        Me.lblICAUST = New DevComponents.DotNetBar.LabelX
        Me.lblILIT = New DevComponents.DotNetBar.LabelX
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.grpPatterns.SuspendLayout()
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        Me.grpRangePriceCosts.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabPanelReservoirData.SuspendLayout()
        Me.grpOptResData.SuspendLayout()
        Me.grpReqResData.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        Me.TabPanelControls.SuspendLayout()
        Me.grpOptResData2.SuspendLayout()
        Me.grpReqResData2.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtVISW
        '
        '
        '
        '
        Me.txtVISW.Border.Class = "TextBoxBorder"
        Me.txtVISW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISW, True)
        Me.txtVISW.Location = New System.Drawing.Point(174, 217)
        Me.txtVISW.Name = "txtVISW"
        Me.txtVISW.Size = New System.Drawing.Size(85, 20)
        Me.txtVISW.TabIndex = 8
        '
        'txtVISO
        '
        '
        '
        '
        Me.txtVISO.Border.Class = "TextBoxBorder"
        Me.txtVISO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISO, True)
        Me.txtVISO.Location = New System.Drawing.Point(174, 191)
        Me.txtVISO.Name = "txtVISO"
        Me.txtVISO.Size = New System.Drawing.Size(85, 20)
        Me.txtVISO.TabIndex = 7
        '
        'txtSALN
        '
        '
        '
        '
        Me.txtSALN.Border.Class = "TextBoxBorder"
        Me.txtSALN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSALN, True)
        Me.txtSALN.Location = New System.Drawing.Point(174, 243)
        Me.txtSALN.Name = "txtSALN"
        Me.txtSALN.Size = New System.Drawing.Size(85, 20)
        Me.txtSALN.TabIndex = 9
        '
        'txtBWF
        '
        '
        '
        '
        Me.txtBWF.Border.Class = "TextBoxBorder"
        Me.txtBWF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBWF, True)
        Me.txtBWF.Location = New System.Drawing.Point(174, 165)
        Me.txtBWF.Name = "txtBWF"
        Me.txtBWF.Size = New System.Drawing.Size(85, 20)
        Me.txtBWF.TabIndex = 6
        '
        'txtBOF
        '
        '
        '
        '
        Me.txtBOF.Border.Class = "TextBoxBorder"
        Me.txtBOF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBOF, True)
        Me.txtBOF.Location = New System.Drawing.Point(174, 139)
        Me.txtBOF.Name = "txtBOF"
        Me.txtBOF.Size = New System.Drawing.Size(85, 20)
        Me.txtBOF.TabIndex = 5
        '
        'txtBOI
        '
        '
        '
        '
        Me.txtBOI.Border.Class = "TextBoxBorder"
        Me.txtBOI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBOI, True)
        Me.txtBOI.Location = New System.Drawing.Point(174, 113)
        Me.txtBOI.Name = "txtBOI"
        Me.txtBOI.Size = New System.Drawing.Size(85, 20)
        Me.txtBOI.TabIndex = 4
        '
        'txtRS
        '
        '
        '
        '
        Me.txtRS.Border.Class = "TextBoxBorder"
        Me.txtRS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRS, True)
        Me.txtRS.Location = New System.Drawing.Point(174, 87)
        Me.txtRS.Name = "txtRS"
        Me.txtRS.Size = New System.Drawing.Size(85, 20)
        Me.txtRS.TabIndex = 3
        '
        'txtSGG
        '
        '
        '
        '
        Me.txtSGG.Border.Class = "TextBoxBorder"
        Me.txtSGG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSGG, True)
        Me.txtSGG.Location = New System.Drawing.Point(174, 61)
        Me.txtSGG.Name = "txtSGG"
        Me.txtSGG.Size = New System.Drawing.Size(85, 20)
        Me.txtSGG.TabIndex = 2
        '
        'txtTEMP
        '
        '
        '
        '
        Me.txtTEMP.Border.Class = "TextBoxBorder"
        Me.txtTEMP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTEMP, True)
        Me.txtTEMP.Location = New System.Drawing.Point(174, 35)
        Me.txtTEMP.Name = "txtTEMP"
        Me.txtTEMP.Size = New System.Drawing.Size(85, 20)
        Me.txtTEMP.TabIndex = 1
        '
        'txtPFORM
        '
        '
        '
        '
        Me.txtPFORM.Border.Class = "TextBoxBorder"
        Me.txtPFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPFORM, True)
        Me.txtPFORM.Location = New System.Drawing.Point(174, 9)
        Me.txtPFORM.Name = "txtPFORM"
        Me.txtPFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtPFORM.TabIndex = 0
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
        'txtSWC
        '
        '
        '
        '
        Me.txtSWC.Border.Class = "TextBoxBorder"
        Me.txtSWC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSWC, True)
        Me.txtSWC.Location = New System.Drawing.Point(174, 320)
        Me.txtSWC.Name = "txtSWC"
        Me.txtSWC.Size = New System.Drawing.Size(85, 20)
        Me.txtSWC.TabIndex = 13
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
        'txtKORW
        '
        '
        '
        '
        Me.txtKORW.Border.Class = "TextBoxBorder"
        Me.txtKORW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKORW, True)
        Me.txtKORW.Location = New System.Drawing.Point(174, 242)
        Me.txtKORW.Name = "txtKORW"
        Me.txtKORW.Size = New System.Drawing.Size(85, 20)
        Me.txtKORW.TabIndex = 10
        '
        'txtKORO
        '
        '
        '
        '
        Me.txtKORO.Border.Class = "TextBoxBorder"
        Me.txtKORO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtKORO, True)
        Me.txtKORO.Location = New System.Drawing.Point(174, 216)
        Me.txtKORO.Name = "txtKORO"
        Me.txtKORO.Size = New System.Drawing.Size(85, 20)
        Me.txtKORO.TabIndex = 9
        '
        'txtVDP
        '
        '
        '
        '
        Me.txtVDP.Border.Class = "TextBoxBorder"
        Me.txtVDP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDP, True)
        Me.txtVDP.Location = New System.Drawing.Point(174, 190)
        Me.txtVDP.Name = "txtVDP"
        Me.txtVDP.Size = New System.Drawing.Size(85, 20)
        Me.txtVDP.TabIndex = 8
        '
        'txtXKVKH
        '
        '
        '
        '
        Me.txtXKVKH.Border.Class = "TextBoxBorder"
        Me.txtXKVKH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKVKH, True)
        Me.txtXKVKH.Location = New System.Drawing.Point(174, 164)
        Me.txtXKVKH.Name = "txtXKVKH"
        Me.txtXKVKH.Size = New System.Drawing.Size(85, 20)
        Me.txtXKVKH.TabIndex = 7
        '
        'txtPAY
        '
        '
        '
        '
        Me.txtPAY.Border.Class = "TextBoxBorder"
        Me.txtPAY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPAY, True)
        Me.txtPAY.Location = New System.Drawing.Point(174, 138)
        Me.txtPAY.Name = "txtPAY"
        Me.txtPAY.Size = New System.Drawing.Size(85, 20)
        Me.txtPAY.TabIndex = 6
        '
        'txtPERM
        '
        '
        '
        '
        Me.txtPERM.Border.Class = "TextBoxBorder"
        Me.txtPERM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPERM, True)
        Me.txtPERM.Location = New System.Drawing.Point(174, 112)
        Me.txtPERM.Name = "txtPERM"
        Me.txtPERM.Size = New System.Drawing.Size(85, 20)
        Me.txtPERM.TabIndex = 5
        '
        'txtPHI
        '
        '
        '
        '
        Me.txtPHI.Border.Class = "TextBoxBorder"
        Me.txtPHI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPHI, True)
        Me.txtPHI.Location = New System.Drawing.Point(174, 86)
        Me.txtPHI.Name = "txtPHI"
        Me.txtPHI.Size = New System.Drawing.Size(85, 20)
        Me.txtPHI.TabIndex = 4
        '
        'txtAPI
        '
        '
        '
        '
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.txtAPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(174, 60)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 3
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
        'txtQSS
        '
        '
        '
        '
        Me.txtQSS.Border.Class = "TextBoxBorder"
        Me.txtQSS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQSS, True)
        Me.txtQSS.Location = New System.Drawing.Point(204, 218)
        Me.txtQSS.Name = "txtQSS"
        Me.txtQSS.Size = New System.Drawing.Size(85, 20)
        Me.txtQSS.TabIndex = 8
        '
        'txtEDIN
        '
        '
        '
        '
        Me.txtEDIN.Border.Class = "TextBoxBorder"
        Me.txtEDIN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEDIN, True)
        Me.txtEDIN.Location = New System.Drawing.Point(204, 192)
        Me.txtEDIN.Name = "txtEDIN"
        Me.txtEDIN.Size = New System.Drawing.Size(85, 20)
        Me.txtEDIN.TabIndex = 7
        '
        'txtCP
        '
        '
        '
        '
        Me.txtCP.Border.Class = "TextBoxBorder"
        Me.txtCP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCP, True)
        Me.txtCP.Location = New System.Drawing.Point(204, 244)
        Me.txtCP.Name = "txtCP"
        Me.txtCP.Size = New System.Drawing.Size(85, 20)
        Me.txtCP.TabIndex = 9
        '
        'txtVPMB
        '
        '
        '
        '
        Me.txtVPMB.Border.Class = "TextBoxBorder"
        Me.txtVPMB.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVPMB, True)
        Me.txtVPMB.Location = New System.Drawing.Point(204, 166)
        Me.txtVPMB.Name = "txtVPMB"
        Me.txtVPMB.Size = New System.Drawing.Size(85, 20)
        Me.txtVPMB.TabIndex = 6
        '
        'txtVPSDS
        '
        '
        '
        '
        Me.txtVPSDS.Border.Class = "TextBoxBorder"
        Me.txtVPSDS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVPSDS, True)
        Me.txtVPSDS.Location = New System.Drawing.Point(204, 140)
        Me.txtVPSDS.Name = "txtVPSDS"
        Me.txtVPSDS.Size = New System.Drawing.Size(85, 20)
        Me.txtVPSDS.TabIndex = 5
        '
        'txtCS
        '
        '
        '
        '
        Me.txtCS.Border.Class = "TextBoxBorder"
        Me.txtCS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCS, True)
        Me.txtCS.Location = New System.Drawing.Point(204, 114)
        Me.txtCS.Name = "txtCS"
        Me.txtCS.Size = New System.Drawing.Size(85, 20)
        Me.txtCS.TabIndex = 4
        '
        'txtRHOS
        '
        '
        '
        '
        Me.txtRHOS.Border.Class = "TextBoxBorder"
        Me.txtRHOS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRHOS, True)
        Me.txtRHOS.Location = New System.Drawing.Point(204, 88)
        Me.txtRHOS.Name = "txtRHOS"
        Me.txtRHOS.Size = New System.Drawing.Size(85, 20)
        Me.txtRHOS.TabIndex = 3
        '
        'txtRHOR
        '
        '
        '
        '
        Me.txtRHOR.Border.Class = "TextBoxBorder"
        Me.txtRHOR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRHOR, True)
        Me.txtRHOR.Location = New System.Drawing.Point(204, 62)
        Me.txtRHOR.Name = "txtRHOR"
        Me.txtRHOR.Size = New System.Drawing.Size(85, 20)
        Me.txtRHOR.TabIndex = 2
        '
        'txtWCLAY
        '
        '
        '
        '
        Me.txtWCLAY.Border.Class = "TextBoxBorder"
        Me.txtWCLAY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWCLAY, True)
        Me.txtWCLAY.Location = New System.Drawing.Point(204, 36)
        Me.txtWCLAY.Name = "txtWCLAY"
        Me.txtWCLAY.Size = New System.Drawing.Size(85, 20)
        Me.txtWCLAY.TabIndex = 1
        '
        'txtDSIN
        '
        '
        '
        '
        Me.txtDSIN.Border.Class = "TextBoxBorder"
        Me.txtDSIN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDSIN, True)
        Me.txtDSIN.Location = New System.Drawing.Point(204, 10)
        Me.txtDSIN.Name = "txtDSIN"
        Me.txtDSIN.Size = New System.Drawing.Size(85, 20)
        Me.txtDSIN.TabIndex = 0
        '
        'txtFGC
        '
        '
        '
        '
        Me.txtFGC.Border.Class = "TextBoxBorder"
        Me.txtFGC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFGC, True)
        Me.txtFGC.Location = New System.Drawing.Point(174, 86)
        Me.txtFGC.Name = "txtFGC"
        Me.txtFGC.Size = New System.Drawing.Size(85, 20)
        Me.txtFGC.TabIndex = 3
        '
        'txtFBW
        '
        '
        '
        '
        Me.txtFBW.Border.Class = "TextBoxBorder"
        Me.txtFBW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFBW, True)
        Me.txtFBW.Location = New System.Drawing.Point(174, 60)
        Me.txtFBW.Name = "txtFBW"
        Me.txtFBW.Size = New System.Drawing.Size(85, 20)
        Me.txtFBW.TabIndex = 2
        '
        'txtCOIL
        '
        '
        '
        '
        Me.txtCOIL.Border.Class = "TextBoxBorder"
        Me.txtCOIL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCOIL, True)
        Me.txtCOIL.Location = New System.Drawing.Point(174, 34)
        Me.txtCOIL.Name = "txtCOIL"
        Me.txtCOIL.Size = New System.Drawing.Size(85, 20)
        Me.txtCOIL.TabIndex = 1
        '
        'txtOOIP
        '
        '
        '
        '
        Me.txtOOIP.Border.Class = "TextBoxBorder"
        Me.txtOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOOIP, True)
        Me.txtOOIP.Location = New System.Drawing.Point(174, 8)
        Me.txtOOIP.Name = "txtOOIP"
        Me.txtOOIP.Size = New System.Drawing.Size(85, 20)
        Me.txtOOIP.TabIndex = 0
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
        '
        '
        '
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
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
        'cboICAUST
        '
        Me.cboICAUST.DisplayMember = "Text"
        Me.cboICAUST.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboICAUST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboICAUST.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboICAUST, True)
        Me.cboICAUST.ItemHeight = 14
        Me.cboICAUST.Location = New System.Drawing.Point(189, 37)
        Me.cboICAUST.Name = "cboICAUST"
        Me.cboICAUST.Size = New System.Drawing.Size(530, 20)
        Me.cboICAUST.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboICAUST.TabIndex = 1
        '
        'cboILIT
        '
        Me.cboILIT.DisplayMember = "Text"
        Me.cboILIT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboILIT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboILIT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboILIT, True)
        Me.cboILIT.ItemHeight = 14
        Me.cboILIT.Location = New System.Drawing.Point(189, 89)
        Me.cboILIT.Name = "cboILIT"
        Me.cboILIT.Size = New System.Drawing.Size(530, 20)
        Me.cboILIT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboILIT.TabIndex = 3
        '
        'cboNPC
        '
        Me.cboNPC.DisplayMember = "Text"
        Me.cboNPC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNPC.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboNPC, True)
        Me.cboNPC.ItemHeight = 14
        Me.cboNPC.Location = New System.Drawing.Point(189, 63)
        Me.cboNPC.Name = "cboNPC"
        Me.cboNPC.Size = New System.Drawing.Size(530, 20)
        Me.cboNPC.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboNPC.TabIndex = 2
        '
        'txtTitle
        '
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(109, 11)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub

End Class
