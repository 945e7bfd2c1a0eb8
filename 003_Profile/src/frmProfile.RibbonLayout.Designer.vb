Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFieldArea = New DevComponents.DotNetBar.LabelX()
        Me.cboFieldtype = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblHydroType = New DevComponents.DotNetBar.LabelX()
        Me.txtFieldName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFieldName = New DevComponents.DotNetBar.LabelX()
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite()
        Me.mnuAbout = New C1.Win.C1Ribbon.RibbonButton()
        Me.ContextMenuGrid = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnCopyGrid = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyFieldGrid = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyWellGrid = New DevComponents.DotNetBar.ButtonItem()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuChart = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnCopySaveCharts = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartMain = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWell = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartGOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWater = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartMain = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWell = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartGOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWater = New DevComponents.DotNetBar.ButtonItem()
        Me.ribbonToolBar11 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.FontFaceComboBox = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.FontSizeComboBox = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.size8Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size9Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size10Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size11Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size12Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size14Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size16Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size18Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size20Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size22Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size24Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size26Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size28Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size36Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size48Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.size72Button = New C1.Win.C1Ribbon.RibbonButton()
        Me.ribbonToolBar2 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.btnGlobalQaQi = New C1.Win.C1Ribbon.RibbonButton()
        Me.ribbonSeparator11 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnColorResultBox = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.cboProfileType = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.cboCalcFrequency = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.c1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.NewDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.OpenDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.SaveDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.ExitButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.F1HelpButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.DocumentModifiedLabel = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.btnScreen = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnPDF = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnExcel = New C1.Win.C1Ribbon.RibbonButton()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.cdlgText = New System.Windows.Forms.ColorDialog()
        Me.fdlgText = New System.Windows.Forms.FontDialog()
        Me.ImagesIcons1 = New System.Windows.Forms.ImageList(Me.components)
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.GroupBox15 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFacConChk6 = New DevComponents.DotNetBar.LabelX()
        Me.lblFacConChk3 = New DevComponents.DotNetBar.LabelX()
        Me.lblFacConChk5 = New DevComponents.DotNetBar.LabelX()
        Me.lblFacConChk2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFacConChk4 = New DevComponents.DotNetBar.LabelX()
        Me.lblFacConChk1 = New DevComponents.DotNetBar.LabelX()
        Me.lblResPerWO1 = New DevComponents.DotNetBar.LabelX()
        Me.lblNoWorkovers1 = New DevComponents.DotNetBar.LabelX()
        Me.lblResPerWell1 = New DevComponents.DotNetBar.LabelX()
        Me.lblNoInjWells1 = New DevComponents.DotNetBar.LabelX()
        Me.lblNoProdWells1 = New DevComponents.DotNetBar.LabelX()
        Me.lblAcreWell1 = New DevComponents.DotNetBar.LabelX()
        Me.lblAbandonRate1 = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalProduction1 = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalDuration1 = New DevComponents.DotNetBar.LabelX()
        Me.lblDeclineDuration1 = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEndProdPercent1 = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEndProd1 = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEnd1 = New DevComponents.DotNetBar.LabelX()
        Me.lblOfftakeRate1 = New DevComponents.DotNetBar.LabelX()
        Me.lblBUProduction1 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel8 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chtPropertyGrid = New DevComponents.DotNetBar.AdvPropertyGrid()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabMain = New DevComponents.DotNetBar.TabControl()
        Me.TabPanelField = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpWellDetails = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkAssocWells = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblFWQa = New DevComponents.DotNetBar.LabelX()
        Me.txtFWQa = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFWDecline = New DevComponents.DotNetBar.LabelX()
        Me.txtFWDecline = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFWYears = New DevComponents.DotNetBar.LabelX()
        Me.txtFWYears = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFWellQi = New DevComponents.DotNetBar.LabelX()
        Me.txtFWellQf = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFWellQi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFinalYear = New DevComponents.DotNetBar.LabelX()
        Me.lblFirstYear = New DevComponents.DotNetBar.LabelX()
        Me.chkWellDecline = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.grpBuildup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.gridBuildUp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnFieldBackSolve = New DevComponents.DotNetBar.ButtonX()
        Me.txtAband = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblAband = New DevComponents.DotNetBar.LabelX()
        Me.txtnfactor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboDecType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblDecType = New DevComponents.DotNetBar.LabelX()
        Me.lblnfactor = New DevComponents.DotNetBar.LabelX()
        Me.txtDecline = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblDecline = New DevComponents.DotNetBar.LabelX()
        Me.lblSwing = New DevComponents.DotNetBar.LabelX()
        Me.txtSwing = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPlateauDuration = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPlateauDuration = New DevComponents.DotNetBar.LabelX()
        Me.txtRecovery = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRecovery = New DevComponents.DotNetBar.LabelX()
        Me.TabField = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlDefineWell = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridDefineWells = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.lblStart = New DevComponents.DotNetBar.LabelX()
        Me.TabDefineWell = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlWellSched = New DevComponents.DotNetBar.TabControlPanel()
        Me.cboSelectWell = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSelectWell = New DevComponents.DotNetBar.LabelX()
        Me.gridSchedWells = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabWell = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPageWell = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpAssocHydProd = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.btnDepletionGOR = New DevComponents.DotNetBar.ButtonX()
        Me.rdoGasProd2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.udCurve = New DevComponents.DotNetBar.Controls.Slider()
        Me.txtRsf = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRsf = New DevComponents.DotNetBar.LabelX()
        Me.txtRsi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRsi = New DevComponents.DotNetBar.LabelX()
        Me.txtSRecovery = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSRecovery = New DevComponents.DotNetBar.LabelX()
        Me.lblPRecovery2 = New DevComponents.DotNetBar.LabelX()
        Me.rdoGasProd1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.tabAssocHyd = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabGORTime = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabGasProdTime = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.chkAssocProduction = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabAssocProd1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpAssocWatProd = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cboFwNp = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblFwNp = New DevComponents.DotNetBar.LabelX()
        Me.txtAbandfw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblAbandfw = New DevComponents.DotNetBar.LabelX()
        Me.txtRF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRF = New DevComponents.DotNetBar.LabelX()
        Me.chkAssocWaterProd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPageAssoc = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtGasFuelFlare = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasFuelFlare = New DevComponents.DotNetBar.LabelX()
        Me.grpGaslift = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtWellGasLift = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWellGasLift = New DevComponents.DotNetBar.LabelX()
        Me.txtFieldGasLift = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFieldGasLift = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.txtGIWorkoverFreq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGIWorkoverFreq = New DevComponents.DotNetBar.LabelX()
        Me.txtWIWorkoverFreq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWIWorkoverFreq = New DevComponents.DotNetBar.LabelX()
        Me.txtPWorkoverFreq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPWorkoverFreq = New DevComponents.DotNetBar.LabelX()
        Me.grpGasInj = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtGInjRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGInjRate = New DevComponents.DotNetBar.LabelX()
        Me.txtGInjPercent = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGInjPercent = New DevComponents.DotNetBar.LabelX()
        Me.txtGInjWRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGInjWRate = New DevComponents.DotNetBar.LabelX()
        Me.grpWaterInj = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtWInjRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWInjRate = New DevComponents.DotNetBar.LabelX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.txtWVoidRep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWVoidRep = New DevComponents.DotNetBar.LabelX()
        Me.rdoWatInj2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtWInj = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWInj = New DevComponents.DotNetBar.LabelX()
        Me.rdoWatInj1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGInj = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkWInj = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabPageInject = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox12 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFGasComp1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFGasInj1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFWatInj1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFWatProd1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFTotLiq1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFOilSep1 = New DevComponents.DotNetBar.LabelX()
        Me.lblFDowntime1 = New DevComponents.DotNetBar.LabelX()
        Me.txtQLFDowntime = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnQuickFacCalc = New DevComponents.DotNetBar.ButtonX()
        Me.gridFacilityCon = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabPageFacCon = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridField = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.cboMainChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridWells = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboUnits = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.lblBUProduction = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEnd = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEndProd = New DevComponents.DotNetBar.LabelX()
        Me.lblPlatEndProdPercent = New DevComponents.DotNetBar.LabelX()
        Me.lblDeclineDuration = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalDuration = New DevComponents.DotNetBar.LabelX()
        Me.lblTotalProduction = New DevComponents.DotNetBar.LabelX()
        Me.lblAbandonRate = New DevComponents.DotNetBar.LabelX()
        Me.lblOfftakeRate = New DevComponents.DotNetBar.LabelX()
        Me.lblResPerWO = New DevComponents.DotNetBar.LabelX()
        Me.lblNoWorkovers = New DevComponents.DotNetBar.LabelX()
        Me.lblResPerWell = New DevComponents.DotNetBar.LabelX()
        Me.lblNoInjWells = New DevComponents.DotNetBar.LabelX()
        Me.lblNoProdWells = New DevComponents.DotNetBar.LabelX()
        Me.lblAcreWell = New DevComponents.DotNetBar.LabelX()
        Me.lblFGasInj2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFGasComp2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFWatInj2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFTotLiq2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFWatProd2 = New DevComponents.DotNetBar.LabelX()
        Me.lblFOilSep2 = New DevComponents.DotNetBar.LabelX()
        Me.lblPRecovery = New DevComponents.DotNetBar.LabelX()
        Me.SaveDocumentAsButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar3 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.btnWellScheduler = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnBackcalculate = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnDepletion = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonToolBar4 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.btnActualProfile = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnWellPI = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnPVTCalculations = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnRFEstimate = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnQuickVLPIPR = New C1.Win.C1Ribbon.RibbonButton()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.udLate = New DevComponents.DotNetBar.Controls.Slider()
        Me.udEarly = New DevComponents.DotNetBar.Controls.Slider()
        Me.C1XLBook1 = New C1.C1Excel.C1XLBook()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.nbxDecimals = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonSeparator5 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonSeparator6 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonSeparator7 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonSeparator8 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chkFacilitiesAbandonment = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtFacAbandRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFacAbandRate = New DevComponents.DotNetBar.LabelX()
        Me.lblFacAbandDate = New DevComponents.DotNetBar.LabelX()
        Me.dtFacAbandDate = New System.Windows.Forms.DateTimePicker()
        Me.chkWellsQiSchedule = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtFSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblFSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.tabWellDetails = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.chartPWell = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.txtCoreyNw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCoreyNw = New DevComponents.DotNetBar.LabelX()
        Me.txtCoreyNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCoreyNo = New DevComponents.DotNetBar.LabelX()
        Me.chartWell = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chartGORNp = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chartGpTime = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chartNpfw = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.colorSchemeMenu = New C1.Win.C1Ribbon.RibbonMenu()
        Me.blue2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.silver2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.black2007Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.blue2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.silver2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.black2010Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.windows7Button = New C1.Win.C1Ribbon.RibbonToggleButton()
        Me.C1XLBook2 = New C1.C1Excel.C1XLBook()
        Me.C1PdfDocument1 = New C1.C1Pdf.C1PdfDocument()
        Me.chkFacilitiesAbandonmentF = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblFacAbandDateF = New DevComponents.DotNetBar.LabelX()
        Me.dtFacAbandDateF = New System.Windows.Forms.DateTimePicker()
        Me.chkWInjMaxVR = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCondCGR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCondCGR = New DevComponents.DotNetBar.LabelX()
        Me.txtCondAPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblCondAPI = New DevComponents.DotNetBar.LabelX()
        Me.chkGasShrinkage = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblGasSF2 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasSF = New DevComponents.DotNetBar.LabelX()
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.NavigationPanePanel8.SuspendLayout()
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMain.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpAssocHydProd.SuspendLayout()
        CType(Me.tabAssocHyd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAssocHyd.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.chartGORNp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.chartGpTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.chartNpfw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAssocWatProd.SuspendLayout()
        Me.TabPanelField.SuspendLayout()
        CType(Me.tabWellDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWellDetails.SuspendLayout()
        Me.TabControlPanel13.SuspendLayout()
        Me.grpWellDetails.SuspendLayout()
        Me.TabControlPanel14.SuspendLayout()
        CType(Me.chartPWell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBuildup.SuspendLayout()
        CType(Me.gridBuildUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.ContextMenuChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartWell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridField, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel12.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.gridWells, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.gridFacilityCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpGaslift.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grpGasInj.SuspendLayout()
        Me.grpWaterInj.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlWellSched.SuspendLayout()
        CType(Me.gridSchedWells, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlDefineWell.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.gridDefineWells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1Ribbon1
        '
        Me.c1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.c1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.c1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.c1Ribbon1.Name = "c1Ribbon1"
        Me.c1Ribbon1.QatHolder = Me.RibbonQat1
        Me.c1Ribbon1.Size = New System.Drawing.Size(1262, 153)
        Me.c1Ribbon1.Tabs.Add(Me.RibbonTab1)
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.BottomPaneItems.Add(Me.ExitButton)
        Me.RibbonApplicationMenu1.DropDownWidth = 370
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.NewDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.OpenDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveDocumentAsButton)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'ExitButton
        '
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Text = "E&xit Profile"
        '
        'NewDocumentButton
        '
        Me.NewDocumentButton.Name = "NewDocumentButton"
        Me.NewDocumentButton.Text = "&New Case"
        '
        'OpenDocumentButton
        '
        Me.OpenDocumentButton.Name = "OpenDocumentButton"
        Me.OpenDocumentButton.Text = "&Open"
        '
        'SaveDocumentButton
        '
        Me.SaveDocumentButton.Name = "SaveDocumentButton"
        Me.SaveDocumentButton.Text = "&Save"
        '
        'SaveDocumentAsButton
        '
        Me.SaveDocumentAsButton.Name = "SaveDocumentAsButton"
        Me.SaveDocumentAsButton.Text = "Save Case As"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Items.Add(Me.colorSchemeMenu)
        Me.RibbonConfigToolBar1.Items.Add(Me.mnuAbout)
        Me.RibbonConfigToolBar1.Items.Add(Me.F1HelpButton)
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'colorSchemeMenu
        '
        Me.colorSchemeMenu.Items.Add(Me.blue2007Button)
        Me.colorSchemeMenu.Items.Add(Me.silver2007Button)
        Me.colorSchemeMenu.Items.Add(Me.black2007Button)
        Me.colorSchemeMenu.Items.Add(Me.blue2010Button)
        Me.colorSchemeMenu.Items.Add(Me.silver2010Button)
        Me.colorSchemeMenu.Items.Add(Me.black2010Button)
        Me.colorSchemeMenu.Items.Add(Me.windows7Button)
        Me.colorSchemeMenu.Name = "colorSchemeMenu"
        Me.colorSchemeMenu.Text = "Color Scheme"
        '
        'blue2007Button
        '
        Me.blue2007Button.Name = "blue2007Button"
        Me.blue2007Button.Text = "Office 2007 Blue"
        Me.blue2007Button.ToggleGroupName = "visualStyle"
        '
        'silver2007Button
        '
        Me.silver2007Button.Name = "silver2007Button"
        Me.silver2007Button.Text = "Office 2007 Silver"
        Me.silver2007Button.ToggleGroupName = "visualStyle"
        '
        'black2007Button
        '
        Me.black2007Button.Name = "black2007Button"
        Me.black2007Button.Text = "Office 2007 Black"
        Me.black2007Button.ToggleGroupName = "visualStyle"
        '
        'blue2010Button
        '
        Me.blue2010Button.Name = "blue2010Button"
        Me.blue2010Button.Text = "Office 2010 Blue"
        Me.blue2010Button.ToggleGroupName = "visualStyle"
        '
        'silver2010Button
        '
        Me.silver2010Button.Name = "silver2010Button"
        Me.silver2010Button.Text = "Office 2010 Silver"
        Me.silver2010Button.ToggleGroupName = "visualStyle"
        '
        'black2010Button
        '
        Me.black2010Button.Name = "black2010Button"
        Me.black2010Button.Text = "Office 2010 Black"
        Me.black2010Button.ToggleGroupName = "visualStyle"
        '
        'windows7Button
        '
        Me.windows7Button.Name = "windows7Button"
        Me.windows7Button.Text = "Windows 7"
        Me.windows7Button.ToggleGroupName = "visualStyle"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "About"
        Me.mnuAbout.ToolTip = "About Profile"
        '
        'F1HelpButton
        '
        Me.F1HelpButton.Name = "F1HelpButton"
        Me.F1HelpButton.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.F1HelpButton.Text = "Help"
        Me.F1HelpButton.ToolTip = "Help"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ItemLinks.Add(Me.NewDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.OpenDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.SaveDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.ExitButton)
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup1)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup2)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup3)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup5)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "&Profile"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.cboUnits)
        Me.RibbonGroup1.Items.Add(Me.cboProfileType)
        Me.RibbonGroup1.Items.Add(Me.cboCalcFrequency)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Profile Settings"
        '
        'cboUnits
        '
        Me.cboUnits.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.cboUnits.Label = "Units"
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.TextAreaWidth = 100
        Me.cboUnits.ToolTip = "Oilfield or Metric units"
        '
        'cboProfileType
        '
        Me.cboProfileType.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.cboProfileType.Label = "Profile"
        Me.cboProfileType.Name = "cboProfileType"
        Me.cboProfileType.TextAreaWidth = 100
        Me.cboProfileType.ToolTip = "Field Profile or Well Profile"
        '
        'cboCalcFrequency
        '
        Me.cboCalcFrequency.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.cboCalcFrequency.Label = "Frequency"
        Me.cboCalcFrequency.Name = "cboCalcFrequency"
        Me.cboCalcFrequency.TextAreaWidth = 100
        Me.cboCalcFrequency.ToolTip = "Report frequency: Monthly, Semi-Annual or Annual"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.ribbonToolBar2)
        Me.RibbonGroup2.Items.Add(Me.RibbonSeparator1)
        Me.RibbonGroup2.Items.Add(Me.nbxDecimals)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Options"
        '
        'ribbonToolBar2
        '
        Me.ribbonToolBar2.Items.Add(Me.btnGlobalQaQi)
        Me.ribbonToolBar2.Items.Add(Me.ribbonSeparator11)
        Me.ribbonToolBar2.Items.Add(Me.btnColorResultBox)
        Me.ribbonToolBar2.Name = "ribbonToolBar2"
        '
        'btnGlobalQaQi
        '
        Me.btnGlobalQaQi.Name = "btnGlobalQaQi"
        Me.btnGlobalQaQi.Text = "Global Qa/Qi"
        Me.btnGlobalQaQi.ToolTip = "Set the Global Qa/Qi value"
        '
        'ribbonSeparator11
        '
        Me.ribbonSeparator11.Name = "ribbonSeparator11"
        '
        'btnColorResultBox
        '
        Me.btnColorResultBox.Name = "btnColorResultBox"
        Me.btnColorResultBox.Text = "Result Colour"
        Me.btnColorResultBox.ToolTip = "Set the colour of the result boxes"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'nbxDecimals
        '
        Me.nbxDecimals.Label = "Decimals"
        Me.nbxDecimals.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nbxDecimals.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nbxDecimals.Name = "nbxDecimals"
        Me.nbxDecimals.TextAreaWidth = 30
        Me.nbxDecimals.ToolTip = "Decimal places of the results"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.btnPDF)
        Me.RibbonGroup3.Items.Add(Me.btnExcel)
        Me.RibbonGroup3.Items.Add(Me.btnScreen)
        Me.RibbonGroup3.Items.Add(Me.RibbonSeparator2)
        Me.RibbonGroup3.Items.Add(Me.ribbonToolBar11)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Output"
        '
        'btnPDF
        '
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "PDF Report"
        Me.btnPDF.ToolTip = "Create PDF report"
        '
        'btnExcel
        '
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "Excel"
        Me.btnExcel.ToolTip = "Export to Excel"
        '
        'btnScreen
        '
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "Capture"
        Me.btnScreen.ToolTip = "Screen capture active Window to Clipboard"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'ribbonToolBar11
        '
        Me.ribbonToolBar11.Items.Add(Me.FontFaceComboBox)
        Me.ribbonToolBar11.Items.Add(Me.FontSizeComboBox)
        Me.ribbonToolBar11.Name = "ribbonToolBar11"
        '
        'FontFaceComboBox
        '
        Me.FontFaceComboBox.MaxDropDownItems = 20
        Me.FontFaceComboBox.Name = "FontFaceComboBox"
        Me.FontFaceComboBox.TextAreaWidth = 120
        Me.FontFaceComboBox.ToolTip = "Report Font"
        '
        'FontSizeComboBox
        '
        Me.FontSizeComboBox.Items.Add(Me.size8Button)
        Me.FontSizeComboBox.Items.Add(Me.size9Button)
        Me.FontSizeComboBox.Items.Add(Me.size10Button)
        Me.FontSizeComboBox.Items.Add(Me.size11Button)
        Me.FontSizeComboBox.Items.Add(Me.size12Button)
        Me.FontSizeComboBox.Items.Add(Me.size14Button)
        Me.FontSizeComboBox.Items.Add(Me.size16Button)
        Me.FontSizeComboBox.Items.Add(Me.size18Button)
        Me.FontSizeComboBox.Items.Add(Me.size20Button)
        Me.FontSizeComboBox.Items.Add(Me.size22Button)
        Me.FontSizeComboBox.Items.Add(Me.size24Button)
        Me.FontSizeComboBox.Items.Add(Me.size26Button)
        Me.FontSizeComboBox.Items.Add(Me.size28Button)
        Me.FontSizeComboBox.Items.Add(Me.size36Button)
        Me.FontSizeComboBox.Items.Add(Me.size48Button)
        Me.FontSizeComboBox.Items.Add(Me.size72Button)
        Me.FontSizeComboBox.MaxDropDownItems = 100
        Me.FontSizeComboBox.Name = "FontSizeComboBox"
        Me.FontSizeComboBox.Text = "10"
        Me.FontSizeComboBox.TextAreaWidth = 40
        Me.FontSizeComboBox.ToolTip = "Report Font Size"
        '
        'size8Button
        '
        Me.size8Button.Name = "size8Button"
        Me.size8Button.Text = "8"
        '
        'size9Button
        '
        Me.size9Button.Name = "size9Button"
        Me.size9Button.Text = "9"
        '
        'size10Button
        '
        Me.size10Button.Name = "size10Button"
        Me.size10Button.Text = "10"
        '
        'size11Button
        '
        Me.size11Button.Name = "size11Button"
        Me.size11Button.Text = "11"
        '
        'size12Button
        '
        Me.size12Button.Name = "size12Button"
        Me.size12Button.Text = "12"
        '
        'size14Button
        '
        Me.size14Button.Name = "size14Button"
        Me.size14Button.Text = "14"
        '
        'size16Button
        '
        Me.size16Button.Name = "size16Button"
        Me.size16Button.Text = "16"
        '
        'size18Button
        '
        Me.size18Button.Name = "size18Button"
        Me.size18Button.Text = "18"
        '
        'size20Button
        '
        Me.size20Button.Name = "size20Button"
        Me.size20Button.Text = "20"
        '
        'size22Button
        '
        Me.size22Button.Name = "size22Button"
        Me.size22Button.Text = "22"
        '
        'size24Button
        '
        Me.size24Button.Name = "size24Button"
        Me.size24Button.Text = "24"
        '
        'size26Button
        '
        Me.size26Button.Name = "size26Button"
        Me.size26Button.Text = "26"
        '
        'size28Button
        '
        Me.size28Button.Name = "size28Button"
        Me.size28Button.Text = "28"
        '
        'size36Button
        '
        Me.size36Button.Name = "size36Button"
        Me.size36Button.Text = "36"
        '
        'size48Button
        '
        Me.size48Button.Name = "size48Button"
        Me.size48Button.Text = "48"
        '
        'size72Button
        '
        Me.size72Button.Name = "size72Button"
        Me.size72Button.Text = "72"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.RibbonToolBar3)
        Me.RibbonGroup5.Items.Add(Me.RibbonSeparator3)
        Me.RibbonGroup5.Items.Add(Me.RibbonToolBar4)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.Text = "Tools"
        '
        'RibbonToolBar3
        '
        Me.RibbonToolBar3.Items.Add(Me.btnWellScheduler)
        Me.RibbonToolBar3.Items.Add(Me.RibbonSeparator4)
        Me.RibbonToolBar3.Items.Add(Me.btnBackcalculate)
        Me.RibbonToolBar3.Items.Add(Me.RibbonSeparator5)
        Me.RibbonToolBar3.Items.Add(Me.btnDepletion)
        Me.RibbonToolBar3.Name = "RibbonToolBar3"
        '
        'btnWellScheduler
        '
        Me.btnWellScheduler.Name = "btnWellScheduler"
        Me.btnWellScheduler.Text = "Well Scheduler"
        Me.btnWellScheduler.ToolTip = "Drilling and completion schedule of the wells"
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'btnBackcalculate
        '
        Me.btnBackcalculate.Name = "btnBackcalculate"
        Me.btnBackcalculate.Text = "Back-calculate Decline"
        Me.btnBackcalculate.ToolTip = "Back-calculate the decline rate from Qi, Qf, time and Np"
        '
        'RibbonSeparator5
        '
        Me.RibbonSeparator5.Name = "RibbonSeparator5"
        '
        'btnDepletion
        '
        Me.btnDepletion.Name = "btnDepletion"
        Me.btnDepletion.Text = "Depletion GOR"
        Me.btnDepletion.ToolTip = "Solution gas drive depletion: cumulative gas and GOR"
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'RibbonToolBar4
        '
        Me.RibbonToolBar4.Items.Add(Me.btnActualProfile)
        Me.RibbonToolBar4.Items.Add(Me.RibbonSeparator6)
        Me.RibbonToolBar4.Items.Add(Me.btnWellPI)
        Me.RibbonToolBar4.Items.Add(Me.RibbonSeparator7)
        Me.RibbonToolBar4.Items.Add(Me.btnPVTCalculations)
        Me.RibbonToolBar4.Items.Add(Me.btnRFEstimate)
        Me.RibbonToolBar4.Items.Add(Me.RibbonSeparator8)
        Me.RibbonToolBar4.Items.Add(Me.btnQuickVLPIPR)
        Me.RibbonToolBar4.Name = "RibbonToolBar4"
        '
        'btnActualProfile
        '
        Me.btnActualProfile.Name = "btnActualProfile"
        Me.btnActualProfile.Text = "Actual Profile"
        Me.btnActualProfile.ToolTip = "Analyse Actual Profile"
        '
        'RibbonSeparator6
        '
        Me.RibbonSeparator6.Name = "RibbonSeparator6"
        '
        'btnWellPI
        '
        Me.btnWellPI.Name = "btnWellPI"
        Me.btnWellPI.Text = "Well PI"
        Me.btnWellPI.ToolTip = "Oil well productivity index"
        '
        'RibbonSeparator7
        '
        Me.RibbonSeparator7.Name = "RibbonSeparator7"
        '
        'btnPVTCalculations
        '
        Me.btnPVTCalculations.Name = "btnPVTCalculations"
        Me.btnPVTCalculations.Text = "PVT"
        Me.btnPVTCalculations.ToolTip = "PVT Calculations"
        '
        'btnRFEstimate
        '
        Me.btnRFEstimate.Name = "btnRFEstimate"
        Me.btnRFEstimate.Text = "RF Estimate"
        Me.btnRFEstimate.ToolTip = "Recovery factor estimate"
        '
        'RibbonSeparator8
        '
        Me.RibbonSeparator8.Name = "RibbonSeparator8"
        '
        'btnQuickVLPIPR
        '
        Me.btnQuickVLPIPR.Name = "btnQuickVLPIPR"
        Me.btnQuickVLPIPR.Text = "Quicklook VLP/IPR"
        Me.btnQuickVLPIPR.ToolTip = "Quicklook VLP/IPR"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.DocumentModifiedLabel)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 791)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(1262, 23)
        '
        'DocumentModifiedLabel
        '
        Me.DocumentModifiedLabel.Name = "DocumentModifiedLabel"
        '
        'odlgTextFile
        '
        Me.odlgTextFile.FileName = "OpenFileDialog1"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
