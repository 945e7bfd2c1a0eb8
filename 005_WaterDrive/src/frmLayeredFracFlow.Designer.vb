Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.gridWelge = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridHistoryCalc = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridWelgePrediction = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridRelPerm = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridPLTTable = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtLength = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDip = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWidth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboWatDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboOilDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtWatDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOilDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMuw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMuo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboLayerMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtSectorSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMobility = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthEPkrw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthEPkro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthSor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthSwc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthPermeability = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthPorosity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthThickness = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.udIterate = New System.Windows.Forms.NumericUpDown()
        Me.txtSTOOIPInter = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstHEaMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lstPredictFrom = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtPredictionSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstPEaMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboBestFit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.mnuBar = New DevComponents.DotNetBar.Bar()
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnCalcWelgeDisp = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartWelge = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartWelge = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.cboChartDisplay = New DevComponents.DotNetBar.ComboBoxItem()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpPolyFit = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.chkOrigon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtSwec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSweb = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTerm3 = New DevComponents.DotNetBar.LabelX()
        Me.lblTerm2 = New DevComponents.DotNetBar.LabelX()
        Me.lblTerm1 = New DevComponents.DotNetBar.LabelX()
        Me.btnBestFit = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyFFlowCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyPLTCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyWelgeCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyHistCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyPredCalc = New DevComponents.DotNetBar.ButtonItem()
        Me.grpInput = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblLength = New DevComponents.DotNetBar.LabelX()
        Me.lblQi = New DevComponents.DotNetBar.LabelX()
        Me.lblDip = New DevComponents.DotNetBar.LabelX()
        Me.lblWidth = New DevComponents.DotNetBar.LabelX()
        Me.lblWatDens = New DevComponents.DotNetBar.LabelX()
        Me.lblOilDens = New DevComponents.DotNetBar.LabelX()
        Me.lblMuw = New DevComponents.DotNetBar.LabelX()
        Me.lblMuo = New DevComponents.DotNetBar.LabelX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.grpLayerProp = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.gridLayerProps = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnImportLayersCSV = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalcFracFlow = New DevComponents.DotNetBar.ButtonX()
        Me.grpMethod = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.grpAverage = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblSectorSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.lblGravity = New DevComponents.DotNetBar.LabelX()
        Me.lblMobility = New DevComponents.DotNetBar.LabelX()
        Me.lblhEPkrw = New DevComponents.DotNetBar.LabelX()
        Me.lblhEPkro = New DevComponents.DotNetBar.LabelX()
        Me.lblhSor = New DevComponents.DotNetBar.LabelX()
        Me.lblhSwc = New DevComponents.DotNetBar.LabelX()
        Me.lblhPermeability = New DevComponents.DotNetBar.LabelX()
        Me.lblhPorosity = New DevComponents.DotNetBar.LabelX()
        Me.lblhThickess = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl6 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartRelPerm = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartFFlow = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeFFlow = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartFFlow = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartFFlow = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl7 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartPLT = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartPLT = New DevComponents.DotNetBar.Bar()
        Me.cboPseudoPLT = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizePLT = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartPLT = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartPLT = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem18 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem19 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem17 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabPredictionSetup = New DevComponents.DotNetBar.TabControlPanel()
        Me.chkUseWelgePoly = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblPredictionSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.chkPredfromHist = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblEndDate = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.lblPredictFrom = New DevComponents.DotNetBar.LabelX()
        Me.grpConstraints = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.gridFacCon = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnCalcPrediction = New DevComponents.DotNetBar.ButtonX()
        Me.lblPMethod = New DevComponents.DotNetBar.LabelX()
        Me.chkPArealSweep = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartRates = New DevComponents.DotNetBar.Bar()
        Me.cboPredictionChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizeRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDispHistory = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartPredNpN = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.cboPredictionChart2 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizePWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartPWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartPWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnImportCSVH = New DevComponents.DotNetBar.ButtonX()
        Me.gridHistory = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartHistFw = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartHistFw = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeHistFw = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartHistFw = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartHistFw = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpHistMatch = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblSTOOIPInter = New DevComponents.DotNetBar.LabelX()
        Me.lblSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.chkHArealSweep = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblHMethod = New DevComponents.DotNetBar.LabelX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.StatusBarPanel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.StatusBarPanel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.ProgressBar1 = New C1.Win.C1Ribbon.RibbonProgressBar()
        CType(Me.gridWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridHistoryCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridWelgePrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridRelPerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPLTTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udIterate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.chartWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        Me.grpPolyFit.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput.SuspendLayout()
        Me.grpLayerProp.SuspendLayout()
        CType(Me.gridLayerProps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMethod.SuspendLayout()
        Me.grpAverage.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl6.SuspendLayout()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartFFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel16.SuspendLayout()
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl7.SuspendLayout()
        Me.TabControlPanel17.SuspendLayout()
        CType(Me.chartPLT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartPLT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel18.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabPredictionSetup.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.grpConstraints.SuspendLayout()
        CType(Me.gridFacCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel13.SuspendLayout()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel14.SuspendLayout()
        CType(Me.chartPredNpN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel15.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.gridHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.chartHistFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartHistFw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHistMatch.SuspendLayout()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0!
        Me._c1pdf.UseFileCaching = False
        '
        'gridWelge
        '
        Me.gridWelge.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridWelge.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWelge.AutoClipboard = True
        Me.gridWelge.ColumnInfo = "9,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridWelge, Me.ctmnuTable)
        Me.gridWelge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWelge.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridWelge.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridWelge.Location = New System.Drawing.Point(1, 1)
        Me.gridWelge.Name = "gridWelge"
        Me.gridWelge.Rows.Count = 10001
        Me.gridWelge.Rows.DefaultSize = 17
        Me.gridWelge.Size = New System.Drawing.Size(778, 414)
        Me.gridWelge.TabIndex = 300
        Me.gridWelge.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridHistoryCalc
        '
        Me.gridHistoryCalc.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridHistoryCalc.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridHistoryCalc.AutoClipboard = True
        Me.gridHistoryCalc.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridHistoryCalc, Me.ctmnuTable)
        Me.gridHistoryCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridHistoryCalc.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridHistoryCalc.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridHistoryCalc.Location = New System.Drawing.Point(1, 1)
        Me.gridHistoryCalc.Name = "gridHistoryCalc"
        Me.gridHistoryCalc.Rows.Count = 41
        Me.gridHistoryCalc.Rows.DefaultSize = 17
        Me.gridHistoryCalc.Size = New System.Drawing.Size(561, 520)
        Me.gridHistoryCalc.TabIndex = 198
        Me.gridHistoryCalc.Visible = False
        Me.gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridWelgePrediction
        '
        Me.gridWelgePrediction.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridWelgePrediction.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWelgePrediction.AutoClipboard = True
        Me.gridWelgePrediction.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridWelgePrediction, Me.ctmnuTable)
        Me.gridWelgePrediction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWelgePrediction.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridWelgePrediction.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridWelgePrediction.Location = New System.Drawing.Point(1, 1)
        Me.gridWelgePrediction.Name = "gridWelgePrediction"
        Me.gridWelgePrediction.Rows.Count = 41
        Me.gridWelgePrediction.Rows.DefaultSize = 17
        Me.gridWelgePrediction.Size = New System.Drawing.Size(816, 559)
        Me.gridWelgePrediction.TabIndex = 199
        Me.gridWelgePrediction.Visible = False
        Me.gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridRelPerm
        '
        Me.gridRelPerm.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridRelPerm.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridRelPerm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridRelPerm.AutoClipboard = True
        Me.gridRelPerm.ColumnInfo = "5,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridRelPerm, Me.ctmnuTable)
        Me.gridRelPerm.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridRelPerm.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRelPerm.Location = New System.Drawing.Point(11, 14)
        Me.gridRelPerm.Name = "gridRelPerm"
        Me.gridRelPerm.Rows.Count = 10001
        Me.gridRelPerm.Rows.DefaultSize = 17
        Me.gridRelPerm.Size = New System.Drawing.Size(325, 556)
        Me.gridRelPerm.TabIndex = 299
        Me.gridRelPerm.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridPLTTable
        '
        Me.gridPLTTable.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridPLTTable.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridPLTTable.AutoClipboard = True
        Me.gridPLTTable.ColumnInfo = "8,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridPLTTable, Me.ctmnuTable)
        Me.gridPLTTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPLTTable.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridPLTTable.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridPLTTable.Location = New System.Drawing.Point(1, 1)
        Me.gridPLTTable.Name = "gridPLTTable"
        Me.gridPLTTable.Rows.Count = 10001
        Me.gridPLTTable.Rows.DefaultSize = 17
        Me.gridPLTTable.Size = New System.Drawing.Size(464, 511)
        Me.gridPLTTable.TabIndex = 301
        Me.gridPLTTable.Visible = False
        Me.gridPLTTable.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon)
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtLength
        '
        Me.txtLength.AcceptsReturn = True
        Me.txtLength.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtLength.Border.Class = "TextBoxBorder"
        Me.txtLength.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLength.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLength.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtLength, True)
        Me.txtLength.Location = New System.Drawing.Point(150, 154)
        Me.txtLength.MaxLength = 0
        Me.txtLength.Name = "txtLength"
        Me.txtLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLength.Size = New System.Drawing.Size(80, 20)
        Me.txtLength.TabIndex = 9
        '
        'txtQi
        '
        Me.txtQi.AcceptsReturn = True
        Me.txtQi.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtQi.Border.Class = "TextBoxBorder"
        Me.txtQi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtQi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtQi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQi, True)
        Me.txtQi.Location = New System.Drawing.Point(150, 229)
        Me.txtQi.MaxLength = 0
        Me.txtQi.Name = "txtQi"
        Me.txtQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQi.Size = New System.Drawing.Size(80, 20)
        Me.txtQi.TabIndex = 12
        '
        'txtDip
        '
        Me.txtDip.AcceptsReturn = True
        Me.txtDip.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtDip.Border.Class = "TextBoxBorder"
        Me.txtDip.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDip, True)
        Me.txtDip.Location = New System.Drawing.Point(150, 204)
        Me.txtDip.MaxLength = 0
        Me.txtDip.Name = "txtDip"
        Me.txtDip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDip.Size = New System.Drawing.Size(80, 20)
        Me.txtDip.TabIndex = 11
        '
        'txtWidth
        '
        Me.txtWidth.AcceptsReturn = True
        Me.txtWidth.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWidth.Border.Class = "TextBoxBorder"
        Me.txtWidth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWidth, True)
        Me.txtWidth.Location = New System.Drawing.Point(150, 179)
        Me.txtWidth.MaxLength = 0
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWidth.Size = New System.Drawing.Size(80, 20)
        Me.txtWidth.TabIndex = 10
        '
        'cboWatDensityRC
        '
        Me.cboWatDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWatDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboWatDensityRC, True)
        Me.cboWatDensityRC.ItemHeight = 14
        Me.cboWatDensityRC.Location = New System.Drawing.Point(150, 29)
        Me.cboWatDensityRC.Name = "cboWatDensityRC"
        Me.cboWatDensityRC.Size = New System.Drawing.Size(85, 20)
        Me.cboWatDensityRC.TabIndex = 3
        '
        'cboOilDensityRC
        '
        Me.cboOilDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOilDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboOilDensityRC, True)
        Me.cboOilDensityRC.ItemHeight = 14
        Me.cboOilDensityRC.Location = New System.Drawing.Point(150, 4)
        Me.cboOilDensityRC.Name = "cboOilDensityRC"
        Me.cboOilDensityRC.Size = New System.Drawing.Size(85, 20)
        Me.cboOilDensityRC.TabIndex = 1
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
        Me.txtWatDens.Location = New System.Drawing.Point(90, 29)
        Me.txtWatDens.MaxLength = 0
        Me.txtWatDens.Name = "txtWatDens"
        Me.txtWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatDens.Size = New System.Drawing.Size(55, 20)
        Me.txtWatDens.TabIndex = 2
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
        Me.txtOilDens.Location = New System.Drawing.Point(90, 4)
        Me.txtOilDens.MaxLength = 0
        Me.txtOilDens.Name = "txtOilDens"
        Me.txtOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilDens.Size = New System.Drawing.Size(55, 20)
        Me.txtOilDens.TabIndex = 0
        '
        'txtMuw
        '
        Me.txtMuw.AcceptsReturn = True
        Me.txtMuw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtMuw.Border.Class = "TextBoxBorder"
        Me.txtMuw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMuw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMuw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMuw, True)
        Me.txtMuw.Location = New System.Drawing.Point(150, 79)
        Me.txtMuw.MaxLength = 0
        Me.txtMuw.Name = "txtMuw"
        Me.txtMuw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMuw.Size = New System.Drawing.Size(80, 20)
        Me.txtMuw.TabIndex = 5
        '
        'txtMuo
        '
        Me.txtMuo.AcceptsReturn = True
        Me.txtMuo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtMuo.Border.Class = "TextBoxBorder"
        Me.txtMuo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMuo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMuo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMuo, True)
        Me.txtMuo.Location = New System.Drawing.Point(150, 54)
        Me.txtMuo.MaxLength = 0
        Me.txtMuo.Name = "txtMuo"
        Me.txtMuo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMuo.Size = New System.Drawing.Size(80, 20)
        Me.txtMuo.TabIndex = 4
        '
        'txtBw
        '
        Me.txtBw.AcceptsReturn = True
        Me.txtBw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBw.Border.Class = "TextBoxBorder"
        Me.txtBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBw, True)
        Me.txtBw.Location = New System.Drawing.Point(150, 129)
        Me.txtBw.MaxLength = 0
        Me.txtBw.Name = "txtBw"
        Me.txtBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBw.Size = New System.Drawing.Size(80, 20)
        Me.txtBw.TabIndex = 7
        '
        'txtBo
        '
        Me.txtBo.AcceptsReturn = True
        Me.txtBo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBo.Border.Class = "TextBoxBorder"
        Me.txtBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(150, 104)
        Me.txtBo.MaxLength = 0
        Me.txtBo.Name = "txtBo"
        Me.txtBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBo.Size = New System.Drawing.Size(80, 20)
        Me.txtBo.TabIndex = 6
        '
        'cboLayerMethod
        '
        Me.cboLayerMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayerMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayerMethod, True)
        Me.cboLayerMethod.ItemHeight = 14
        Me.cboLayerMethod.Location = New System.Drawing.Point(176, 9)
        Me.cboLayerMethod.Name = "cboLayerMethod"
        Me.cboLayerMethod.Size = New System.Drawing.Size(296, 20)
        Me.cboLayerMethod.TabIndex = 0
        '
        'txtSectorSTOOIP
        '
        Me.txtSectorSTOOIP.AcceptsReturn = True
        Me.txtSectorSTOOIP.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSectorSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtSectorSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSectorSTOOIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSectorSTOOIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSectorSTOOIP, True)
        Me.txtSectorSTOOIP.Location = New System.Drawing.Point(150, 204)
        Me.txtSectorSTOOIP.MaxLength = 0
        Me.txtSectorSTOOIP.Name = "txtSectorSTOOIP"
        Me.txtSectorSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSectorSTOOIP.Size = New System.Drawing.Size(80, 20)
        Me.txtSectorSTOOIP.TabIndex = 9
        '
        'txtGravity
        '
        Me.txtGravity.AcceptsReturn = True
        Me.txtGravity.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtGravity.Border.Class = "TextBoxBorder"
        Me.txtGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGravity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGravity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGravity, True)
        Me.txtGravity.Location = New System.Drawing.Point(150, 182)
        Me.txtGravity.MaxLength = 0
        Me.txtGravity.Name = "txtGravity"
        Me.txtGravity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGravity.Size = New System.Drawing.Size(80, 20)
        Me.txtGravity.TabIndex = 8
        '
        'txtMobility
        '
        Me.txtMobility.AcceptsReturn = True
        Me.txtMobility.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtMobility.Border.Class = "TextBoxBorder"
        Me.txtMobility.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMobility.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobility, True)
        Me.txtMobility.Location = New System.Drawing.Point(150, 160)
        Me.txtMobility.MaxLength = 0
        Me.txtMobility.Name = "txtMobility"
        Me.txtMobility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMobility.Size = New System.Drawing.Size(80, 20)
        Me.txtMobility.TabIndex = 7
        '
        'txthEPkrw
        '
        Me.txthEPkrw.AcceptsReturn = True
        Me.txthEPkrw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthEPkrw.Border.Class = "TextBoxBorder"
        Me.txthEPkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthEPkrw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthEPkrw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthEPkrw, True)
        Me.txthEPkrw.Location = New System.Drawing.Point(150, 138)
        Me.txthEPkrw.MaxLength = 0
        Me.txthEPkrw.Name = "txthEPkrw"
        Me.txthEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthEPkrw.Size = New System.Drawing.Size(80, 20)
        Me.txthEPkrw.TabIndex = 6
        '
        'txthEPkro
        '
        Me.txthEPkro.AcceptsReturn = True
        Me.txthEPkro.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthEPkro.Border.Class = "TextBoxBorder"
        Me.txthEPkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthEPkro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthEPkro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthEPkro, True)
        Me.txthEPkro.Location = New System.Drawing.Point(150, 116)
        Me.txthEPkro.MaxLength = 0
        Me.txthEPkro.Name = "txthEPkro"
        Me.txthEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthEPkro.Size = New System.Drawing.Size(80, 20)
        Me.txthEPkro.TabIndex = 5
        '
        'txthSor
        '
        Me.txthSor.AcceptsReturn = True
        Me.txthSor.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthSor.Border.Class = "TextBoxBorder"
        Me.txthSor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthSor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthSor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthSor, True)
        Me.txthSor.Location = New System.Drawing.Point(150, 94)
        Me.txthSor.MaxLength = 0
        Me.txthSor.Name = "txthSor"
        Me.txthSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthSor.Size = New System.Drawing.Size(80, 20)
        Me.txthSor.TabIndex = 4
        '
        'txthSwc
        '
        Me.txthSwc.AcceptsReturn = True
        Me.txthSwc.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthSwc.Border.Class = "TextBoxBorder"
        Me.txthSwc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthSwc, True)
        Me.txthSwc.Location = New System.Drawing.Point(150, 72)
        Me.txthSwc.MaxLength = 0
        Me.txthSwc.Name = "txthSwc"
        Me.txthSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthSwc.Size = New System.Drawing.Size(80, 20)
        Me.txthSwc.TabIndex = 3
        '
        'txthPermeability
        '
        Me.txthPermeability.AcceptsReturn = True
        Me.txthPermeability.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthPermeability.Border.Class = "TextBoxBorder"
        Me.txthPermeability.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthPermeability.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthPermeability.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthPermeability, True)
        Me.txthPermeability.Location = New System.Drawing.Point(150, 50)
        Me.txthPermeability.MaxLength = 0
        Me.txthPermeability.Name = "txthPermeability"
        Me.txthPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthPermeability.Size = New System.Drawing.Size(80, 20)
        Me.txthPermeability.TabIndex = 2
        '
        'txthPorosity
        '
        Me.txthPorosity.AcceptsReturn = True
        Me.txthPorosity.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthPorosity.Border.Class = "TextBoxBorder"
        Me.txthPorosity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthPorosity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthPorosity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthPorosity, True)
        Me.txthPorosity.Location = New System.Drawing.Point(150, 28)
        Me.txthPorosity.MaxLength = 0
        Me.txthPorosity.Name = "txthPorosity"
        Me.txthPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthPorosity.Size = New System.Drawing.Size(80, 20)
        Me.txthPorosity.TabIndex = 1
        '
        'txthThickness
        '
        Me.txthThickness.AcceptsReturn = True
        Me.txthThickness.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txthThickness.Border.Class = "TextBoxBorder"
        Me.txthThickness.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txthThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txthThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txthThickness, True)
        Me.txthThickness.Location = New System.Drawing.Point(150, 6)
        Me.txthThickness.MaxLength = 0
        Me.txthThickness.Name = "txthThickness"
        Me.txthThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txthThickness.Size = New System.Drawing.Size(80, 20)
        Me.txthThickness.TabIndex = 0
        '
        'udIterate
        '
        Me.udIterate.DecimalPlaces = 2
        Me.Highlighter1.SetHighlightOnFocus(Me.udIterate, True)
        Me.udIterate.Location = New System.Drawing.Point(120, 25)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
