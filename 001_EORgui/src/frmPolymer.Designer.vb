Partial Class frmPolymer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPolymer))
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtVISW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGOR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSSG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTEMP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPFORM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQRES = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtRW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSORW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSWC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXNW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXKRWE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXKROE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDEPTH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gridLayers = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboLayers = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboLayerCalc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtVDP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXNPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXKPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVIMAX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVPMB = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtRRF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDSPAF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtRF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCONCP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cboILIT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIAROPT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboIOUT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIOPT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIECON = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIPLIF = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIDISC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPGL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTRPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPGM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTRPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPGH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTRPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCWAT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCWCAP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCOSTRT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWTCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWOCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCSCAP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCCHM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWCAP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUNCO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCWO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCCI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCCT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCTR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCFO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCPG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCPO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDTIM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXSTX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXFIT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXSEV = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXROY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXINF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXDR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.gridProfiles = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyProfile = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyEconomics1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyEconomics2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartEconomics = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartEconomics = New DevComponents.DotNetBar.ButtonItem()
        Me.txtboxResults = New System.Windows.Forms.RichTextBox()
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.gridEconomicResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridEconomicSummary = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chartEconomics = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblEconomics = New DevComponents.DotNetBar.LabelX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabPanelEconomics = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpPatterns = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.tblPatternPerYear = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblIPLIF = New DevComponents.DotNetBar.LabelX()
        Me.lblM = New DevComponents.DotNetBar.LabelX()
        Me.lblIDISC = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpRangePriceCosts = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.lblPOM = New DevComponents.DotNetBar.LabelX()
        Me.lblCIPM = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.lblPGM = New DevComponents.DotNetBar.LabelX()
        Me.lblCTPM = New DevComponents.DotNetBar.LabelX()
        Me.lblPIM = New DevComponents.DotNetBar.LabelX()
        Me.lblTRPM = New DevComponents.DotNetBar.LabelX()
        Me.lblFOCM = New DevComponents.DotNetBar.LabelX()
        Me.lblOPCM = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicSetup = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelReservoirData = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnOptional = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearOptional = New DevComponents.DotNetBar.ButtonX()
        Me.lblVISW = New DevComponents.DotNetBar.LabelX()
        Me.lblVISO = New DevComponents.DotNetBar.LabelX()
        Me.lblCP = New DevComponents.DotNetBar.LabelX()
        Me.lblBW = New DevComponents.DotNetBar.LabelX()
        Me.lblBO = New DevComponents.DotNetBar.LabelX()
        Me.lblGOR = New DevComponents.DotNetBar.LabelX()
        Me.lblSSG = New DevComponents.DotNetBar.LabelX()
        Me.lblTEMP = New DevComponents.DotNetBar.LabelX()
        Me.lblPFORM = New DevComponents.DotNetBar.LabelX()
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblQRES = New DevComponents.DotNetBar.LabelX()
        Me.lblRW = New DevComponents.DotNetBar.LabelX()
        Me.lblSORW = New DevComponents.DotNetBar.LabelX()
        Me.lblSWC = New DevComponents.DotNetBar.LabelX()
        Me.lblXNW = New DevComponents.DotNetBar.LabelX()
        Me.lblXNO = New DevComponents.DotNetBar.LabelX()
        Me.lblXKRWE = New DevComponents.DotNetBar.LabelX()
        Me.lblXKROE = New DevComponents.DotNetBar.LabelX()
        Me.lblAPI = New DevComponents.DotNetBar.LabelX()
        Me.lblArea = New DevComponents.DotNetBar.LabelX()
        Me.lblDEPTH = New DevComponents.DotNetBar.LabelX()
        Me.TabReservoirData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkEconCutoff = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cboEcoChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicResults = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.cboPredictionChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelControls = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblLayers = New DevComponents.DotNetBar.LabelX()
        Me.lblLayerCalc = New DevComponents.DotNetBar.LabelX()
        Me.lblVDP = New DevComponents.DotNetBar.LabelX()
        Me.btnResetDefaults = New DevComponents.DotNetBar.ButtonX()
        Me.lblXNPL = New DevComponents.DotNetBar.LabelX()
        Me.lblXKPL = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.lblVIMAX = New DevComponents.DotNetBar.LabelX()
        Me.lblVPMB = New DevComponents.DotNetBar.LabelX()
        Me.lblRRF = New DevComponents.DotNetBar.LabelX()
        Me.lblDSPAF = New DevComponents.DotNetBar.LabelX()
        Me.lblRF = New DevComponents.DotNetBar.LabelX()
        Me.lblVISP = New DevComponents.DotNetBar.LabelX()
        Me.lblCONCP = New DevComponents.DotNetBar.LabelX()
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.TabControls = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.lblLithology = New DevComponents.DotNetBar.LabelX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.lblAREALCalc = New DevComponents.DotNetBar.LabelX()
        Me.lblRecoveryCalc = New DevComponents.DotNetBar.LabelX()
        Me.lblResults = New DevComponents.DotNetBar.LabelX()
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPanelEconomics.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpPatterns.SuspendLayout()
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.grpRangePriceCosts.SuspendLayout()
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
        Me.TabControlPanel10.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TabPanelControls.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtVISW
        '
        Me.txtVISW.Border.Class = "TextBoxBorder"
        Me.txtVISW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISW, True)
        Me.txtVISW.Location = New System.Drawing.Point(174, 191)
        Me.txtVISW.Name = "txtVISW"
        Me.txtVISW.Size = New System.Drawing.Size(85, 20)
        Me.txtVISW.TabIndex = 8
        '
        'txtVISO
        '
        Me.txtVISO.Border.Class = "TextBoxBorder"
        Me.txtVISO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISO, True)
        Me.txtVISO.Location = New System.Drawing.Point(174, 165)
        Me.txtVISO.Name = "txtVISO"
        Me.txtVISO.Size = New System.Drawing.Size(85, 20)
        Me.txtVISO.TabIndex = 7
        '
        'txtCP
        '
        Me.txtCP.Border.Class = "TextBoxBorder"
        Me.txtCP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCP, True)
        Me.txtCP.Location = New System.Drawing.Point(174, 217)
        Me.txtCP.Name = "txtCP"
        Me.txtCP.Size = New System.Drawing.Size(85, 20)
        Me.txtCP.TabIndex = 9
        '
        'txtBW
        '
        Me.txtBW.Border.Class = "TextBoxBorder"
        Me.txtBW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBW, True)
        Me.txtBW.Location = New System.Drawing.Point(174, 139)
        Me.txtBW.Name = "txtBW"
        Me.txtBW.Size = New System.Drawing.Size(85, 20)
        Me.txtBW.TabIndex = 6
        '
        'txtBO
        '
        Me.txtBO.Border.Class = "TextBoxBorder"
        Me.txtBO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBO, True)
        Me.txtBO.Location = New System.Drawing.Point(174, 113)
        Me.txtBO.Name = "txtBO"
        Me.txtBO.Size = New System.Drawing.Size(85, 20)
        Me.txtBO.TabIndex = 4
        '
        'txtGOR
        '
        Me.txtGOR.Border.Class = "TextBoxBorder"
        Me.txtGOR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOR, True)
        Me.txtGOR.Location = New System.Drawing.Point(174, 87)
        Me.txtGOR.Name = "txtGOR"
        Me.txtGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR.TabIndex = 3
        '
        'txtSSG
        '
        Me.txtSSG.Border.Class = "TextBoxBorder"
        Me.txtSSG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSSG, True)
        Me.txtSSG.Location = New System.Drawing.Point(174, 61)
        Me.txtSSG.Name = "txtSSG"
        Me.txtSSG.Size = New System.Drawing.Size(85, 20)
        Me.txtSSG.TabIndex = 2
        '
        'txtTEMP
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
        Me.txtPFORM.Border.Class = "TextBoxBorder"
        Me.txtPFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPFORM, True)
        Me.txtPFORM.Location = New System.Drawing.Point(174, 9)
        Me.txtPFORM.Name = "txtPFORM"
        Me.txtPFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtPFORM.TabIndex = 0
        '
        'txtQRES
        '
        Me.txtQRES.Border.Class = "TextBoxBorder"
        Me.txtQRES.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQRES, True)
        Me.txtQRES.Location = New System.Drawing.Point(174, 268)
        Me.txtQRES.Name = "txtQRES"
        Me.txtQRES.Size = New System.Drawing.Size(85, 20)
        Me.txtQRES.TabIndex = 11
        '
        'txtRW
        '
        Me.txtRW.Border.Class = "TextBoxBorder"
        Me.txtRW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRW, True)
        Me.txtRW.Location = New System.Drawing.Point(174, 242)
        Me.txtRW.Name = "txtRW"
        Me.txtRW.Size = New System.Drawing.Size(85, 20)
        Me.txtRW.TabIndex = 10
        '
        'txtSORW
        '
        Me.txtSORW.Border.Class = "TextBoxBorder"
        Me.txtSORW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSORW, True)
        Me.txtSORW.Location = New System.Drawing.Point(174, 216)
        Me.txtSORW.Name = "txtSORW"
        Me.txtSORW.Size = New System.Drawing.Size(85, 20)
        Me.txtSORW.TabIndex = 9
        '
        'txtSWC
        '
        Me.txtSWC.Border.Class = "TextBoxBorder"
        Me.txtSWC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSWC, True)
        Me.txtSWC.Location = New System.Drawing.Point(174, 190)
        Me.txtSWC.Name = "txtSWC"
        Me.txtSWC.Size = New System.Drawing.Size(85, 20)
        Me.txtSWC.TabIndex = 8
        '
        'txtXNW
        '
        Me.txtXNW.Border.Class = "TextBoxBorder"
        Me.txtXNW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXNW, True)
        Me.txtXNW.Location = New System.Drawing.Point(174, 164)
        Me.txtXNW.Name = "txtXNW"
        Me.txtXNW.Size = New System.Drawing.Size(85, 20)
        Me.txtXNW.TabIndex = 7
        '
        'txtXNO
        '
        Me.txtXNO.Border.Class = "TextBoxBorder"
        Me.txtXNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXNO, True)
        Me.txtXNO.Location = New System.Drawing.Point(174, 138)
        Me.txtXNO.Name = "txtXNO"
        Me.txtXNO.Size = New System.Drawing.Size(85, 20)
        Me.txtXNO.TabIndex = 6
        '
        'txtXKRWE
        '
        Me.txtXKRWE.Border.Class = "TextBoxBorder"
        Me.txtXKRWE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKRWE, True)
        Me.txtXKRWE.Location = New System.Drawing.Point(174, 112)
        Me.txtXKRWE.Name = "txtXKRWE"
        Me.txtXKRWE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKRWE.TabIndex = 5
        '
        'txtXKROE
        '
        Me.txtXKROE.Border.Class = "TextBoxBorder"
        Me.txtXKROE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKROE, True)
        Me.txtXKROE.Location = New System.Drawing.Point(174, 86)
        Me.txtXKROE.Name = "txtXKROE"
        Me.txtXKROE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKROE.TabIndex = 4
        '
        'txtAPI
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
        Me.cboArea.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboArea.TabIndex = 2
        '
        'txtArea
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
        Me.txtDEPTH.Border.Class = "TextBoxBorder"
        Me.txtDEPTH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDEPTH, True)
        Me.txtDEPTH.Location = New System.Drawing.Point(174, 8)
        Me.txtDEPTH.Name = "txtDEPTH"
        Me.txtDEPTH.Size = New System.Drawing.Size(85, 20)
        Me.txtDEPTH.TabIndex = 0
        '
        'gridLayers
        '
        Me.gridLayers.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gridLayers.ColumnInfo = "6,1,0,0,0,85,Columns:"
        Me.gridLayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Highlighter1.SetHighlightOnFocus(Me.gridLayers, True)
        Me.gridLayers.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridLayers.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridLayers.Location = New System.Drawing.Point(262, 169)
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Rows.Count = 11
        Me.gridLayers.Rows.DefaultSize = 19
        Me.gridLayers.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gridLayers.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridLayers.Size = New System.Drawing.Size(434, 257)
        Me.gridLayers.StyleInfo = resources.GetString("gridLayers.StyleInfo")
        Me.gridLayers.TabIndex = 14
        Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'cboLayers
        '
        Me.cboLayers.DisplayMember = "Text"
        Me.cboLayers.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayers.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayers, True)
        Me.cboLayers.ItemHeight = 14
        Me.cboLayers.Location = New System.Drawing.Point(424, 143)
        Me.cboLayers.Name = "cboLayers"
        Me.cboLayers.Size = New System.Drawing.Size(85, 20)
        Me.cboLayers.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboLayers.TabIndex = 13
        '
        'cboLayerCalc
        '
        Me.cboLayerCalc.DisplayMember = "Text"
        Me.cboLayerCalc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayerCalc.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayerCalc, True)
        Me.cboLayerCalc.ItemHeight = 14
        Me.cboLayerCalc.Location = New System.Drawing.Point(424, 91)
        Me.cboLayerCalc.Name = "cboLayerCalc"
        Me.cboLayerCalc.Size = New System.Drawing.Size(272, 20)
        Me.cboLayerCalc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboLayerCalc.TabIndex = 11
        '
        'txtVDP
        '
        Me.txtVDP.Border.Class = "TextBoxBorder"
        Me.txtVDP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDP, True)
        Me.txtVDP.Location = New System.Drawing.Point(424, 117)
        Me.txtVDP.Name = "txtVDP"
        Me.txtVDP.Size = New System.Drawing.Size(85, 20)
        Me.txtVDP.TabIndex = 12
        '
        'txtXNPL
        '
        Me.txtXNPL.Border.Class = "TextBoxBorder"
        Me.txtXNPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXNPL, True)
        Me.txtXNPL.Location = New System.Drawing.Point(162, 325)
        Me.txtXNPL.Name = "txtXNPL"
        Me.txtXNPL.Size = New System.Drawing.Size(85, 20)
        Me.txtXNPL.TabIndex = 9
        '
        'txtXKPL
        '
        Me.txtXKPL.Border.Class = "TextBoxBorder"
        Me.txtXKPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKPL, True)
        Me.txtXKPL.Location = New System.Drawing.Point(162, 299)
        Me.txtXKPL.Name = "txtXKPL"
        Me.txtXKPL.Size = New System.Drawing.Size(85, 20)
        Me.txtXKPL.TabIndex = 8
        '
        'txtVIMAX
        '
        Me.txtVIMAX.Border.Class = "TextBoxBorder"
        Me.txtVIMAX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVIMAX, True)
        Me.txtVIMAX.Location = New System.Drawing.Point(162, 247)
        Me.txtVIMAX.Name = "txtVIMAX"
        Me.txtVIMAX.Size = New System.Drawing.Size(85, 20)
        Me.txtVIMAX.TabIndex = 7
        '
        'txtVPMB
        '
        Me.txtVPMB.Border.Class = "TextBoxBorder"
        Me.txtVPMB.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVPMB, True)
        Me.txtVPMB.Location = New System.Drawing.Point(162, 221)
        Me.txtVPMB.Name = "txtVPMB"
        Me.txtVPMB.Size = New System.Drawing.Size(85, 20)
        Me.txtVPMB.TabIndex = 6
        '
        'txtRRF
        '
        Me.txtRRF.Border.Class = "TextBoxBorder"
        Me.txtRRF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRRF, True)
        Me.txtRRF.Location = New System.Drawing.Point(162, 195)
        Me.txtRRF.Name = "txtRRF"
        Me.txtRRF.Size = New System.Drawing.Size(85, 20)
        Me.txtRRF.TabIndex = 5
        '
        'txtDSPAF
        '
        Me.txtDSPAF.Border.Class = "TextBoxBorder"
        Me.txtDSPAF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDSPAF, True)
        Me.txtDSPAF.Location = New System.Drawing.Point(162, 169)
        Me.txtDSPAF.Name = "txtDSPAF"
        Me.txtDSPAF.Size = New System.Drawing.Size(85, 20)
        Me.txtDSPAF.TabIndex = 4
        '
        'txtRF
        '
        Me.txtRF.Border.Class = "TextBoxBorder"
        Me.txtRF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRF, True)
        Me.txtRF.Location = New System.Drawing.Point(162, 143)
        Me.txtRF.Name = "txtRF"
        Me.txtRF.Size = New System.Drawing.Size(85, 20)
        Me.txtRF.TabIndex = 3
        '
        'txtVISP
        '
        Me.txtVISP.Border.Class = "TextBoxBorder"
        Me.txtVISP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISP, True)
        Me.txtVISP.Location = New System.Drawing.Point(162, 117)
        Me.txtVISP.Name = "txtVISP"
        Me.txtVISP.Size = New System.Drawing.Size(85, 20)
        Me.txtVISP.TabIndex = 2
        '
        'txtCONCP
        '
        Me.txtCONCP.Border.Class = "TextBoxBorder"
        Me.txtCONCP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCONCP, True)
        Me.txtCONCP.Location = New System.Drawing.Point(162, 91)
        Me.txtCONCP.Name = "txtCONCP"
        Me.txtCONCP.Size = New System.Drawing.Size(85, 20)
        Me.txtCONCP.TabIndex = 1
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
        Me.lstFrequency.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstFrequency.TabIndex = 2
        '
        'dtSStartDate
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.[Custom]
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(147, 10)
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.ClearButtonVisible = True
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSStartDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSStartDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSStartDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSStartDate.Name = "dtSStartDate"
        Me.dtSStartDate.ShowUpDown = True
        Me.dtSStartDate.Size = New System.Drawing.Size(135, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 0
        '
        'cboILIT
        '
        Me.cboILIT.DisplayMember = "Text"
        Me.cboILIT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboILIT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboILIT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboILIT, True)
        Me.cboILIT.ItemHeight = 14
        Me.cboILIT.Location = New System.Drawing.Point(188, 119)
        Me.cboILIT.Name = "cboILIT"
        Me.cboILIT.Size = New System.Drawing.Size(530, 20)
        Me.cboILIT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboILIT.TabIndex = 4
        '
        'cboIAROPT
        '
        Me.cboIAROPT.DisplayMember = "Text"
        Me.cboIAROPT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIAROPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIAROPT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIAROPT, True)
        Me.cboIAROPT.ItemHeight = 14
        Me.cboIAROPT.Location = New System.Drawing.Point(188, 93)
        Me.cboIAROPT.Name = "cboIAROPT"
        Me.cboIAROPT.Size = New System.Drawing.Size(530, 20)
        Me.cboIAROPT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIAROPT.TabIndex = 3
        '
        'txtTitle
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(108, 15)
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
        Me.cboIOUT.Location = New System.Drawing.Point(188, 67)
        Me.cboIOUT.Name = "cboIOUT"
        Me.cboIOUT.Size = New System.Drawing.Size(530, 20)
        Me.cboIOUT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIOUT.TabIndex = 2
        '
        'cboIOPT
        '
        Me.cboIOPT.DisplayMember = "Text"
        Me.cboIOPT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIOPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIOPT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIOPT, True)
        Me.cboIOPT.ItemHeight = 14
        Me.cboIOPT.Location = New System.Drawing.Point(188, 41)
        Me.cboIOPT.Name = "cboIOPT"
        Me.cboIOPT.Size = New System.Drawing.Size(530, 20)
        Me.cboIOPT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIOPT.TabIndex = 1
        '
        'cboIECON
        '
        Me.cboIECON.DisplayMember = "Text"
        Me.cboIECON.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIECON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIECON.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIECON, True)
        Me.cboIECON.ItemHeight = 14
        Me.cboIECON.Location = New System.Drawing.Point(188, 145)
        Me.cboIECON.Name = "cboIECON"
        Me.cboIECON.Size = New System.Drawing.Size(530, 20)
        Me.cboIECON.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIECON.TabIndex = 181
        '
        'cboIPLIF
        '
        Me.cboIPLIF.DisplayMember = "Text"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
