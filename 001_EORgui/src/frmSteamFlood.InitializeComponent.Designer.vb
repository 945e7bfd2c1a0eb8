Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtTGROSS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtFTAVG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPFORM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTFORM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHORK = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHCAPR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtALPHA = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPIINI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTNET = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPERM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPOROS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEHTI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtDIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDepth = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.txtHTPR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXQUAL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtE11 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPGENS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTIMAX = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtECO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTIMINC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOVERI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNTS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUTOL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAKCEM = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboNWELL = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtAKE = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPSCI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAKHA = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPSTO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAKINS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXCOEF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtGGRAD = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRH = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTEANN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRCO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCAN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRCI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUMUAN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRINS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHOAN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRTO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPSR = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRTI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboNSURF = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtDELPC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboITYPE = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboDELPC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIPSUR = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtRSURI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtBEAND = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPSC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTGRG1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtUSURF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWR4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSOR3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSGW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWR3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSGG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSOR1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHO1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWR1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVIS1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSOR4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRS = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRHO4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSST = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVISA = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSWI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHCAPW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSGI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHCAPO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSOI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKRWROI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKROCWI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNOG = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKRGROI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNOW = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKRWROT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNWP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKROCWT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNWI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtKRGROT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIRES = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIWRIT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIHTX = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboIDHT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboISTAB = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIWRIS = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboIECON = New DevComponents.DotNetBar.Controls.ComboBoxEx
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
        Me.gridEconomicResults = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.chartEconomics = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.gridEconomicSummary = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gridProfiles = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel
        Me.txtboxResults = New System.Windows.Forms.RichTextBox
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl6 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel20 = New DevComponents.DotNetBar.TabControlPanel
        Me.cboPredictionChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel19 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel
        Me.chkEconCutoff = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.cboEcoChart = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabEconomicResults = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblTGROSS = New DevComponents.DotNetBar.LabelX
        Me.lblPFORM = New DevComponents.DotNetBar.LabelX
        Me.lblFTAVG = New DevComponents.DotNetBar.LabelX
        Me.btnClearOptional = New DevComponents.DotNetBar.ButtonX
        Me.lblRHORK = New DevComponents.DotNetBar.LabelX
        Me.lblHCAPR = New DevComponents.DotNetBar.LabelX
        Me.lblTFORM = New DevComponents.DotNetBar.LabelX
        Me.btnOptional = New DevComponents.DotNetBar.ButtonX
        Me.lblALPHA = New DevComponents.DotNetBar.LabelX
        Me.lblPIINI = New DevComponents.DotNetBar.LabelX
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblPERM = New DevComponents.DotNetBar.LabelX
        Me.lblDepth = New DevComponents.DotNetBar.LabelX
        Me.lblPOROS = New DevComponents.DotNetBar.LabelX
        Me.lblTNET = New DevComponents.DotNetBar.LabelX
        Me.lblArea = New DevComponents.DotNetBar.LabelX
        Me.lblEHTI = New DevComponents.DotNetBar.LabelX
        Me.lblDIP = New DevComponents.DotNetBar.LabelX
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnClearAll6 = New DevComponents.DotNetBar.ButtonX
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX
        Me.btnReset6 = New DevComponents.DotNetBar.ButtonX
        Me.lblHTPR = New DevComponents.DotNetBar.LabelX
        Me.lblXQUAL = New DevComponents.DotNetBar.LabelX
        Me.lblPGENS = New DevComponents.DotNetBar.LabelX
        Me.lblE11 = New DevComponents.DotNetBar.LabelX
        Me.lblWI = New DevComponents.DotNetBar.LabelX
        Me.lblTIMAX = New DevComponents.DotNetBar.LabelX
        Me.lblTIMINC = New DevComponents.DotNetBar.LabelX
        Me.lblECO = New DevComponents.DotNetBar.LabelX
        Me.lblNTS = New DevComponents.DotNetBar.LabelX
        Me.lblOVERI = New DevComponents.DotNetBar.LabelX
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblUTOL = New DevComponents.DotNetBar.LabelX
        Me.lblNWELL = New DevComponents.DotNetBar.LabelX
        Me.lblEPSCI = New DevComponents.DotNetBar.LabelX
        Me.lblAKCEM = New DevComponents.DotNetBar.LabelX
        Me.lblAKE = New DevComponents.DotNetBar.LabelX
        Me.lblEPSTO = New DevComponents.DotNetBar.LabelX
        Me.lblAKHA = New DevComponents.DotNetBar.LabelX
        Me.btnClearAll3 = New DevComponents.DotNetBar.ButtonX
        Me.lblAKINS = New DevComponents.DotNetBar.LabelX
        Me.btnReset3 = New DevComponents.DotNetBar.ButtonX
        Me.lblGGRAD = New DevComponents.DotNetBar.LabelX
        Me.lblXCOEF = New DevComponents.DotNetBar.LabelX
        Me.lblTEANN = New DevComponents.DotNetBar.LabelX
        Me.lblRH = New DevComponents.DotNetBar.LabelX
        Me.lblCAN = New DevComponents.DotNetBar.LabelX
        Me.lblRCO = New DevComponents.DotNetBar.LabelX
        Me.lblUMUAN = New DevComponents.DotNetBar.LabelX
        Me.lblRCI = New DevComponents.DotNetBar.LabelX
        Me.lblRHOAN = New DevComponents.DotNetBar.LabelX
        Me.lblRINS = New DevComponents.DotNetBar.LabelX
        Me.lblEPSR = New DevComponents.DotNetBar.LabelX
        Me.lblRTO = New DevComponents.DotNetBar.LabelX
        Me.lblRTI = New DevComponents.DotNetBar.LabelX
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnReset4 = New DevComponents.DotNetBar.ButtonX
        Me.lblIUTYP = New DevComponents.DotNetBar.LabelX
        Me.gridWellbore = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.cboIUTYP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabWellbore = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnClearAll5 = New DevComponents.DotNetBar.ButtonX
        Me.lblITYPE = New DevComponents.DotNetBar.LabelX
        Me.btnReset5 = New DevComponents.DotNetBar.ButtonX
        Me.lblNSURF = New DevComponents.DotNetBar.LabelX
        Me.lblDELPC = New DevComponents.DotNetBar.LabelX
        Me.lblDELPC1 = New DevComponents.DotNetBar.LabelX
        Me.lblIPSUR = New DevComponents.DotNetBar.LabelX
        Me.gridSurface = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblBEAND = New DevComponents.DotNetBar.LabelX
        Me.lblRSURI = New DevComponents.DotNetBar.LabelX
        Me.lblTGRG1 = New DevComponents.DotNetBar.LabelX
        Me.lblEPSC = New DevComponents.DotNetBar.LabelX
        Me.lblUSURF = New DevComponents.DotNetBar.LabelX
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblAPI = New DevComponents.DotNetBar.LabelX
        Me.lblSWR4 = New DevComponents.DotNetBar.LabelX
        Me.btnClearAll1 = New DevComponents.DotNetBar.ButtonX
        Me.lblSOR3 = New DevComponents.DotNetBar.LabelX
        Me.lblRHO1 = New DevComponents.DotNetBar.LabelX
        Me.lblBo = New DevComponents.DotNetBar.LabelX
        Me.lblSOR4 = New DevComponents.DotNetBar.LabelX
        Me.lblSOR1 = New DevComponents.DotNetBar.LabelX
        Me.lblVIS1 = New DevComponents.DotNetBar.LabelX
        Me.lblSWR3 = New DevComponents.DotNetBar.LabelX
        Me.lblSGW = New DevComponents.DotNetBar.LabelX
        Me.lblSWR1 = New DevComponents.DotNetBar.LabelX
        Me.btnReset1 = New DevComponents.DotNetBar.ButtonX
        Me.lblRS = New DevComponents.DotNetBar.LabelX
        Me.lblRHO4 = New DevComponents.DotNetBar.LabelX
        Me.lblVISA = New DevComponents.DotNetBar.LabelX
        Me.lblSST = New DevComponents.DotNetBar.LabelX
        Me.lblSWI = New DevComponents.DotNetBar.LabelX
        Me.lblHCAPO = New DevComponents.DotNetBar.LabelX
        Me.lblHCAPW = New DevComponents.DotNetBar.LabelX
        Me.lblSGI = New DevComponents.DotNetBar.LabelX
        Me.lblSOI = New DevComponents.DotNetBar.LabelX
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblNST = New DevComponents.DotNetBar.LabelX
        Me.cboNST = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridSteam = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabSteam = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblNVT = New DevComponents.DotNetBar.LabelX
        Me.cboNVT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridViscosity = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabViscosity = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnClearAll2 = New DevComponents.DotNetBar.ButtonX
        Me.lblKRWROI = New DevComponents.DotNetBar.LabelX
        Me.btnReset2 = New DevComponents.DotNetBar.ButtonX
        Me.lblKRWROT = New DevComponents.DotNetBar.LabelX
        Me.lblNG = New DevComponents.DotNetBar.LabelX
        Me.lblKROCWI = New DevComponents.DotNetBar.LabelX
        Me.lblNOG = New DevComponents.DotNetBar.LabelX
        Me.lblKRGROT = New DevComponents.DotNetBar.LabelX
        Me.lblNOW = New DevComponents.DotNetBar.LabelX
        Me.lblKRGROI = New DevComponents.DotNetBar.LabelX
        Me.lblNWP = New DevComponents.DotNetBar.LabelX
        Me.lblKROCWT = New DevComponents.DotNetBar.LabelX
        Me.lblNWI = New DevComponents.DotNetBar.LabelX
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.lblTitle = New DevComponents.DotNetBar.LabelX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.lblIWRIT = New DevComponents.DotNetBar.LabelX
        Me.lblIRES = New DevComponents.DotNetBar.LabelX
        Me.lblIDHT = New DevComponents.DotNetBar.LabelX
        Me.lblIHTX = New DevComponents.DotNetBar.LabelX
        Me.lblIWRIS = New DevComponents.DotNetBar.LabelX
        Me.lblISTAB = New DevComponents.DotNetBar.LabelX
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartEconomics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEconomicSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        Me.TabControlPanel18.SuspendLayout()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl6.SuspendLayout()
        Me.TabControlPanel20.SuspendLayout()
        Me.TabControlPanel19.SuspendLayout()
        Me.TabControlPanel14.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel15.SuspendLayout()
        Me.TabControlPanel17.SuspendLayout()
        Me.TabControlPanel16.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpOptResData.SuspendLayout()
        Me.grpReqResData.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.gridWellbore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.gridSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.gridSteam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.gridViscosity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtTGROSS
        '
        Me.txtTGROSS.AcceptsReturn = True
        Me.txtTGROSS.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTGROSS.Border.Class = "TextBoxBorder"
        Me.txtTGROSS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTGROSS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTGROSS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTGROSS, True)
        Me.txtTGROSS.Location = New System.Drawing.Point(182, 62)
        Me.txtTGROSS.MaxLength = 0
        Me.txtTGROSS.Name = "txtTGROSS"
        Me.txtTGROSS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTGROSS.Size = New System.Drawing.Size(85, 20)
        Me.txtTGROSS.TabIndex = 2
        '
        'txtFTAVG
        '
        '
        '
        '
        Me.txtFTAVG.Border.Class = "TextBoxBorder"
        Me.txtFTAVG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFTAVG, True)
        Me.txtFTAVG.Location = New System.Drawing.Point(182, 192)
        Me.txtFTAVG.Name = "txtFTAVG"
        Me.txtFTAVG.Size = New System.Drawing.Size(85, 20)
        Me.txtFTAVG.TabIndex = 7
        '
        'txtPFORM
        '
        Me.txtPFORM.AcceptsReturn = True
        Me.txtPFORM.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPFORM.Border.Class = "TextBoxBorder"
        Me.txtPFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPFORM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPFORM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPFORM, True)
        Me.txtPFORM.Location = New System.Drawing.Point(182, 12)
        Me.txtPFORM.MaxLength = 0
        Me.txtPFORM.Name = "txtPFORM"
        Me.txtPFORM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtPFORM.TabIndex = 0
        '
        'txtTFORM
        '
        Me.txtTFORM.AcceptsReturn = True
        Me.txtTFORM.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTFORM.Border.Class = "TextBoxBorder"
        Me.txtTFORM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTFORM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTFORM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTFORM, True)
        Me.txtTFORM.Location = New System.Drawing.Point(182, 37)
        Me.txtTFORM.MaxLength = 0
        Me.txtTFORM.Name = "txtTFORM"
        Me.txtTFORM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTFORM.Size = New System.Drawing.Size(85, 20)
        Me.txtTFORM.TabIndex = 1
        '
        'txtRHORK
        '
        '
        '
        '
        Me.txtRHORK.Border.Class = "TextBoxBorder"
        Me.txtRHORK.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRHORK, True)
        Me.txtRHORK.Location = New System.Drawing.Point(182, 87)
        Me.txtRHORK.Name = "txtRHORK"
        Me.txtRHORK.Size = New System.Drawing.Size(85, 20)
        Me.txtRHORK.TabIndex = 3
        '
        'txtHCAPR
        '
        '
        '
        '
        Me.txtHCAPR.Border.Class = "TextBoxBorder"
        Me.txtHCAPR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtHCAPR, True)
        Me.txtHCAPR.Location = New System.Drawing.Point(182, 112)
        Me.txtHCAPR.Name = "txtHCAPR"
        Me.txtHCAPR.Size = New System.Drawing.Size(85, 20)
        Me.txtHCAPR.TabIndex = 4
        '
        'txtALPHA
        '
        '
        '
        '
        Me.txtALPHA.Border.Class = "TextBoxBorder"
        Me.txtALPHA.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtALPHA, True)
        Me.txtALPHA.Location = New System.Drawing.Point(182, 137)
        Me.txtALPHA.Name = "txtALPHA"
        Me.txtALPHA.Size = New System.Drawing.Size(85, 20)
        Me.txtALPHA.TabIndex = 5
        '
        'txtPIINI
        '
        '
        '
        '
        Me.txtPIINI.Border.Class = "TextBoxBorder"
        Me.txtPIINI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPIINI, True)
        Me.txtPIINI.Location = New System.Drawing.Point(182, 162)
        Me.txtPIINI.Name = "txtPIINI"
        Me.txtPIINI.Size = New System.Drawing.Size(85, 20)
        Me.txtPIINI.TabIndex = 6
        '
        'txtTNET
        '
        Me.txtTNET.AcceptsReturn = True
        Me.txtTNET.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTNET.Border.Class = "TextBoxBorder"
        Me.txtTNET.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTNET.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTNET.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTNET, True)
        Me.txtTNET.Location = New System.Drawing.Point(177, 62)
        Me.txtTNET.MaxLength = 0
        Me.txtTNET.Name = "txtTNET"
        Me.txtTNET.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTNET.Size = New System.Drawing.Size(85, 20)
        Me.txtTNET.TabIndex = 3
        '
        'txtPERM
        '
        Me.txtPERM.AcceptsReturn = True
        Me.txtPERM.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPERM.Border.Class = "TextBoxBorder"
        Me.txtPERM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPERM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPERM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPERM, True)
        Me.txtPERM.Location = New System.Drawing.Point(177, 112)
        Me.txtPERM.MaxLength = 0
        Me.txtPERM.Name = "txtPERM"
        Me.txtPERM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPERM.Size = New System.Drawing.Size(85, 20)
        Me.txtPERM.TabIndex = 5
        '
        'txtPOROS
        '
        Me.txtPOROS.AcceptsReturn = True
        Me.txtPOROS.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPOROS.Border.Class = "TextBoxBorder"
        Me.txtPOROS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPOROS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPOROS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOROS, True)
        Me.txtPOROS.Location = New System.Drawing.Point(177, 87)
        Me.txtPOROS.MaxLength = 0
        Me.txtPOROS.Name = "txtPOROS"
        Me.txtPOROS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPOROS.Size = New System.Drawing.Size(85, 20)
        Me.txtPOROS.TabIndex = 4
        '
        'txtArea
        '
        Me.txtArea.AcceptsReturn = True
        Me.txtArea.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtArea.Border.Class = "TextBoxBorder"
        Me.txtArea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtArea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea, True)
        Me.txtArea.Location = New System.Drawing.Point(87, 37)
        Me.txtArea.MaxLength = 0
        Me.txtArea.Name = "txtArea"
        Me.txtArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArea.Size = New System.Drawing.Size(85, 20)
        Me.txtArea.TabIndex = 1
        '
        'txtEHTI
        '
        '
        '
        '
        Me.txtEHTI.Border.Class = "TextBoxBorder"
        Me.txtEHTI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEHTI, True)
        Me.txtEHTI.Location = New System.Drawing.Point(177, 167)
        Me.txtEHTI.Name = "txtEHTI"
        Me.txtEHTI.Size = New System.Drawing.Size(85, 20)
        Me.txtEHTI.TabIndex = 7
        '
        'cboArea
        '
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(177, 37)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(85, 20)
        Me.cboArea.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cboArea.TabIndex = 2
        '
        'txtDIP
        '
        '
        '
        '
        Me.txtDIP.Border.Class = "TextBoxBorder"
        Me.txtDIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDIP, True)
        Me.txtDIP.Location = New System.Drawing.Point(177, 137)
        Me.txtDIP.Name = "txtDIP"
        Me.txtDIP.Size = New System.Drawing.Size(85, 20)
        Me.txtDIP.TabIndex = 6
        '
        'txtDepth
        '
        Me.txtDepth.AcceptsReturn = True
        Me.txtDepth.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtDepth.Border.Class = "TextBoxBorder"
        Me.txtDepth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDepth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDepth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDepth, True)
        Me.txtDepth.Location = New System.Drawing.Point(177, 12)
        Me.txtDepth.MaxLength = 0
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDepth.Size = New System.Drawing.Size(85, 20)
        Me.txtDepth.TabIndex = 0
        '
        'lstFrequency
        '
        Me.lstFrequency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstFrequency, True)
        Me.lstFrequency.ItemHeight = 14
        Me.lstFrequency.Location = New System.Drawing.Point(480, 9)
        Me.lstFrequency.MaxDropDownItems = 15
        Me.lstFrequency.Name = "lstFrequency"
        Me.lstFrequency.Size = New System.Drawing.Size(135, 20)
        Me.lstFrequency.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.lstFrequency.TabIndex = 1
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
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtSStartDate.TabIndex = 0
        '
        'txtHTPR
        '
        Me.txtHTPR.AcceptsReturn = True
        Me.txtHTPR.AcceptsTab = True
        '
        '
        '
        Me.txtHTPR.Border.Class = "TextBoxBorder"
        Me.txtHTPR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtHTPR, True)
        Me.txtHTPR.Location = New System.Drawing.Point(628, 87)
        Me.txtHTPR.Name = "txtHTPR"
        Me.txtHTPR.Size = New System.Drawing.Size(85, 20)
        Me.txtHTPR.TabIndex = 3
        '
        'txtXQUAL
        '
        Me.txtXQUAL.AcceptsReturn = True
        Me.txtXQUAL.AcceptsTab = True
        '
        '
        '
        Me.txtXQUAL.Border.Class = "TextBoxBorder"
        Me.txtXQUAL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXQUAL, True)
        Me.txtXQUAL.Location = New System.Drawing.Point(628, 321)
        Me.txtXQUAL.Name = "txtXQUAL"
        Me.txtXQUAL.Size = New System.Drawing.Size(85, 20)
        Me.txtXQUAL.TabIndex = 10
        '
        'txtE11
        '
        Me.txtE11.AcceptsReturn = True
        Me.txtE11.AcceptsTab = True
        '
        '
        '
        Me.txtE11.Border.Class = "TextBoxBorder"
        Me.txtE11.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtE11, True)
        Me.txtE11.Location = New System.Drawing.Point(628, 113)
        Me.txtE11.Name = "txtE11"
        Me.txtE11.Size = New System.Drawing.Size(85, 20)
        Me.txtE11.TabIndex = 1
        '
        'txtPGENS
        '
        Me.txtPGENS.AcceptsReturn = True
        Me.txtPGENS.AcceptsTab = True
        '
        '
        '
        Me.txtPGENS.Border.Class = "TextBoxBorder"
        Me.txtPGENS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPGENS, True)
        Me.txtPGENS.Location = New System.Drawing.Point(628, 295)
        Me.txtPGENS.Name = "txtPGENS"
        Me.txtPGENS.Size = New System.Drawing.Size(85, 20)
        Me.txtPGENS.TabIndex = 9
        '
        'txtTIMAX
        '
        Me.txtTIMAX.AcceptsReturn = True
        Me.txtTIMAX.AcceptsTab = True
        '
        '
        '
        Me.txtTIMAX.Border.Class = "TextBoxBorder"
        Me.txtTIMAX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTIMAX, True)
        Me.txtTIMAX.Location = New System.Drawing.Point(628, 139)
        Me.txtTIMAX.Name = "txtTIMAX"
        Me.txtTIMAX.Size = New System.Drawing.Size(85, 20)
        Me.txtTIMAX.TabIndex = 2
        '
        'txtWI
        '
        Me.txtWI.AcceptsReturn = True
        Me.txtWI.AcceptsTab = True
        '
        '
        '
        Me.txtWI.Border.Class = "TextBoxBorder"
        Me.txtWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWI, True)
        Me.txtWI.Location = New System.Drawing.Point(628, 269)
        Me.txtWI.Name = "txtWI"
        Me.txtWI.Size = New System.Drawing.Size(85, 20)
        Me.txtWI.TabIndex = 8
        '
        'txtECO
        '
        Me.txtECO.AcceptsReturn = True
        Me.txtECO.AcceptsTab = True
        '
        '
        '
        Me.txtECO.Border.Class = "TextBoxBorder"
        Me.txtECO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtECO, True)
        Me.txtECO.Location = New System.Drawing.Point(628, 165)
        Me.txtECO.Name = "txtECO"
        Me.txtECO.Size = New System.Drawing.Size(85, 20)
        Me.txtECO.TabIndex = 4
        '
        'txtTIMINC
        '
        Me.txtTIMINC.AcceptsReturn = True
        Me.txtTIMINC.AcceptsTab = True
        '
        '
        '
        Me.txtTIMINC.Border.Class = "TextBoxBorder"
        Me.txtTIMINC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTIMINC, True)
        Me.txtTIMINC.Location = New System.Drawing.Point(628, 243)
        Me.txtTIMINC.Name = "txtTIMINC"
        Me.txtTIMINC.Size = New System.Drawing.Size(85, 20)
        Me.txtTIMINC.TabIndex = 7
        '
        'txtOVERI
        '
        Me.txtOVERI.AcceptsReturn = True
        Me.txtOVERI.AcceptsTab = True
        '
        '
        '
        Me.txtOVERI.Border.Class = "TextBoxBorder"
        Me.txtOVERI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOVERI, True)
        Me.txtOVERI.Location = New System.Drawing.Point(628, 191)
        Me.txtOVERI.Name = "txtOVERI"
        Me.txtOVERI.Size = New System.Drawing.Size(85, 20)
        Me.txtOVERI.TabIndex = 5
        '
        'txtNTS
        '
        Me.txtNTS.AcceptsReturn = True
        Me.txtNTS.AcceptsTab = True
        '
        '
        '
        Me.txtNTS.Border.Class = "TextBoxBorder"
        Me.txtNTS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNTS, True)
        Me.txtNTS.Location = New System.Drawing.Point(628, 217)
        Me.txtNTS.Name = "txtNTS"
        Me.txtNTS.Size = New System.Drawing.Size(85, 20)
        Me.txtNTS.TabIndex = 6
        '
        'txtUTOL
        '
        Me.txtUTOL.AcceptsReturn = True
        Me.txtUTOL.AcceptsTab = True
        '
        '
        '
        Me.txtUTOL.Border.Class = "TextBoxBorder"
        Me.txtUTOL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUTOL, True)
        Me.txtUTOL.Location = New System.Drawing.Point(294, 231)
        Me.txtUTOL.Name = "txtUTOL"
        Me.txtUTOL.Size = New System.Drawing.Size(85, 20)
        Me.txtUTOL.TabIndex = 359
        '
        'txtAKCEM
        '
        Me.txtAKCEM.AcceptsReturn = True
        Me.txtAKCEM.AcceptsTab = True
        '
        '
        '
        Me.txtAKCEM.Border.Class = "TextBoxBorder"
        Me.txtAKCEM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAKCEM, True)
        Me.txtAKCEM.Location = New System.Drawing.Point(294, 49)
        Me.txtAKCEM.Name = "txtAKCEM"
        Me.txtAKCEM.Size = New System.Drawing.Size(85, 20)
        Me.txtAKCEM.TabIndex = 0
        '
        'cboNWELL
        '
        Me.cboNWELL.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNWELL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboNWELL, True)
        Me.cboNWELL.ItemHeight = 14
        Me.cboNWELL.Location = New System.Drawing.Point(294, 20)
        Me.cboNWELL.Name = "cboNWELL"
        Me.cboNWELL.Size = New System.Drawing.Size(85, 20)
        Me.cboNWELL.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cboNWELL.TabIndex = 305
        '
        'txtAKE
        '
        Me.txtAKE.AcceptsReturn = True
        Me.txtAKE.AcceptsTab = True
        '
        '
        '
        Me.txtAKE.Border.Class = "TextBoxBorder"
        Me.txtAKE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAKE, True)
        Me.txtAKE.Location = New System.Drawing.Point(294, 75)
        Me.txtAKE.Name = "txtAKE"
        Me.txtAKE.Size = New System.Drawing.Size(85, 20)
        Me.txtAKE.TabIndex = 1
        '
        'txtEPSCI
        '
        Me.txtEPSCI.AcceptsReturn = True
        Me.txtEPSCI.AcceptsTab = True
        '
        '
        '
        Me.txtEPSCI.Border.Class = "TextBoxBorder"
        Me.txtEPSCI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEPSCI, True)
        Me.txtEPSCI.Location = New System.Drawing.Point(294, 205)
        Me.txtEPSCI.Name = "txtEPSCI"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
