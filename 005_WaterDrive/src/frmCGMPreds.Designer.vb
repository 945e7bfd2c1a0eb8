Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCGMPreds))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.btnSaveChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem18 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel()
        Me.barChartTime = New DevComponents.DotNetBar.Bar()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMarkerSizeRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem19 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel19 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartBaseWORRecovery = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartWOR = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWORAxis = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinear = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLog = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl6 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl7 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridCombinedResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem17 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem16 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpStart = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtTimeInterference = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTimeInterference = New DevComponents.DotNetBar.LabelX()
        Me.lblQwiInter = New DevComponents.DotNetBar.LabelX()
        Me.txtQwiInter = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gridInterference = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem12 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpFillup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblWiBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.txtWiBreakthrough = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblNpBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.lblTimeBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.txtNpBreakthrough = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblEaBT = New DevComponents.DotNetBar.LabelX()
        Me.lblQoiBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.txtEaBT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQoiBreakthrough = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQwiBreakthrough = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblQwiBreakthrough = New DevComponents.DotNetBar.LabelX()
        Me.txtTimeBreakthrough = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gridBreakthrough = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem14 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpInterference = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtQwi_fu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblQwi_fu = New DevComponents.DotNetBar.LabelX()
        Me.lblEafu = New DevComponents.DotNetBar.LabelX()
        Me.txtEafu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblWif = New DevComponents.DotNetBar.LabelX()
        Me.txtWif = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTimeFillup = New DevComponents.DotNetBar.LabelX()
        Me.txtQwiFillup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTimeFillup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblConductRatio = New DevComponents.DotNetBar.LabelX()
        Me.lblQwiFillup = New DevComponents.DotNetBar.LabelX()
        Me.txtConductRatio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem13 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridPostBreakthrough = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem15 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblMobility = New DevComponents.DotNetBar.LabelX()
        Me.txtSwbar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMobility = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSwbar = New DevComponents.DotNetBar.LabelX()
        Me.lblBTSwbarMobility = New DevComponents.DotNetBar.LabelX()
        Me.txtBTSwbarMobility = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridCombinedLayerResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartSimpleProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartCRates = New DevComponents.DotNetBar.Bar()
        Me.cboPredictionChart = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnMarkerSizeCRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartCRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartCRates = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartWORRecovery = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartCWOR = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeCWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartCWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartCWOR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWORAxisC = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinearC = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLogC = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblLayerSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.txtLayerSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.txtCoreyNw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyStartTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyFillupTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyPostBreakTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyBaseCombinedTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyCombinedTable = New DevComponents.DotNetBar.ButtonItem()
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
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl8 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel20 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblCoreyNo = New DevComponents.DotNetBar.LabelX()
        Me.lblCoreyNw = New DevComponents.DotNetBar.LabelX()
        Me.txtCoreyNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabRelPermCorey = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel21 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gridRelPerms = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabRelPermTable = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.rdoRelPerm2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoRelPerm1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartRelPerm = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpBaseLayer = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtThickness = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblThickness = New DevComponents.DotNetBar.LabelX()
        Me.lblPermeability = New DevComponents.DotNetBar.LabelX()
        Me.txtPorosity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPorosity = New DevComponents.DotNetBar.LabelX()
        Me.txtPermeability = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblkro = New DevComponents.DotNetBar.LabelX()
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtDP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblDP = New DevComponents.DotNetBar.LabelX()
        Me.txtNpFillup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblDistinjprod = New DevComponents.DotNetBar.LabelX()
        Me.lblNpFillup = New DevComponents.DotNetBar.LabelX()
        Me.lblSg = New DevComponents.DotNetBar.LabelX()
        Me.txtkrw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSg = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblkrw = New DevComponents.DotNetBar.LabelX()
        Me.lblSwc = New DevComponents.DotNetBar.LabelX()
        Me.txtkro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSor = New DevComponents.DotNetBar.LabelX()
        Me.txtUw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblUw = New DevComponents.DotNetBar.LabelX()
        Me.txtrei = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblrei = New DevComponents.DotNetBar.LabelX()
        Me.lblUo = New DevComponents.DotNetBar.LabelX()
        Me.txtDistinjprod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWellRadius = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.lblWellRadius = New DevComponents.DotNetBar.LabelX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.lblArea = New DevComponents.DotNetBar.LabelX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblSStartDate = New DevComponents.DotNetBar.LabelX()
        Me.lblSEndDate = New DevComponents.DotNetBar.LabelX()
        Me.cboReport = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblReport = New DevComponents.DotNetBar.LabelX()
        Me.udNumLayers = New System.Windows.Forms.NumericUpDown()
        Me.lblNumLayers = New DevComponents.DotNetBar.LabelX()
        Me.gridLayerInput = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.chartBaseProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabControlPanel18.SuspendLayout()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel19.SuspendLayout()
        CType(Me.chartBaseWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartWOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl6.SuspendLayout()
        Me.TabControlPanel16.SuspendLayout()
        CType(Me.TabControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl7.SuspendLayout()
        Me.TabControlPanel17.SuspendLayout()
        CType(Me.gridCombinedResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel12.SuspendLayout()
        Me.grpStart.SuspendLayout()
        CType(Me.gridInterference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel14.SuspendLayout()
        Me.grpFillup.SuspendLayout()
        CType(Me.gridBreakthrough, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel13.SuspendLayout()
        Me.grpInterference.SuspendLayout()
        Me.TabControlPanel15.SuspendLayout()
        CType(Me.gridPostBreakthrough, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel7.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.gridCombinedLayerResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.chartSimpleProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartCRates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.chartWORRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartCWOR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.TabControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl8.SuspendLayout()
        Me.TabControlPanel20.SuspendLayout()
        Me.TabControlPanel21.SuspendLayout()
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseLayer.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udNumLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLayerInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartBaseProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSaveChartRates
        '
        Me.btnSaveChartRates.ImageIndex = 2
        Me.btnSaveChartRates.Name = "btnSaveChartRates"
        Me.btnSaveChartRates.Text = "ButtonItem10"
        Me.btnSaveChartRates.Tooltip = "Save Chart to File"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(574, 576)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        '
        'TabItem18
        '
        Me.TabItem18.AttachedControl = Me.TabControlPanel18
        Me.TabItem18.Name = "TabItem18"
        Me.TabItem18.Text = "Chart Rates v's Time"
        '
        'TabControlPanel18
        '
        Me.TabControlPanel18.Controls.Add(Me.chartBaseProfile)
        Me.TabControlPanel18.Controls.Add(Me.barChartTime)
        Me.TabControlPanel18.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel18.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel18.Size = New System.Drawing.Size(753, 402)
        Me.TabControlPanel18.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel18.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel18.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel18.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel18.Style.GradientAngle = 90
        Me.TabControlPanel18.TabIndex = 2
        Me.TabControlPanel18.TabItem = Me.TabItem18
        '
        'barChartTime
        '
        Me.barChartTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartTime.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartTime.Images = Me.ImageList2
        Me.barChartTime.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeRates, Me.btnCopyChartRates, Me.btnSaveChartRates})
        Me.barChartTime.Location = New System.Drawing.Point(1, 1)
        Me.barChartTime.Name = "barChartTime"
        Me.barChartTime.Size = New System.Drawing.Size(751, 25)
        Me.barChartTime.Stretch = True
        Me.barChartTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartTime.TabIndex = 7
        Me.barChartTime.TabStop = False
        Me.barChartTime.Text = "Bar1"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "smallShortcut.png")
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
        Me.ImageList2.Images.SetKeyName(11, "pdf.png")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        '
        'btnMarkerSizeRates
        '
        Me.btnMarkerSizeRates.Icon = CType(resources.GetObject("btnMarkerSizeRates.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeRates.Name = "btnMarkerSizeRates"
        Me.btnMarkerSizeRates.Text = "ButtonItem1"
        Me.btnMarkerSizeRates.Tooltip = "Change Marker Size"
        '
        'btnCopyChartRates
        '
        Me.btnCopyChartRates.BeginGroup = True
        Me.btnCopyChartRates.ImageIndex = 5
        Me.btnCopyChartRates.Name = "btnCopyChartRates"
        Me.btnCopyChartRates.Text = "ButtonItem9"
        Me.btnCopyChartRates.Tooltip = "Copy Chart to Clipboard"
        '
        'TabItem19
        '
        Me.TabItem19.AttachedControl = Me.TabControlPanel19
        Me.TabItem19.Name = "TabItem19"
        Me.TabItem19.Text = "Chart WOR v's Recovery Factor"
        '
        'TabControlPanel19
        '
        Me.TabControlPanel19.Controls.Add(Me.chartBaseWORRecovery)
        Me.TabControlPanel19.Controls.Add(Me.barChartWOR)
        Me.TabControlPanel19.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel19.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel19.Name = "TabControlPanel19"
        Me.TabControlPanel19.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel19.Size = New System.Drawing.Size(753, 402)
        Me.TabControlPanel19.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel19.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel19.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel19.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel19.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel19.Style.GradientAngle = 90
        Me.TabControlPanel19.TabIndex = 3
        Me.TabControlPanel19.TabItem = Me.TabItem19
        '
        'chartBaseWORRecovery
        '
        Me.chartBaseWORRecovery.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.chartBaseWORRecovery.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chartBaseWORRecovery.Legends.Add(Legend1)
        Me.chartBaseWORRecovery.Location = New System.Drawing.Point(2, 32)
        Me.chartBaseWORRecovery.Name = "chartBaseWORRecovery"
        Me.chartBaseWORRecovery.Size = New System.Drawing.Size(748, 366)
        Me.chartBaseWORRecovery.TabIndex = 12
        Me.chartBaseWORRecovery.Text = "Chart1"
        '
        'barChartWOR
        '
        Me.barChartWOR.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartWOR.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartWOR.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartWOR.Images = Me.ImageList2
        Me.barChartWOR.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeWOR, Me.btnCopyChartWOR, Me.btnSaveChartWOR, Me.btnWORAxis})
        Me.barChartWOR.Location = New System.Drawing.Point(1, 1)
        Me.barChartWOR.Name = "barChartWOR"
        Me.barChartWOR.Size = New System.Drawing.Size(751, 25)
        Me.barChartWOR.Stretch = True
        Me.barChartWOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartWOR.TabIndex = 8
        Me.barChartWOR.TabStop = False
        Me.barChartWOR.Text = "Bar1"
        '
        'btnMarkerSizeWOR
        '
        Me.btnMarkerSizeWOR.Icon = CType(resources.GetObject("btnMarkerSizeWOR.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeWOR.Name = "btnMarkerSizeWOR"
        Me.btnMarkerSizeWOR.Text = "ButtonItem1"
        Me.btnMarkerSizeWOR.Tooltip = "Change Marker Size"
        '
        'btnCopyChartWOR
        '
        Me.btnCopyChartWOR.BeginGroup = True
        Me.btnCopyChartWOR.ImageIndex = 5
        Me.btnCopyChartWOR.Name = "btnCopyChartWOR"
        Me.btnCopyChartWOR.Text = "ButtonItem9"
        Me.btnCopyChartWOR.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartWOR
        '
        Me.btnSaveChartWOR.ImageIndex = 2
        Me.btnSaveChartWOR.Name = "btnSaveChartWOR"
        Me.btnSaveChartWOR.Text = "ButtonItem10"
        Me.btnSaveChartWOR.Tooltip = "Save Chart to File"
        '
        'btnWORAxis
        '
        Me.btnWORAxis.BeginGroup = True
        Me.btnWORAxis.Name = "btnWORAxis"
        Me.btnWORAxis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinear, Me.btnYAxisLog})
        Me.btnWORAxis.Text = "Set WOR Chart Y Axis Type"
        '
        'btnYAxisLinear
        '
        Me.btnYAxisLinear.Name = "btnYAxisLinear"
        Me.btnYAxisLinear.Text = "Linear Y Axis"
        '
        'btnYAxisLog
        '
        Me.btnYAxisLog.Name = "btnYAxisLog"
        Me.btnYAxisLog.Text = "Logarithmic Y Axis"
        '
        'TabControl6
        '
        Me.TabControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl6.BackColor = System.Drawing.Color.Transparent
        Me.TabControl6.CanReorderTabs = True
        Me.TabControl6.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl6.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl6.Controls.Add(Me.TabControlPanel16)
        Me.TabControl6.Controls.Add(Me.TabControlPanel12)
        Me.TabControl6.Controls.Add(Me.TabControlPanel14)
        Me.TabControl6.Controls.Add(Me.TabControlPanel13)
        Me.TabControl6.Controls.Add(Me.TabControlPanel15)
        Me.TabControl6.Location = New System.Drawing.Point(1, 41)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl6.SelectedTabIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(755, 448)
        Me.TabControl6.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.TabControl6.TabIndex = 66
        Me.TabControl6.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl6.Tabs.Add(Me.TabItem12)
        Me.TabControl6.Tabs.Add(Me.TabItem13)
        Me.TabControl6.Tabs.Add(Me.TabItem14)
        Me.TabControl6.Tabs.Add(Me.TabItem15)
        Me.TabControl6.Tabs.Add(Me.TabItem16)
        Me.TabControl6.Text = "TabControl6"
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.TabControl7)
        Me.TabControlPanel16.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel16.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel16.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel16.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel16.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel16.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel16.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel16.Style.GradientAngle = 90
        Me.TabControlPanel16.TabIndex = 5
        Me.TabControlPanel16.TabItem = Me.TabItem16
        '
        'TabControl7
        '
        Me.TabControl7.CanReorderTabs = True
        Me.TabControl7.Controls.Add(Me.TabControlPanel18)
        Me.TabControl7.Controls.Add(Me.TabControlPanel19)
        Me.TabControl7.Controls.Add(Me.TabControlPanel17)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(1, 1)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl7.SelectedTabIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(753, 424)
        Me.TabControl7.Style = DevComponents.DotNetBar.eTabStripStyle.SimulatedTheme
        Me.TabControl7.TabIndex = 0
        Me.TabControl7.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl7.Tabs.Add(Me.TabItem17)
        Me.TabControl7.Tabs.Add(Me.TabItem18)
        Me.TabControl7.Tabs.Add(Me.TabItem19)
        Me.TabControl7.Text = "TabControl7"
        '
        'TabControlPanel17
        '
        Me.TabControlPanel17.Controls.Add(Me.gridCombinedResults)
        Me.TabControlPanel17.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel17.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel17.Size = New System.Drawing.Size(753, 402)
        Me.TabControlPanel17.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel17.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel17.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel17.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel17.Style.GradientAngle = 90
        Me.TabControlPanel17.TabIndex = 1
        Me.TabControlPanel17.TabItem = Me.TabItem17
        '
        'gridCombinedResults
        '
        Me.gridCombinedResults.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridCombinedResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridCombinedResults.AutoClipboard = True
        Me.gridCombinedResults.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridCombinedResults, Me.ctmnuTable)
        Me.gridCombinedResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridCombinedResults.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.gridCombinedResults.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridCombinedResults.Location = New System.Drawing.Point(1, 1)
        Me.gridCombinedResults.Name = "gridCombinedResults"
        Me.gridCombinedResults.Rows.Count = 1001
        Me.gridCombinedResults.Rows.DefaultSize = 17
        Me.gridCombinedResults.Size = New System.Drawing.Size(751, 400)
        Me.gridCombinedResults.TabIndex = 83
        Me.gridCombinedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem17
        '
        Me.TabItem17.AttachedControl = Me.TabControlPanel17
        Me.TabItem17.Name = "TabItem17"
        Me.TabItem17.Text = "Results Table"
        '
        'TabItem16
        '
        Me.TabItem16.AttachedControl = Me.TabControlPanel16
        Me.TabItem16.Name = "TabItem16"
        Me.TabItem16.Text = "Combined"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.grpStart)
        Me.TabControlPanel12.Controls.Add(Me.gridInterference)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 1
        Me.TabControlPanel12.TabItem = Me.TabItem12
        '
        'grpStart
        '
        Me.grpStart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpStart.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpStart.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpStart.Controls.Add(Me.txtTimeInterference)
        Me.grpStart.Controls.Add(Me.lblTimeInterference)
        Me.grpStart.Controls.Add(Me.lblQwiInter)
        Me.grpStart.Controls.Add(Me.txtQwiInter)
        Me.grpStart.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpStart.Location = New System.Drawing.Point(4, 10)
        Me.grpStart.Name = "grpStart"
        Me.grpStart.Size = New System.Drawing.Size(746, 59)
        '
        '
        '
        Me.grpStart.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpStart.Style.BackColorGradientAngle = 90
        Me.grpStart.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpStart.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpStart.Style.BorderBottomWidth = 1
        Me.grpStart.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpStart.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpStart.Style.BorderLeftWidth = 1
        Me.grpStart.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpStart.Style.BorderRightWidth = 1
        Me.grpStart.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpStart.Style.BorderTopWidth = 1
        Me.grpStart.Style.CornerDiameter = 4
        Me.grpStart.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpStart.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpStart.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpStart.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpStart.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpStart.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpStart.TabIndex = 80
        Me.grpStart.Text = "Start to Interference"
        '
        'txtTimeInterference
        '
        '
        '
        '
        Me.txtTimeInterference.Border.Class = "TextBoxBorder"
        Me.txtTimeInterference.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeInterference, True)
        Me.txtTimeInterference.Location = New System.Drawing.Point(283, 9)
        Me.txtTimeInterference.Name = "txtTimeInterference"
        Me.txtTimeInterference.Size = New System.Drawing.Size(80, 20)
        Me.txtTimeInterference.TabIndex = 66
        '
        'lblTimeInterference
        '
        '
        '
        '
        Me.lblTimeInterference.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeInterference.Location = New System.Drawing.Point(57, 9)
        Me.lblTimeInterference.Name = "lblTimeInterference"
        Me.lblTimeInterference.PaddingRight = 2
        Me.lblTimeInterference.Size = New System.Drawing.Size(220, 20)
        Me.lblTimeInterference.TabIndex = 67
        Me.lblTimeInterference.Text = "Time to interference [days]"
        Me.lblTimeInterference.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQwiInter
        '
        '
        '
        '
        Me.lblQwiInter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQwiInter.Location = New System.Drawing.Point(373, 9)
        Me.lblQwiInter.Name = "lblQwiInter"
        Me.lblQwiInter.PaddingRight = 2
        Me.lblQwiInter.Size = New System.Drawing.Size(220, 20)
        Me.lblQwiInter.TabIndex = 69
        Me.lblQwiInter.Text = "Water injection rate at interference [bbl/d]"
        Me.lblQwiInter.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtQwiInter
        '
        '
        '
        '
        Me.txtQwiInter.Border.Class = "TextBoxBorder"
        Me.txtQwiInter.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQwiInter, True)
        Me.txtQwiInter.Location = New System.Drawing.Point(598, 9)
        Me.txtQwiInter.Name = "txtQwiInter"
        Me.txtQwiInter.Size = New System.Drawing.Size(80, 20)
        Me.txtQwiInter.TabIndex = 68
        '
        'gridInterference
        '
        Me.gridInterference.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridInterference.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridInterference.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridInterference.AutoClipboard = True
        Me.gridInterference.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridInterference, Me.ctmnuTable)
        Me.gridInterference.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.gridInterference.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridInterference.Location = New System.Drawing.Point(4, 77)
        Me.gridInterference.Name = "gridInterference"
        Me.gridInterference.Rows.Count = 1001
        Me.gridInterference.Rows.DefaultSize = 17
        Me.gridInterference.Size = New System.Drawing.Size(747, 345)
        Me.gridInterference.TabIndex = 79
        Me.gridInterference.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabItem12
        '
        Me.TabItem12.AttachedControl = Me.TabControlPanel12
        Me.TabItem12.Name = "TabItem12"
        Me.TabItem12.Text = "Start to Interference"
        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.grpFillup)
        Me.TabControlPanel14.Controls.Add(Me.gridBreakthrough)
        Me.TabControlPanel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel14.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel14.Size = New System.Drawing.Size(755, 426)
        Me.TabControlPanel14.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel14.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel14.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel14.Style.GradientAngle = 90
        Me.TabControlPanel14.TabIndex = 3
        Me.TabControlPanel14.TabItem = Me.TabItem14
        '
        'grpFillup
        '
        Me.grpFillup.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpFillup.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpFillup.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpFillup.Controls.Add(Me.lblWiBreakthrough)
        Me.grpFillup.Controls.Add(Me.txtWiBreakthrough)
        Me.grpFillup.Controls.Add(Me.lblNpBreakthrough)
        Me.grpFillup.Controls.Add(Me.lblTimeBreakthrough)
        Me.grpFillup.Controls.Add(Me.txtNpBreakthrough)
        Me.grpFillup.Controls.Add(Me.lblEaBT)
        Me.grpFillup.Controls.Add(Me.lblQoiBreakthrough)
        Me.grpFillup.Controls.Add(Me.txtEaBT)
        Me.grpFillup.Controls.Add(Me.txtQoiBreakthrough)
        Me.grpFillup.Controls.Add(Me.txtQwiBreakthrough)
        Me.grpFillup.Controls.Add(Me.lblQwiBreakthrough)
        Me.grpFillup.Controls.Add(Me.txtTimeBreakthrough)
        Me.grpFillup.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpFillup.Location = New System.Drawing.Point(4, 10)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
