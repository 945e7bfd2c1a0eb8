Partial Class frmInfill
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfill))
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtSOI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVSORW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISWTR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVSWC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVXNW = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBWI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVXNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBOI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXKRWE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVISOIL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtXKROE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGORV = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCMPWTR = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSGGV = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCMPOIL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVCROC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDENWST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVREFP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVTEMP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVRESP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAPI = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVTOP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVRATE1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVDW100 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVCONEC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVRATE = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVDBWLS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboArea = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtArea = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboLayers = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtDYKST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboIPAT9V = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtDTMAX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCUTMAX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboIGOIN = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.gridLayers = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cboLayerCalc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtVCUT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVKZKH = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVANIS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNUMTUB = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lstFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cboIARRP = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboISTRMP = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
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
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyProfile = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuCopyChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ctmnuSaveChartPrediction = New DevComponents.DotNetBar.ButtonItem()
        Me.ChartPrediction = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.lblSelectChart = New DevComponents.DotNetBar.LabelX()
        Me.cboPredictionChart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.txtboxResults = New System.Windows.Forms.RichTextBox()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelReservoirData = New DevComponents.DotNetBar.TabControlPanel()
        Me.grpOptResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblSOI = New DevComponents.DotNetBar.LabelX()
        Me.lblVSORW = New DevComponents.DotNetBar.LabelX()
        Me.lblVISWTR = New DevComponents.DotNetBar.LabelX()
        Me.btnResetDefaults1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblVSWC = New DevComponents.DotNetBar.LabelX()
        Me.btnClearAll1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblVXNW = New DevComponents.DotNetBar.LabelX()
        Me.lblBWI = New DevComponents.DotNetBar.LabelX()
        Me.lblVXNO = New DevComponents.DotNetBar.LabelX()
        Me.lblBOI = New DevComponents.DotNetBar.LabelX()
        Me.lblXKRWE = New DevComponents.DotNetBar.LabelX()
        Me.lblVISOIL = New DevComponents.DotNetBar.LabelX()
        Me.lblXKROE = New DevComponents.DotNetBar.LabelX()
        Me.lblGORV = New DevComponents.DotNetBar.LabelX()
        Me.lblCMPWTR = New DevComponents.DotNetBar.LabelX()
        Me.lblSGGV = New DevComponents.DotNetBar.LabelX()
        Me.lblCMPOIL = New DevComponents.DotNetBar.LabelX()
        Me.lblVCROC = New DevComponents.DotNetBar.LabelX()
        Me.lblDENWST = New DevComponents.DotNetBar.LabelX()
        Me.lblVREFP = New DevComponents.DotNetBar.LabelX()
        Me.lblVTEMP = New DevComponents.DotNetBar.LabelX()
        Me.lblVRESP = New DevComponents.DotNetBar.LabelX()
        Me.grpReqResData = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblAPI = New DevComponents.DotNetBar.LabelX()
        Me.lblVTOP = New DevComponents.DotNetBar.LabelX()
        Me.TabReservoirData = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabPanelControls = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnResetDefaults2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnClearAll2 = New DevComponents.DotNetBar.ButtonX()
        Me.lblVRATE1 = New DevComponents.DotNetBar.LabelX()
        Me.lblVDW100 = New DevComponents.DotNetBar.LabelX()
        Me.lblVCONEC = New DevComponents.DotNetBar.LabelX()
        Me.lblVRATE = New DevComponents.DotNetBar.LabelX()
        Me.lblVDBWLS = New DevComponents.DotNetBar.LabelX()
        Me.lblArea = New DevComponents.DotNetBar.LabelX()
        Me.lblLayers = New DevComponents.DotNetBar.LabelX()
        Me.lblDYKST = New DevComponents.DotNetBar.LabelX()
        Me.lblIPAT9V = New DevComponents.DotNetBar.LabelX()
        Me.lblDTMAX = New DevComponents.DotNetBar.LabelX()
        Me.lblCUTMAX = New DevComponents.DotNetBar.LabelX()
        Me.lblIGOIN = New DevComponents.DotNetBar.LabelX()
        Me.lblLayerCalc = New DevComponents.DotNetBar.LabelX()
        Me.lblVCUT = New DevComponents.DotNetBar.LabelX()
        Me.lblVKZKH = New DevComponents.DotNetBar.LabelX()
        Me.lblVANIS = New DevComponents.DotNetBar.LabelX()
        Me.lblNX = New DevComponents.DotNetBar.LabelX()
        Me.lblNUMTUB = New DevComponents.DotNetBar.LabelX()
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.TabControls = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblISTRMP = New DevComponents.DotNetBar.LabelX()
        Me.lblIARRP = New DevComponents.DotNetBar.LabelX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabPanelReservoirData.SuspendLayout()
        Me.grpOptResData.SuspendLayout()
        Me.grpReqResData.SuspendLayout()
        Me.TabPanelControls.SuspendLayout()
        Me.grpDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtSOI
        '
        Me.txtSOI.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSOI, True)
        Me.txtSOI.Location = New System.Drawing.Point(571, 237)
        Me.txtSOI.Name = "txtSOI"
        Me.txtSOI.Size = New System.Drawing.Size(85, 20)
        Me.txtSOI.TabIndex = 19
        '
        'txtVSORW
        '
        Me.txtVSORW.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVSORW, True)
        Me.txtVSORW.Location = New System.Drawing.Point(571, 211)
        Me.txtVSORW.Name = "txtVSORW"
        Me.txtVSORW.Size = New System.Drawing.Size(85, 20)
        Me.txtVSORW.TabIndex = 18
        '
        'txtVISWTR
        '
        Me.txtVISWTR.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISWTR, True)
        Me.txtVISWTR.Location = New System.Drawing.Point(234, 237)
        Me.txtVISWTR.Name = "txtVISWTR"
        Me.txtVISWTR.Size = New System.Drawing.Size(85, 20)
        Me.txtVISWTR.TabIndex = 9
        '
        'txtVSWC
        '
        Me.txtVSWC.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVSWC, True)
        Me.txtVSWC.Location = New System.Drawing.Point(571, 185)
        Me.txtVSWC.Name = "txtVSWC"
        Me.txtVSWC.Size = New System.Drawing.Size(85, 20)
        Me.txtVSWC.TabIndex = 17
        '
        'txtVXNW
        '
        Me.txtVXNW.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVXNW, True)
        Me.txtVXNW.Location = New System.Drawing.Point(571, 159)
        Me.txtVXNW.Name = "txtVXNW"
        Me.txtVXNW.Size = New System.Drawing.Size(85, 20)
        Me.txtVXNW.TabIndex = 16
        '
        'txtBWI
        '
        Me.txtBWI.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBWI, True)
        Me.txtBWI.Location = New System.Drawing.Point(234, 185)
        Me.txtBWI.Name = "txtBWI"
        Me.txtBWI.Size = New System.Drawing.Size(85, 20)
        Me.txtBWI.TabIndex = 7
        '
        'txtVXNO
        '
        Me.txtVXNO.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVXNO, True)
        Me.txtVXNO.Location = New System.Drawing.Point(571, 133)
        Me.txtVXNO.Name = "txtVXNO"
        Me.txtVXNO.Size = New System.Drawing.Size(85, 20)
        Me.txtVXNO.TabIndex = 15
        '
        'txtBOI
        '
        Me.txtBOI.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBOI, True)
        Me.txtBOI.Location = New System.Drawing.Point(234, 159)
        Me.txtBOI.Name = "txtBOI"
        Me.txtBOI.Size = New System.Drawing.Size(85, 20)
        Me.txtBOI.TabIndex = 6
        '
        'txtXKRWE
        '
        Me.txtXKRWE.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKRWE, True)
        Me.txtXKRWE.Location = New System.Drawing.Point(571, 107)
        Me.txtXKRWE.Name = "txtXKRWE"
        Me.txtXKRWE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKRWE.TabIndex = 14
        '
        'txtVISOIL
        '
        Me.txtVISOIL.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVISOIL, True)
        Me.txtVISOIL.Location = New System.Drawing.Point(234, 211)
        Me.txtVISOIL.Name = "txtVISOIL"
        Me.txtVISOIL.Size = New System.Drawing.Size(85, 20)
        Me.txtVISOIL.TabIndex = 8
        '
        'txtXKROE
        '
        Me.txtXKROE.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXKROE, True)
        Me.txtXKROE.Location = New System.Drawing.Point(571, 81)
        Me.txtXKROE.Name = "txtXKROE"
        Me.txtXKROE.Size = New System.Drawing.Size(85, 20)
        Me.txtXKROE.TabIndex = 13
        '
        'txtGORV
        '
        Me.txtGORV.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGORV, True)
        Me.txtGORV.Location = New System.Drawing.Point(234, 133)
        Me.txtGORV.Name = "txtGORV"
        Me.txtGORV.Size = New System.Drawing.Size(85, 20)
        Me.txtGORV.TabIndex = 5
        '
        'txtCMPWTR
        '
        Me.txtCMPWTR.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCMPWTR, True)
        Me.txtCMPWTR.Location = New System.Drawing.Point(571, 55)
        Me.txtCMPWTR.Name = "txtCMPWTR"
        Me.txtCMPWTR.Size = New System.Drawing.Size(85, 20)
        Me.txtCMPWTR.TabIndex = 12
        '
        'txtSGGV
        '
        Me.txtSGGV.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSGGV, True)
        Me.txtSGGV.Location = New System.Drawing.Point(234, 107)
        Me.txtSGGV.Name = "txtSGGV"
        Me.txtSGGV.Size = New System.Drawing.Size(85, 20)
        Me.txtSGGV.TabIndex = 4
        '
        'txtCMPOIL
        '
        Me.txtCMPOIL.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCMPOIL, True)
        Me.txtCMPOIL.Location = New System.Drawing.Point(571, 29)
        Me.txtCMPOIL.Name = "txtCMPOIL"
        Me.txtCMPOIL.Size = New System.Drawing.Size(85, 20)
        Me.txtCMPOIL.TabIndex = 11
        '
        'txtVCROC
        '
        Me.txtVCROC.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVCROC, True)
        Me.txtVCROC.Location = New System.Drawing.Point(234, 81)
        Me.txtVCROC.Name = "txtVCROC"
        Me.txtVCROC.Size = New System.Drawing.Size(85, 20)
        Me.txtVCROC.TabIndex = 3
        '
        'txtDENWST
        '
        Me.txtDENWST.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDENWST, True)
        Me.txtDENWST.Location = New System.Drawing.Point(571, 3)
        Me.txtDENWST.Name = "txtDENWST"
        Me.txtDENWST.Size = New System.Drawing.Size(85, 20)
        Me.txtDENWST.TabIndex = 10
        '
        'txtVREFP
        '
        Me.txtVREFP.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVREFP, True)
        Me.txtVREFP.Location = New System.Drawing.Point(234, 55)
        Me.txtVREFP.Name = "txtVREFP"
        Me.txtVREFP.Size = New System.Drawing.Size(85, 20)
        Me.txtVREFP.TabIndex = 2
        '
        'txtVTEMP
        '
        Me.txtVTEMP.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVTEMP, True)
        Me.txtVTEMP.Location = New System.Drawing.Point(234, 29)
        Me.txtVTEMP.Name = "txtVTEMP"
        Me.txtVTEMP.Size = New System.Drawing.Size(85, 20)
        Me.txtVTEMP.TabIndex = 1
        '
        'txtVRESP
        '
        Me.txtVRESP.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVRESP, True)
        Me.txtVRESP.Location = New System.Drawing.Point(234, 3)
        Me.txtVRESP.Name = "txtVRESP"
        Me.txtVRESP.Size = New System.Drawing.Size(85, 20)
        Me.txtVRESP.TabIndex = 0
        '
        'txtAPI
        '
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(571, 8)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 1
        '
        'txtVTOP
        '
        Me.txtVTOP.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVTOP, True)
        Me.txtVTOP.Location = New System.Drawing.Point(234, 8)
        Me.txtVTOP.Name = "txtVTOP"
        Me.txtVTOP.Size = New System.Drawing.Size(85, 20)
        Me.txtVTOP.TabIndex = 0
        '
        'txtVRATE1
        '
        Me.txtVRATE1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVRATE1, True)
        Me.txtVRATE1.Location = New System.Drawing.Point(238, 365)
        Me.txtVRATE1.Name = "txtVRATE1"
        Me.txtVRATE1.Size = New System.Drawing.Size(85, 20)
        Me.txtVRATE1.TabIndex = 11
        '
        'txtVDW100
        '
        Me.txtVDW100.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDW100, True)
        Me.txtVDW100.Location = New System.Drawing.Point(238, 313)
        Me.txtVDW100.Name = "txtVDW100"
        Me.txtVDW100.Size = New System.Drawing.Size(85, 20)
        Me.txtVDW100.TabIndex = 9
        '
        'txtVCONEC
        '
        Me.txtVCONEC.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVCONEC, True)
        Me.txtVCONEC.Location = New System.Drawing.Point(238, 287)
        Me.txtVCONEC.Name = "txtVCONEC"
        Me.txtVCONEC.Size = New System.Drawing.Size(85, 20)
        Me.txtVCONEC.TabIndex = 8
        '
        'txtVRATE
        '
        Me.txtVRATE.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVRATE, True)
        Me.txtVRATE.Location = New System.Drawing.Point(238, 339)
        Me.txtVRATE.Name = "txtVRATE"
        Me.txtVRATE.Size = New System.Drawing.Size(85, 20)
        Me.txtVRATE.TabIndex = 10
        '
        'txtVDBWLS
        '
        Me.txtVDBWLS.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVDBWLS, True)
        Me.txtVDBWLS.Location = New System.Drawing.Point(238, 261)
        Me.txtVDBWLS.Name = "txtVDBWLS"
        Me.txtVDBWLS.Size = New System.Drawing.Size(85, 20)
        Me.txtVDBWLS.TabIndex = 7
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Text"
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(238, 235)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(85, 20)
        Me.cboArea.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboArea.TabIndex = 6
        '
        'txtArea
        '
        Me.txtArea.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea, True)
        Me.txtArea.Location = New System.Drawing.Point(147, 235)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(85, 20)
        Me.txtArea.TabIndex = 5
        '
        'cboLayers
        '
        Me.cboLayers.DisplayMember = "Text"
        Me.cboLayers.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayers.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayers, True)
        Me.cboLayers.ItemHeight = 14
        Me.cboLayers.Location = New System.Drawing.Point(559, 209)
        Me.cboLayers.Name = "cboLayers"
        Me.cboLayers.Size = New System.Drawing.Size(85, 20)
        Me.cboLayers.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboLayers.TabIndex = 17
        '
        'txtDYKST
        '
        Me.txtDYKST.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDYKST, True)
        Me.txtDYKST.Location = New System.Drawing.Point(559, 183)
        Me.txtDYKST.Name = "txtDYKST"
        Me.txtDYKST.Size = New System.Drawing.Size(85, 20)
        Me.txtDYKST.TabIndex = 16
        '
        'cboIPAT9V
        '
        Me.cboIPAT9V.DisplayMember = "Text"
        Me.cboIPAT9V.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIPAT9V.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIPAT9V, True)
        Me.cboIPAT9V.ItemHeight = 14
        Me.cboIPAT9V.Location = New System.Drawing.Point(143, 209)
        Me.cboIPAT9V.Name = "cboIPAT9V"
        Me.cboIPAT9V.Size = New System.Drawing.Size(180, 20)
        Me.cboIPAT9V.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIPAT9V.TabIndex = 4
        '
        'txtDTMAX
        '
        Me.txtDTMAX.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDTMAX, True)
        Me.txtDTMAX.Location = New System.Drawing.Point(559, 133)
        Me.txtDTMAX.Name = "txtDTMAX"
        Me.txtDTMAX.Size = New System.Drawing.Size(85, 20)
        Me.txtDTMAX.TabIndex = 14
        '
        'txtCUTMAX
        '
        Me.txtCUTMAX.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCUTMAX, True)
        Me.txtCUTMAX.Location = New System.Drawing.Point(559, 107)
        Me.txtCUTMAX.Name = "txtCUTMAX"
        Me.txtCUTMAX.Size = New System.Drawing.Size(85, 20)
        Me.txtCUTMAX.TabIndex = 13
        '
        'cboIGOIN
        '
        Me.cboIGOIN.DisplayMember = "Text"
        Me.cboIGOIN.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIGOIN.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIGOIN, True)
        Me.cboIGOIN.ItemHeight = 14
        Me.cboIGOIN.Location = New System.Drawing.Point(143, 80)
        Me.cboIGOIN.Name = "cboIGOIN"
        Me.cboIGOIN.Size = New System.Drawing.Size(180, 20)
        Me.cboIGOIN.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIGOIN.TabIndex = 0
        '
        'gridLayers
        '
        Me.gridLayers.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLayers.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.Highlighter1.SetHighlightOnFocus(Me.gridLayers, True)
        Me.gridLayers.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridLayers.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridLayers.Location = New System.Drawing.Point(340, 235)
        Me.gridLayers.Name = "gridLayers"
        Me.gridLayers.Rows.Count = 11
        Me.gridLayers.Rows.DefaultSize = 17
        Me.gridLayers.ShowSort = False
        Me.gridLayers.Size = New System.Drawing.Size(356, 200)
        Me.gridLayers.TabIndex = 18
        Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'cboLayerCalc
        '
        Me.cboLayerCalc.DisplayMember = "Text"
        Me.cboLayerCalc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLayerCalc.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboLayerCalc, True)
        Me.cboLayerCalc.ItemHeight = 14
        Me.cboLayerCalc.Location = New System.Drawing.Point(490, 157)
        Me.cboLayerCalc.Name = "cboLayerCalc"
        Me.cboLayerCalc.Size = New System.Drawing.Size(206, 20)
        Me.cboLayerCalc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboLayerCalc.TabIndex = 15
        '
        'txtVCUT
        '
        Me.txtVCUT.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVCUT, True)
        Me.txtVCUT.Location = New System.Drawing.Point(559, 81)
        Me.txtVCUT.Name = "txtVCUT"
        Me.txtVCUT.Size = New System.Drawing.Size(85, 20)
        Me.txtVCUT.TabIndex = 12
        '
        'txtVKZKH
        '
        Me.txtVKZKH.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVKZKH, True)
        Me.txtVKZKH.Location = New System.Drawing.Point(238, 183)
        Me.txtVKZKH.Name = "txtVKZKH"
        Me.txtVKZKH.Size = New System.Drawing.Size(85, 20)
        Me.txtVKZKH.TabIndex = 5
        '
        'txtVANIS
        '
        Me.txtVANIS.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVANIS, True)
        Me.txtVANIS.Location = New System.Drawing.Point(238, 157)
        Me.txtVANIS.Name = "txtVANIS"
        Me.txtVANIS.Size = New System.Drawing.Size(85, 20)
        Me.txtVANIS.TabIndex = 3
        '
        'txtNX
        '
        Me.txtNX.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNX, True)
        Me.txtNX.Location = New System.Drawing.Point(238, 131)
        Me.txtNX.Name = "txtNX"
        Me.txtNX.Size = New System.Drawing.Size(85, 20)
        Me.txtNX.TabIndex = 2
        '
        'txtNUMTUB
        '
        Me.txtNUMTUB.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNUMTUB, True)
        Me.txtNUMTUB.Location = New System.Drawing.Point(238, 106)
        Me.txtNUMTUB.Name = "txtNUMTUB"
        Me.txtNUMTUB.Size = New System.Drawing.Size(85, 20)
        Me.txtNUMTUB.TabIndex = 1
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
        Me.lstFrequency.TabIndex = 1
        '
        'dtSStartDate
        '
        '
        '
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.Location = New System.Drawing.Point(147, 10)
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.Class = ""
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
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.Class = ""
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
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.Class = ""
        Me.dtSStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSStartDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSStartDate.Name = "dtSStartDate"
        Me.dtSStartDate.ShowUpDown = True
        Me.dtSStartDate.Size = New System.Drawing.Size(135, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 0
        '
        'cboIARRP
        '
        Me.cboIARRP.DisplayMember = "Text"
        Me.cboIARRP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIARRP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIARRP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIARRP, True)
        Me.cboIARRP.ItemHeight = 14
        Me.cboIARRP.Location = New System.Drawing.Point(189, 40)
        Me.cboIARRP.Name = "cboIARRP"
        Me.cboIARRP.Size = New System.Drawing.Size(530, 20)
        Me.cboIARRP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIARRP.TabIndex = 1
        '
        'cboISTRMP
        '
        Me.cboISTRMP.DisplayMember = "Text"
        Me.cboISTRMP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboISTRMP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboISTRMP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboISTRMP, True)
        Me.cboISTRMP.ItemHeight = 14
        Me.cboISTRMP.Location = New System.Drawing.Point(189, 66)
        Me.cboISTRMP.Name = "cboISTRMP"
        Me.cboISTRMP.Size = New System.Drawing.Size(530, 20)
        Me.cboISTRMP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboISTRMP.TabIndex = 2
        '
        'txtTitle
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTitle, True)
        Me.txtTitle.Location = New System.Drawing.Point(109, 13)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(610, 20)
        Me.txtTitle.TabIndex = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "shortcut.ico")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "Computer16.ico")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "newExit16.ico")
        '
        'gridProfiles
        '
        Me.gridProfiles.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridProfiles.AutoClipboard = True
        Me.gridProfiles.ColumnInfo = "23,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridProfiles, Me.ctmnuTable)
        Me.gridProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProfiles.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.Location = New System.Drawing.Point(1, 1)
        Me.gridProfiles.Name = "gridProfiles"
        Me.gridProfiles.Rows.Count = 11
        Me.gridProfiles.Rows.DefaultSize = 17
        Me.gridProfiles.ShowSort = False
        Me.gridProfiles.Size = New System.Drawing.Size(702, 430)
        Me.gridProfiles.TabIndex = 15
        Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'sdlgTextFile
        '
        '
        'odlgTextFile
        '
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnScreen, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(734, 25)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 5
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRecentFile.ImageIndex = 0
        Me.btnRecentFile.Name = "btnRecentFile"
        Me.btnRecentFile.Text = "Recent Files"
        Me.btnRecentFile.Tooltip = "Open Recently Used Files"
        '
        'btnOpen
        '
        Me.btnOpen.BeginGroup = True
        Me.btnOpen.ImageIndex = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Text = "Open"
        Me.btnOpen.Tooltip = "Open File"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "ButtonItem2"
        Me.btnSave.Tooltip = "Save File As..."
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 3
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "ButtonItem3"
        Me.btnNew.Tooltip = "Create New Case"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.cboIARRP)
        Me.PanelEx1.Controls.Add(Me.lblISTRMP)
        Me.PanelEx1.Controls.Add(Me.lblIARRP)
        Me.PanelEx1.Controls.Add(Me.cboISTRMP)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(734, 632)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 6
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(104, 591)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(141, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 183
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuCopyProfile, Me.ctmnuCopyChartPrediction, Me.ctmnuSaveChartPrediction})
        Me.ctmnuTable.Text = "Context Menu"
        '
        'ctmnuCopyProfile
        '
        Me.ctmnuCopyProfile.ImageIndex = 5
        Me.ctmnuCopyProfile.Name = "ctmnuCopyProfile"
        Me.ctmnuCopyProfile.Text = "Copy Profiles Table"
        Me.ctmnuCopyProfile.Tooltip = "Copy Profiles Table to Clipboard"
        '
        'ctmnuCopyChartPrediction
        '
        Me.ctmnuCopyChartPrediction.BeginGroup = True
        Me.ctmnuCopyChartPrediction.ImageIndex = 5
        Me.ctmnuCopyChartPrediction.Name = "ctmnuCopyChartPrediction"
        Me.ctmnuCopyChartPrediction.Text = "Copy Chart to Clipboard"
        Me.ctmnuCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartPrediction
        '
        Me.ctmnuSaveChartPrediction.ImageIndex = 2
        Me.ctmnuSaveChartPrediction.Name = "ctmnuSaveChartPrediction"
        Me.ctmnuSaveChartPrediction.Text = "Save Chart to File"
        Me.ctmnuSaveChartPrediction.Tooltip = "Save Chart to File"
        '
        'ChartPrediction
        '
        Me.ChartPrediction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.ChartPrediction.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.ChartPrediction, Me.ctmnuTable)
        Legend2.Name = "Default"
        Me.ChartPrediction.Legends.Add(Legend2)
        Me.ChartPrediction.Location = New System.Drawing.Point(4, 4)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(696, 398)
        Me.ChartPrediction.TabIndex = 174
        Me.ChartPrediction.Text = "Chart1"
        Me.ChartPrediction.Visible = False
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(609, 591)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 182
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(497, 591)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 181
        Me.btnCalculate.Text = "Calculate"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        '
        '
        '
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabPanelReservoirData)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabPanelControls)
        Me.TabControl1.Location = New System.Drawing.Point(13, 95)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(706, 478)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl1.TabIndex = 180
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabReservoirData)
        Me.TabControl1.Tabs.Add(Me.TabControls)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(706, 456)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl2
        '
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        '
        '
        '
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(704, 454)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.ChartPrediction)
        Me.TabControlPanel6.Controls.Add(Me.lblSelectChart)
        Me.TabControlPanel6.Controls.Add(Me.cboPredictionChart)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(704, 432)
        '
        '
        '
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 3
        Me.TabControlPanel6.TabItem = Me.TabItem5
        '
        'lblSelectChart
        '
        Me.lblSelectChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSelectChart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSelectChart.BackgroundStyle.Class = ""
        Me.lblSelectChart.Location = New System.Drawing.Point(289, 408)
        Me.lblSelectChart.Name = "lblSelectChart"
        Me.lblSelectChart.Size = New System.Drawing.Size(165, 20)
        Me.lblSelectChart.TabIndex = 172
        Me.lblSelectChart.Text = "Select Chart to Display"
        Me.lblSelectChart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboPredictionChart
        '
        Me.cboPredictionChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPredictionChart.DisplayMember = "Text"
        Me.cboPredictionChart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboPredictionChart.FormattingEnabled = True
        Me.cboPredictionChart.ItemHeight = 14
        Me.cboPredictionChart.Location = New System.Drawing.Point(460, 408)
        Me.cboPredictionChart.Name = "cboPredictionChart"
        Me.cboPredictionChart.Size = New System.Drawing.Size(235, 20)
        Me.cboPredictionChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboPredictionChart.TabIndex = 171
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel6
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Charts"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.gridProfiles)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(704, 432)
        '
        '
        '
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel5
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Profiles"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.txtboxResults)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(704, 432)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem1
        '
        'txtboxResults
        '
        Me.txtboxResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxResults.Location = New System.Drawing.Point(1, 1)
        Me.txtboxResults.Name = "txtboxResults"
        Me.txtboxResults.Size = New System.Drawing.Size(702, 430)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel4
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Main Results"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Results"
        '
        'TabPanelReservoirData
        '
        Me.TabPanelReservoirData.Controls.Add(Me.grpOptResData)
        Me.TabPanelReservoirData.Controls.Add(Me.grpReqResData)
        Me.TabPanelReservoirData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelReservoirData.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelReservoirData.Name = "TabPanelReservoirData"
        Me.TabPanelReservoirData.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelReservoirData.Size = New System.Drawing.Size(706, 456)
        '
        '
        '
        Me.TabPanelReservoirData.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelReservoirData.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelReservoirData.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelReservoirData.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelReservoirData.Style.GradientAngle = 90
        Me.TabPanelReservoirData.TabIndex = 0
        Me.TabPanelReservoirData.TabItem = Me.TabReservoirData
        '
        'grpOptResData
        '
        Me.grpOptResData.BackColor = System.Drawing.Color.Transparent
        Me.grpOptResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpOptResData.Controls.Add(Me.txtSOI)
        Me.grpOptResData.Controls.Add(Me.lblSOI)
        Me.grpOptResData.Controls.Add(Me.txtVSORW)
        Me.grpOptResData.Controls.Add(Me.lblVSORW)
        Me.grpOptResData.Controls.Add(Me.txtVISWTR)
        Me.grpOptResData.Controls.Add(Me.lblVISWTR)
        Me.grpOptResData.Controls.Add(Me.txtVSWC)
        Me.grpOptResData.Controls.Add(Me.btnResetDefaults1)
        Me.grpOptResData.Controls.Add(Me.lblVSWC)
        Me.grpOptResData.Controls.Add(Me.btnClearAll1)
        Me.grpOptResData.Controls.Add(Me.txtVXNW)
        Me.grpOptResData.Controls.Add(Me.txtBWI)
        Me.grpOptResData.Controls.Add(Me.lblVXNW)
        Me.grpOptResData.Controls.Add(Me.lblBWI)
        Me.grpOptResData.Controls.Add(Me.txtVXNO)
        Me.grpOptResData.Controls.Add(Me.txtBOI)
        Me.grpOptResData.Controls.Add(Me.lblVXNO)
        Me.grpOptResData.Controls.Add(Me.lblBOI)
        Me.grpOptResData.Controls.Add(Me.txtXKRWE)
        Me.grpOptResData.Controls.Add(Me.txtVISOIL)
        Me.grpOptResData.Controls.Add(Me.lblXKRWE)
        Me.grpOptResData.Controls.Add(Me.lblVISOIL)
        Me.grpOptResData.Controls.Add(Me.txtXKROE)
        Me.grpOptResData.Controls.Add(Me.txtGORV)
        Me.grpOptResData.Controls.Add(Me.lblXKROE)
        Me.grpOptResData.Controls.Add(Me.lblGORV)
        Me.grpOptResData.Controls.Add(Me.txtCMPWTR)
        Me.grpOptResData.Controls.Add(Me.txtSGGV)
        Me.grpOptResData.Controls.Add(Me.lblCMPWTR)
        Me.grpOptResData.Controls.Add(Me.lblSGGV)
        Me.grpOptResData.Controls.Add(Me.txtCMPOIL)
        Me.grpOptResData.Controls.Add(Me.txtVCROC)
        Me.grpOptResData.Controls.Add(Me.lblCMPOIL)
        Me.grpOptResData.Controls.Add(Me.lblVCROC)
        Me.grpOptResData.Controls.Add(Me.txtDENWST)
        Me.grpOptResData.Controls.Add(Me.txtVREFP)
        Me.grpOptResData.Controls.Add(Me.lblDENWST)
        Me.grpOptResData.Controls.Add(Me.lblVREFP)
        Me.grpOptResData.Controls.Add(Me.txtVTEMP)
        Me.grpOptResData.Controls.Add(Me.lblVTEMP)
        Me.grpOptResData.Controls.Add(Me.txtVRESP)
        Me.grpOptResData.Controls.Add(Me.lblVRESP)
        Me.grpOptResData.Location = New System.Drawing.Point(19, 78)
        Me.grpOptResData.Name = "grpOptResData"
        Me.grpOptResData.Size = New System.Drawing.Size(671, 322)
        '
        '
        '
        Me.grpOptResData.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpOptResData.Style.BackColorGradientAngle = 90
        Me.grpOptResData.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpOptResData.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderBottomWidth = 1
        Me.grpOptResData.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpOptResData.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderLeftWidth = 1
        Me.grpOptResData.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderRightWidth = 1
        Me.grpOptResData.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptResData.Style.BorderTopWidth = 1
        Me.grpOptResData.Style.Class = ""
        Me.grpOptResData.Style.CornerDiameter = 4
        Me.grpOptResData.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpOptResData.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpOptResData.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpOptResData.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpOptResData.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpOptResData.StyleMouseOver.Class = ""
        Me.grpOptResData.TabIndex = 1
        Me.grpOptResData.Text = "Optional Data"
        '
        'lblSOI
        '
        '
        '
        '
        Me.lblSOI.BackgroundStyle.Class = ""
        Me.lblSOI.BackgroundStyle.PaddingBottom = 1
        Me.lblSOI.BackgroundStyle.PaddingLeft = 1
        Me.lblSOI.BackgroundStyle.PaddingRight = 1
        Me.lblSOI.BackgroundStyle.PaddingTop = 1
        Me.lblSOI.Location = New System.Drawing.Point(343, 237)
        Me.lblSOI.Name = "lblSOI"
        Me.lblSOI.Size = New System.Drawing.Size(222, 20)
        Me.lblSOI.TabIndex = 218
        Me.lblSOI.Text = "Initial oil saturation override [fraction]"
        Me.lblSOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVSORW
        '
        '
        '
        '
        Me.lblVSORW.BackgroundStyle.Class = ""
        Me.lblVSORW.BackgroundStyle.PaddingBottom = 1
        Me.lblVSORW.BackgroundStyle.PaddingLeft = 1
        Me.lblVSORW.BackgroundStyle.PaddingRight = 1
        Me.lblVSORW.BackgroundStyle.PaddingTop = 1
        Me.lblVSORW.Location = New System.Drawing.Point(343, 211)
        Me.lblVSORW.Name = "lblVSORW"
        Me.lblVSORW.Size = New System.Drawing.Size(222, 20)
        Me.lblVSORW.TabIndex = 217
        Me.lblVSORW.Text = "Sor [fraction]"
        Me.lblVSORW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISWTR
        '
        '
        '
        '
        Me.lblVISWTR.BackgroundStyle.Class = ""
        Me.lblVISWTR.BackgroundStyle.PaddingBottom = 1
        Me.lblVISWTR.BackgroundStyle.PaddingLeft = 1
        Me.lblVISWTR.BackgroundStyle.PaddingRight = 1
        Me.lblVISWTR.BackgroundStyle.PaddingTop = 1
        Me.lblVISWTR.Location = New System.Drawing.Point(6, 237)
        Me.lblVISWTR.Name = "lblVISWTR"
        Me.lblVISWTR.Size = New System.Drawing.Size(222, 20)
        Me.lblVISWTR.TabIndex = 214
        Me.lblVISWTR.Text = "Water viscosity [cP]"
        Me.lblVISWTR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnResetDefaults1
        '
        Me.btnResetDefaults1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnResetDefaults1.Location = New System.Drawing.Point(15, 268)
        Me.btnResetDefaults1.Name = "btnResetDefaults1"
        Me.btnResetDefaults1.Size = New System.Drawing.Size(95, 25)
        Me.btnResetDefaults1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnResetDefaults1.TabIndex = 11
        Me.btnResetDefaults1.Text = "Reset Defaults"
        '
        'lblVSWC
        '
        '
        '
        '
        Me.lblVSWC.BackgroundStyle.Class = ""
        Me.lblVSWC.BackgroundStyle.PaddingBottom = 1
        Me.lblVSWC.BackgroundStyle.PaddingLeft = 1
        Me.lblVSWC.BackgroundStyle.PaddingRight = 1
        Me.lblVSWC.BackgroundStyle.PaddingTop = 1
        Me.lblVSWC.Location = New System.Drawing.Point(343, 185)
        Me.lblVSWC.Name = "lblVSWC"
        Me.lblVSWC.Size = New System.Drawing.Size(222, 20)
        Me.lblVSWC.TabIndex = 194
        Me.lblVSWC.Text = "Swc [fraction]"
        Me.lblVSWC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClearAll1
        '
        Me.btnClearAll1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll1.Location = New System.Drawing.Point(116, 268)
        Me.btnClearAll1.Name = "btnClearAll1"
        Me.btnClearAll1.Size = New System.Drawing.Size(95, 25)
        Me.btnClearAll1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll1.TabIndex = 10
        Me.btnClearAll1.Text = "Clear All"
        '
        'lblVXNW
        '
        '
        '
        '
        Me.lblVXNW.BackgroundStyle.Class = ""
        Me.lblVXNW.BackgroundStyle.PaddingBottom = 1
        Me.lblVXNW.BackgroundStyle.PaddingLeft = 1
        Me.lblVXNW.BackgroundStyle.PaddingRight = 1
        Me.lblVXNW.BackgroundStyle.PaddingTop = 1
        Me.lblVXNW.Location = New System.Drawing.Point(343, 159)
        Me.lblVXNW.Name = "lblVXNW"
        Me.lblVXNW.Size = New System.Drawing.Size(222, 20)
        Me.lblVXNW.TabIndex = 192
        Me.lblVXNW.Text = "Corey Exponent for Water"
        Me.lblVXNW.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBWI
        '
        '
        '
        '
        Me.lblBWI.BackgroundStyle.Class = ""
        Me.lblBWI.BackgroundStyle.PaddingBottom = 1
        Me.lblBWI.BackgroundStyle.PaddingLeft = 1
        Me.lblBWI.BackgroundStyle.PaddingRight = 1
        Me.lblBWI.BackgroundStyle.PaddingTop = 1
        Me.lblBWI.Location = New System.Drawing.Point(6, 185)
        Me.lblBWI.Name = "lblBWI"
        Me.lblBWI.Size = New System.Drawing.Size(222, 20)
        Me.lblBWI.TabIndex = 212
        Me.lblBWI.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBWI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVXNO
        '
        '
        '
        '
        Me.lblVXNO.BackgroundStyle.Class = ""
        Me.lblVXNO.BackgroundStyle.PaddingBottom = 1
        Me.lblVXNO.BackgroundStyle.PaddingLeft = 1
        Me.lblVXNO.BackgroundStyle.PaddingRight = 1
        Me.lblVXNO.BackgroundStyle.PaddingTop = 1
        Me.lblVXNO.Location = New System.Drawing.Point(343, 133)
        Me.lblVXNO.Name = "lblVXNO"
        Me.lblVXNO.Size = New System.Drawing.Size(222, 20)
        Me.lblVXNO.TabIndex = 190
        Me.lblVXNO.Text = "Corey Exponent for Oil"
        Me.lblVXNO.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBOI
        '
        '
        '
        '
        Me.lblBOI.BackgroundStyle.Class = ""
        Me.lblBOI.BackgroundStyle.PaddingBottom = 1
        Me.lblBOI.BackgroundStyle.PaddingLeft = 1
        Me.lblBOI.BackgroundStyle.PaddingRight = 1
        Me.lblBOI.BackgroundStyle.PaddingTop = 1
        Me.lblBOI.Location = New System.Drawing.Point(6, 159)
        Me.lblBOI.Name = "lblBOI"
        Me.lblBOI.Size = New System.Drawing.Size(222, 20)
        Me.lblBOI.TabIndex = 208
        Me.lblBOI.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBOI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXKRWE
        '
        '
        '
        '
        Me.lblXKRWE.BackgroundStyle.Class = ""
        Me.lblXKRWE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKRWE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKRWE.BackgroundStyle.PaddingRight = 1
        Me.lblXKRWE.BackgroundStyle.PaddingTop = 1
        Me.lblXKRWE.Location = New System.Drawing.Point(343, 107)
        Me.lblXKRWE.Name = "lblXKRWE"
        Me.lblXKRWE.Size = New System.Drawing.Size(222, 20)
        Me.lblXKRWE.TabIndex = 188
        Me.lblXKRWE.Text = "Endpoint krw at Sor"
        Me.lblXKRWE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVISOIL
        '
        '
        '
        '
        Me.lblVISOIL.BackgroundStyle.Class = ""
        Me.lblVISOIL.BackgroundStyle.PaddingBottom = 1
        Me.lblVISOIL.BackgroundStyle.PaddingLeft = 1
        Me.lblVISOIL.BackgroundStyle.PaddingRight = 1
        Me.lblVISOIL.BackgroundStyle.PaddingTop = 1
        Me.lblVISOIL.Location = New System.Drawing.Point(6, 211)
        Me.lblVISOIL.Name = "lblVISOIL"
        Me.lblVISOIL.Size = New System.Drawing.Size(222, 20)
        Me.lblVISOIL.TabIndex = 206
        Me.lblVISOIL.Text = "Oil viscosity [cP]"
        Me.lblVISOIL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXKROE
        '
        '
        '
        '
        Me.lblXKROE.BackgroundStyle.Class = ""
        Me.lblXKROE.BackgroundStyle.PaddingBottom = 1
        Me.lblXKROE.BackgroundStyle.PaddingLeft = 1
        Me.lblXKROE.BackgroundStyle.PaddingRight = 1
        Me.lblXKROE.BackgroundStyle.PaddingTop = 1
        Me.lblXKROE.Location = New System.Drawing.Point(343, 81)
        Me.lblXKROE.Name = "lblXKROE"
        Me.lblXKROE.Size = New System.Drawing.Size(222, 20)
        Me.lblXKROE.TabIndex = 186
        Me.lblXKROE.Text = "Endpoint kro at Swc"
        Me.lblXKROE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGORV
        '
        '
        '
        '
        Me.lblGORV.BackgroundStyle.Class = ""
        Me.lblGORV.BackgroundStyle.PaddingBottom = 1
        Me.lblGORV.BackgroundStyle.PaddingLeft = 1
        Me.lblGORV.BackgroundStyle.PaddingRight = 1
        Me.lblGORV.BackgroundStyle.PaddingTop = 1
        Me.lblGORV.Location = New System.Drawing.Point(6, 133)
        Me.lblGORV.Name = "lblGORV"
        Me.lblGORV.Size = New System.Drawing.Size(222, 20)
        Me.lblGORV.TabIndex = 204
        Me.lblGORV.Text = "Solution GOR [scf/stb]"
        Me.lblGORV.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCMPWTR
        '
        '
        '
        '
        Me.lblCMPWTR.BackgroundStyle.Class = ""
        Me.lblCMPWTR.BackgroundStyle.PaddingBottom = 1
        Me.lblCMPWTR.BackgroundStyle.PaddingLeft = 1
        Me.lblCMPWTR.BackgroundStyle.PaddingRight = 1
        Me.lblCMPWTR.BackgroundStyle.PaddingTop = 1
        Me.lblCMPWTR.Location = New System.Drawing.Point(343, 55)
        Me.lblCMPWTR.Name = "lblCMPWTR"
        Me.lblCMPWTR.Size = New System.Drawing.Size(222, 20)
        Me.lblCMPWTR.TabIndex = 184
        Me.lblCMPWTR.Text = "Water compressibility at reservoir conditions"
        Me.lblCMPWTR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSGGV
        '
        '
        '
        '
        Me.lblSGGV.BackgroundStyle.Class = ""
        Me.lblSGGV.BackgroundStyle.PaddingBottom = 1
        Me.lblSGGV.BackgroundStyle.PaddingLeft = 1
        Me.lblSGGV.BackgroundStyle.PaddingRight = 1
        Me.lblSGGV.BackgroundStyle.PaddingTop = 1
        Me.lblSGGV.Location = New System.Drawing.Point(6, 107)
        Me.lblSGGV.Name = "lblSGGV"
        Me.lblSGGV.Size = New System.Drawing.Size(222, 20)
        Me.lblSGGV.TabIndex = 200
        Me.lblSGGV.Text = "Gas Gravity"
        Me.lblSGGV.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCMPOIL
        '
        '
        '
        '
        Me.lblCMPOIL.BackgroundStyle.Class = ""
        Me.lblCMPOIL.Location = New System.Drawing.Point(343, 29)
        Me.lblCMPOIL.Name = "lblCMPOIL"
        Me.lblCMPOIL.Size = New System.Drawing.Size(222, 20)
        Me.lblCMPOIL.TabIndex = 182
        Me.lblCMPOIL.Text = "Oil compressibility at reservoir conditions"
        Me.lblCMPOIL.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVCROC
        '
        '
        '
        '
        Me.lblVCROC.BackgroundStyle.Class = ""
        Me.lblVCROC.BackgroundStyle.PaddingBottom = 1
        Me.lblVCROC.BackgroundStyle.PaddingLeft = 1
        Me.lblVCROC.BackgroundStyle.PaddingRight = 1
        Me.lblVCROC.BackgroundStyle.PaddingTop = 1
        Me.lblVCROC.Location = New System.Drawing.Point(6, 81)
        Me.lblVCROC.Name = "lblVCROC"
        Me.lblVCROC.Size = New System.Drawing.Size(222, 20)
        Me.lblVCROC.TabIndex = 198
        Me.lblVCROC.Text = "Pore volume compressibility [1/psi]"
        Me.lblVCROC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDENWST
        '
        '
        '
        '
        Me.lblDENWST.BackgroundStyle.Class = ""
        Me.lblDENWST.Location = New System.Drawing.Point(343, 3)
        Me.lblDENWST.Name = "lblDENWST"
        Me.lblDENWST.Size = New System.Drawing.Size(222, 20)
        Me.lblDENWST.TabIndex = 180
        Me.lblDENWST.Text = "Water density at standard conditions"
        Me.lblDENWST.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVREFP
        '
        '
        '
        '
        Me.lblVREFP.BackgroundStyle.Class = ""
        Me.lblVREFP.BackgroundStyle.PaddingBottom = 1
        Me.lblVREFP.BackgroundStyle.PaddingLeft = 1
        Me.lblVREFP.BackgroundStyle.PaddingRight = 1
        Me.lblVREFP.BackgroundStyle.PaddingTop = 1
        Me.lblVREFP.Location = New System.Drawing.Point(6, 55)
        Me.lblVREFP.Name = "lblVREFP"
        Me.lblVREFP.Size = New System.Drawing.Size(222, 20)
        Me.lblVREFP.TabIndex = 196
        Me.lblVREFP.Text = "Pressure for Porosity and Density data [psia]"
        Me.lblVREFP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVTEMP
        '
        '
        '
        '
        Me.lblVTEMP.BackgroundStyle.Class = ""
        Me.lblVTEMP.BackgroundStyle.PaddingBottom = 1
        Me.lblVTEMP.BackgroundStyle.PaddingLeft = 1
        Me.lblVTEMP.BackgroundStyle.PaddingRight = 1
        Me.lblVTEMP.BackgroundStyle.PaddingTop = 1
        Me.lblVTEMP.Location = New System.Drawing.Point(6, 29)
        Me.lblVTEMP.Name = "lblVTEMP"
        Me.lblVTEMP.Size = New System.Drawing.Size(222, 20)
        Me.lblVTEMP.TabIndex = 167
        Me.lblVTEMP.Text = "Reservoir Temperature [deg F]"
        Me.lblVTEMP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVRESP
        '
        '
        '
        '
        Me.lblVRESP.BackgroundStyle.Class = ""
        Me.lblVRESP.BackgroundStyle.PaddingBottom = 1
        Me.lblVRESP.BackgroundStyle.PaddingLeft = 1
        Me.lblVRESP.BackgroundStyle.PaddingRight = 1
        Me.lblVRESP.BackgroundStyle.PaddingTop = 1
        Me.lblVRESP.Location = New System.Drawing.Point(6, 3)
        Me.lblVRESP.Name = "lblVRESP"
        Me.lblVRESP.Size = New System.Drawing.Size(222, 20)
        Me.lblVRESP.TabIndex = 165
        Me.lblVRESP.Text = "Reservoir Pressure [psia]"
        Me.lblVRESP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpReqResData
        '
        Me.grpReqResData.BackColor = System.Drawing.Color.Transparent
        Me.grpReqResData.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpReqResData.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpReqResData.Controls.Add(Me.txtAPI)
        Me.grpReqResData.Controls.Add(Me.lblAPI)
        Me.grpReqResData.Controls.Add(Me.txtVTOP)
        Me.grpReqResData.Controls.Add(Me.lblVTOP)
        Me.grpReqResData.Location = New System.Drawing.Point(19, 15)
        Me.grpReqResData.Name = "grpReqResData"
        Me.grpReqResData.Size = New System.Drawing.Size(671, 54)
        '
        '
        '
        Me.grpReqResData.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpReqResData.Style.BackColorGradientAngle = 90
        Me.grpReqResData.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpReqResData.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderBottomWidth = 1
        Me.grpReqResData.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpReqResData.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderLeftWidth = 1
        Me.grpReqResData.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderRightWidth = 1
        Me.grpReqResData.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpReqResData.Style.BorderTopWidth = 1
        Me.grpReqResData.Style.Class = ""
        Me.grpReqResData.Style.CornerDiameter = 4
        Me.grpReqResData.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpReqResData.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpReqResData.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpReqResData.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpReqResData.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpReqResData.StyleMouseOver.Class = ""
        Me.grpReqResData.TabIndex = 0
        Me.grpReqResData.Text = "Required Data"
        '
        'lblAPI
        '
        '
        '
        '
        Me.lblAPI.BackgroundStyle.Class = ""
        Me.lblAPI.BackgroundStyle.PaddingBottom = 1
        Me.lblAPI.BackgroundStyle.PaddingLeft = 1
        Me.lblAPI.BackgroundStyle.PaddingRight = 1
        Me.lblAPI.BackgroundStyle.PaddingTop = 1
        Me.lblAPI.Location = New System.Drawing.Point(340, 8)
        Me.lblAPI.Name = "lblAPI"
        Me.lblAPI.Size = New System.Drawing.Size(225, 20)
        Me.lblAPI.TabIndex = 168
        Me.lblAPI.Text = "API Gravity"
        Me.lblAPI.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVTOP
        '
        '
        '
        '
        Me.lblVTOP.BackgroundStyle.Class = ""
        Me.lblVTOP.BackgroundStyle.PaddingBottom = 1
        Me.lblVTOP.BackgroundStyle.PaddingLeft = 1
        Me.lblVTOP.BackgroundStyle.PaddingRight = 1
        Me.lblVTOP.BackgroundStyle.PaddingTop = 1
        Me.lblVTOP.Location = New System.Drawing.Point(3, 8)
        Me.lblVTOP.Name = "lblVTOP"
        Me.lblVTOP.Size = New System.Drawing.Size(225, 20)
        Me.lblVTOP.TabIndex = 163
        Me.lblVTOP.Text = "Reservoir Depth [ft]"
        Me.lblVTOP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabReservoirData
        '
        Me.TabReservoirData.AttachedControl = Me.TabPanelReservoirData
        Me.TabReservoirData.Name = "TabReservoirData"
        Me.TabReservoirData.Text = "Reservoir and Fluid Data"
        '
        'TabPanelControls
        '
        Me.TabPanelControls.Controls.Add(Me.btnResetDefaults2)
        Me.TabPanelControls.Controls.Add(Me.btnClearAll2)
        Me.TabPanelControls.Controls.Add(Me.txtVRATE1)
        Me.TabPanelControls.Controls.Add(Me.lblVRATE1)
        Me.TabPanelControls.Controls.Add(Me.txtVDW100)
        Me.TabPanelControls.Controls.Add(Me.lblVDW100)
        Me.TabPanelControls.Controls.Add(Me.txtVCONEC)
        Me.TabPanelControls.Controls.Add(Me.lblVCONEC)
        Me.TabPanelControls.Controls.Add(Me.txtVRATE)
        Me.TabPanelControls.Controls.Add(Me.lblVRATE)
        Me.TabPanelControls.Controls.Add(Me.txtVDBWLS)
        Me.TabPanelControls.Controls.Add(Me.lblVDBWLS)
        Me.TabPanelControls.Controls.Add(Me.cboArea)
        Me.TabPanelControls.Controls.Add(Me.txtArea)
        Me.TabPanelControls.Controls.Add(Me.lblArea)
        Me.TabPanelControls.Controls.Add(Me.cboLayers)
        Me.TabPanelControls.Controls.Add(Me.lblLayers)
        Me.TabPanelControls.Controls.Add(Me.txtDYKST)
        Me.TabPanelControls.Controls.Add(Me.lblDYKST)
        Me.TabPanelControls.Controls.Add(Me.cboIPAT9V)
        Me.TabPanelControls.Controls.Add(Me.lblIPAT9V)
        Me.TabPanelControls.Controls.Add(Me.txtDTMAX)
        Me.TabPanelControls.Controls.Add(Me.lblDTMAX)
        Me.TabPanelControls.Controls.Add(Me.txtCUTMAX)
        Me.TabPanelControls.Controls.Add(Me.lblCUTMAX)
        Me.TabPanelControls.Controls.Add(Me.cboIGOIN)
        Me.TabPanelControls.Controls.Add(Me.lblIGOIN)
        Me.TabPanelControls.Controls.Add(Me.gridLayers)
        Me.TabPanelControls.Controls.Add(Me.cboLayerCalc)
        Me.TabPanelControls.Controls.Add(Me.lblLayerCalc)
        Me.TabPanelControls.Controls.Add(Me.txtVCUT)
        Me.TabPanelControls.Controls.Add(Me.lblVCUT)
        Me.TabPanelControls.Controls.Add(Me.txtVKZKH)
        Me.TabPanelControls.Controls.Add(Me.lblVKZKH)
        Me.TabPanelControls.Controls.Add(Me.txtVANIS)
        Me.TabPanelControls.Controls.Add(Me.lblVANIS)
        Me.TabPanelControls.Controls.Add(Me.txtNX)
        Me.TabPanelControls.Controls.Add(Me.lblNX)
        Me.TabPanelControls.Controls.Add(Me.txtNUMTUB)
        Me.TabPanelControls.Controls.Add(Me.lblNUMTUB)
        Me.TabPanelControls.Controls.Add(Me.grpDates)
        Me.TabPanelControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelControls.Location = New System.Drawing.Point(0, 22)
        Me.TabPanelControls.Name = "TabPanelControls"
        Me.TabPanelControls.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPanelControls.Size = New System.Drawing.Size(706, 456)
        '
        '
        '
        Me.TabPanelControls.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPanelControls.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPanelControls.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabPanelControls.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPanelControls.Style.GradientAngle = 90
        Me.TabPanelControls.TabIndex = 0
        Me.TabPanelControls.TabItem = Me.TabControls
        '
        'btnResetDefaults2
        '
        Me.btnResetDefaults2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnResetDefaults2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnResetDefaults2.Location = New System.Drawing.Point(24, 410)
        Me.btnResetDefaults2.Name = "btnResetDefaults2"
        Me.btnResetDefaults2.Size = New System.Drawing.Size(95, 25)
        Me.btnResetDefaults2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnResetDefaults2.TabIndex = 19
        Me.btnResetDefaults2.Text = "Reset Defaults"
        '
        'btnClearAll2
        '
        Me.btnClearAll2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClearAll2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClearAll2.Location = New System.Drawing.Point(125, 410)
        Me.btnClearAll2.Name = "btnClearAll2"
        Me.btnClearAll2.Size = New System.Drawing.Size(95, 25)
        Me.btnClearAll2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClearAll2.TabIndex = 20
        Me.btnClearAll2.Text = "Clear All"
        '
        'lblVRATE1
        '
        Me.lblVRATE1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVRATE1.BackgroundStyle.Class = ""
        Me.lblVRATE1.BackgroundStyle.PaddingBottom = 1
        Me.lblVRATE1.BackgroundStyle.PaddingLeft = 1
        Me.lblVRATE1.BackgroundStyle.PaddingRight = 1
        Me.lblVRATE1.BackgroundStyle.PaddingTop = 1
        Me.lblVRATE1.Location = New System.Drawing.Point(19, 365)
        Me.lblVRATE1.Name = "lblVRATE1"
        Me.lblVRATE1.Size = New System.Drawing.Size(213, 20)
        Me.lblVRATE1.TabIndex = 210
        Me.lblVRATE1.Text = "Infill injection rate into pattern [bbl/day]"
        Me.lblVRATE1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVDW100
        '
        Me.lblVDW100.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVDW100.BackgroundStyle.Class = ""
        Me.lblVDW100.BackgroundStyle.PaddingBottom = 1
        Me.lblVDW100.BackgroundStyle.PaddingLeft = 1
        Me.lblVDW100.BackgroundStyle.PaddingRight = 1
        Me.lblVDW100.BackgroundStyle.PaddingTop = 1
        Me.lblVDW100.Location = New System.Drawing.Point(19, 313)
        Me.lblVDW100.Name = "lblVDW100"
        Me.lblVDW100.Size = New System.Drawing.Size(213, 20)
        Me.lblVDW100.TabIndex = 208
        Me.lblVDW100.Text = "Distance for 100% continuity [ft]"
        Me.lblVDW100.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVCONEC
        '
        Me.lblVCONEC.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVCONEC.BackgroundStyle.Class = ""
        Me.lblVCONEC.BackgroundStyle.PaddingBottom = 1
        Me.lblVCONEC.BackgroundStyle.PaddingLeft = 1
        Me.lblVCONEC.BackgroundStyle.PaddingRight = 1
        Me.lblVCONEC.BackgroundStyle.PaddingTop = 1
        Me.lblVCONEC.Location = New System.Drawing.Point(19, 287)
        Me.lblVCONEC.Name = "lblVCONEC"
        Me.lblVCONEC.Size = New System.Drawing.Size(213, 20)
        Me.lblVCONEC.TabIndex = 206
        Me.lblVCONEC.Text = "Reservoir connectivity for Infill Area"
        Me.lblVCONEC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVRATE
        '
        Me.lblVRATE.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVRATE.BackgroundStyle.Class = ""
        Me.lblVRATE.BackgroundStyle.PaddingBottom = 1
        Me.lblVRATE.BackgroundStyle.PaddingLeft = 1
        Me.lblVRATE.BackgroundStyle.PaddingRight = 1
        Me.lblVRATE.BackgroundStyle.PaddingTop = 1
        Me.lblVRATE.Location = New System.Drawing.Point(19, 339)
        Me.lblVRATE.Name = "lblVRATE"
        Me.lblVRATE.Size = New System.Drawing.Size(213, 20)
        Me.lblVRATE.TabIndex = 206
        Me.lblVRATE.Text = "Non infill injection rate into pattern [bbl/day]"
        Me.lblVRATE.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVDBWLS
        '
        Me.lblVDBWLS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVDBWLS.BackgroundStyle.Class = ""
        Me.lblVDBWLS.BackgroundStyle.PaddingBottom = 1
        Me.lblVDBWLS.BackgroundStyle.PaddingLeft = 1
        Me.lblVDBWLS.BackgroundStyle.PaddingRight = 1
        Me.lblVDBWLS.BackgroundStyle.PaddingTop = 1
        Me.lblVDBWLS.Location = New System.Drawing.Point(19, 261)
        Me.lblVDBWLS.Name = "lblVDBWLS"
        Me.lblVDBWLS.Size = New System.Drawing.Size(213, 20)
        Me.lblVDBWLS.TabIndex = 204
        Me.lblVDBWLS.Text = "Infill Distance between Wells [ft]"
        Me.lblVDBWLS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblArea.BackgroundStyle.Class = ""
        Me.lblArea.BackgroundStyle.PaddingBottom = 1
        Me.lblArea.BackgroundStyle.PaddingLeft = 1
        Me.lblArea.BackgroundStyle.PaddingRight = 1
        Me.lblArea.BackgroundStyle.PaddingTop = 1
        Me.lblArea.Location = New System.Drawing.Point(19, 235)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(123, 20)
        Me.lblArea.TabIndex = 202
        Me.lblArea.Text = "Infill Pattern Area"
        Me.lblArea.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLayers
        '
        Me.lblLayers.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLayers.BackgroundStyle.Class = ""
        Me.lblLayers.BackgroundStyle.PaddingBottom = 1
        Me.lblLayers.BackgroundStyle.PaddingLeft = 1
        Me.lblLayers.BackgroundStyle.PaddingRight = 1
        Me.lblLayers.BackgroundStyle.PaddingTop = 1
        Me.lblLayers.Location = New System.Drawing.Point(340, 209)
        Me.lblLayers.Name = "lblLayers"
        Me.lblLayers.Size = New System.Drawing.Size(213, 20)
        Me.lblLayers.TabIndex = 199
        Me.lblLayers.Text = "Number of Layers"
        Me.lblLayers.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDYKST
        '
        Me.lblDYKST.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDYKST.BackgroundStyle.Class = ""
        Me.lblDYKST.BackgroundStyle.PaddingBottom = 1
        Me.lblDYKST.BackgroundStyle.PaddingLeft = 1
        Me.lblDYKST.BackgroundStyle.PaddingRight = 1
        Me.lblDYKST.BackgroundStyle.PaddingTop = 1
        Me.lblDYKST.Location = New System.Drawing.Point(340, 183)
        Me.lblDYKST.Name = "lblDYKST"
        Me.lblDYKST.Size = New System.Drawing.Size(213, 20)
        Me.lblDYKST.TabIndex = 197
        Me.lblDYKST.Text = "Dykstra-Parsons Coefficient"
        Me.lblDYKST.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIPAT9V
        '
        Me.lblIPAT9V.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIPAT9V.BackgroundStyle.Class = ""
        Me.lblIPAT9V.BackgroundStyle.PaddingBottom = 1
        Me.lblIPAT9V.BackgroundStyle.PaddingLeft = 1
        Me.lblIPAT9V.BackgroundStyle.PaddingRight = 1
        Me.lblIPAT9V.BackgroundStyle.PaddingTop = 1
        Me.lblIPAT9V.Location = New System.Drawing.Point(19, 209)
        Me.lblIPAT9V.Name = "lblIPAT9V"
        Me.lblIPAT9V.Size = New System.Drawing.Size(118, 20)
        Me.lblIPAT9V.TabIndex = 195
        Me.lblIPAT9V.Text = "Infill pattern type"
        Me.lblIPAT9V.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDTMAX
        '
        Me.lblDTMAX.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDTMAX.BackgroundStyle.Class = ""
        Me.lblDTMAX.BackgroundStyle.PaddingBottom = 1
        Me.lblDTMAX.BackgroundStyle.PaddingLeft = 1
        Me.lblDTMAX.BackgroundStyle.PaddingRight = 1
        Me.lblDTMAX.BackgroundStyle.PaddingTop = 1
        Me.lblDTMAX.Location = New System.Drawing.Point(340, 133)
        Me.lblDTMAX.Name = "lblDTMAX"
        Me.lblDTMAX.Size = New System.Drawing.Size(213, 20)
        Me.lblDTMAX.TabIndex = 193
        Me.lblDTMAX.Text = "Maximum run time [days]"
        Me.lblDTMAX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCUTMAX
        '
        Me.lblCUTMAX.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCUTMAX.BackgroundStyle.Class = ""
        Me.lblCUTMAX.BackgroundStyle.PaddingBottom = 1
        Me.lblCUTMAX.BackgroundStyle.PaddingLeft = 1
        Me.lblCUTMAX.BackgroundStyle.PaddingRight = 1
        Me.lblCUTMAX.BackgroundStyle.PaddingTop = 1
        Me.lblCUTMAX.Location = New System.Drawing.Point(340, 107)
        Me.lblCUTMAX.Name = "lblCUTMAX"
        Me.lblCUTMAX.Size = New System.Drawing.Size(213, 20)
        Me.lblCUTMAX.TabIndex = 191
        Me.lblCUTMAX.Text = "Final abandonment water cut"
        Me.lblCUTMAX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIGOIN
        '
        Me.lblIGOIN.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIGOIN.BackgroundStyle.Class = ""
        Me.lblIGOIN.BackgroundStyle.PaddingBottom = 1
        Me.lblIGOIN.BackgroundStyle.PaddingLeft = 1
        Me.lblIGOIN.BackgroundStyle.PaddingRight = 1
        Me.lblIGOIN.BackgroundStyle.PaddingTop = 1
        Me.lblIGOIN.Location = New System.Drawing.Point(19, 80)
        Me.lblIGOIN.Name = "lblIGOIN"
        Me.lblIGOIN.Size = New System.Drawing.Size(118, 20)
        Me.lblIGOIN.TabIndex = 189
        Me.lblIGOIN.Text = "Infill plug-back control"
        Me.lblIGOIN.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLayerCalc
        '
        Me.lblLayerCalc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLayerCalc.BackgroundStyle.Class = ""
        Me.lblLayerCalc.BackgroundStyle.PaddingBottom = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingLeft = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingRight = 1
        Me.lblLayerCalc.BackgroundStyle.PaddingTop = 1
        Me.lblLayerCalc.Location = New System.Drawing.Point(344, 157)
        Me.lblLayerCalc.Name = "lblLayerCalc"
        Me.lblLayerCalc.Size = New System.Drawing.Size(140, 20)
        Me.lblLayerCalc.TabIndex = 186
        Me.lblLayerCalc.Text = "Layer Calculation Options"
        Me.lblLayerCalc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVCUT
        '
        Me.lblVCUT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVCUT.BackgroundStyle.Class = ""
        Me.lblVCUT.BackgroundStyle.PaddingBottom = 1
        Me.lblVCUT.BackgroundStyle.PaddingLeft = 1
        Me.lblVCUT.BackgroundStyle.PaddingRight = 1
        Me.lblVCUT.BackgroundStyle.PaddingTop = 1
        Me.lblVCUT.Location = New System.Drawing.Point(340, 81)
        Me.lblVCUT.Name = "lblVCUT"
        Me.lblVCUT.Size = New System.Drawing.Size(213, 20)
        Me.lblVCUT.TabIndex = 185
        Me.lblVCUT.Text = "Water cut at which infill is to occur"
        Me.lblVCUT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVKZKH
        '
        Me.lblVKZKH.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVKZKH.BackgroundStyle.Class = ""
        Me.lblVKZKH.BackgroundStyle.PaddingBottom = 1
        Me.lblVKZKH.BackgroundStyle.PaddingLeft = 1
        Me.lblVKZKH.BackgroundStyle.PaddingRight = 1
        Me.lblVKZKH.BackgroundStyle.PaddingTop = 1
        Me.lblVKZKH.Location = New System.Drawing.Point(19, 183)
        Me.lblVKZKH.Name = "lblVKZKH"
        Me.lblVKZKH.Size = New System.Drawing.Size(213, 20)
        Me.lblVKZKH.TabIndex = 173
        Me.lblVKZKH.Text = "Ratio of KV to KX [kv/kh]"
        Me.lblVKZKH.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVANIS
        '
        Me.lblVANIS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblVANIS.BackgroundStyle.Class = ""
        Me.lblVANIS.BackgroundStyle.PaddingBottom = 1
        Me.lblVANIS.BackgroundStyle.PaddingLeft = 1
        Me.lblVANIS.BackgroundStyle.PaddingRight = 1
        Me.lblVANIS.BackgroundStyle.PaddingTop = 1
        Me.lblVANIS.Location = New System.Drawing.Point(19, 157)
        Me.lblVANIS.Name = "lblVANIS"
        Me.lblVANIS.Size = New System.Drawing.Size(213, 20)
        Me.lblVANIS.TabIndex = 171
        Me.lblVANIS.Text = "Ratio of KY to KX"
        Me.lblVANIS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNX
        '
        Me.lblNX.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNX.BackgroundStyle.Class = ""
        Me.lblNX.BackgroundStyle.PaddingBottom = 1
        Me.lblNX.BackgroundStyle.PaddingLeft = 1
        Me.lblNX.BackgroundStyle.PaddingRight = 1
        Me.lblNX.BackgroundStyle.PaddingTop = 1
        Me.lblNX.Location = New System.Drawing.Point(19, 131)
        Me.lblNX.Name = "lblNX"
        Me.lblNX.Size = New System.Drawing.Size(213, 20)
        Me.lblNX.TabIndex = 169
        Me.lblNX.Text = "Number of grid cells per streamtube"
        Me.lblNX.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNUMTUB
        '
        Me.lblNUMTUB.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNUMTUB.BackgroundStyle.Class = ""
        Me.lblNUMTUB.BackgroundStyle.PaddingBottom = 1
        Me.lblNUMTUB.BackgroundStyle.PaddingLeft = 1
        Me.lblNUMTUB.BackgroundStyle.PaddingRight = 1
        Me.lblNUMTUB.BackgroundStyle.PaddingTop = 1
        Me.lblNUMTUB.Location = New System.Drawing.Point(19, 106)
        Me.lblNUMTUB.Name = "lblNUMTUB"
        Me.lblNUMTUB.Size = New System.Drawing.Size(213, 20)
        Me.lblNUMTUB.TabIndex = 167
        Me.lblNUMTUB.Text = "Number of streamtubes per layer"
        Me.lblNUMTUB.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDates.Controls.Add(Me.lstFrequency)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.Location = New System.Drawing.Point(10, 9)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(686, 60)
        '
        '
        '
        Me.grpDates.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDates.Style.BackColorGradientAngle = 90
        Me.grpDates.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDates.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderBottomWidth = 1
        Me.grpDates.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDates.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderLeftWidth = 1
        Me.grpDates.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderRightWidth = 1
        Me.grpDates.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDates.Style.BorderTopWidth = 1
        Me.grpDates.Style.Class = ""
        Me.grpDates.Style.CornerDiameter = 4
        Me.grpDates.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDates.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDates.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDates.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDates.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpDates.StyleMouseOver.Class = ""
        Me.grpDates.TabIndex = 0
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.Class = ""
        Me.lblFrequency.BackgroundStyle.PaddingBottom = 1
        Me.lblFrequency.BackgroundStyle.PaddingLeft = 1
        Me.lblFrequency.BackgroundStyle.PaddingRight = 1
        Me.lblFrequency.BackgroundStyle.PaddingTop = 1
        Me.lblFrequency.Location = New System.Drawing.Point(303, 10)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(130, 20)
        Me.lblFrequency.TabIndex = 1
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.Class = ""
        Me.lblStartDate.BackgroundStyle.PaddingBottom = 1
        Me.lblStartDate.BackgroundStyle.PaddingLeft = 1
        Me.lblStartDate.BackgroundStyle.PaddingRight = 1
        Me.lblStartDate.BackgroundStyle.PaddingTop = 1
        Me.lblStartDate.Location = New System.Drawing.Point(11, 10)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(130, 20)
        Me.lblStartDate.TabIndex = 164
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabControls
        '
        Me.TabControls.AttachedControl = Me.TabPanelControls
        Me.TabControls.Name = "TabControls"
        Me.TabControls.Text = "Layer Data"
        '
        'lblISTRMP
        '
        '
        '
        '
        Me.lblISTRMP.BackgroundStyle.Class = ""
        Me.lblISTRMP.BackgroundStyle.PaddingBottom = 1
        Me.lblISTRMP.BackgroundStyle.PaddingLeft = 1
        Me.lblISTRMP.BackgroundStyle.PaddingRight = 1
        Me.lblISTRMP.BackgroundStyle.PaddingTop = 1
        Me.lblISTRMP.Location = New System.Drawing.Point(13, 66)
        Me.lblISTRMP.Name = "lblISTRMP"
        Me.lblISTRMP.Size = New System.Drawing.Size(170, 20)
        Me.lblISTRMP.TabIndex = 170
        Me.lblISTRMP.Text = "Output streamtube calculations"
        Me.lblISTRMP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIARRP
        '
        '
        '
        '
        Me.lblIARRP.BackgroundStyle.Class = ""
        Me.lblIARRP.BackgroundStyle.PaddingBottom = 1
        Me.lblIARRP.BackgroundStyle.PaddingLeft = 1
        Me.lblIARRP.BackgroundStyle.PaddingRight = 1
        Me.lblIARRP.BackgroundStyle.PaddingTop = 1
        Me.lblIARRP.Location = New System.Drawing.Point(13, 40)
        Me.lblIARRP.Name = "lblIARRP"
        Me.lblIARRP.Size = New System.Drawing.Size(170, 20)
        Me.lblIARRP.TabIndex = 169
        Me.lblIARRP.Text = "Output simulator arrays"
        Me.lblIARRP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTitle
        '
        '
        '
        '
        Me.lblTitle.BackgroundStyle.Class = ""
        Me.lblTitle.BackgroundStyle.PaddingBottom = 1
        Me.lblTitle.BackgroundStyle.PaddingLeft = 1
        Me.lblTitle.BackgroundStyle.PaddingRight = 1
        Me.lblTitle.BackgroundStyle.PaddingTop = 1
        Me.lblTitle.Location = New System.Drawing.Point(13, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(90, 20)
        Me.lblTitle.TabIndex = 164
        Me.lblTitle.Text = "Title "
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmInfill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 657)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.mnuBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInfill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = APP_NAME
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartPrediction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabPanelReservoirData.ResumeLayout(False)
        Me.grpOptResData.ResumeLayout(False)
        Me.grpReqResData.ResumeLayout(False)
        Me.TabPanelControls.ResumeLayout(False)
        Me.grpDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
