Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblH2Sb = New DevComponents.DotNetBar.LabelX
        Me.Label2 = New DevComponents.DotNetBar.LabelX
        Me.lblC02b = New DevComponents.DotNetBar.LabelX
        Me.lblC1 = New DevComponents.DotNetBar.LabelX
        Me.lblN2b = New DevComponents.DotNetBar.LabelX
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.lblC7b = New DevComponents.DotNetBar.LabelX
        Me.lblC2 = New DevComponents.DotNetBar.LabelX
        Me.lblC6b = New DevComponents.DotNetBar.LabelX
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.lbliC5b = New DevComponents.DotNetBar.LabelX
        Me.lblC3 = New DevComponents.DotNetBar.LabelX
        Me.lblC5b = New DevComponents.DotNetBar.LabelX
        Me.txtC3 = New System.Windows.Forms.TextBox
        Me.lbliC4b = New DevComponents.DotNetBar.LabelX
        Me.lblC4 = New DevComponents.DotNetBar.LabelX
        Me.lblC4b = New DevComponents.DotNetBar.LabelX
        Me.txtC4 = New System.Windows.Forms.TextBox
        Me.lblC3b = New DevComponents.DotNetBar.LabelX
        Me.lbliC4 = New DevComponents.DotNetBar.LabelX
        Me.lblC2b = New DevComponents.DotNetBar.LabelX
        Me.txtiC4 = New System.Windows.Forms.TextBox
        Me.lblC1b = New DevComponents.DotNetBar.LabelX
        Me.lblC5 = New DevComponents.DotNetBar.LabelX
        Me.lblRemainder = New DevComponents.DotNetBar.LabelX
        Me.txtC5 = New System.Windows.Forms.TextBox
        Me.lblTotalMole = New DevComponents.DotNetBar.LabelX
        Me.lbliC5 = New DevComponents.DotNetBar.LabelX
        Me.lblRemainder0 = New DevComponents.DotNetBar.LabelX
        Me.txtiC5 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblC6 = New DevComponents.DotNetBar.LabelX
        Me.lblTotalMole0 = New DevComponents.DotNetBar.LabelX
        Me.txtC6 = New System.Windows.Forms.TextBox
        Me.txtH2S = New System.Windows.Forms.TextBox
        Me.lblC7 = New DevComponents.DotNetBar.LabelX
        Me.lblH2S = New DevComponents.DotNetBar.LabelX
        Me.txtC7 = New System.Windows.Forms.TextBox
        Me.txtCO2 = New System.Windows.Forms.TextBox
        Me.lblN2 = New DevComponents.DotNetBar.LabelX
        Me.lblC02 = New DevComponents.DotNetBar.LabelX
        Me.txtN2 = New System.Windows.Forms.TextBox
        Me.TabComposition = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblC022 = New DevComponents.DotNetBar.LabelX
        Me.lblGasGravityG = New DevComponents.DotNetBar.LabelX
        Me.Label48 = New DevComponents.DotNetBar.LabelX
        Me.txtCO2b = New System.Windows.Forms.TextBox
        Me.txtGasGravity = New System.Windows.Forms.TextBox
        Me.lblH2S2 = New DevComponents.DotNetBar.LabelX
        Me.txtH2Sb = New System.Windows.Forms.TextBox
        Me.lblN22b = New DevComponents.DotNetBar.LabelX
        Me.lblC022b = New DevComponents.DotNetBar.LabelX
        Me.txtN2b = New System.Windows.Forms.TextBox
        Me.lblH2S2b = New DevComponents.DotNetBar.LabelX
        Me.lblN22 = New DevComponents.DotNetBar.LabelX
        Me.TabGravity = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnCalculateGas = New DevComponents.DotNetBar.ButtonX
        Me.lblGasGradient = New DevComponents.DotNetBar.LabelX
        Me.lblGasGradient0 = New DevComponents.DotNetBar.LabelX
        Me.lblGasCompressibilty = New DevComponents.DotNetBar.LabelX
        Me.lblGasCompressibilty0 = New DevComponents.DotNetBar.LabelX
        Me.lblGasViscosity = New DevComponents.DotNetBar.LabelX
        Me.lblGasViscosity0 = New DevComponents.DotNetBar.LabelX
        Me.lblGasGravity = New DevComponents.DotNetBar.LabelX
        Me.lblGasGravity0 = New DevComponents.DotNetBar.LabelX
        Me.lblGasFVF = New DevComponents.DotNetBar.LabelX
        Me.lblGasFVF0 = New DevComponents.DotNetBar.LabelX
        Me.lblExpfactor = New DevComponents.DotNetBar.LabelX
        Me.lblExpfactor0 = New DevComponents.DotNetBar.LabelX
        Me.lblZfactor = New DevComponents.DotNetBar.LabelX
        Me.lblZfactor0 = New DevComponents.DotNetBar.LabelX
        Me.lblPsTr = New DevComponents.DotNetBar.LabelX
        Me.lblPsTr0 = New DevComponents.DotNetBar.LabelX
        Me.lblPsPr = New DevComponents.DotNetBar.LabelX
        Me.lblPsPr0 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lstTemperature = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstPressure = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTemperature = New System.Windows.Forms.TextBox
        Me.lblTemperature = New DevComponents.DotNetBar.LabelX
        Me.txtPressure = New System.Windows.Forms.TextBox
        Me.lblPressure = New DevComponents.DotNetBar.LabelX
        Me.TabOil = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalculateGOR = New DevComponents.DotNetBar.ButtonX
        Me.lstRsSepP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstRsSepT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstRsResT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstRsPb = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridRsCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblAPIGravity2 = New DevComponents.DotNetBar.LabelX
        Me.txtAPIGravity2 = New System.Windows.Forms.TextBox
        Me.lblGasGravity2 = New DevComponents.DotNetBar.LabelX
        Me.txtSepT2 = New System.Windows.Forms.TextBox
        Me.txtGasGravity2 = New System.Windows.Forms.TextBox
        Me.lblSepT2 = New DevComponents.DotNetBar.LabelX
        Me.lblAvgGOR = New DevComponents.DotNetBar.LabelX
        Me.txtSepP2 = New System.Windows.Forms.TextBox
        Me.txtAvgGOR = New System.Windows.Forms.TextBox
        Me.lblSepP2 = New DevComponents.DotNetBar.LabelX
        Me.lblStdGOR = New DevComponents.DotNetBar.LabelX
        Me.txtStdGOR = New System.Windows.Forms.TextBox
        Me.lblResT2 = New DevComponents.DotNetBar.LabelX
        Me.txtResT2 = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.lblPb2 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.txtPb2 = New System.Windows.Forms.TextBox
        Me.TabGOR = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalculateCo = New DevComponents.DotNetBar.ButtonX
        Me.lstCoResP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstCoSepP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstCoSepT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstCoResT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstCoGOR = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridCoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblAPIGravity5 = New DevComponents.DotNetBar.LabelX
        Me.txtAPIGravity5 = New System.Windows.Forms.TextBox
        Me.lblGasGravity5 = New DevComponents.DotNetBar.LabelX
        Me.txtSepT5 = New System.Windows.Forms.TextBox
        Me.txtGasGravity5 = New System.Windows.Forms.TextBox
        Me.lblSepT5 = New DevComponents.DotNetBar.LabelX
        Me.lblResP5 = New DevComponents.DotNetBar.LabelX
        Me.txtSepP5 = New System.Windows.Forms.TextBox
        Me.txtResP5 = New System.Windows.Forms.TextBox
        Me.lblSepP5 = New DevComponents.DotNetBar.LabelX
        Me.lblResT5 = New DevComponents.DotNetBar.LabelX
        Me.txtResT5 = New System.Windows.Forms.TextBox
        Me.lblGOR5 = New DevComponents.DotNetBar.LabelX
        Me.txtGOR5 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtStdCo = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lblStdCo = New DevComponents.DotNetBar.LabelX
        Me.lblAvgCo = New DevComponents.DotNetBar.LabelX
        Me.txtAvgCo = New System.Windows.Forms.TextBox
        Me.TabCo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalculateUo = New DevComponents.DotNetBar.ButtonX
        Me.lstUoPb = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridUoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lstUoResP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblAPIGravity4 = New DevComponents.DotNetBar.LabelX
        Me.lstUoSepP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstUoSepT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblResP4 = New DevComponents.DotNetBar.LabelX
        Me.lstUoResT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtResP4 = New System.Windows.Forms.TextBox
        Me.lstUoGOR = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtStdUo = New System.Windows.Forms.TextBox
        Me.lblResT4 = New DevComponents.DotNetBar.LabelX
        Me.lblStdUo = New DevComponents.DotNetBar.LabelX
        Me.txtResT4 = New System.Windows.Forms.TextBox
        Me.txtAvgUo = New System.Windows.Forms.TextBox
        Me.lblGOR4 = New DevComponents.DotNetBar.LabelX
        Me.lblAvgUo = New DevComponents.DotNetBar.LabelX
        Me.txtGOR4 = New System.Windows.Forms.TextBox
        Me.txtGasGravity4 = New System.Windows.Forms.TextBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.lblGasGravity4 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.txtAPIGravity4 = New System.Windows.Forms.TextBox
        Me.lblPb4 = New DevComponents.DotNetBar.LabelX
        Me.txtPb4 = New System.Windows.Forms.TextBox
        Me.chkUndersaturated2 = New System.Windows.Forms.CheckBox
        Me.txtSepT4 = New System.Windows.Forms.TextBox
        Me.lblSepT4 = New DevComponents.DotNetBar.LabelX
        Me.txtSepP4 = New System.Windows.Forms.TextBox
        Me.lblSepP4 = New DevComponents.DotNetBar.LabelX
        Me.TabMuo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalculateFVF = New DevComponents.DotNetBar.ButtonX
        Me.lstBoPb = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstBoResP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstBoSepP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstBoSepT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstBoResT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstBoGOR = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridBoCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblAPIGravity3 = New DevComponents.DotNetBar.LabelX
        Me.txtAPIGravity3 = New System.Windows.Forms.TextBox
        Me.lblGasGravity3 = New DevComponents.DotNetBar.LabelX
        Me.txtSepT3 = New System.Windows.Forms.TextBox
        Me.txtGasGravity3 = New System.Windows.Forms.TextBox
        Me.lblSepT3 = New DevComponents.DotNetBar.LabelX
        Me.lblAvgBo = New DevComponents.DotNetBar.LabelX
        Me.txtSepP3 = New System.Windows.Forms.TextBox
        Me.txtAvgBo = New System.Windows.Forms.TextBox
        Me.lblSepP3 = New DevComponents.DotNetBar.LabelX
        Me.lblStdBo = New DevComponents.DotNetBar.LabelX
        Me.txtStdBo = New System.Windows.Forms.TextBox
        Me.lblResP3 = New DevComponents.DotNetBar.LabelX
        Me.txtResP3 = New System.Windows.Forms.TextBox
        Me.lblResT3 = New DevComponents.DotNetBar.LabelX
        Me.txtResT3 = New System.Windows.Forms.TextBox
        Me.chkUndersaturated = New System.Windows.Forms.CheckBox
        Me.lblGOR3 = New DevComponents.DotNetBar.LabelX
        Me.txtPb3 = New System.Windows.Forms.TextBox
        Me.txtGOR3 = New System.Windows.Forms.TextBox
        Me.lblPb3 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TabBo = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.btnCalculatePb = New DevComponents.DotNetBar.ButtonX
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lstPbSepP = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstPbSepT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.gridPbCorrelation = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lstPbResT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblAPIGravity1 = New DevComponents.DotNetBar.LabelX
        Me.lstPbGOR = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblStdPb = New DevComponents.DotNetBar.LabelX
        Me.txtStdPb = New System.Windows.Forms.TextBox
        Me.txtAvgPb = New System.Windows.Forms.TextBox
        Me.lblResT1 = New DevComponents.DotNetBar.LabelX
        Me.lblAvgPb = New DevComponents.DotNetBar.LabelX
        Me.txtResT1 = New System.Windows.Forms.TextBox
        Me.txtGasGravity1 = New System.Windows.Forms.TextBox
        Me.lblGOR1 = New DevComponents.DotNetBar.LabelX
        Me.lblGasGravity1 = New DevComponents.DotNetBar.LabelX
        Me.txtGOR1 = New System.Windows.Forms.TextBox
        Me.txtAPIGravity1 = New System.Windows.Forms.TextBox
        Me.txtSepT1 = New System.Windows.Forms.TextBox
        Me.lblSepT1 = New DevComponents.DotNetBar.LabelX
        Me.lblSepP1 = New DevComponents.DotNetBar.LabelX
        Me.txtSepP1 = New System.Windows.Forms.TextBox
        Me.TabPb = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.btnCalculateWater = New DevComponents.DotNetBar.ButtonX
        Me.lblRhow = New DevComponents.DotNetBar.LabelX
        Me.lblRhow0 = New DevComponents.DotNetBar.LabelX
        Me.lblGWR = New DevComponents.DotNetBar.LabelX
        Me.lblGWR0 = New DevComponents.DotNetBar.LabelX
        Me.lblCw = New DevComponents.DotNetBar.LabelX
        Me.lblCw0 = New DevComponents.DotNetBar.LabelX
        Me.lblUw = New DevComponents.DotNetBar.LabelX
        Me.lblUw0 = New DevComponents.DotNetBar.LabelX
        Me.lblBw = New DevComponents.DotNetBar.LabelX
        Me.lblBw0 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.lstTemperatureW = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lstPressureW = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtSalinity = New System.Windows.Forms.TextBox
        Me.lblSalinity = New DevComponents.DotNetBar.LabelX
        Me.txtTemperatureW = New System.Windows.Forms.TextBox
        Me.lblTemperatureW = New DevComponents.DotNetBar.LabelX
        Me.txtPressureW = New System.Windows.Forms.TextBox
        Me.lblPressureW = New DevComponents.DotNetBar.LabelX
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnGas = New DevComponents.DotNetBar.ButtonItem
        Me.btnOil = New DevComponents.DotNetBar.ButtonItem
        Me.btnWater = New DevComponents.DotNetBar.ButtonItem
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem
        Me.PanelOil = New DevComponents.DotNetBar.PanelEx
        Me.PanelBack = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.PanelGas = New DevComponents.DotNetBar.PanelEx
        Me.PanelWater = New DevComponents.DotNetBar.PanelEx
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TabOil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOil.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.gridRsCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.gridCoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.gridUoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.gridBoCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.gridPbCorrelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOil.SuspendLayout()
        Me.PanelBack.SuspendLayout()
        Me.PanelGas.SuspendLayout()
        Me.PanelWater.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = False
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Controls.Add(Me.TabControlPanel7)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(284, 430)
        Me.TabControl1.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl1.TabIndex = 6
        Me.TabControl1.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl1.Tabs.Add(Me.TabComposition)
        Me.TabControl1.Tabs.Add(Me.TabGravity)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.lblH2Sb)
        Me.TabControlPanel6.Controls.Add(Me.Label2)
        Me.TabControlPanel6.Controls.Add(Me.lblC02b)
        Me.TabControlPanel6.Controls.Add(Me.lblC1)
        Me.TabControlPanel6.Controls.Add(Me.lblN2b)
        Me.TabControlPanel6.Controls.Add(Me.txtC1)
        Me.TabControlPanel6.Controls.Add(Me.lblC7b)
        Me.TabControlPanel6.Controls.Add(Me.lblC2)
        Me.TabControlPanel6.Controls.Add(Me.lblC6b)
        Me.TabControlPanel6.Controls.Add(Me.txtC2)
        Me.TabControlPanel6.Controls.Add(Me.lbliC5b)
        Me.TabControlPanel6.Controls.Add(Me.lblC3)
        Me.TabControlPanel6.Controls.Add(Me.lblC5b)
        Me.TabControlPanel6.Controls.Add(Me.txtC3)
        Me.TabControlPanel6.Controls.Add(Me.lbliC4b)
        Me.TabControlPanel6.Controls.Add(Me.lblC4)
        Me.TabControlPanel6.Controls.Add(Me.lblC4b)
        Me.TabControlPanel6.Controls.Add(Me.txtC4)
        Me.TabControlPanel6.Controls.Add(Me.lblC3b)
        Me.TabControlPanel6.Controls.Add(Me.lbliC4)
        Me.TabControlPanel6.Controls.Add(Me.lblC2b)
        Me.TabControlPanel6.Controls.Add(Me.txtiC4)
        Me.TabControlPanel6.Controls.Add(Me.lblC1b)
        Me.TabControlPanel6.Controls.Add(Me.lblC5)
        Me.TabControlPanel6.Controls.Add(Me.lblRemainder)
        Me.TabControlPanel6.Controls.Add(Me.txtC5)
        Me.TabControlPanel6.Controls.Add(Me.lblTotalMole)
        Me.TabControlPanel6.Controls.Add(Me.lbliC5)
        Me.TabControlPanel6.Controls.Add(Me.lblRemainder0)
        Me.TabControlPanel6.Controls.Add(Me.txtiC5)
        Me.TabControlPanel6.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel6.Controls.Add(Me.lblC6)
        Me.TabControlPanel6.Controls.Add(Me.lblTotalMole0)
        Me.TabControlPanel6.Controls.Add(Me.txtC6)
        Me.TabControlPanel6.Controls.Add(Me.txtH2S)
        Me.TabControlPanel6.Controls.Add(Me.lblC7)
        Me.TabControlPanel6.Controls.Add(Me.lblH2S)
        Me.TabControlPanel6.Controls.Add(Me.txtC7)
        Me.TabControlPanel6.Controls.Add(Me.txtCO2)
        Me.TabControlPanel6.Controls.Add(Me.lblN2)
        Me.TabControlPanel6.Controls.Add(Me.lblC02)
        Me.TabControlPanel6.Controls.Add(Me.txtN2)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(284, 408)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.TabComposition
        '
        'lblH2Sb
        '
        Me.lblH2Sb.BackColor = System.Drawing.Color.Transparent
        Me.lblH2Sb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2Sb.Location = New System.Drawing.Point(128, 281)
        Me.lblH2Sb.Name = "lblH2Sb"
        Me.lblH2Sb.Size = New System.Drawing.Size(40, 20)
        Me.lblH2Sb.TabIndex = 140
        Me.lblH2Sb.Text = "H2S"
        Me.lblH2Sb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label2.Location = New System.Drawing.Point(173, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 30)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Composition" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Mole Percent)"
        Me.Label2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC02b
        '
        Me.lblC02b.BackColor = System.Drawing.Color.Transparent
        Me.lblC02b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC02b.Location = New System.Drawing.Point(128, 261)
        Me.lblC02b.Name = "lblC02b"
        Me.lblC02b.Size = New System.Drawing.Size(40, 20)
        Me.lblC02b.TabIndex = 139
        Me.lblC02b.Text = "CO2"
        Me.lblC02b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC1
        '
        Me.lblC1.BackColor = System.Drawing.Color.Transparent
        Me.lblC1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC1.Location = New System.Drawing.Point(23, 51)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(105, 20)
        Me.lblC1.TabIndex = 113
        Me.lblC1.Text = "Methane"
        Me.lblC1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblN2b
        '
        Me.lblN2b.BackColor = System.Drawing.Color.Transparent
        Me.lblN2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN2b.Location = New System.Drawing.Point(128, 241)
        Me.lblN2b.Name = "lblN2b"
        Me.lblN2b.Size = New System.Drawing.Size(40, 20)
        Me.lblN2b.TabIndex = 138
        Me.lblN2b.Text = "N2"
        Me.lblN2b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtC1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC1, True)
        Me.txtC1.Location = New System.Drawing.Point(173, 51)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.Size = New System.Drawing.Size(85, 20)
        Me.txtC1.TabIndex = 0
        '
        'lblC7b
        '
        Me.lblC7b.BackColor = System.Drawing.Color.Transparent
        Me.lblC7b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC7b.Location = New System.Drawing.Point(128, 211)
        Me.lblC7b.Name = "lblC7b"
        Me.lblC7b.Size = New System.Drawing.Size(40, 20)
        Me.lblC7b.TabIndex = 137
        Me.lblC7b.Text = "C7+"
        Me.lblC7b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC2
        '
        Me.lblC2.BackColor = System.Drawing.Color.Transparent
        Me.lblC2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC2.Location = New System.Drawing.Point(23, 71)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(105, 20)
        Me.lblC2.TabIndex = 115
        Me.lblC2.Text = "Ethane"
        Me.lblC2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC6b
        '
        Me.lblC6b.BackColor = System.Drawing.Color.Transparent
        Me.lblC6b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC6b.Location = New System.Drawing.Point(128, 191)
        Me.lblC6b.Name = "lblC6b"
        Me.lblC6b.Size = New System.Drawing.Size(40, 20)
        Me.lblC6b.TabIndex = 136
        Me.lblC6b.Text = "C6"
        Me.lblC6b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtC2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC2, True)
        Me.txtC2.Location = New System.Drawing.Point(173, 71)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.Size = New System.Drawing.Size(85, 20)
        Me.txtC2.TabIndex = 1
        '
        'lbliC5b
        '
        Me.lbliC5b.BackColor = System.Drawing.Color.Transparent
        Me.lbliC5b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC5b.Location = New System.Drawing.Point(128, 171)
        Me.lbliC5b.Name = "lbliC5b"
        Me.lbliC5b.Size = New System.Drawing.Size(40, 20)
        Me.lbliC5b.TabIndex = 135
        Me.lbliC5b.Text = "iC5"
        Me.lbliC5b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC3
        '
        Me.lblC3.BackColor = System.Drawing.Color.Transparent
        Me.lblC3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC3.Location = New System.Drawing.Point(23, 91)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.Size = New System.Drawing.Size(105, 20)
        Me.lblC3.TabIndex = 116
        Me.lblC3.Text = "Propane"
        Me.lblC3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC5b
        '
        Me.lblC5b.BackColor = System.Drawing.Color.Transparent
        Me.lblC5b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC5b.Location = New System.Drawing.Point(128, 151)
        Me.lblC5b.Name = "lblC5b"
        Me.lblC5b.Size = New System.Drawing.Size(40, 20)
        Me.lblC5b.TabIndex = 134
        Me.lblC5b.Text = "C5"
        Me.lblC5b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtC3
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC3, True)
        Me.txtC3.Location = New System.Drawing.Point(173, 91)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.Size = New System.Drawing.Size(85, 20)
        Me.txtC3.TabIndex = 2
        '
        'lbliC4b
        '
        Me.lbliC4b.BackColor = System.Drawing.Color.Transparent
        Me.lbliC4b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC4b.Location = New System.Drawing.Point(128, 131)
        Me.lbliC4b.Name = "lbliC4b"
        Me.lbliC4b.Size = New System.Drawing.Size(40, 20)
        Me.lbliC4b.TabIndex = 133
        Me.lbliC4b.Text = "iC4"
        Me.lbliC4b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC4
        '
        Me.lblC4.BackColor = System.Drawing.Color.Transparent
        Me.lblC4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC4.Location = New System.Drawing.Point(23, 111)
        Me.lblC4.Name = "lblC4"
        Me.lblC4.Size = New System.Drawing.Size(105, 20)
        Me.lblC4.TabIndex = 117
        Me.lblC4.Text = "Butane"
        Me.lblC4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC4b
        '
        Me.lblC4b.BackColor = System.Drawing.Color.Transparent
        Me.lblC4b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC4b.Location = New System.Drawing.Point(128, 111)
        Me.lblC4b.Name = "lblC4b"
        Me.lblC4b.Size = New System.Drawing.Size(40, 20)
        Me.lblC4b.TabIndex = 132
        Me.lblC4b.Text = "C4"
        Me.lblC4b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtC4
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC4, True)
        Me.txtC4.Location = New System.Drawing.Point(173, 111)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.Size = New System.Drawing.Size(85, 20)
        Me.txtC4.TabIndex = 3
        '
        'lblC3b
        '
        Me.lblC3b.BackColor = System.Drawing.Color.Transparent
        Me.lblC3b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC3b.Location = New System.Drawing.Point(128, 91)
        Me.lblC3b.Name = "lblC3b"
        Me.lblC3b.Size = New System.Drawing.Size(40, 20)
        Me.lblC3b.TabIndex = 131
        Me.lblC3b.Text = "C3"
        Me.lblC3b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbliC4
        '
        Me.lbliC4.BackColor = System.Drawing.Color.Transparent
        Me.lbliC4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC4.Location = New System.Drawing.Point(23, 131)
        Me.lbliC4.Name = "lbliC4"
        Me.lbliC4.Size = New System.Drawing.Size(105, 20)
        Me.lbliC4.TabIndex = 118
        Me.lbliC4.Text = "Iso Butane"
        Me.lbliC4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC2b
        '
        Me.lblC2b.BackColor = System.Drawing.Color.Transparent
        Me.lblC2b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC2b.Location = New System.Drawing.Point(128, 71)
        Me.lblC2b.Name = "lblC2b"
        Me.lblC2b.Size = New System.Drawing.Size(40, 20)
        Me.lblC2b.TabIndex = 130
        Me.lblC2b.Text = "C2"
        Me.lblC2b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtiC4
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtiC4, True)
        Me.txtiC4.Location = New System.Drawing.Point(173, 131)
        Me.txtiC4.Name = "txtiC4"
        Me.txtiC4.Size = New System.Drawing.Size(85, 20)
        Me.txtiC4.TabIndex = 4
        '
        'lblC1b
        '
        Me.lblC1b.BackColor = System.Drawing.Color.Transparent
        Me.lblC1b.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC1b.Location = New System.Drawing.Point(128, 51)
        Me.lblC1b.Name = "lblC1b"
        Me.lblC1b.Size = New System.Drawing.Size(40, 20)
        Me.lblC1b.TabIndex = 129
        Me.lblC1b.Text = "C1"
        Me.lblC1b.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC5
        '
        Me.lblC5.BackColor = System.Drawing.Color.Transparent
        Me.lblC5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC5.Location = New System.Drawing.Point(23, 151)
        Me.lblC5.Name = "lblC5"
        Me.lblC5.Size = New System.Drawing.Size(105, 20)
        Me.lblC5.TabIndex = 119
        Me.lblC5.Text = "Pentane"
        Me.lblC5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblRemainder
        '
        Me.lblRemainder.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainder.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRemainder.BackgroundStyle.BorderBottomWidth = 1
        Me.lblRemainder.BackgroundStyle.BorderColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.lblRemainder.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRemainder.BackgroundStyle.BorderLeftWidth = 1
        Me.lblRemainder.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRemainder.BackgroundStyle.BorderRightWidth = 1
        Me.lblRemainder.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRemainder.BackgroundStyle.BorderTopWidth = 1
        Me.lblRemainder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRemainder.Location = New System.Drawing.Point(173, 355)
        Me.lblRemainder.Name = "lblRemainder"
        Me.lblRemainder.Size = New System.Drawing.Size(85, 20)
        Me.lblRemainder.TabIndex = 112
        '
        'txtC5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC5, True)
        Me.txtC5.Location = New System.Drawing.Point(173, 151)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.Size = New System.Drawing.Size(85, 20)
        Me.txtC5.TabIndex = 5
        '
        'lblTotalMole
        '
        Me.lblTotalMole.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMole.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalMole.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTotalMole.BackgroundStyle.BorderColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.lblTotalMole.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalMole.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTotalMole.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalMole.BackgroundStyle.BorderRightWidth = 1
        Me.lblTotalMole.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalMole.BackgroundStyle.BorderTopWidth = 1
        Me.lblTotalMole.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalMole.Location = New System.Drawing.Point(173, 331)
        Me.lblTotalMole.Name = "lblTotalMole"
        Me.lblTotalMole.Size = New System.Drawing.Size(85, 20)
        Me.lblTotalMole.TabIndex = 111
        '
        'lbliC5
        '
        Me.lbliC5.BackColor = System.Drawing.Color.Transparent
        Me.lbliC5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbliC5.Location = New System.Drawing.Point(23, 171)
        Me.lbliC5.Name = "lbliC5"
        Me.lbliC5.Size = New System.Drawing.Size(105, 20)
        Me.lbliC5.TabIndex = 120
        Me.lbliC5.Text = "Iso Pentane"
        Me.lbliC5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblRemainder0
        '
        Me.lblRemainder0.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainder0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRemainder0.Location = New System.Drawing.Point(23, 355)
        Me.lblRemainder0.Name = "lblRemainder0"
        Me.lblRemainder0.Size = New System.Drawing.Size(150, 20)
        Me.lblRemainder0.TabIndex = 128
        Me.lblRemainder0.Text = "Remainder"
        '
        'txtiC5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtiC5, True)
        Me.txtiC5.Location = New System.Drawing.Point(173, 171)
        Me.txtiC5.Name = "txtiC5"
        Me.txtiC5.Size = New System.Drawing.Size(85, 20)
        Me.txtiC5.TabIndex = 6
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Location = New System.Drawing.Point(18, 311)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 8)
        Me.GroupBox3.TabIndex = 127
        Me.GroupBox3.TabStop = False
        '
        'lblC6
        '
        Me.lblC6.BackColor = System.Drawing.Color.Transparent
        Me.lblC6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC6.Location = New System.Drawing.Point(23, 191)
        Me.lblC6.Name = "lblC6"
        Me.lblC6.Size = New System.Drawing.Size(105, 20)
        Me.lblC6.TabIndex = 121
        Me.lblC6.Text = "Hexane"
        Me.lblC6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTotalMole0
        '
        Me.lblTotalMole0.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMole0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalMole0.Location = New System.Drawing.Point(23, 331)
        Me.lblTotalMole0.Name = "lblTotalMole0"
        Me.lblTotalMole0.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalMole0.TabIndex = 126
        Me.lblTotalMole0.Text = "Total Mole Percent"
        '
        'txtC6
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC6, True)
        Me.txtC6.Location = New System.Drawing.Point(173, 191)
        Me.txtC6.Name = "txtC6"
        Me.txtC6.Size = New System.Drawing.Size(85, 20)
        Me.txtC6.TabIndex = 7
        '
        'txtH2S
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtH2S, True)
        Me.txtH2S.Location = New System.Drawing.Point(173, 281)
        Me.txtH2S.Name = "txtH2S"
        Me.txtH2S.Size = New System.Drawing.Size(85, 20)
        Me.txtH2S.TabIndex = 11
        '
        'lblC7
        '
        Me.lblC7.BackColor = System.Drawing.Color.Transparent
        Me.lblC7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC7.Location = New System.Drawing.Point(23, 211)
        Me.lblC7.Name = "lblC7"
        Me.lblC7.Size = New System.Drawing.Size(105, 20)
        Me.lblC7.TabIndex = 122
        Me.lblC7.Text = "Heptanes +"
        Me.lblC7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblH2S
        '
        Me.lblH2S.BackColor = System.Drawing.Color.Transparent
        Me.lblH2S.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblH2S.Location = New System.Drawing.Point(23, 281)
        Me.lblH2S.Name = "lblH2S"
        Me.lblH2S.Size = New System.Drawing.Size(105, 20)
        Me.lblH2S.TabIndex = 125
        Me.lblH2S.Text = "Hydrogen Sulphide"
        Me.lblH2S.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtC7
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtC7, True)
        Me.txtC7.Location = New System.Drawing.Point(173, 211)
        Me.txtC7.Name = "txtC7"
        Me.txtC7.Size = New System.Drawing.Size(85, 20)
        Me.txtC7.TabIndex = 8
        '
        'txtCO2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCO2, True)
        Me.txtCO2.Location = New System.Drawing.Point(173, 261)
        Me.txtCO2.Name = "txtCO2"
        Me.txtCO2.Size = New System.Drawing.Size(85, 20)
        Me.txtCO2.TabIndex = 10
        '
        'lblN2
        '
        Me.lblN2.BackColor = System.Drawing.Color.Transparent
        Me.lblN2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblN2.Location = New System.Drawing.Point(23, 241)
        Me.lblN2.Name = "lblN2"
        Me.lblN2.Size = New System.Drawing.Size(105, 20)
        Me.lblN2.TabIndex = 123
        Me.lblN2.Text = "Nitrogen"
        Me.lblN2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblC02
        '
        Me.lblC02.BackColor = System.Drawing.Color.Transparent
        Me.lblC02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblC02.Location = New System.Drawing.Point(23, 261)
        Me.lblC02.Name = "lblC02"
        Me.lblC02.Size = New System.Drawing.Size(105, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
