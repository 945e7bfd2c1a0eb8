Partial Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHomoFracFlow))
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.gridDiffuseWelge = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridSegregatedResults = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridSegregatedProfile = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gridDiffuseProfile = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.txtCoreyNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCoreyNw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtThickness = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cboWatDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cboOilDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtLength = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWatDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOilDens = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWidth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBoi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDip = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPorosity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPermeability = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dtSEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtSStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cboReport = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtkro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtkrw = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpdbtS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDisplacement = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGravity = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCritRate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTimebt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpdbt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFwbt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSwbt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMobilitySF = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMobility = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSTOOIP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpdS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNp = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpbt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNpbtS = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument()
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
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartProductionProfile = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartTime = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartRates = New DevComponents.DotNetBar.ButtonItem()
        Me.cboY1Axis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.cboY2Axis = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnY1Axis = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLinear = New DevComponents.DotNetBar.ButtonItem()
        Me.btnYAxisLog = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDiffuse = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSegregated = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartDiffuseWelge = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.barChartWelge = New DevComponents.DotNetBar.Bar()
        Me.btnMarkerSizeWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyChartWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveChartWelge = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabInput = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl5 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ctmnuTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyDiffResultsTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopySegResultsTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyDiffuseTable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopySegregatedTable = New DevComponents.DotNetBar.ButtonItem()
        Me.lblCoreyNo = New DevComponents.DotNetBar.LabelX()
        Me.lblCoreyNw = New DevComponents.DotNetBar.LabelX()
        Me.TabRelPermCorey = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnImportCSV = New DevComponents.DotNetBar.ButtonX()
        Me.gridRelPerms = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TabRelPermTable = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.rdoRelPerm2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdoRelPerm1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartRelPerm = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabItem11 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblUw = New DevComponents.DotNetBar.LabelX()
        Me.lblOilDens = New DevComponents.DotNetBar.LabelX()
        Me.lblThickness = New DevComponents.DotNetBar.LabelX()
        Me.lblUo = New DevComponents.DotNetBar.LabelX()
        Me.lblLength = New DevComponents.DotNetBar.LabelX()
        Me.lblWidth = New DevComponents.DotNetBar.LabelX()
        Me.lblDip = New DevComponents.DotNetBar.LabelX()
        Me.lblWatDens = New DevComponents.DotNetBar.LabelX()
        Me.lblBoi = New DevComponents.DotNetBar.LabelX()
        Me.lblQi = New DevComponents.DotNetBar.LabelX()
        Me.lblPorosity = New DevComponents.DotNetBar.LabelX()
        Me.lblBw = New DevComponents.DotNetBar.LabelX()
        Me.lblPermeability = New DevComponents.DotNetBar.LabelX()
        Me.lblBo = New DevComponents.DotNetBar.LabelX()
        Me.grpDates = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblFrequency = New DevComponents.DotNetBar.LabelX()
        Me.lblEndDate = New DevComponents.DotNetBar.LabelX()
        Me.lblStartDate = New DevComponents.DotNetBar.LabelX()
        Me.lblkro = New DevComponents.DotNetBar.LabelX()
        Me.lblkrw = New DevComponents.DotNetBar.LabelX()
        Me.lblSor = New DevComponents.DotNetBar.LabelX()
        Me.lblSwc = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.grpResults = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lblNpS = New DevComponents.DotNetBar.LabelX()
        Me.lblNpbtS = New DevComponents.DotNetBar.LabelX()
        Me.lblNp = New DevComponents.DotNetBar.LabelX()
        Me.lblNpbt = New DevComponents.DotNetBar.LabelX()
        Me.lblNpdS = New DevComponents.DotNetBar.LabelX()
        Me.lblNpd = New DevComponents.DotNetBar.LabelX()
        Me.lblSegregatedResults = New DevComponents.DotNetBar.LabelX()
        Me.lblDiffuseResults = New DevComponents.DotNetBar.LabelX()
        Me.lblNpdbtS = New DevComponents.DotNetBar.LabelX()
        Me.lblDisplacement = New DevComponents.DotNetBar.LabelX()
        Me.lblGravity = New DevComponents.DotNetBar.LabelX()
        Me.lblCritRate = New DevComponents.DotNetBar.LabelX()
        Me.lblTimebt = New DevComponents.DotNetBar.LabelX()
        Me.lblNpdbt = New DevComponents.DotNetBar.LabelX()
        Me.lblFwbt = New DevComponents.DotNetBar.LabelX()
        Me.lblSwbt = New DevComponents.DotNetBar.LabelX()
        Me.lblSTOOIP = New DevComponents.DotNetBar.LabelX()
        Me.lblMobility = New DevComponents.DotNetBar.LabelX()
        Me.lblMobilitySF = New DevComponents.DotNetBar.LabelX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.StatusBarPanel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.StatusBarPanel2 = New C1.Win.C1Ribbon.RibbonLabel()
        CType(Me.gridDiffuseWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSegregatedResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSegregatedProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDiffuseProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.chartProductionProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel8.SuspendLayout()
        CType(Me.chartDiffuseWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChartWelge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInput.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel10.SuspendLayout()
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel12.SuspendLayout()
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel11.SuspendLayout()
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDates.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.grpResults.SuspendLayout()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'gridDiffuseWelge
        '
        Me.gridDiffuseWelge.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridDiffuseWelge.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridDiffuseWelge.AutoClipboard = True
        Me.gridDiffuseWelge.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridDiffuseWelge, Me.ctmnuTable)
        Me.gridDiffuseWelge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDiffuseWelge.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridDiffuseWelge.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridDiffuseWelge.Location = New System.Drawing.Point(1, 1)
        Me.gridDiffuseWelge.Name = "gridDiffuseWelge"
        Me.gridDiffuseWelge.Rows.Count = 41
        Me.gridDiffuseWelge.Rows.DefaultSize = 17
        Me.gridDiffuseWelge.Size = New System.Drawing.Size(635, 459)
        Me.gridDiffuseWelge.TabIndex = 197
        Me.gridDiffuseWelge.Visible = False
        Me.gridDiffuseWelge.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridSegregatedResults
        '
        Me.gridSegregatedResults.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridSegregatedResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSegregatedResults.AutoClipboard = True
        Me.gridSegregatedResults.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridSegregatedResults, Me.ctmnuTable)
        Me.gridSegregatedResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSegregatedResults.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridSegregatedResults.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridSegregatedResults.Location = New System.Drawing.Point(1, 1)
        Me.gridSegregatedResults.Name = "gridSegregatedResults"
        Me.gridSegregatedResults.Rows.Count = 41
        Me.gridSegregatedResults.Rows.DefaultSize = 17
        Me.gridSegregatedResults.Size = New System.Drawing.Size(635, 459)
        Me.gridSegregatedResults.TabIndex = 198
        Me.gridSegregatedResults.Visible = False
        Me.gridSegregatedResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridSegregatedProfile
        '
        Me.gridSegregatedProfile.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridSegregatedProfile.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridSegregatedProfile.AutoClipboard = True
        Me.gridSegregatedProfile.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridSegregatedProfile, Me.ctmnuTable)
        Me.gridSegregatedProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSegregatedProfile.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridSegregatedProfile.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridSegregatedProfile.Location = New System.Drawing.Point(1, 1)
        Me.gridSegregatedProfile.Name = "gridSegregatedProfile"
        Me.gridSegregatedProfile.Rows.Count = 41
        Me.gridSegregatedProfile.Rows.DefaultSize = 17
        Me.gridSegregatedProfile.Size = New System.Drawing.Size(635, 459)
        Me.gridSegregatedProfile.TabIndex = 198
        Me.gridSegregatedProfile.Visible = False
        '
        'gridDiffuseProfile
        '
        Me.gridDiffuseProfile.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridDiffuseProfile.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridDiffuseProfile.AutoClipboard = True
        Me.gridDiffuseProfile.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridDiffuseProfile, Me.ctmnuTable)
        Me.gridDiffuseProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDiffuseProfile.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridDiffuseProfile.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridDiffuseProfile.Location = New System.Drawing.Point(1, 1)
        Me.gridDiffuseProfile.Name = "gridDiffuseProfile"
        Me.gridDiffuseProfile.Rows.Count = 41
        Me.gridDiffuseProfile.Rows.DefaultSize = 17
        Me.gridDiffuseProfile.Size = New System.Drawing.Size(635, 459)
        Me.gridDiffuseProfile.TabIndex = 198
        Me.gridDiffuseProfile.Visible = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtCoreyNo
        '
        Me.txtCoreyNo.AcceptsReturn = True
        Me.txtCoreyNo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCoreyNo.Border.Class = "TextBoxBorder"
        Me.txtCoreyNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNo, True)
        Me.txtCoreyNo.Location = New System.Drawing.Point(182, 12)
        Me.txtCoreyNo.MaxLength = 0
        Me.txtCoreyNo.Name = "txtCoreyNo"
        Me.txtCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNo.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNo.TabIndex = 218
        '
        'txtCoreyNw
        '
        Me.txtCoreyNw.AcceptsReturn = True
        Me.txtCoreyNw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCoreyNw.Border.Class = "TextBoxBorder"
        Me.txtCoreyNw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCoreyNw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoreyNw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCoreyNw, True)
        Me.txtCoreyNw.Location = New System.Drawing.Point(182, 37)
        Me.txtCoreyNw.MaxLength = 0
        Me.txtCoreyNw.Name = "txtCoreyNw"
        Me.txtCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoreyNw.Size = New System.Drawing.Size(80, 20)
        Me.txtCoreyNw.TabIndex = 220
        '
        'txtUo
        '
        Me.txtUo.Border.Class = "TextBoxBorder"
        Me.txtUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUo, True)
        Me.txtUo.Location = New System.Drawing.Point(183, 68)
        Me.txtUo.Name = "txtUo"
        Me.txtUo.Size = New System.Drawing.Size(80, 20)
        Me.txtUo.TabIndex = 5
        '
        'txtThickness
        '
        Me.txtThickness.AcceptsReturn = True
        Me.txtThickness.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtThickness.Border.Class = "TextBoxBorder"
        Me.txtThickness.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtThickness, True)
        Me.txtThickness.Location = New System.Drawing.Point(183, 343)
        Me.txtThickness.MaxLength = 0
        Me.txtThickness.Name = "txtThickness"
        Me.txtThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtThickness.Size = New System.Drawing.Size(80, 20)
        Me.txtThickness.TabIndex = 16
        '
        'cboWatDensityRC
        '
        Me.cboWatDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWatDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboWatDensityRC, True)
        Me.cboWatDensityRC.ItemHeight = 20
        Me.cboWatDensityRC.Location = New System.Drawing.Point(183, 43)
        Me.cboWatDensityRC.Name = "cboWatDensityRC"
        Me.cboWatDensityRC.Size = New System.Drawing.Size(80, 26)
        Me.cboWatDensityRC.TabIndex = 4
        '
        'cboOilDensityRC
        '
        Me.cboOilDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOilDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboOilDensityRC, True)
        Me.cboOilDensityRC.ItemHeight = 20
        Me.cboOilDensityRC.Location = New System.Drawing.Point(183, 18)
        Me.cboOilDensityRC.Name = "cboOilDensityRC"
        Me.cboOilDensityRC.Size = New System.Drawing.Size(80, 26)
        Me.cboOilDensityRC.TabIndex = 2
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
        Me.txtLength.Location = New System.Drawing.Point(183, 368)
        Me.txtLength.MaxLength = 0
        Me.txtLength.Name = "txtLength"
        Me.txtLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLength.Size = New System.Drawing.Size(80, 20)
        Me.txtLength.TabIndex = 17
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
        Me.txtWatDens.Location = New System.Drawing.Point(102, 43)
        Me.txtWatDens.MaxLength = 0
        Me.txtWatDens.Name = "txtWatDens"
        Me.txtWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatDens.Size = New System.Drawing.Size(75, 20)
        Me.txtWatDens.TabIndex = 3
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
        Me.txtOilDens.Location = New System.Drawing.Point(102, 18)
        Me.txtOilDens.MaxLength = 0
        Me.txtOilDens.Name = "txtOilDens"
        Me.txtOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilDens.Size = New System.Drawing.Size(75, 20)
        Me.txtOilDens.TabIndex = 1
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
        Me.txtWidth.Location = New System.Drawing.Point(183, 393)
        Me.txtWidth.MaxLength = 0
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWidth.Size = New System.Drawing.Size(80, 20)
        Me.txtWidth.TabIndex = 18
        '
        'txtBoi
        '
        Me.txtBoi.AcceptsReturn = True
        Me.txtBoi.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtBoi.Border.Class = "TextBoxBorder"
        Me.txtBoi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBoi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBoi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBoi, True)
        Me.txtBoi.Location = New System.Drawing.Point(183, 118)
        Me.txtBoi.MaxLength = 0
        Me.txtBoi.Name = "txtBoi"
        Me.txtBoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBoi.Size = New System.Drawing.Size(80, 20)
        Me.txtBoi.TabIndex = 7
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
        Me.txtDip.Location = New System.Drawing.Point(183, 418)
        Me.txtDip.MaxLength = 0
        Me.txtDip.Name = "txtDip"
        Me.txtDip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDip.Size = New System.Drawing.Size(80, 20)
        Me.txtDip.TabIndex = 19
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
        Me.txtBw.Location = New System.Drawing.Point(183, 168)
        Me.txtBw.MaxLength = 0
        Me.txtBw.Name = "txtBw"
        Me.txtBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBw.Size = New System.Drawing.Size(80, 20)
        Me.txtBw.TabIndex = 9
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
        Me.txtQi.Location = New System.Drawing.Point(183, 443)
        Me.txtQi.MaxLength = 0
        Me.txtQi.Name = "txtQi"
        Me.txtQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtQi.Size = New System.Drawing.Size(80, 20)
        Me.txtQi.TabIndex = 20
        '
        'txtPorosity
        '
        Me.txtPorosity.AcceptsReturn = True
        Me.txtPorosity.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPorosity.Border.Class = "TextBoxBorder"
        Me.txtPorosity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPorosity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPorosity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPorosity, True)
        Me.txtPorosity.Location = New System.Drawing.Point(183, 293)
        Me.txtPorosity.MaxLength = 0
        Me.txtPorosity.Name = "txtPorosity"
        Me.txtPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPorosity.Size = New System.Drawing.Size(80, 20)
        Me.txtPorosity.TabIndex = 14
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
        Me.txtBo.Location = New System.Drawing.Point(183, 143)
        Me.txtBo.MaxLength = 0
        Me.txtBo.Name = "txtBo"
        Me.txtBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBo.Size = New System.Drawing.Size(80, 20)
        Me.txtBo.TabIndex = 8
        '
        'txtPermeability
        '
        Me.txtPermeability.AcceptsReturn = True
        Me.txtPermeability.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPermeability.Border.Class = "TextBoxBorder"
        Me.txtPermeability.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPermeability.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPermeability.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPermeability, True)
        Me.txtPermeability.Location = New System.Drawing.Point(183, 318)
        Me.txtPermeability.MaxLength = 0
        Me.txtPermeability.Name = "txtPermeability"
        Me.txtPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPermeability.Size = New System.Drawing.Size(80, 20)
        Me.txtPermeability.TabIndex = 15
        '
        'dtSEndDate
        '
        '
        '
        '
        Me.dtSEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSEndDate.ButtonDropDown.Visible = True
        Me.dtSEndDate.CustomFormat = "MMM-yyyy"
        Me.dtSEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSEndDate, True)
        Me.dtSEndDate.IsPopupCalendarOpen = False
        Me.dtSEndDate.Location = New System.Drawing.Point(114, 38)
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSEndDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSEndDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSEndDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSEndDate.Name = "dtSEndDate"
        Me.dtSEndDate.ShowUpDown = True
        Me.dtSEndDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtSEndDate.TabIndex = 6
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
        Me.dtSStartDate.CustomFormat = "MMM-yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(114, 13)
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
        Me.dtSStartDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtSStartDate.TabIndex = 5
        '
        'cboReport
        '
        Me.cboReport.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboReport, True)
        Me.cboReport.ItemHeight = 20
        Me.cboReport.Location = New System.Drawing.Point(163, 63)
        Me.cboReport.MaxDropDownItems = 15
        Me.cboReport.Name = "cboReport"
        Me.cboReport.Size = New System.Drawing.Size(95, 26)
        Me.cboReport.TabIndex = 2
        '
        'txtkro
        '
        Me.txtkro.Border.Class = "TextBoxBorder"
        Me.txtkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkro, True)
        Me.txtkro.Location = New System.Drawing.Point(183, 193)
        Me.txtkro.Name = "txtkro"
        Me.txtkro.Size = New System.Drawing.Size(80, 20)
        Me.txtkro.TabIndex = 10
        '
        'txtUw
        '
        Me.txtUw.Border.Class = "TextBoxBorder"
        Me.txtUw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUw, True)
        Me.txtUw.Location = New System.Drawing.Point(183, 93)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(80, 20)
        Me.txtUw.TabIndex = 6
        '
        'txtkrw
        '
        Me.txtkrw.Border.Class = "TextBoxBorder"
        Me.txtkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkrw, True)
        Me.txtkrw.Location = New System.Drawing.Point(183, 218)
        Me.txtkrw.Name = "txtkrw"
        Me.txtkrw.Size = New System.Drawing.Size(80, 20)
        Me.txtkrw.TabIndex = 11
        '
        'txtSwc
        '
        Me.txtSwc.AcceptsReturn = True
        Me.txtSwc.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSwc.Border.Class = "TextBoxBorder"
        Me.txtSwc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwc, True)
        Me.txtSwc.Location = New System.Drawing.Point(183, 243)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(80, 20)
        Me.txtSwc.TabIndex = 12
        '
        'txtSor
        '
        Me.txtSor.AcceptsReturn = True
        Me.txtSor.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSor.Border.Class = "TextBoxBorder"
        Me.txtSor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSor, True)
        Me.txtSor.Location = New System.Drawing.Point(183, 268)
        Me.txtSor.MaxLength = 0
        Me.txtSor.Name = "txtSor"
        Me.txtSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSor.Size = New System.Drawing.Size(80, 20)
        Me.txtSor.TabIndex = 13
        '
        'txtNpdbtS
        '
        Me.txtNpdbtS.Border.Class = "TextBoxBorder"
        Me.txtNpdbtS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpdbtS, True)
        Me.txtNpdbtS.Location = New System.Drawing.Point(140, 384)
        Me.txtNpdbtS.Name = "txtNpdbtS"
        Me.txtNpdbtS.Size = New System.Drawing.Size(75, 20)
        Me.txtNpdbtS.TabIndex = 10
        '
        'txtDisplacement
        '
        Me.txtDisplacement.Border.Class = "TextBoxBorder"
        Me.txtDisplacement.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDisplacement, True)
        Me.txtDisplacement.Location = New System.Drawing.Point(140, 359)
        Me.txtDisplacement.Name = "txtDisplacement"
        Me.txtDisplacement.Size = New System.Drawing.Size(75, 20)
        Me.txtDisplacement.TabIndex = 9
        '
        'txtGravity
        '
        Me.txtGravity.Border.Class = "TextBoxBorder"
        Me.txtGravity.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGravity, True)
        Me.txtGravity.Location = New System.Drawing.Point(140, 334)
        Me.txtGravity.Name = "txtGravity"
        Me.txtGravity.Size = New System.Drawing.Size(75, 20)
        Me.txtGravity.TabIndex = 8
        '
        'txtCritRate
        '
        Me.txtCritRate.Border.Class = "TextBoxBorder"
        Me.txtCritRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate, True)
        Me.txtCritRate.Location = New System.Drawing.Point(140, 309)
        Me.txtCritRate.Name = "txtCritRate"
        Me.txtCritRate.Size = New System.Drawing.Size(75, 20)
        Me.txtCritRate.TabIndex = 7
        '
        'txtTimebt
        '
        Me.txtTimebt.Border.Class = "TextBoxBorder"
        Me.txtTimebt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimebt, True)
        Me.txtTimebt.Location = New System.Drawing.Point(140, 155)
        Me.txtTimebt.Name = "txtTimebt"
        Me.txtTimebt.Size = New System.Drawing.Size(75, 20)
        Me.txtTimebt.TabIndex = 6
        '
        'txtNpdbt
        '
        Me.txtNpdbt.Border.Class = "TextBoxBorder"
        Me.txtNpdbt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpdbt, True)
        Me.txtNpdbt.Location = New System.Drawing.Point(140, 181)
        Me.txtNpdbt.Name = "txtNpdbt"
        Me.txtNpdbt.Size = New System.Drawing.Size(75, 20)
        Me.txtNpdbt.TabIndex = 5
        '
        'txtFwbt
        '
        Me.txtFwbt.Border.Class = "TextBoxBorder"
        Me.txtFwbt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFwbt, True)
        Me.txtFwbt.Location = New System.Drawing.Point(140, 129)
        Me.txtFwbt.Name = "txtFwbt"
        Me.txtFwbt.Size = New System.Drawing.Size(75, 20)
        Me.txtFwbt.TabIndex = 4
        '
        'txtSwbt
        '
        Me.txtSwbt.Border.Class = "TextBoxBorder"
        Me.txtSwbt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwbt, True)
        Me.txtSwbt.Location = New System.Drawing.Point(140, 104)
        Me.txtSwbt.Name = "txtSwbt"
        Me.txtSwbt.Size = New System.Drawing.Size(75, 20)
        Me.txtSwbt.TabIndex = 3
        '
        'txtMobilitySF
        '
        Me.txtMobilitySF.Border.Class = "TextBoxBorder"
        Me.txtMobilitySF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobilitySF, True)
        Me.txtMobilitySF.Location = New System.Drawing.Point(140, 79)
        Me.txtMobilitySF.Name = "txtMobilitySF"
        Me.txtMobilitySF.Size = New System.Drawing.Size(75, 20)
        Me.txtMobilitySF.TabIndex = 2
        '
        'txtMobility
        '
        Me.txtMobility.Border.Class = "TextBoxBorder"
        Me.txtMobility.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMobility, True)
        Me.txtMobility.Location = New System.Drawing.Point(140, 31)
        Me.txtMobility.Name = "txtMobility"
        Me.txtMobility.Size = New System.Drawing.Size(75, 20)
        Me.txtMobility.TabIndex = 1
        '
        'txtSTOOIP
        '
        Me.txtSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSTOOIP, True)
        Me.txtSTOOIP.Location = New System.Drawing.Point(140, 6)
        Me.txtSTOOIP.Name = "txtSTOOIP"
        Me.txtSTOOIP.Size = New System.Drawing.Size(75, 20)
        Me.txtSTOOIP.TabIndex = 0
        '
        'txtNpd
        '
        Me.txtNpd.Border.Class = "TextBoxBorder"
        Me.txtNpd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpd, True)
        Me.txtNpd.Location = New System.Drawing.Point(140, 207)
        Me.txtNpd.Name = "txtNpd"
        Me.txtNpd.Size = New System.Drawing.Size(75, 20)
        Me.txtNpd.TabIndex = 172
        '
        'txtNpdS
        '
        Me.txtNpdS.Border.Class = "TextBoxBorder"
        Me.txtNpdS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpdS, True)
        Me.txtNpdS.Location = New System.Drawing.Point(140, 410)
        Me.txtNpdS.Name = "txtNpdS"
        Me.txtNpdS.Size = New System.Drawing.Size(75, 20)
        Me.txtNpdS.TabIndex = 174
        '
        'txtNp
        '
        Me.txtNp.Border.Class = "TextBoxBorder"
        Me.txtNp.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNp, True)
        Me.txtNp.Location = New System.Drawing.Point(140, 259)
        Me.txtNp.Name = "txtNp"
        Me.txtNp.Size = New System.Drawing.Size(75, 20)
        Me.txtNp.TabIndex = 178
        '
        'txtNpbt
        '
        Me.txtNpbt.Border.Class = "TextBoxBorder"
        Me.txtNpbt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpbt, True)
        Me.txtNpbt.Location = New System.Drawing.Point(140, 233)
        Me.txtNpbt.Name = "txtNpbt"
        Me.txtNpbt.Size = New System.Drawing.Size(75, 20)
        Me.txtNpbt.TabIndex = 176
        '
        'txtNpS
        '
        Me.txtNpS.Border.Class = "TextBoxBorder"
        Me.txtNpS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpS, True)
        Me.txtNpS.Location = New System.Drawing.Point(140, 462)
        Me.txtNpS.Name = "txtNpS"
        Me.txtNpS.Size = New System.Drawing.Size(75, 20)
        Me.txtNpS.TabIndex = 182
        '
        'txtNpbtS
        '
        Me.txtNpbtS.Border.Class = "TextBoxBorder"
        Me.txtNpbtS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNpbtS, True)
        Me.txtNpbtS.Location = New System.Drawing.Point(140, 436)
        Me.txtNpbtS.Name = "txtNpbtS"
        Me.txtNpbtS.Size = New System.Drawing.Size(75, 20)
        Me.txtNpbtS.TabIndex = 180
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0!
        Me._c1pdf.UseFileCaching = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.grpResults)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(893, 588)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(893, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.mnuBar.TabIndex = 4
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
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'btnScreen
        '
        Me.btnScreen.BeginGroup = True
        Me.btnScreen.ImageIndex = 4
        Me.btnScreen.Name = "btnScreen"
        Me.btnScreen.Text = "ButtonItem4"
        Me.btnScreen.Tooltip = "Screen capture active Window to Clipboard"
        '
        'btnPDF
        '
        Me.btnPDF.Enabled = False
        Me.btnPDF.ImageIndex = 11
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Text = "ButtonItem5"
        Me.btnPDF.Tooltip = "Create Adobe PDF Report"
        '
        'btnExcel
        '
        Me.btnExcel.Enabled = False
        Me.btnExcel.ImageIndex = 10
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "ButtonItem6"
        Me.btnExcel.Tooltip = "Create Microsoft Excel Report"
        '
        'cboAppUnits
        '
        Me.cboAppUnits.ComboWidth = 120
        Me.cboAppUnits.DropDownHeight = 106
        Me.cboAppUnits.ItemHeight = 17
        Me.cboAppUnits.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cboAppUnits.Name = "cboAppUnits"
        Me.ComboItem1.Text = "Oilfield Units"
        Me.ComboItem2.Text = "Metric Units"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "ButtonItem7"
        Me.btnExit.Tooltip = "Exit Application"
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
        Me.TabControl1.Controls.Add(Me.TabInput)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(639, 507)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TabControl3)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(639, 485)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabControl3
        '
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel9)
        Me.TabControl3.Controls.Add(Me.TabControlPanel8)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(1, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(637, 483)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl3.TabIndex = 1
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl3.Tabs.Add(Me.TabItem8)
        Me.TabControl3.Tabs.Add(Me.TabItem9)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.chartProductionProfile)
        Me.TabControlPanel9.Controls.Add(Me.barChartTime)
        Me.TabControlPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 2
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'chartProductionProfile
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartProductionProfile.ChartAreas.Add(ChartArea1)
        Me.chartProductionProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chartProductionProfile.Legends.Add(Legend1)
        Me.chartProductionProfile.Location = New System.Drawing.Point(1, 29)
        Me.chartProductionProfile.Name = "chartProductionProfile"
        Me.chartProductionProfile.Size = New System.Drawing.Size(635, 431)
        Me.chartProductionProfile.TabIndex = 14
        Me.chartProductionProfile.Text = "Chart1"
        '
        'barChartTime
        '
        Me.barChartTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartTime.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartTime.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartTime.Images = Me.ImageList2
        Me.barChartTime.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeRates, Me.btnCopyChartRates, Me.btnSaveChartRates, Me.cboY1Axis, Me.cboY2Axis, Me.btnY1Axis, Me.btnDiffuse, Me.btnSegregated})
        Me.barChartTime.Location = New System.Drawing.Point(1, 1)
        Me.barChartTime.Name = "barChartTime"
        Me.barChartTime.Size = New System.Drawing.Size(635, 28)
        Me.barChartTime.Stretch = True
        Me.barChartTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.barChartTime.TabIndex = 9
        Me.barChartTime.TabStop = False
        Me.barChartTime.Text = "Bar1"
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
        'btnSaveChartRates
        '
        Me.btnSaveChartRates.ImageIndex = 2
        Me.btnSaveChartRates.Name = "btnSaveChartRates"
        Me.btnSaveChartRates.Text = "ButtonItem10"
        Me.btnSaveChartRates.Tooltip = "Save Chart to File"
        '
        'cboY1Axis
        '
        Me.cboY1Axis.AlwaysShowCaption = True
        Me.cboY1Axis.BeginGroup = True
        Me.cboY1Axis.Caption = "Y1 Axis"
        Me.cboY1Axis.ComboWidth = 120
        Me.cboY1Axis.DropDownHeight = 106
        Me.cboY1Axis.ItemHeight = 17
        Me.cboY1Axis.Name = "cboY1Axis"
        '
        'cboY2Axis
        '
        Me.cboY2Axis.AlwaysShowCaption = True
        Me.cboY2Axis.Caption = "Y2 Axis"
        Me.cboY2Axis.ComboWidth = 120
        Me.cboY2Axis.DropDownHeight = 106
        Me.cboY2Axis.ItemHeight = 17
        Me.cboY2Axis.Name = "cboY2Axis"
        '
        'btnY1Axis
        '
        Me.btnY1Axis.BeginGroup = True
        Me.btnY1Axis.Name = "btnY1Axis"
        Me.btnY1Axis.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYAxisLinear, Me.btnYAxisLog})
        Me.btnY1Axis.Text = "Set Y1 Axis Type"
        '
        'btnYAxisLinear
        '
        Me.btnYAxisLinear.Name = "btnYAxisLinear"
        Me.btnYAxisLinear.Text = "Linear Y1 Axis"
        '
        'btnYAxisLog
        '
        Me.btnYAxisLog.Name = "btnYAxisLog"
        Me.btnYAxisLog.Text = "Logarithmic Y1 Axis"
        '
        'btnDiffuse
        '
        Me.btnDiffuse.BeginGroup = True
        Me.btnDiffuse.Checked = True
        Me.btnDiffuse.Name = "btnDiffuse"
        Me.btnDiffuse.Text = "Diff"
        Me.btnDiffuse.Tooltip = "Enable Diffuse Series"
        '
        'btnSegregated
        '
        Me.btnSegregated.Checked = True
        Me.btnSegregated.Name = "btnSegregated"
        Me.btnSegregated.Text = "Seg"
        Me.btnSegregated.Tooltip = "Enable Segregated Series"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Production Profile"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.chartDiffuseWelge)
        Me.TabControlPanel8.Controls.Add(Me.barChartWelge)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 1
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'chartDiffuseWelge
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartDiffuseWelge.ChartAreas.Add(ChartArea2)
        Me.chartDiffuseWelge.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.chartDiffuseWelge.Legends.Add(Legend2)
        Me.chartDiffuseWelge.Location = New System.Drawing.Point(1, 26)
        Me.chartDiffuseWelge.Name = "chartDiffuseWelge"
        Me.chartDiffuseWelge.Size = New System.Drawing.Size(635, 434)
        Me.chartDiffuseWelge.TabIndex = 14
        Me.chartDiffuseWelge.Text = "Chart1"
        '
        'barChartWelge
        '
        Me.barChartWelge.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartWelge.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartWelge.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartWelge.Images = Me.ImageList2
        Me.barChartWelge.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeWelge, Me.btnCopyChartWelge, Me.btnSaveChartWelge})
        Me.barChartWelge.Location = New System.Drawing.Point(1, 1)
        Me.barChartWelge.Name = "barChartWelge"
        Me.barChartWelge.Size = New System.Drawing.Size(635, 25)
        Me.barChartWelge.Stretch = True
        Me.barChartWelge.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.barChartWelge.TabIndex = 9
        Me.barChartWelge.TabStop = False
        Me.barChartWelge.Text = "Bar1"
        '
        'btnMarkerSizeWelge
        '
        Me.btnMarkerSizeWelge.Icon = CType(resources.GetObject("btnMarkerSizeWelge.Icon"), System.Drawing.Icon)
        Me.btnMarkerSizeWelge.Name = "btnMarkerSizeWelge"
        Me.btnMarkerSizeWelge.Text = "ButtonItem1"
        Me.btnMarkerSizeWelge.Tooltip = "Change Marker Size"
        '
        'btnCopyChartWelge
        '
        Me.btnCopyChartWelge.BeginGroup = True
        Me.btnCopyChartWelge.ImageIndex = 5
        Me.btnCopyChartWelge.Name = "btnCopyChartWelge"
        Me.btnCopyChartWelge.Text = "ButtonItem9"
        Me.btnCopyChartWelge.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChartWelge
        '
        Me.btnSaveChartWelge.ImageIndex = 2
        Me.btnSaveChartWelge.Name = "btnSaveChartWelge"
        Me.btnSaveChartWelge.Text = "ButtonItem10"
        Me.btnSaveChartWelge.Tooltip = "Save Chart to File"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Diffuse Welge"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Charts"
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.TabControl4)
        Me.TabInput.Controls.Add(Me.lblUw)
        Me.TabInput.Controls.Add(Me.lblOilDens)
        Me.TabInput.Controls.Add(Me.txtUo)
        Me.TabInput.Controls.Add(Me.lblThickness)
        Me.TabInput.Controls.Add(Me.lblUo)
        Me.TabInput.Controls.Add(Me.txtThickness)
        Me.TabInput.Controls.Add(Me.cboWatDensityRC)
        Me.TabInput.Controls.Add(Me.lblLength)
        Me.TabInput.Controls.Add(Me.cboOilDensityRC)
        Me.TabInput.Controls.Add(Me.txtLength)
        Me.TabInput.Controls.Add(Me.txtWatDens)
        Me.TabInput.Controls.Add(Me.lblWidth)
        Me.TabInput.Controls.Add(Me.txtOilDens)
        Me.TabInput.Controls.Add(Me.txtWidth)
        Me.TabInput.Controls.Add(Me.txtBoi)
        Me.TabInput.Controls.Add(Me.lblDip)
        Me.TabInput.Controls.Add(Me.lblWatDens)
        Me.TabInput.Controls.Add(Me.txtDip)
        Me.TabInput.Controls.Add(Me.lblBoi)
        Me.TabInput.Controls.Add(Me.lblQi)
        Me.TabInput.Controls.Add(Me.txtBw)
        Me.TabInput.Controls.Add(Me.txtQi)
        Me.TabInput.Controls.Add(Me.lblPorosity)
        Me.TabInput.Controls.Add(Me.lblBw)
        Me.TabInput.Controls.Add(Me.txtPorosity)
        Me.TabInput.Controls.Add(Me.txtBo)
        Me.TabInput.Controls.Add(Me.lblPermeability)
        Me.TabInput.Controls.Add(Me.lblBo)
        Me.TabInput.Controls.Add(Me.txtPermeability)
        Me.TabInput.Controls.Add(Me.grpDates)
        Me.TabInput.Controls.Add(Me.lblkro)
        Me.TabInput.Controls.Add(Me.txtkro)
        Me.TabInput.Controls.Add(Me.txtUw)
        Me.TabInput.Controls.Add(Me.lblkrw)
        Me.TabInput.Controls.Add(Me.lblSor)
        Me.TabInput.Controls.Add(Me.txtkrw)
        Me.TabInput.Controls.Add(Me.txtSwc)
        Me.TabInput.Controls.Add(Me.txtSor)
        Me.TabInput.Controls.Add(Me.lblSwc)
        Me.TabInput.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabInput.Location = New System.Drawing.Point(0, 22)
        Me.TabInput.Name = "TabInput"
        Me.TabInput.Padding = New System.Windows.Forms.Padding(1)
        Me.TabInput.Size = New System.Drawing.Size(639, 485)
        Me.TabInput.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabInput.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabInput.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabInput.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabInput.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabInput.Style.GradientAngle = 90
        Me.TabInput.TabIndex = 1
        Me.TabInput.TabItem = Me.TabItem1
        '
        'TabControl4
        '
        Me.TabControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl4.BackColor = System.Drawing.Color.Transparent
        Me.TabControl4.CanReorderTabs = True
        '
        '
        '
        Me.TabControl4.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl4.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl4.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl4.Controls.Add(Me.TabControlPanel10)
        Me.TabControl4.Controls.Add(Me.TabControlPanel11)
        Me.TabControl4.Location = New System.Drawing.Point(276, 134)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(350, 345)
        Me.TabControl4.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl4.TabIndex = 156
        Me.TabControl4.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl4.Tabs.Add(Me.TabItem10)
        Me.TabControl4.Tabs.Add(Me.TabItem11)
        Me.TabControl4.Text = "TabControl4"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.TabControl5)
        Me.TabControlPanel10.Controls.Add(Me.rdoRelPerm2)
        Me.TabControlPanel10.Controls.Add(Me.rdoRelPerm1)
        Me.TabControlPanel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(350, 323)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = 90
        Me.TabControlPanel10.TabIndex = 1
        Me.TabControlPanel10.TabItem = Me.TabItem10
        '
        'TabControl5
        '
        Me.TabControl5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl5.CanReorderTabs = True
        '
        '
        '
        Me.TabControl5.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl5.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl5.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl5.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl5.Controls.Add(Me.TabControlPanel1)
        Me.TabControl5.Controls.Add(Me.TabControlPanel12)
        Me.TabControl5.Location = New System.Drawing.Point(1, 29)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl5.SelectedTabIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(349, 293)
        Me.TabControl5.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl5.TabIndex = 4
        Me.TabControl5.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl5.Tabs.Add(Me.TabRelPermCorey)
        Me.TabControl5.Tabs.Add(Me.TabRelPermTable)
        Me.TabControl5.Text = "TabControl5"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ContextMenuBar1)
        Me.TabControlPanel1.Controls.Add(Me.lblCoreyNo)
        Me.TabControlPanel1.Controls.Add(Me.lblCoreyNw)
        Me.TabControlPanel1.Controls.Add(Me.txtCoreyNo)
        Me.TabControlPanel1.Controls.Add(Me.txtCoreyNw)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(349, 271)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabRelPermCorey
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(73, 118)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ContextMenuBar1.TabIndex = 221
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyDiffResultsTable, Me.btnCopySegResultsTable, Me.btnCopyDiffuseTable, Me.btnCopySegregatedTable})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyDiffResultsTable
        '
        Me.btnCopyDiffResultsTable.ImageIndex = 5
        Me.btnCopyDiffResultsTable.Name = "btnCopyDiffResultsTable"
        Me.btnCopyDiffResultsTable.Text = "Copy Diffuse Welge Results Table"
        Me.btnCopyDiffResultsTable.Tooltip = "Copy Diffuse Welge Results Table to Clipboard"
        '
        'btnCopySegResultsTable
        '
        Me.btnCopySegResultsTable.ImageIndex = 5
        Me.btnCopySegResultsTable.Name = "btnCopySegResultsTable"
        Me.btnCopySegResultsTable.Text = "Copy Segregated Results Table"
        Me.btnCopySegResultsTable.Tooltip = "Copy Segregated Results Table to Clipboard"
        '
        'btnCopyDiffuseTable
        '
        Me.btnCopyDiffuseTable.BeginGroup = True
        Me.btnCopyDiffuseTable.ImageIndex = 5
        Me.btnCopyDiffuseTable.Name = "btnCopyDiffuseTable"
        Me.btnCopyDiffuseTable.Text = "Copy Diffuse Profile Table"
        Me.btnCopyDiffuseTable.Tooltip = "Copy Post Water Breakthrough Table to Clipboard"
        '
        'btnCopySegregatedTable
        '
        Me.btnCopySegregatedTable.ImageIndex = 5
        Me.btnCopySegregatedTable.Name = "btnCopySegregatedTable"
        Me.btnCopySegregatedTable.Text = "Copy Segregated Profile Table"
        Me.btnCopySegregatedTable.Tooltip = "Copy Segregated Profile Table to Clipboard"
        '
        'lblCoreyNo
        '
        Me.lblCoreyNo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoreyNo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNo.Location = New System.Drawing.Point(5, 12)
        Me.lblCoreyNo.Name = "lblCoreyNo"
        Me.lblCoreyNo.PaddingRight = 2
        Me.lblCoreyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNo.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNo.TabIndex = 217
        Me.lblCoreyNo.Text = "Corey Oil Exponent, No"
        Me.lblCoreyNo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCoreyNw
        '
        Me.lblCoreyNw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCoreyNw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCoreyNw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoreyNw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoreyNw.Location = New System.Drawing.Point(5, 37)
        Me.lblCoreyNw.Name = "lblCoreyNw"
        Me.lblCoreyNw.PaddingRight = 2
        Me.lblCoreyNw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoreyNw.Size = New System.Drawing.Size(172, 20)
        Me.lblCoreyNw.TabIndex = 219
        Me.lblCoreyNw.Text = "Corey Water Exponent, Nw"
        Me.lblCoreyNw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabRelPermCorey
        '
        Me.TabRelPermCorey.AttachedControl = Me.TabControlPanel1
        Me.TabRelPermCorey.Name = "TabRelPermCorey"
        Me.TabRelPermCorey.Text = "Input Corey Coefficients"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.btnImportCSV)
        Me.TabControlPanel12.Controls.Add(Me.gridRelPerms)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(349, 271)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 2
        Me.TabControlPanel12.TabItem = Me.TabRelPermTable
        '
        'btnImportCSV
        '
        Me.btnImportCSV.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV.Location = New System.Drawing.Point(250, 242)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSV.TabIndex = 0
        Me.btnImportCSV.Text = "Import CSV"
        '
        'gridRelPerms
        '
        Me.gridRelPerms.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridRelPerms.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridRelPerms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridRelPerms.AutoClipboard = True
        Me.gridRelPerms.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.gridRelPerms.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridRelPerms.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridRelPerms.Location = New System.Drawing.Point(3, 4)
        Me.gridRelPerms.Name = "gridRelPerms"
        Me.gridRelPerms.Rows.Count = 1001
        Me.gridRelPerms.Rows.DefaultSize = 17
        Me.gridRelPerms.Size = New System.Drawing.Size(342, 232)
        Me.gridRelPerms.TabIndex = 198
        Me.gridRelPerms.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'TabRelPermTable
        '
        Me.TabRelPermTable.AttachedControl = Me.TabControlPanel12
        Me.TabRelPermTable.Name = "TabRelPermTable"
        Me.TabRelPermTable.Text = "Input Table Values"
        '
        'rdoRelPerm2
        '
        Me.rdoRelPerm2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoRelPerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm2.Location = New System.Drawing.Point(161, 4)
        Me.rdoRelPerm2.Name = "rdoRelPerm2"
        Me.rdoRelPerm2.Size = New System.Drawing.Size(123, 19)
        Me.rdoRelPerm2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rdoRelPerm2.TabIndex = 3
        Me.rdoRelPerm2.Text = "Input Table Values"
        '
        'rdoRelPerm1
        '
        Me.rdoRelPerm1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdoRelPerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdoRelPerm1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdoRelPerm1.Checked = True
        Me.rdoRelPerm1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoRelPerm1.CheckValue = "Y"
        Me.rdoRelPerm1.Location = New System.Drawing.Point(12, 4)
        Me.rdoRelPerm1.Name = "rdoRelPerm1"
        Me.rdoRelPerm1.Size = New System.Drawing.Size(143, 19)
        Me.rdoRelPerm1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rdoRelPerm1.TabIndex = 2
        Me.rdoRelPerm1.Text = "Input Corey Coefficients"
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel10
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Input Relative Permeabilities"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.chartRelPerm)
        Me.TabControlPanel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(350, 323)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = 90
        Me.TabControlPanel11.TabIndex = 2
        Me.TabControlPanel11.TabItem = Me.TabItem11
        '
        'chartRelPerm
        '
        ChartArea3.Name = "ChartArea1"
        Me.chartRelPerm.ChartAreas.Add(ChartArea3)
        Me.chartRelPerm.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.chartRelPerm.Legends.Add(Legend3)
        Me.chartRelPerm.Location = New System.Drawing.Point(1, 1)
        Me.chartRelPerm.Name = "chartRelPerm"
        Me.chartRelPerm.Size = New System.Drawing.Size(348, 321)
        Me.chartRelPerm.TabIndex = 14
        Me.chartRelPerm.Text = "Chart1"
        '
        'TabItem11
        '
        Me.TabItem11.AttachedControl = Me.TabControlPanel11
        Me.TabItem11.Name = "TabItem11"
        Me.TabItem11.Text = "Chart"
        '
        'lblUw
        '
        Me.lblUw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUw.Location = New System.Drawing.Point(4, 93)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.PaddingRight = 2
        Me.lblUw.Size = New System.Drawing.Size(169, 20)
        Me.lblUw.TabIndex = 153
        Me.lblUw.Text = "Water viscosity [cP]"
        Me.lblUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilDens
        '
        Me.lblOilDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilDens.Location = New System.Drawing.Point(13, 18)
        Me.lblOilDens.Name = "lblOilDens"
        Me.lblOilDens.PaddingRight = 2
        Me.lblOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilDens.Size = New System.Drawing.Size(80, 21)
        Me.lblOilDens.TabIndex = 121
        Me.lblOilDens.Text = "Oil Density"
        Me.lblOilDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblThickness
        '
        Me.lblThickness.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblThickness.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThickness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThickness.Location = New System.Drawing.Point(4, 343)
        Me.lblThickness.Name = "lblThickness"
        Me.lblThickness.PaddingRight = 2
        Me.lblThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThickness.Size = New System.Drawing.Size(169, 20)
        Me.lblThickness.TabIndex = 132
        Me.lblThickness.Text = "Reservoir Thickness [ft]"
        Me.lblThickness.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUo
        '
        Me.lblUo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUo.Location = New System.Drawing.Point(4, 68)
        Me.lblUo.Name = "lblUo"
        Me.lblUo.PaddingRight = 2
        Me.lblUo.Size = New System.Drawing.Size(169, 20)
        Me.lblUo.TabIndex = 152
        Me.lblUo.Text = "Oil viscosity [cP]"
        Me.lblUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLength
        '
        Me.lblLength.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLength.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLength.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLength.Location = New System.Drawing.Point(4, 368)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.PaddingRight = 2
        Me.lblLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLength.Size = New System.Drawing.Size(169, 20)
        Me.lblLength.TabIndex = 134
        Me.lblLength.Text = "Reservoir Length [ft]"
        Me.lblLength.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWidth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWidth.Location = New System.Drawing.Point(4, 393)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.PaddingRight = 2
        Me.lblWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWidth.Size = New System.Drawing.Size(169, 20)
        Me.lblWidth.TabIndex = 136
        Me.lblWidth.Text = "Reservoir Width [ft]"
        Me.lblWidth.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDip
        '
        Me.lblDip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDip.Location = New System.Drawing.Point(4, 418)
        Me.lblDip.Name = "lblDip"
        Me.lblDip.PaddingRight = 2
        Me.lblDip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDip.Size = New System.Drawing.Size(169, 20)
        Me.lblDip.TabIndex = 138
        Me.lblDip.Text = "Reservoir Dip [degrees]"
        Me.lblDip.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWatDens
        '
        Me.lblWatDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatDens.Location = New System.Drawing.Point(13, 43)
        Me.lblWatDens.Name = "lblWatDens"
        Me.lblWatDens.PaddingRight = 2
        Me.lblWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatDens.Size = New System.Drawing.Size(80, 21)
        Me.lblWatDens.TabIndex = 122
        Me.lblWatDens.Text = "Water Density"
        Me.lblWatDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBoi
        '
        Me.lblBoi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBoi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBoi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBoi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoi.Location = New System.Drawing.Point(4, 118)
        Me.lblBoi.Name = "lblBoi"
        Me.lblBoi.PaddingRight = 2
        Me.lblBoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBoi.Size = New System.Drawing.Size(169, 21)
        Me.lblBoi.TabIndex = 147
        Me.lblBoi.Text = "Initial Oil FVF, Bo [rb/stb]"
        Me.lblBoi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQi
        '
        Me.lblQi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQi.Location = New System.Drawing.Point(4, 443)
        Me.lblQi.Name = "lblQi"
        Me.lblQi.PaddingRight = 2
        Me.lblQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQi.Size = New System.Drawing.Size(169, 20)
        Me.lblQi.TabIndex = 140
        Me.lblQi.Text = "Injection Rate [stb/d]"
        Me.lblQi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPorosity
        '
        Me.lblPorosity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPorosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPorosity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPorosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPorosity.Location = New System.Drawing.Point(4, 293)
        Me.lblPorosity.Name = "lblPorosity"
        Me.lblPorosity.PaddingRight = 2
        Me.lblPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPorosity.Size = New System.Drawing.Size(169, 20)
        Me.lblPorosity.TabIndex = 143
        Me.lblPorosity.Text = "Porosity [fraction]"
        Me.lblPorosity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBw.Location = New System.Drawing.Point(4, 168)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.PaddingRight = 2
        Me.lblBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBw.Size = New System.Drawing.Size(169, 20)
        Me.lblBw.TabIndex = 112
        Me.lblBw.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPermeability
        '
        Me.lblPermeability.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPermeability.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPermeability.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPermeability.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPermeability.Location = New System.Drawing.Point(4, 318)
        Me.lblPermeability.Name = "lblPermeability"
        Me.lblPermeability.PaddingRight = 2
        Me.lblPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPermeability.Size = New System.Drawing.Size(169, 20)
        Me.lblPermeability.TabIndex = 144
        Me.lblPermeability.Text = "Permeability [mD]"
        Me.lblPermeability.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(4, 143)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(169, 20)
        Me.lblBo.TabIndex = 110
        Me.lblBo.Text = "Current Oil FVF, Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpDates
        '
        Me.grpDates.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpDates.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDates.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpDates.Controls.Add(Me.dtSEndDate)
        Me.grpDates.Controls.Add(Me.dtSStartDate)
        Me.grpDates.Controls.Add(Me.cboReport)
        Me.grpDates.Controls.Add(Me.lblFrequency)
        Me.grpDates.Controls.Add(Me.lblEndDate)
        Me.grpDates.Controls.Add(Me.lblStartDate)
        Me.grpDates.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpDates.Location = New System.Drawing.Point(278, 13)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(290, 115)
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
        Me.grpDates.Style.CornerDiameter = 4
        Me.grpDates.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDates.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDates.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDates.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDates.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpDates.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDates.TabIndex = 18
        Me.grpDates.Text = "Prediction Timeframe"
        '
        'lblFrequency
        '
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFrequency.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFrequency.Location = New System.Drawing.Point(28, 63)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.PaddingRight = 2
        Me.lblFrequency.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFrequency.Size = New System.Drawing.Size(130, 21)
        Me.lblFrequency.TabIndex = 4
        Me.lblFrequency.Text = "Reporting Frequency"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblEndDate
        '
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEndDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndDate.Location = New System.Drawing.Point(28, 38)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.PaddingRight = 2
        Me.lblEndDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndDate.Size = New System.Drawing.Size(80, 21)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "End Date"
        Me.lblEndDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStartDate
        '
        Me.lblStartDate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStartDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartDate.Location = New System.Drawing.Point(28, 13)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.PaddingRight = 2
        Me.lblStartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartDate.Size = New System.Drawing.Size(80, 21)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkro
        '
        Me.lblkro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkro.Location = New System.Drawing.Point(4, 193)
        Me.lblkro.Name = "lblkro"
        Me.lblkro.PaddingRight = 2
        Me.lblkro.Size = New System.Drawing.Size(169, 20)
        Me.lblkro.TabIndex = 154
        Me.lblkro.Text = "Endpoint kro [fraction]"
        Me.lblkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkrw
        '
        Me.lblkrw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkrw.Location = New System.Drawing.Point(4, 218)
        Me.lblkrw.Name = "lblkrw"
        Me.lblkrw.PaddingRight = 2
        Me.lblkrw.Size = New System.Drawing.Size(169, 20)
        Me.lblkrw.TabIndex = 155
        Me.lblkrw.Text = "Endpoint krw [fraction]"
        Me.lblkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSor
        '
        Me.lblSor.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSor.Location = New System.Drawing.Point(4, 268)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.PaddingRight = 2
        Me.lblSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSor.Size = New System.Drawing.Size(169, 20)
        Me.lblSor.TabIndex = 130
        Me.lblSor.Text = "Sor [fraction]"
        Me.lblSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwc.Location = New System.Drawing.Point(4, 243)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwc.Size = New System.Drawing.Size(169, 20)
        Me.lblSwc.TabIndex = 128
        Me.lblSwc.Text = "Swc [fraction]"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabInput
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Input Data"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TabControl2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(639, 485)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(637, 483)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageBlue
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.gridDiffuseWelge)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Diffuse Welge Results"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.gridSegregatedResults)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 2
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Segregated Results"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridDiffuseProfile)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 3
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Diffuse Profile"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.gridSegregatedProfile)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(637, 461)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 4
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Segregated Profile"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Tables"
        '
        'grpResults
        '
        Me.grpResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpResults.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.grpResults.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpResults.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpResults.Controls.Add(Me.txtNpS)
        Me.grpResults.Controls.Add(Me.lblNpS)
        Me.grpResults.Controls.Add(Me.txtNpbtS)
        Me.grpResults.Controls.Add(Me.lblNpbtS)
        Me.grpResults.Controls.Add(Me.txtNp)
        Me.grpResults.Controls.Add(Me.lblNp)
        Me.grpResults.Controls.Add(Me.txtNpbt)
        Me.grpResults.Controls.Add(Me.lblNpbt)
        Me.grpResults.Controls.Add(Me.txtNpdS)
        Me.grpResults.Controls.Add(Me.lblNpdS)
        Me.grpResults.Controls.Add(Me.txtNpd)
        Me.grpResults.Controls.Add(Me.lblNpd)
        Me.grpResults.Controls.Add(Me.txtNpdbtS)
        Me.grpResults.Controls.Add(Me.txtDisplacement)
        Me.grpResults.Controls.Add(Me.txtGravity)
        Me.grpResults.Controls.Add(Me.txtCritRate)
        Me.grpResults.Controls.Add(Me.txtTimebt)
        Me.grpResults.Controls.Add(Me.txtNpdbt)
        Me.grpResults.Controls.Add(Me.txtFwbt)
        Me.grpResults.Controls.Add(Me.txtSwbt)
        Me.grpResults.Controls.Add(Me.txtMobilitySF)
        Me.grpResults.Controls.Add(Me.txtMobility)
        Me.grpResults.Controls.Add(Me.txtSTOOIP)
        Me.grpResults.Controls.Add(Me.lblSegregatedResults)
        Me.grpResults.Controls.Add(Me.lblDiffuseResults)
        Me.grpResults.Controls.Add(Me.lblNpdbtS)
        Me.grpResults.Controls.Add(Me.lblDisplacement)
        Me.grpResults.Controls.Add(Me.lblGravity)
        Me.grpResults.Controls.Add(Me.lblCritRate)
        Me.grpResults.Controls.Add(Me.lblTimebt)
        Me.grpResults.Controls.Add(Me.lblNpdbt)
        Me.grpResults.Controls.Add(Me.lblFwbt)
        Me.grpResults.Controls.Add(Me.lblSwbt)
        Me.grpResults.Controls.Add(Me.lblSTOOIP)
        Me.grpResults.Controls.Add(Me.lblMobility)
        Me.grpResults.Controls.Add(Me.lblMobilitySF)
        Me.grpResults.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpResults.Location = New System.Drawing.Point(657, 34)
        Me.grpResults.Name = "grpResults"
        Me.grpResults.Size = New System.Drawing.Size(225, 509)
        '
        '
        '
        Me.grpResults.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpResults.Style.BackColorGradientAngle = 90
        Me.grpResults.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpResults.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpResults.Style.BorderBottomWidth = 1
        Me.grpResults.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpResults.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpResults.Style.BorderLeftWidth = 1
        Me.grpResults.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpResults.Style.BorderRightWidth = 1
        Me.grpResults.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpResults.Style.BorderTopWidth = 1
        Me.grpResults.Style.CornerDiameter = 4
        Me.grpResults.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpResults.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpResults.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpResults.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpResults.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpResults.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpResults.TabIndex = 1
        Me.grpResults.Text = "Results"
        '
        'lblNpS
        '
        Me.lblNpS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpS.Location = New System.Drawing.Point(10, 462)
        Me.lblNpS.Name = "lblNpS"
        Me.lblNpS.PaddingRight = 2
        Me.lblNpS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpS.Size = New System.Drawing.Size(125, 21)
        Me.lblNpS.TabIndex = 183
        Me.lblNpS.Text = "Np, bbl [ultimate]"
        Me.lblNpS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpbtS
        '
        Me.lblNpbtS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpbtS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpbtS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpbtS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpbtS.Location = New System.Drawing.Point(10, 436)
        Me.lblNpbtS.Name = "lblNpbtS"
        Me.lblNpbtS.PaddingRight = 2
        Me.lblNpbtS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpbtS.Size = New System.Drawing.Size(125, 21)
        Me.lblNpbtS.TabIndex = 181
        Me.lblNpbtS.Text = "Np, bbl [bt]"
        Me.lblNpbtS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNp
        '
        Me.lblNp.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNp.Location = New System.Drawing.Point(10, 259)
        Me.lblNp.Name = "lblNp"
        Me.lblNp.PaddingRight = 2
        Me.lblNp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNp.Size = New System.Drawing.Size(125, 21)
        Me.lblNp.TabIndex = 179
        Me.lblNp.Text = "Np, bbl [ultimate]"
        Me.lblNp.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpbt
        '
        Me.lblNpbt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpbt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpbt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpbt.Location = New System.Drawing.Point(10, 233)
        Me.lblNpbt.Name = "lblNpbt"
        Me.lblNpbt.PaddingRight = 2
        Me.lblNpbt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpbt.Size = New System.Drawing.Size(125, 21)
        Me.lblNpbt.TabIndex = 177
        Me.lblNpbt.Text = "Np, bbl [bt] "
        Me.lblNpbt.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpdS
        '
        Me.lblNpdS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpdS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpdS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpdS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpdS.Location = New System.Drawing.Point(10, 410)
        Me.lblNpdS.Name = "lblNpdS"
        Me.lblNpdS.PaddingRight = 2
        Me.lblNpdS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpdS.Size = New System.Drawing.Size(125, 21)
        Me.lblNpdS.TabIndex = 175
        Me.lblNpdS.Text = "Npd [ultimate]"
        Me.lblNpdS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpd
        '
        Me.lblNpd.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpd.Location = New System.Drawing.Point(10, 207)
        Me.lblNpd.Name = "lblNpd"
        Me.lblNpd.PaddingRight = 2
        Me.lblNpd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpd.Size = New System.Drawing.Size(125, 21)
        Me.lblNpd.TabIndex = 173
        Me.lblNpd.Text = "Npd [ultimate]"
        Me.lblNpd.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSegregatedResults
        '
        Me.lblSegregatedResults.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSegregatedResults.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSegregatedResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSegregatedResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegregatedResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSegregatedResults.Location = New System.Drawing.Point(7, 282)
        Me.lblSegregatedResults.Name = "lblSegregatedResults"
        Me.lblSegregatedResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSegregatedResults.Size = New System.Drawing.Size(205, 21)
        Me.lblSegregatedResults.TabIndex = 171
        Me.lblSegregatedResults.Text = "Segregated Results"
        Me.lblSegregatedResults.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDiffuseResults
        '
        Me.lblDiffuseResults.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDiffuseResults.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDiffuseResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiffuseResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiffuseResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiffuseResults.Location = New System.Drawing.Point(10, 54)
        Me.lblDiffuseResults.Name = "lblDiffuseResults"
        Me.lblDiffuseResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiffuseResults.Size = New System.Drawing.Size(205, 21)
        Me.lblDiffuseResults.TabIndex = 170
        Me.lblDiffuseResults.Text = "Diffuse Results"
        Me.lblDiffuseResults.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNpdbtS
        '
        Me.lblNpdbtS.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpdbtS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpdbtS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpdbtS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpdbtS.Location = New System.Drawing.Point(10, 384)
        Me.lblNpdbtS.Name = "lblNpdbtS"
        Me.lblNpdbtS.PaddingRight = 2
        Me.lblNpdbtS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpdbtS.Size = New System.Drawing.Size(125, 21)
        Me.lblNpdbtS.TabIndex = 168
        Me.lblNpdbtS.Text = "Npd [bt]"
        Me.lblNpdbtS.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDisplacement
        '
        Me.lblDisplacement.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDisplacement.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDisplacement.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisplacement.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisplacement.Location = New System.Drawing.Point(10, 359)
        Me.lblDisplacement.Name = "lblDisplacement"
        Me.lblDisplacement.PaddingRight = 2
        Me.lblDisplacement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisplacement.Size = New System.Drawing.Size(125, 21)
        Me.lblDisplacement.TabIndex = 166
        Me.lblDisplacement.Text = "Displacement condition"
        Me.lblDisplacement.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGravity
        '
        Me.lblGravity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGravity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGravity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGravity.Location = New System.Drawing.Point(10, 334)
        Me.lblGravity.Name = "lblGravity"
        Me.lblGravity.PaddingRight = 2
        Me.lblGravity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGravity.Size = New System.Drawing.Size(125, 21)
        Me.lblGravity.TabIndex = 164
        Me.lblGravity.Text = "Gravity Number"
        Me.lblGravity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate
        '
        Me.lblCritRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblCritRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate.Location = New System.Drawing.Point(10, 309)
        Me.lblCritRate.Name = "lblCritRate"
        Me.lblCritRate.PaddingRight = 2
        Me.lblCritRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate.Size = New System.Drawing.Size(125, 21)
        Me.lblCritRate.TabIndex = 162
        Me.lblCritRate.Text = "Critical WI rate [mstb/d]"
        Me.lblCritRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTimebt
        '
        Me.lblTimebt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTimebt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimebt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimebt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimebt.Location = New System.Drawing.Point(10, 155)
        Me.lblTimebt.Name = "lblTimebt"
        Me.lblTimebt.PaddingRight = 2
        Me.lblTimebt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimebt.Size = New System.Drawing.Size(125, 21)
        Me.lblTimebt.TabIndex = 158
        Me.lblTimebt.Text = "Time, days [bt]"
        Me.lblTimebt.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNpdbt
        '
        Me.lblNpdbt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNpdbt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNpdbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNpdbt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNpdbt.Location = New System.Drawing.Point(10, 181)
        Me.lblNpdbt.Name = "lblNpdbt"
        Me.lblNpdbt.PaddingRight = 2
        Me.lblNpdbt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNpdbt.Size = New System.Drawing.Size(125, 21)
        Me.lblNpdbt.TabIndex = 156
        Me.lblNpdbt.Text = "Npd [bt]"
        Me.lblNpdbt.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFwbt
        '
        Me.lblFwbt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFwbt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFwbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFwbt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFwbt.Location = New System.Drawing.Point(10, 129)
        Me.lblFwbt.Name = "lblFwbt"
        Me.lblFwbt.PaddingRight = 2
        Me.lblFwbt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFwbt.Size = New System.Drawing.Size(125, 21)
        Me.lblFwbt.TabIndex = 154
        Me.lblFwbt.Text = "fw [bt]"
        Me.lblFwbt.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwbt
        '
        Me.lblSwbt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSwbt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwbt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSwbt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSwbt.Location = New System.Drawing.Point(10, 104)
        Me.lblSwbt.Name = "lblSwbt"
        Me.lblSwbt.PaddingRight = 2
        Me.lblSwbt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSwbt.Size = New System.Drawing.Size(125, 21)
        Me.lblSwbt.TabIndex = 152
        Me.lblSwbt.Text = "Sw [bt]"
        Me.lblSwbt.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSTOOIP
        '
        Me.lblSTOOIP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTOOIP.Location = New System.Drawing.Point(10, 6)
        Me.lblSTOOIP.Name = "lblSTOOIP"
        Me.lblSTOOIP.PaddingRight = 2
        Me.lblSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTOOIP.Size = New System.Drawing.Size(125, 21)
        Me.lblSTOOIP.TabIndex = 150
        Me.lblSTOOIP.Text = "STOOIP [mmstb]"
        Me.lblSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMobility
        '
        Me.lblMobility.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMobility.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMobility.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMobility.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMobility.Location = New System.Drawing.Point(10, 31)
        Me.lblMobility.Name = "lblMobility"
        Me.lblMobility.PaddingRight = 2
        Me.lblMobility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMobility.Size = New System.Drawing.Size(125, 21)
        Me.lblMobility.TabIndex = 148
        Me.lblMobility.Text = "Endpoint Mobility Ratio"
        Me.lblMobility.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMobilitySF
        '
        Me.lblMobilitySF.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMobilitySF.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMobilitySF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMobilitySF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMobilitySF.Location = New System.Drawing.Point(10, 79)
        Me.lblMobilitySF.Name = "lblMobilitySF"
        Me.lblMobilitySF.PaddingRight = 2
        Me.lblMobilitySF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMobilitySF.Size = New System.Drawing.Size(125, 21)
        Me.lblMobilitySF.TabIndex = 160
        Me.lblMobilitySF.Text = "SF Mobility Ratio"
        Me.lblMobilitySF.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(777, 549)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(667, 549)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 2
        Me.btnCalculate.Text = "Calculate"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.StatusBarPanel2)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 588)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(893, 22)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        '
        'frmHomoFracFlow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 610)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHomoFracFlow"
        Me.Text = APP_NAME
        CType(Me.gridDiffuseWelge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSegregatedResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSegregatedProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDiffuseProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.chartProductionProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.chartDiffuseWelge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChartWelge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInput.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel10.ResumeLayout(False)
        CType(Me.TabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel12.ResumeLayout(False)
        CType(Me.gridRelPerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel11.ResumeLayout(False)
        CType(Me.chartRelPerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDates.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.grpResults.ResumeLayout(False)
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
