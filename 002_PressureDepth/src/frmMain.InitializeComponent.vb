Imports DevComponents.WinForms
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Math
Imports DevComponents
Imports DevComponents.SuperGrid
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.SuperGrid.Style

Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.udIntersectionsMarkerSize = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator24 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnIntersectionsFont = New C1.Win.C1Ribbon.RibbonButton()
        Me.c1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.ExitButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.NewDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.OpenDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.SaveDocumentButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.SaveDocumentAsButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButtonLoadExample = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.AboutButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.F1HelpButton = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.RibbonSeparator18 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnScreenCapture = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnQATPDFReport = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator28 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.OptionsTab = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar7 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.udPDMarkerSize = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator13 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.chkDDMobility = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonToolBar6 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.udMinMarker = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator27 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udMaxMarker = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar8 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.chkLayerDisplay = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonSeparator12 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboLayersPosition = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar9 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.txtLayerRange = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonSeparator19 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udLayerWidth = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator20 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnLayersFont = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar10 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.chkGradientsDisplay = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonSeparator11 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.chkGradientsLabels = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonToolBar91 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.txtGradientsRange = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonSeparator22 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udGradientsWidth = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator23 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.btnGradientsFont = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar101 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.chkIntersectionsDisplay = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonSeparator111 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.chkIntersectionsLabels = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonGroup7 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar102 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.chkLogDisplay = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonSeparator112 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.chkSepChart = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.chkLogScale = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonToolBar912 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.txtLogsRange = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonSeparator25 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udLogsWidth = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonSeparator26 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udLogsArea = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.AppearanceTab = New C1.Win.C1Ribbon.RibbonTab()
        Me.groupAppearWells = New C1.Win.C1Ribbon.RibbonGroup()
        Me.cboWellAppear = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar2 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.clrWellAppear = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboWellStyle = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udWellAppear = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.groupAppearLayers = New C1.Win.C1Ribbon.RibbonGroup()
        Me.cboLayerAppear = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar1 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.clrLayerAppear = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboLayerStyle = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator4 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udLayerAppear = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.groupAppearGradients = New C1.Win.C1Ribbon.RibbonGroup()
        Me.cboGradientAppear = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar3 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.clrGradientAppear = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.RibbonSeparator5 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboGradientStyle = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator6 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udGradientAppear = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.groupAppearLogs = New C1.Win.C1Ribbon.RibbonGroup()
        Me.cboLogAppear = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar4 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.clrLogAppear = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.RibbonSeparator7 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboLogStyle = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator8 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udLogAppear = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.groupAppearIntersections = New C1.Win.C1Ribbon.RibbonGroup()
        Me.cboIntersectAppear = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar5 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.clrIntersectAppear = New C1.Win.C1Ribbon.RibbonColorPicker()
        Me.RibbonSeparator9 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.cboIntersectStyle = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonSeparator10 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.udIntersectAppear = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.OutputTab = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup22 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.ribbonToolBar111 = New C1.Win.C1Ribbon.RibbonToolBar()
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
        Me.RibbonSeparator21 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonToolBar13 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.btnPDFReport = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator29 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.VisualStyleComboBox = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txtDepthAxisTitle = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtPressureAxisTitle = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar11 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.cboUnitsDepth = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.chkTVDSS = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonToolBar12 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.cboUnitsPressure = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.cboUnitsTemperature = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonGroup8 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonToolBar131 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.RibbonSeparator291 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.txtGradientValueFrom = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.cboGradientFrom = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonToolBar1311 = New C1.Win.C1Ribbon.RibbonToolBar()
        Me.RibbonSeparator2911 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.txtGradientValueTo = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.cboGradientTo = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.DocumentModifiedLabel = New C1.Win.C1Ribbon.RibbonLabel()
        Me.MainNavPane = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel5 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chkListWellDisplay = New System.Windows.Forms.CheckedListBox()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel7 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chkListPVTDisplay = New System.Windows.Forms.CheckedListBox()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel9 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chkListIntersections = New System.Windows.Forms.CheckedListBox()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel8 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chkListLogDisplay = New System.Windows.Forms.CheckedListBox()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel6 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chkListLayerDisplay = New System.Windows.Forms.CheckedListBox()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.chtPropertyGrid = New DevComponents.DotNetBar.AdvPropertyGrid()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControlMain = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabInputData = New DevComponents.DotNetBar.TabControl()
        Me.TabPanelPressure = New DevComponents.DotNetBar.TabControlPanel()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuPressureData = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEnableAllPoints = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDisableAllPoints = New DevComponents.DotNetBar.ButtonItem()
        Me.gridPressureDepth = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnImportCSV1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearAll1 = New DevComponents.DotNetBar.ButtonX()
        Me.TabPagePressure = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelLayer = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnImportCSV2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearAll2 = New DevComponents.DotNetBar.ButtonX()
        Me.gridLayers = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnDelLayer = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddLayer = New DevComponents.DotNetBar.ButtonX()
        Me.TabPageLayer = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelLogs = New DevComponents.DotNetBar.TabControlPanel()
        Me.ChartLog = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barLog = New DevComponents.DotNetBar.Bar()
        Me.mbtnMoveLayer = New DevComponents.DotNetBar.ButtonItem()
        Me.grpboxClipLogs = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtMinLayerDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblMinLayerDepth = New DevComponents.DotNetBar.LabelX()
        Me.txtMaxLogDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblMaxLogDepth = New DevComponents.DotNetBar.LabelX()
        Me.txtMinLogDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblMinLogDepth = New DevComponents.DotNetBar.LabelX()
        Me.txtMaxLayerDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblMaxLayerDepth = New DevComponents.DotNetBar.LabelX()
        Me.btnImportCSV3 = New DevComponents.DotNetBar.ButtonX()
        Me.gridLogs = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblLogName = New DevComponents.DotNetBar.LabelX()
        Me.lstLogName = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnDelLog = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddLog = New DevComponents.DotNetBar.ButtonX()
        Me.TabPageLogs = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelGradients = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpPVTInput = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtGradMaxDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGradMaxDepth = New DevComponents.DotNetBar.LabelX()
        Me.txtGradMinDepth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGradMinDepth = New DevComponents.DotNetBar.LabelX()
        Me.btnCalcPVT = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblInterC = New DevComponents.DotNetBar.LabelX()
        Me.lblGradm = New DevComponents.DotNetBar.LabelX()
        Me.txtGradCoeffC1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGradCoeffX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtGradCoeffm1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGradCoeffY1 = New DevComponents.DotNetBar.LabelX()
        Me.TabPVTGradients = New DevComponents.DotNetBar.TabControl()
        Me.TabPanelGas = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtGasBg1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasGradient = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGasBg2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblGasGradient = New DevComponents.DotNetBar.LabelX()
        Me.lblGasBg1 = New DevComponents.DotNetBar.LabelX()
        Me.txtGasExp = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasExp = New DevComponents.DotNetBar.LabelX()
        Me.txtGasGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasGravity = New DevComponents.DotNetBar.LabelX()
        Me.btnCalcGas = New DevComponents.DotNetBar.ButtonX()
        Me.TabPageGas = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelOil = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtOilSG = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblOilSG = New DevComponents.DotNetBar.LabelX()
        Me.txtOilGradient = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblOilGradient = New DevComponents.DotNetBar.LabelX()
        Me.txtODensRC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblODensRC = New DevComponents.DotNetBar.LabelX()
        Me.txtOilBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblOilBo = New DevComponents.DotNetBar.LabelX()
        Me.txtOilRs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblOilRs = New DevComponents.DotNetBar.LabelX()
        Me.txtGasDensSC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasDensSC = New DevComponents.DotNetBar.LabelX()
        Me.txtGasGravityO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblGasGravityO = New DevComponents.DotNetBar.LabelX()
        Me.txtODensSC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblODensSC = New DevComponents.DotNetBar.LabelX()
        Me.txtAPIGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblAPIGravity = New DevComponents.DotNetBar.LabelX()
        Me.TabPageOil = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelWater = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtWaterGradient = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWaterGradient = New DevComponents.DotNetBar.LabelX()
        Me.txtWDensRC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWDensRC = New DevComponents.DotNetBar.LabelX()
        Me.txtSalinityPVT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSalinityPVT = New DevComponents.DotNetBar.LabelX()
        Me.txtResTPVT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblResTPVT = New DevComponents.DotNetBar.LabelX()
        Me.TabPageWater = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelHydrostatic = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtHydrostaticGradient = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblHydrostaticGradient = New DevComponents.DotNetBar.LabelX()
        Me.TabPageHydrostatic = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rdoFluid4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoFluid3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoFluid2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoFluid1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtPressurePVT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPVTPressure = New DevComponents.DotNetBar.LabelX()
        Me.txtDepthPVT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPVTDepth = New DevComponents.DotNetBar.LabelX()
        Me.lblPVTName = New DevComponents.DotNetBar.LabelX()
        Me.lstPVTName = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnDelFluid = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddFluid = New DevComponents.DotNetBar.ButtonX()
        Me.TabPageGradients = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.dtWellDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblWellDate = New DevComponents.DotNetBar.LabelX()
        Me.lblWellName = New DevComponents.DotNetBar.LabelX()
        Me.lstWellName = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnDelWell = New DevComponents.DotNetBar.ButtonX()
        Me.btnAddWell = New DevComponents.DotNetBar.ButtonX()
        Me.TabWellData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barMainChart = New DevComponents.DotNetBar.Bar()
        Me.mbtnRegression = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnSelectPoints = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnEndSelectionFit = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnEndSelection = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnStretchPVT = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnCalcIntercept = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnCalcDP = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnDelIntercept = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnXYAxisValue = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtnUnzoom = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyGraph1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveGraph1 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabMainChart = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartMobility = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barMobilityChart = New DevComponents.DotNetBar.Bar()
        Me.lblWellName3 = New DevComponents.DotNetBar.LabelItem()
        Me.lstWellName3 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblY1Axis = New DevComponents.DotNetBar.LabelItem()
        Me.cboY1Axis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblX1Axis = New DevComponents.DotNetBar.LabelItem()
        Me.cboX1Axis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblX2Axis = New DevComponents.DotNetBar.LabelItem()
        Me.cboX2Axis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.mbtn3Unzoom = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyGraph3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveGraph3 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabMobilityChart = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartExcess = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barExcessChart = New DevComponents.DotNetBar.Bar()
        Me.lblWellName2 = New DevComponents.DotNetBar.LabelItem()
        Me.lstWellName2 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblPVTName2 = New DevComponents.DotNetBar.LabelItem()
        Me.lstPVTName2 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.lblLogName2 = New DevComponents.DotNetBar.LabelItem()
        Me.lstLogName2 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.mbtn2StretchPVT = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtn2XYAxisValue = New DevComponents.DotNetBar.ButtonItem()
        Me.mbtn2Unzoom = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyGraph2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveGraph2 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabExcessChart = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.cboPVTChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.clrpckrPVTMarker = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.cboPVTMarkerStyle = New DevComponents.DotNetBar.ComboBoxItem()
        Me.cboPVTMarkerSize = New DevComponents.DotNetBar.ComboBoxItem()
        Me.clrpckrPVTSeries = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.btnCopyPVTChart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSavePVTChart = New DevComponents.DotNetBar.ButtonItem()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.fdlgText = New System.Windows.Forms.FontDialog()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.btnTitle = New DevComponents.DotNetBar.ButtonItem()
        Dim RibbonToolBar911 As C1.Win.C1Ribbon.RibbonToolBar = New C1.Win.C1Ribbon.RibbonToolBar()
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainNavPane.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPanePanel5.SuspendLayout()
        Me.NavigationPanePanel7.SuspendLayout()
        Me.NavigationPanePanel9.SuspendLayout()
        Me.NavigationPanePanel8.SuspendLayout()
        Me.NavigationPanePanel6.SuspendLayout()
        Me.NavigationPanePanel3.SuspendLayout()
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabInputData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInputData.SuspendLayout()
        Me.TabPanelPressure.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPressureDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPanelLayer.SuspendLayout()
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPanelLogs.SuspendLayout()
        CType(Me.ChartLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpboxClipLogs.SuspendLayout()
        CType(Me.gridLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPanelGradients.SuspendLayout()
        Me.grpPVTInput.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.TabPVTGradients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPVTGradients.SuspendLayout()
        Me.TabPanelGas.SuspendLayout()
        Me.TabPanelOil.SuspendLayout()
        Me.TabPanelWater.SuspendLayout()
        Me.TabPanelHydrostatic.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dtWellDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barMainChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.chartMobility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barMobilityChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.chartExcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barExcessChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonToolBar911
        '
        RibbonToolBar911.Items.Add(Me.udIntersectionsMarkerSize)
        RibbonToolBar911.Items.Add(Me.RibbonSeparator24)
        RibbonToolBar911.Items.Add(Me.btnIntersectionsFont)
        RibbonToolBar911.Name = "RibbonToolBar911"
        '
        'udIntersectionsMarkerSize
        '
        Me.udIntersectionsMarkerSize.Label = "Marker Size"
        Me.udIntersectionsMarkerSize.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udIntersectionsMarkerSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udIntersectionsMarkerSize.Name = "udIntersectionsMarkerSize"
        Me.udIntersectionsMarkerSize.TextAreaWidth = 30
        '
        'RibbonSeparator24
        '
        Me.RibbonSeparator24.Name = "RibbonSeparator24"
        '
        'btnIntersectionsFont
        '
        Me.btnIntersectionsFont.Name = "btnIntersectionsFont"
        Me.btnIntersectionsFont.SmallImage = CType(resources.GetObject("btnIntersectionsFont.SmallImage"), System.Drawing.Image)
        Me.btnIntersectionsFont.ToolTip = "Set Gradient Intersections Font"
        '
        'c1Ribbon1
        '
        Me.c1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.c1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.c1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.c1Ribbon1.Name = "c1Ribbon1"
        Me.c1Ribbon1.QatHolder = Me.RibbonQat1
        Me.c1Ribbon1.QatItemsHolder.Add(Me.RibbonSeparator18)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnScreenCapture)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.btnQATPDFReport)
        Me.c1Ribbon1.QatItemsHolder.Add(Me.RibbonSeparator28)
        Me.c1Ribbon1.Size = New System.Drawing.Size(1172, 153)
        Me.c1Ribbon1.Tabs.Add(Me.OptionsTab)
        Me.c1Ribbon1.Tabs.Add(Me.AppearanceTab)
        Me.c1Ribbon1.Tabs.Add(Me.OutputTab)
        Me.c1Ribbon1.ToolTipSettings.Images.Add(New C1.Win.C1Ribbon.ImageEntry("Check.ico", CType(resources.GetObject("c1Ribbon1.ToolTipSettings.Images"), System.Drawing.Image)))
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.BottomPaneItems.Add(Me.ExitButton)
        Me.RibbonApplicationMenu1.DropDownWidth = 370
        Me.RibbonApplicationMenu1.LargeImage = CType(resources.GetObject("RibbonApplicationMenu1.LargeImage"), System.Drawing.Image)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.NewDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.OpenDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveDocumentButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.SaveDocumentAsButton)
        Me.RibbonApplicationMenu1.LeftPaneItems.Add(Me.RibbonButtonLoadExample)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'ExitButton
        '
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.SmallImage = CType(resources.GetObject("ExitButton.SmallImage"), System.Drawing.Image)
        Me.ExitButton.Text = "E&xit PDPlot"
        '
        'NewDocumentButton
        '
        Me.NewDocumentButton.LargeImage = CType(resources.GetObject("NewDocumentButton.LargeImage"), System.Drawing.Image)
        Me.NewDocumentButton.Name = "NewDocumentButton"
        Me.NewDocumentButton.SmallImage = CType(resources.GetObject("NewDocumentButton.SmallImage"), System.Drawing.Image)
        Me.NewDocumentButton.Text = "&New Case"
        '
        'OpenDocumentButton
        '
        Me.OpenDocumentButton.LargeImage = CType(resources.GetObject("OpenDocumentButton.LargeImage"), System.Drawing.Image)
        Me.OpenDocumentButton.Name = "OpenDocumentButton"
        Me.OpenDocumentButton.SmallImage = CType(resources.GetObject("OpenDocumentButton.SmallImage"), System.Drawing.Image)
        Me.OpenDocumentButton.Text = "&Open"
        '
        'SaveDocumentButton
        '
        Me.SaveDocumentButton.LargeImage = CType(resources.GetObject("SaveDocumentButton.LargeImage"), System.Drawing.Image)
        Me.SaveDocumentButton.Name = "SaveDocumentButton"
        Me.SaveDocumentButton.SmallImage = CType(resources.GetObject("SaveDocumentButton.SmallImage"), System.Drawing.Image)
        Me.SaveDocumentButton.Text = "&Save"
        '
        'SaveDocumentAsButton
        '
        Me.SaveDocumentAsButton.LargeImage = CType(resources.GetObject("SaveDocumentAsButton.LargeImage"), System.Drawing.Image)
        Me.SaveDocumentAsButton.Name = "SaveDocumentAsButton"
        Me.SaveDocumentAsButton.SmallImage = CType(resources.GetObject("SaveDocumentAsButton.SmallImage"), System.Drawing.Image)
        Me.SaveDocumentAsButton.Text = "Save Case As"
        '
        'RibbonButtonLoadExample
        '
        Me.RibbonButtonLoadExample.LargeImage = CType(resources.GetObject("RibbonButtonLoadExample.LargeImage"), System.Drawing.Image)
        Me.RibbonButtonLoadExample.Name = "RibbonButtonLoadExample"
        Me.RibbonButtonLoadExample.Text = "Load Example Dataset"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Items.Add(Me.AboutButton)
        Me.RibbonConfigToolBar1.Items.Add(Me.F1HelpButton)
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'AboutButton
        '
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.SmallImage = CType(resources.GetObject("AboutButton.SmallImage"), System.Drawing.Image)
        Me.AboutButton.Text = "About"
        Me.AboutButton.ToolTip = "About Balance"
        '
        'F1HelpButton
        '
        Me.F1HelpButton.Name = "F1HelpButton"
        Me.F1HelpButton.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.F1HelpButton.SmallImage = CType(resources.GetObject("F1HelpButton.SmallImage"), System.Drawing.Image)
        Me.F1HelpButton.ToolTip = "Help"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonButtonLoadExample)
        Me.RibbonQat1.ItemLinks.Add(Me.NewDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.OpenDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.SaveDocumentButton)
        Me.RibbonQat1.ItemLinks.Add(Me.SaveDocumentAsButton)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonSeparator18)
        Me.RibbonQat1.ItemLinks.Add(Me.btnScreenCapture)
        Me.RibbonQat1.ItemLinks.Add(Me.btnQATPDFReport)
        Me.RibbonQat1.ItemLinks.Add(Me.RibbonSeparator28)
        Me.RibbonQat1.ItemLinks.Add(Me.ExitButton)
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'RibbonSeparator18
        '
        Me.RibbonSeparator18.Name = "RibbonSeparator18"
        '
        'btnScreenCapture
        '
        Me.btnScreenCapture.Name = "btnScreenCapture"
        Me.btnScreenCapture.SmallImage = CType(resources.GetObject("btnScreenCapture.SmallImage"), System.Drawing.Image)
        Me.btnScreenCapture.Text = "Capture"
        Me.btnScreenCapture.ToolTip = "Screen capture active Window to Clipboard"
        '
        'btnQATPDFReport
        '
        Me.btnQATPDFReport.Name = "btnQATPDFReport"
        Me.btnQATPDFReport.SmallImage = CType(resources.GetObject("btnQATPDFReport.SmallImage"), System.Drawing.Image)
        Me.btnQATPDFReport.Text = "Button"
        Me.btnQATPDFReport.ToolTip = "Create PDF report"
        '
        'RibbonSeparator28
        '
        Me.RibbonSeparator28.Name = "RibbonSeparator28"
        '
        'OptionsTab
        '
        Me.OptionsTab.Groups.Add(Me.RibbonGroup3)
        Me.OptionsTab.Groups.Add(Me.RibbonGroup4)
        Me.OptionsTab.Groups.Add(Me.RibbonGroup5)
        Me.OptionsTab.Groups.Add(Me.RibbonGroup6)
        Me.OptionsTab.Groups.Add(Me.RibbonGroup7)
        Me.OptionsTab.Name = "OptionsTab"
        Me.OptionsTab.Text = "Display &Options"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.RibbonToolBar7)
        Me.RibbonGroup3.Items.Add(Me.RibbonToolBar6)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Marker Size"
        '
        'RibbonToolBar7
        '
        Me.RibbonToolBar7.Items.Add(Me.udPDMarkerSize)
        Me.RibbonToolBar7.Items.Add(Me.RibbonSeparator13)
        Me.RibbonToolBar7.Items.Add(Me.chkDDMobility)
        Me.RibbonToolBar7.Name = "RibbonToolBar7"
        '
        'udPDMarkerSize
        '
        Me.udPDMarkerSize.Label = "Marker Size"
        Me.udPDMarkerSize.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udPDMarkerSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPDMarkerSize.Name = "udPDMarkerSize"
        Me.udPDMarkerSize.TextAreaWidth = 25
        Me.udPDMarkerSize.ToolTip = "Pressure Depth Series Marker Size"
        Me.udPDMarkerSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'RibbonSeparator13
        '
        Me.RibbonSeparator13.Name = "RibbonSeparator13"
        '
        'chkDDMobility
        '
        Me.chkDDMobility.Checked = True
        Me.chkDDMobility.Name = "chkDDMobility"
        Me.chkDDMobility.Text = "DD Mobility"
        Me.chkDDMobility.ToolTip = "Link Marker Size to Drawdown Mobility"
        '
        'RibbonToolBar6
        '
        Me.RibbonToolBar6.Items.Add(Me.udMinMarker)
        Me.RibbonToolBar6.Items.Add(Me.RibbonSeparator27)
        Me.RibbonToolBar6.Items.Add(Me.udMaxMarker)
        Me.RibbonToolBar6.Name = "RibbonToolBar6"
        '
        'udMinMarker
        '
        Me.udMinMarker.Label = "Minimum"
        Me.udMinMarker.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udMinMarker.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udMinMarker.Name = "udMinMarker"
        Me.udMinMarker.TextAreaWidth = 25
        Me.udMinMarker.ToolTip = "Minimum Marker Size"
        Me.udMinMarker.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'RibbonSeparator27
        '
        Me.RibbonSeparator27.Name = "RibbonSeparator27"
        '
        'udMaxMarker
        '
        Me.udMaxMarker.Label = "Maximum"
        Me.udMaxMarker.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udMaxMarker.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udMaxMarker.Name = "udMaxMarker"
        Me.udMaxMarker.TextAreaWidth = 25
        Me.udMaxMarker.ToolTip = "Maximum Marker Size"
        Me.udMaxMarker.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.RibbonToolBar8)
        Me.RibbonGroup4.Items.Add(Me.RibbonToolBar9)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.Text = "Layers Display"
        '
        'RibbonToolBar8
        '
        Me.RibbonToolBar8.Items.Add(Me.chkLayerDisplay)
        Me.RibbonToolBar8.Items.Add(Me.RibbonSeparator12)
        Me.RibbonToolBar8.Items.Add(Me.cboLayersPosition)
        Me.RibbonToolBar8.Name = "RibbonToolBar8"
        '
        'chkLayerDisplay
        '
        Me.chkLayerDisplay.Name = "chkLayerDisplay"
        Me.chkLayerDisplay.Text = "Enabled"
        Me.chkLayerDisplay.ToolTip = "Enable Layers Display"
        '
        'RibbonSeparator12
        '
        Me.RibbonSeparator12.Name = "RibbonSeparator12"
        '
        'cboLayersPosition
        '
        Me.cboLayersPosition.Label = "Position"
        Me.cboLayersPosition.Name = "cboLayersPosition"
        '
        'RibbonToolBar9
        '
        Me.RibbonToolBar9.Items.Add(Me.txtLayerRange)
        Me.RibbonToolBar9.Items.Add(Me.RibbonSeparator19)
        Me.RibbonToolBar9.Items.Add(Me.udLayerWidth)
        Me.RibbonToolBar9.Items.Add(Me.RibbonSeparator20)
        Me.RibbonToolBar9.Items.Add(Me.btnLayersFont)
        Me.RibbonToolBar9.Name = "RibbonToolBar9"
        '
        'txtLayerRange
        '
        Me.txtLayerRange.Label = "Range"
        Me.txtLayerRange.Name = "txtLayerRange"
        Me.txtLayerRange.TextAreaWidth = 30
        Me.txtLayerRange.ToolTip = "Layer Display X Range"
        '
        'RibbonSeparator19
        '
        Me.RibbonSeparator19.Name = "RibbonSeparator19"
        '
        'udLayerWidth
        '
        Me.udLayerWidth.Label = "Width"
        Me.udLayerWidth.Name = "udLayerWidth"
        Me.udLayerWidth.TextAreaWidth = 30
        '
        'RibbonSeparator20
        '
        Me.RibbonSeparator20.Name = "RibbonSeparator20"
        '
        'btnLayersFont
        '
        Me.btnLayersFont.Name = "btnLayersFont"
        Me.btnLayersFont.SmallImage = CType(resources.GetObject("btnLayersFont.SmallImage"), System.Drawing.Image)
        Me.btnLayersFont.ToolTip = "Set Layer Font"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.RibbonToolBar10)
        Me.RibbonGroup5.Items.Add(Me.RibbonToolBar91)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.Text = "Fluid Gradients"
        '
        'RibbonToolBar10
        '
        Me.RibbonToolBar10.Items.Add(Me.chkGradientsDisplay)
        Me.RibbonToolBar10.Items.Add(Me.RibbonSeparator11)
        Me.RibbonToolBar10.Items.Add(Me.chkGradientsLabels)
        Me.RibbonToolBar10.Name = "RibbonToolBar10"
        '
        'chkGradientsDisplay
        '
        Me.chkGradientsDisplay.Checked = True
        Me.chkGradientsDisplay.Name = "chkGradientsDisplay"
        Me.chkGradientsDisplay.Text = "Enabled"
        Me.chkGradientsDisplay.ToolTip = "Enable Fluid Gradient Displays"
        '
        'RibbonSeparator11
        '
        Me.RibbonSeparator11.Name = "RibbonSeparator11"
        '
        'chkGradientsLabels
        '
        Me.chkGradientsLabels.Checked = True
        Me.chkGradientsLabels.Name = "chkGradientsLabels"
        Me.chkGradientsLabels.Text = "Display Labels ?"
        Me.chkGradientsLabels.ToolTip = "Display Gradient Labels ?"
        '
        'RibbonToolBar91
        '
        Me.RibbonToolBar91.Items.Add(Me.txtGradientsRange)
        Me.RibbonToolBar91.Items.Add(Me.RibbonSeparator22)
        Me.RibbonToolBar91.Items.Add(Me.udGradientsWidth)
        Me.RibbonToolBar91.Items.Add(Me.RibbonSeparator23)
        Me.RibbonToolBar91.Items.Add(Me.btnGradientsFont)
        Me.RibbonToolBar91.Name = "RibbonToolBar91"
        '
        'txtGradientsRange
        '
        Me.txtGradientsRange.Label = "Range"
        Me.txtGradientsRange.Name = "txtGradientsRange"
        Me.txtGradientsRange.TextAreaWidth = 30
        Me.txtGradientsRange.ToolTip = "Fluid Gradients Display X Range"
        '
        'RibbonSeparator22
        '
        Me.RibbonSeparator22.Name = "RibbonSeparator22"
        '
        'udGradientsWidth
        '
        Me.udGradientsWidth.Label = "Width"
        Me.udGradientsWidth.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udGradientsWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udGradientsWidth.Name = "udGradientsWidth"
        Me.udGradientsWidth.TextAreaWidth = 30
        '
        'RibbonSeparator23
        '
        Me.RibbonSeparator23.Name = "RibbonSeparator23"
        '
        'btnGradientsFont
        '
        Me.btnGradientsFont.Name = "btnGradientsFont"
        Me.btnGradientsFont.SmallImage = CType(resources.GetObject("btnGradientsFont.SmallImage"), System.Drawing.Image)
        Me.btnGradientsFont.ToolTip = "Set Fluid Gradients Font"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.RibbonToolBar101)
        Me.RibbonGroup6.Items.Add(RibbonToolBar911)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.Text = "Gradient Intersections"
        '
        'RibbonToolBar101
        '
        Me.RibbonToolBar101.Items.Add(Me.chkIntersectionsDisplay)
        Me.RibbonToolBar101.Items.Add(Me.RibbonSeparator111)
        Me.RibbonToolBar101.Items.Add(Me.chkIntersectionsLabels)
        Me.RibbonToolBar101.Name = "RibbonToolBar101"
        '
        'chkIntersectionsDisplay
        '
        Me.chkIntersectionsDisplay.Checked = True
        Me.chkIntersectionsDisplay.Name = "chkIntersectionsDisplay"
        Me.chkIntersectionsDisplay.Text = "Enabled"
        Me.chkIntersectionsDisplay.ToolTip = "Enable Gradient Intersections Displays"
        '
        'RibbonSeparator111
        '
        Me.RibbonSeparator111.Name = "RibbonSeparator111"
        '
        'chkIntersectionsLabels
        '
        Me.chkIntersectionsLabels.Checked = True
        Me.chkIntersectionsLabels.Name = "chkIntersectionsLabels"
        Me.chkIntersectionsLabels.Text = "Display Labels ?"
        Me.chkIntersectionsLabels.ToolTip = "Display Gradient Labels ?"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Items.Add(Me.RibbonToolBar102)
        Me.RibbonGroup7.Items.Add(Me.RibbonToolBar912)
        Me.RibbonGroup7.Name = "RibbonGroup7"
        Me.RibbonGroup7.Text = "Logs Display"
        '
        'RibbonToolBar102
        '
        Me.RibbonToolBar102.Items.Add(Me.chkLogDisplay)
        Me.RibbonToolBar102.Items.Add(Me.RibbonSeparator112)
        Me.RibbonToolBar102.Items.Add(Me.chkSepChart)
        Me.RibbonToolBar102.Items.Add(Me.chkLogScale)
        Me.RibbonToolBar102.Name = "RibbonToolBar102"
        '
        'chkLogDisplay
        '
        Me.chkLogDisplay.Checked = True
        Me.chkLogDisplay.Name = "chkLogDisplay"
        Me.chkLogDisplay.Text = "Enabled"
        Me.chkLogDisplay.ToolTip = "Enable Logs Display"
        '
        'RibbonSeparator112
        '
        Me.RibbonSeparator112.Name = "RibbonSeparator112"
        '
        'chkSepChart
        '
        Me.chkSepChart.Name = "chkSepChart"
        Me.chkSepChart.Text = "Separate Chart ?"
        Me.chkSepChart.ToolTip = "Display Logs as Separate Chart ?"
        '
        'chkLogScale
        '
        Me.chkLogScale.Checked = True
        Me.chkLogScale.Name = "chkLogScale"
        Me.chkLogScale.Text = "Logarithmic Scale ?"
        '
        'RibbonToolBar912
        '
        Me.RibbonToolBar912.Items.Add(Me.txtLogsRange)
        Me.RibbonToolBar912.Items.Add(Me.RibbonSeparator25)
        Me.RibbonToolBar912.Items.Add(Me.udLogsWidth)
        Me.RibbonToolBar912.Items.Add(Me.RibbonSeparator26)
        Me.RibbonToolBar912.Items.Add(Me.udLogsArea)
        Me.RibbonToolBar912.Name = "RibbonToolBar912"
        '
        'txtLogsRange
        '
        Me.txtLogsRange.Label = "Range"
        Me.txtLogsRange.Name = "txtLogsRange"
        Me.txtLogsRange.TextAreaWidth = 30
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
