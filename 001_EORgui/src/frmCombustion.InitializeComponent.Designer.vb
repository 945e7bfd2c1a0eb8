Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSWEEP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFWA = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtARIN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBWI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBOI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTFORM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPFORM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBRNMX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWELLSP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSGI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSWI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSOI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTNET = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPERM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOROS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDEPTH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cboIPLIF = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboIDISC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWCAP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUNCO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCWO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCCI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCCT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCFO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCED = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCPG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtESCPO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDTIM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXSTX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXFIT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXSEV = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXROY = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXINF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXDR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCIPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPOH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEDPH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEDPM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEDPL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOPCL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFOCM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGTRT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCOSTRT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCTACR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWTRT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPLANT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDCE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboIECON = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtWTCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWOCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCOSTML = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWDCOST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCOSTTI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.lblEconomics = New DevComponents.DotNetBar.LabelX()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyProfile = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyEconomics1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyEconomics2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartEconomics = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartEconomics = New DevComponents.DotNetBar.ButtonItem()
        Me.gridProfiles = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.gridEconomicResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridEconomicSummary = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chartEconomics = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkEconCutoff = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cboEcoChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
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
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtboxResults = New System.Windows.Forms.RichTextBox()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelEconomics = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpPatterns = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.tblPatternPerYear = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblIPLIF = New DevComponents.DotNetBar.LabelX()
        Me.lblM = New DevComponents.DotNetBar.LabelX()
        Me.lblIDISC = New DevComponents.DotNetBar.LabelX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpRangePriceCosts = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.lblPOM = New DevComponents.DotNetBar.LabelX()
        Me.lblCIPM = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.lblCTPM = New DevComponents.DotNetBar.LabelX()
        Me.lblTRPM = New DevComponents.DotNetBar.LabelX()
        Me.lblFOCM = New DevComponents.DotNetBar.LabelX()
        Me.lblOPCM = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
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
        Me.TabEconomicSetup = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelReservoirData = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnResetDefaults1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearAll1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblSWEEP = New DevComponents.DotNetBar.LabelX()
        Me.lblFWA = New DevComponents.DotNetBar.LabelX()
        Me.lblARIN = New DevComponents.DotNetBar.LabelX()
        Me.lblVISO = New DevComponents.DotNetBar.LabelX()
        Me.lblBWI = New DevComponents.DotNetBar.LabelX()
        Me.lblBOI = New DevComponents.DotNetBar.LabelX()
        Me.lblTFORM = New DevComponents.DotNetBar.LabelX()
        Me.lblPFORM = New DevComponents.DotNetBar.LabelX()
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblBRNMX = New DevComponents.DotNetBar.LabelX()
        Me.lblWELLSP = New DevComponents.DotNetBar.LabelX()
        Me.lblSGI = New DevComponents.DotNetBar.LabelX()
        Me.lblSWI = New DevComponents.DotNetBar.LabelX()
        Me.lblSOI = New DevComponents.DotNetBar.LabelX()
        Me.lblAPI = New DevComponents.DotNetBar.LabelX()
        Me.lblTNET = New DevComponents.DotNetBar.LabelX()
        Me.lblPERM = New DevComponents.DotNetBar.LabelX()
        Me.lblPOROS = New DevComponents.DotNetBar.LabelX()
        Me.lblDEPTH = New DevComponents.DotNetBar.LabelX()
        Me.lblArea = New DevComponents.DotNetBar.LabelX()
        Me.TabReservoirData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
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
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabPanelEconomics.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpPatterns.SuspendLayout()
        CType(Me.tblPatternPerYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        Me.grpRangePriceCosts.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabPanelReservoirData.SuspendLayout()
        Me.grpOptResData.SuspendLayout()
        Me.grpReqResData.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtTitle
        '
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(109, 22)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(610, 20)
        Me.txtTitle.TabIndex = 0
        '
        'txtSWEEP
        '
        '
        '
        '
        Me.txtSWEEP.Border.Class = "TextBoxBorder"
        Me.txtSWEEP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSWEEP, True)
        Me.txtSWEEP.Location = New System.Drawing.Point(201, 191)
        Me.txtSWEEP.Name = "txtSWEEP"
        Me.txtSWEEP.Size = New System.Drawing.Size(85, 20)
        Me.txtSWEEP.TabIndex = 7
        '
        'txtFWA
        '
        '
        '
        '
        Me.txtFWA.Border.Class = "TextBoxBorder"
        Me.txtFWA.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWA, True)
        Me.txtFWA.Location = New System.Drawing.Point(201, 165)
        Me.txtFWA.Name = "txtFWA"
        Me.txtFWA.Size = New System.Drawing.Size(85, 20)
        Me.txtFWA.TabIndex = 6
        '
        'txtARIN
        '
        '
        '
        '
        Me.txtARIN.Border.Class = "TextBoxBorder"
        Me.txtARIN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtARIN, True)
        Me.txtARIN.Location = New System.Drawing.Point(201, 139)
        Me.txtARIN.Name = "txtARIN"
        Me.txtARIN.Size = New System.Drawing.Size(85, 20)
        Me.txtARIN.TabIndex = 5
        '
        'txtVISO
        '
        '
        '
        '
        Me.txtVISO.Border.Class = "TextBoxBorder"
        Me.txtVISO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISO, True)
        Me.txtVISO.Location = New System.Drawing.Point(201, 113)
        Me.txtVISO.Name = "txtVISO"
        Me.txtVISO.Size = New System.Drawing.Size(85, 20)
        Me.txtVISO.TabIndex = 4
        '
        'txtBWI
        '
        '
        '
        '
        Me.txtBWI.Border.Class = "TextBoxBorder"
        Me.txtBWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBWI, True)
        Me.txtBWI.Location = New System.Drawing.Point(201, 87)
        Me.txtBWI.Name = "txtBWI"
        Me.txtBWI.Size = New System.Drawing.Size(85, 20)
        Me.txtBWI.TabIndex = 3
        '
        'txtBOI
        '
        '
        '
        '
        Me.txtBOI.Border.Class = "TextBoxBorder"
        Me.txtBOI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBOI, True)
        Me.txtBOI.Location = New System.Drawing.Point(201, 61)
        Me.txtBOI.Name = "txtBOI"
        Me.txtBOI.Size = New System.Drawing.Size(85, 20)
        Me.txtBOI.TabIndex = 2
        '
        'txtTFORM
        '
        '
        '
        '
        Me.txtTFORM.Border.Class = "TextBoxBorder"
        Me.txtTFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTFORM, True)
        Me.txtTFORM.Location = New System.Drawing.Point(201, 35)
        Me.txtTFORM.Name = "txtTFORM"
        Me.txtTFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtTFORM.TabIndex = 1
        '
        'txtPFORM
        '
        '
        '
        '
        Me.txtPFORM.Border.Class = "TextBoxBorder"
        Me.txtPFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPFORM, True)
        Me.txtPFORM.Location = New System.Drawing.Point(201, 9)
        Me.txtPFORM.Name = "txtPFORM"
        Me.txtPFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtPFORM.TabIndex = 0
        '
        'txtBRNMX
        '
        '
        '
        '
        Me.txtBRNMX.Border.Class = "TextBoxBorder"
        Me.txtBRNMX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBRNMX, True)
        Me.txtBRNMX.Location = New System.Drawing.Point(230, 270)
        Me.txtBRNMX.Name = "txtBRNMX"
        Me.txtBRNMX.Size = New System.Drawing.Size(85, 20)
        Me.txtBRNMX.TabIndex = 12
        '
        'txtWELLSP
        '
        '
        '
        '
        Me.txtWELLSP.Border.Class = "TextBoxBorder"
        Me.txtWELLSP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWELLSP, True)
        Me.txtWELLSP.Location = New System.Drawing.Point(230, 244)
        Me.txtWELLSP.Name = "txtWELLSP"
        Me.txtWELLSP.Size = New System.Drawing.Size(85, 20)
        Me.txtWELLSP.TabIndex = 11
        '
        'txtSGI
        '
        '
        '
        '
        Me.txtSGI.Border.Class = "TextBoxBorder"
        Me.txtSGI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSGI, True)
        Me.txtSGI.Location = New System.Drawing.Point(230, 218)
        Me.txtSGI.Name = "txtSGI"
        Me.txtSGI.Size = New System.Drawing.Size(85, 20)
        Me.txtSGI.TabIndex = 10
        '
        'txtSWI
        '
        '
        '
        '
        Me.txtSWI.Border.Class = "TextBoxBorder"
        Me.txtSWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSWI, True)
        Me.txtSWI.Location = New System.Drawing.Point(230, 192)
        Me.txtSWI.Name = "txtSWI"
        Me.txtSWI.Size = New System.Drawing.Size(85, 20)
        Me.txtSWI.TabIndex = 9
        '
        'txtSOI
        '
        '
        '
        '
        Me.txtSOI.Border.Class = "TextBoxBorder"
        Me.txtSOI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSOI, True)
        Me.txtSOI.Location = New System.Drawing.Point(230, 166)
        Me.txtSOI.Name = "txtSOI"
        Me.txtSOI.Size = New System.Drawing.Size(85, 20)
        Me.txtSOI.TabIndex = 8
        '
        'txtAPI
        '
        '
        '
        '
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.txtAPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(230, 140)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 7
        '
        'txtTNET
        '
        '
        '
        '
        Me.txtTNET.Border.Class = "TextBoxBorder"
        Me.txtTNET.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTNET, True)
        Me.txtTNET.Location = New System.Drawing.Point(230, 114)
        Me.txtTNET.Name = "txtTNET"
        Me.txtTNET.Size = New System.Drawing.Size(85, 20)
        Me.txtTNET.TabIndex = 6
        '
        'txtPERM
        '
        '
        '
        '
        Me.txtPERM.Border.Class = "TextBoxBorder"
        Me.txtPERM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPERM, True)
        Me.txtPERM.Location = New System.Drawing.Point(230, 88)
        Me.txtPERM.Name = "txtPERM"
        Me.txtPERM.Size = New System.Drawing.Size(85, 20)
        Me.txtPERM.TabIndex = 5
        '
        'txtPOROS
        '
        '
        '
        '
        Me.txtPOROS.Border.Class = "TextBoxBorder"
        Me.txtPOROS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOROS, True)
        Me.txtPOROS.Location = New System.Drawing.Point(230, 62)
        Me.txtPOROS.Name = "txtPOROS"
        Me.txtPOROS.Size = New System.Drawing.Size(85, 20)
        Me.txtPOROS.TabIndex = 4
        '
        'txtDEPTH
        '
        '
        '
        '
        Me.txtDEPTH.Border.Class = "TextBoxBorder"
        Me.txtDEPTH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDEPTH, True)
        Me.txtDEPTH.Location = New System.Drawing.Point(230, 36)
        Me.txtDEPTH.Name = "txtDEPTH"
        Me.txtDEPTH.Size = New System.Drawing.Size(85, 20)
        Me.txtDEPTH.TabIndex = 3
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Text"
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(230, 9)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(85, 20)
        Me.cboArea.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.txtArea.Location = New System.Drawing.Point(139, 9)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(85, 20)
        Me.txtArea.TabIndex = 1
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
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 0
        '
        'cboIPLIF
        '
        Me.cboIPLIF.DisplayMember = "Text"
        Me.cboIPLIF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIPLIF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIPLIF.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIPLIF, True)
        Me.cboIPLIF.ItemHeight = 14
        Me.cboIPLIF.Location = New System.Drawing.Point(247, 68)
        Me.cboIPLIF.Name = "cboIPLIF"
        Me.cboIPLIF.Size = New System.Drawing.Size(247, 20)
        Me.cboIPLIF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIPLIF.TabIndex = 2
        '
        'cboIDISC
        '
        Me.cboIDISC.DisplayMember = "Text"
        Me.cboIDISC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIDISC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIDISC.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIDISC, True)
        Me.cboIDISC.ItemHeight = 14
        Me.cboIDISC.Location = New System.Drawing.Point(247, 40)
        Me.cboIDISC.Name = "cboIDISC"
        Me.cboIDISC.Size = New System.Drawing.Size(247, 20)
        Me.cboIDISC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIDISC.TabIndex = 1
        '
        'txtM
        '
        '
        '
        '
        Me.txtM.Border.Class = "TextBoxBorder"
        Me.txtM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtM, True)
        Me.txtM.Location = New System.Drawing.Point(247, 14)
        Me.txtM.Name = "txtM"
        Me.txtM.Size = New System.Drawing.Size(85, 20)
        Me.txtM.TabIndex = 0
        '
        'txtWCAP
        '
        '
        '
        '
        Me.txtWCAP.Border.Class = "TextBoxBorder"
        Me.txtWCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWCAP, True)
        Me.txtWCAP.Location = New System.Drawing.Point(240, 225)
        Me.txtWCAP.Name = "txtWCAP"
        Me.txtWCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtWCAP.TabIndex = 8
        '
        'txtUNCO
        '
        '
        '
        '
        Me.txtUNCO.Border.Class = "TextBoxBorder"
        Me.txtUNCO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUNCO, True)
        Me.txtUNCO.Location = New System.Drawing.Point(240, 199)
        Me.txtUNCO.Name = "txtUNCO"
        Me.txtUNCO.Size = New System.Drawing.Size(85, 20)
        Me.txtUNCO.TabIndex = 7
        Me.txtUNCO.Text = "0.001"
        '
        'txtESCWO
        '
        '
        '
        '
        Me.txtESCWO.Border.Class = "TextBoxBorder"
        Me.txtESCWO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCWO, True)
        Me.txtESCWO.Location = New System.Drawing.Point(581, 173)
        Me.txtESCWO.Name = "txtESCWO"
        Me.txtESCWO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCWO.TabIndex = 16
        '
        'txtESCCI
        '
        '
        '
        '
        Me.txtESCCI.Border.Class = "TextBoxBorder"
        Me.txtESCCI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCCI, True)
        Me.txtESCCI.Location = New System.Drawing.Point(581, 147)
        Me.txtESCCI.Name = "txtESCCI"
        Me.txtESCCI.Size = New System.Drawing.Size(85, 20)
        Me.txtESCCI.TabIndex = 15
        '
        'txtESCCT
        '
        '
        '
        '
        Me.txtESCCT.Border.Class = "TextBoxBorder"
        Me.txtESCCT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCCT, True)
        Me.txtESCCT.Location = New System.Drawing.Point(581, 121)
        Me.txtESCCT.Name = "txtESCCT"
        Me.txtESCCT.Size = New System.Drawing.Size(85, 20)
        Me.txtESCCT.TabIndex = 14
        '
        'txtESCFO
        '
        '
        '
        '
        Me.txtESCFO.Border.Class = "TextBoxBorder"
        Me.txtESCFO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCFO, True)
        Me.txtESCFO.Location = New System.Drawing.Point(581, 93)
        Me.txtESCFO.Name = "txtESCFO"
        Me.txtESCFO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCFO.TabIndex = 12
        '
        'txtESCED
        '
        '
        '
        '
        Me.txtESCED.Border.Class = "TextBoxBorder"
        Me.txtESCED.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCED, True)
        Me.txtESCED.Location = New System.Drawing.Point(581, 67)
        Me.txtESCED.Name = "txtESCED"
        Me.txtESCED.Size = New System.Drawing.Size(85, 20)
        Me.txtESCED.TabIndex = 11
        '
        'txtESCPG
        '
        '
        '
        '
        Me.txtESCPG.Border.Class = "TextBoxBorder"
        Me.txtESCPG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCPG, True)
        Me.txtESCPG.Location = New System.Drawing.Point(581, 40)
        Me.txtESCPG.Name = "txtESCPG"
        Me.txtESCPG.Size = New System.Drawing.Size(85, 20)
        Me.txtESCPG.TabIndex = 10
        '
        'txtESCPO
        '
        '
        '
        '
        Me.txtESCPO.Border.Class = "TextBoxBorder"
        Me.txtESCPO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCPO, True)
        Me.txtESCPO.Location = New System.Drawing.Point(581, 14)
        Me.txtESCPO.Name = "txtESCPO"
        Me.txtESCPO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCPO.TabIndex = 9
        '
        'txtDTIM
        '
        '
        '
        '
        Me.txtDTIM.Border.Class = "TextBoxBorder"
        Me.txtDTIM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDTIM, True)
        Me.txtDTIM.Location = New System.Drawing.Point(240, 173)
        Me.txtDTIM.Name = "txtDTIM"
        Me.txtDTIM.Size = New System.Drawing.Size(85, 20)
        Me.txtDTIM.TabIndex = 6
        '
        'txtXSTX
        '
        '
        '
        '
        Me.txtXSTX.Border.Class = "TextBoxBorder"
        Me.txtXSTX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXSTX, True)
        Me.txtXSTX.Location = New System.Drawing.Point(240, 147)
        Me.txtXSTX.Name = "txtXSTX"
        Me.txtXSTX.Size = New System.Drawing.Size(85, 20)
        Me.txtXSTX.TabIndex = 5
        '
        'txtXFIT
        '
        '
        '
        '
        Me.txtXFIT.Border.Class = "TextBoxBorder"
        Me.txtXFIT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXFIT, True)
        Me.txtXFIT.Location = New System.Drawing.Point(240, 120)
        Me.txtXFIT.Name = "txtXFIT"
        Me.txtXFIT.Size = New System.Drawing.Size(85, 20)
        Me.txtXFIT.TabIndex = 4
        '
        'txtXSEV
        '
        '
        '
        '
        Me.txtXSEV.Border.Class = "TextBoxBorder"
        Me.txtXSEV.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXSEV, True)
        Me.txtXSEV.Location = New System.Drawing.Point(240, 94)
        Me.txtXSEV.Name = "txtXSEV"
        Me.txtXSEV.Size = New System.Drawing.Size(85, 20)
        Me.txtXSEV.TabIndex = 3
        '
        'txtXROY
        '
        '
        '
        '
        Me.txtXROY.Border.Class = "TextBoxBorder"
        Me.txtXROY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXROY, True)
        Me.txtXROY.Location = New System.Drawing.Point(240, 68)
        Me.txtXROY.Name = "txtXROY"
        Me.txtXROY.Size = New System.Drawing.Size(85, 20)
        Me.txtXROY.TabIndex = 2
        Me.txtXROY.Text = "0.125"
        '
        'txtXINF
        '
        '
        '
        '
        Me.txtXINF.Border.Class = "TextBoxBorder"
        Me.txtXINF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXINF, True)
        Me.txtXINF.Location = New System.Drawing.Point(240, 41)
        Me.txtXINF.Name = "txtXINF"
        Me.txtXINF.Size = New System.Drawing.Size(85, 20)
        Me.txtXINF.TabIndex = 1
        '
        'txtXDR
        '
        '
        '
        '
        Me.txtXDR.Border.Class = "TextBoxBorder"
        Me.txtXDR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXDR, True)
        Me.txtXDR.Location = New System.Drawing.Point(240, 15)
        Me.txtXDR.Name = "txtXDR"
        Me.txtXDR.Size = New System.Drawing.Size(85, 20)
        Me.txtXDR.TabIndex = 0
        Me.txtXDR.Text = "0.1"
        '
        'txtCIPH
        '
        '
        '
        '
        Me.txtCIPH.Border.Class = "TextBoxBorder"
        Me.txtCIPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPH, True)
        Me.txtCIPH.Location = New System.Drawing.Point(396, 162)
        Me.txtCIPH.Name = "txtCIPH"
        Me.txtCIPH.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPH.TabIndex = 23
        '
        'txtCIPM
        '
        '
        '
        '
        Me.txtCIPM.Border.Class = "TextBoxBorder"
        Me.txtCIPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPM, True)
        Me.txtCIPM.Location = New System.Drawing.Point(305, 162)
        Me.txtCIPM.Name = "txtCIPM"
        Me.txtCIPM.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPM.TabIndex = 22
        '
        'txtPOL
        '
        '
        '
        '
        Me.txtPOL.Border.Class = "TextBoxBorder"
        Me.txtPOL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOL, True)
        Me.txtPOL.Location = New System.Drawing.Point(214, 32)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.Size = New System.Drawing.Size(85, 20)
        Me.txtPOL.TabIndex = 0
        '
        'txtCIPL
        '
        '
        '
        '
        Me.txtCIPL.Border.Class = "TextBoxBorder"
        Me.txtCIPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPL, True)
        Me.txtCIPL.Location = New System.Drawing.Point(214, 162)
        Me.txtCIPL.Name = "txtCIPL"
        Me.txtCIPL.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPL.TabIndex = 21
        '
        'txtPOM
        '
        '
        '
        '
        Me.txtPOM.Border.Class = "TextBoxBorder"
        Me.txtPOM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOM, True)
        Me.txtPOM.Location = New System.Drawing.Point(305, 32)
        Me.txtPOM.Name = "txtPOM"
        Me.txtPOM.Size = New System.Drawing.Size(85, 20)
        Me.txtPOM.TabIndex = 1
        '
        'txtCTPH
        '
        '
        '
        '
        Me.txtCTPH.Border.Class = "TextBoxBorder"
        Me.txtCTPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPH, True)
        Me.txtCTPH.Location = New System.Drawing.Point(396, 136)
        Me.txtCTPH.Name = "txtCTPH"
        Me.txtCTPH.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPH.TabIndex = 20
        '
        'txtPOH
        '
        '
        '
        '
        Me.txtPOH.Border.Class = "TextBoxBorder"
        Me.txtPOH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOH, True)
        Me.txtPOH.Location = New System.Drawing.Point(396, 32)
        Me.txtPOH.Name = "txtPOH"
        Me.txtPOH.Size = New System.Drawing.Size(85, 20)
        Me.txtPOH.TabIndex = 2
        '
        'txtCTPM
        '
        '
        '
        '
        Me.txtCTPM.Border.Class = "TextBoxBorder"
        Me.txtCTPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPM, True)
        Me.txtCTPM.Location = New System.Drawing.Point(305, 136)
        Me.txtCTPM.Name = "txtCTPM"
        Me.txtCTPM.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPM.TabIndex = 19
        '
        'txtCTPL
        '
        '
        '
        '
        Me.txtCTPL.Border.Class = "TextBoxBorder"
        Me.txtCTPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPL, True)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
