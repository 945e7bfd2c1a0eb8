Partial Class frmHConing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHConing))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Me.txtEPkrw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPkro = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblEPkro = New DevComponents.DotNetBar.LabelX
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.txtWaterUw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWaterBw = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtkvkh = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtXe = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.updnkv = New System.Windows.Forms.NumericUpDown
        Me.txtSor = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTimeBT2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTimeBT1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOptHeight = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCritRate4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCritRate3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCritRate2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCritRate1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWellLength = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOilZone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtPoro = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtRadPerm = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWellRadius = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOilDens = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtYe = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSwc = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboCalculate = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtWaterZone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOilBo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOilUo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtVertPerm = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtGasDens = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboGasDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtOilFlowRate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtGOC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOWC = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtWatDens = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cboOilDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cboWatDensityRC = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txtTimeBT5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtkh = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTimeBT4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTimeBT3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblEPkrw = New DevComponents.DotNetBar.LabelX
        Me.lblWaterUw = New DevComponents.DotNetBar.LabelX
        Me.C1FlexGridResults = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.C1FlexHistory = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btnCalcActual = New DevComponents.DotNetBar.ButtonX
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.btnImportCSV = New DevComponents.DotNetBar.ButtonX
        Me.grpHistory = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblWaterBw = New DevComponents.DotNetBar.LabelX
        Me.lblkvkh = New DevComponents.DotNetBar.LabelX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.mnuBar = New DevComponents.DotNetBar.Bar
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRecentFile = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem
        Me.btnScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnPDF = New DevComponents.DotNetBar.ButtonItem
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem
        Me.cboAppUnits = New DevComponents.DotNetBar.ComboBoxItem
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpTimeBT = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblTimeBT2 = New DevComponents.DotNetBar.LabelX
        Me.lblTimeBT1 = New DevComponents.DotNetBar.LabelX
        Me.lblCalculate = New DevComponents.DotNetBar.LabelX
        Me.grpOptHeight = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblOptHeight = New DevComponents.DotNetBar.LabelX
        Me.lblOilDens = New DevComponents.DotNetBar.LabelX
        Me.grpCritRate = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblCritRate4 = New DevComponents.DotNetBar.LabelX
        Me.lblCritRate3 = New DevComponents.DotNetBar.LabelX
        Me.lblCritRate2 = New DevComponents.DotNetBar.LabelX
        Me.lblCritRate1 = New DevComponents.DotNetBar.LabelX
        Me.btnShowWell = New DevComponents.DotNetBar.ButtonX
        Me.lblWellLength = New DevComponents.DotNetBar.LabelX
        Me.lblOilBo = New DevComponents.DotNetBar.LabelX
        Me.lblWellRadius = New DevComponents.DotNetBar.LabelX
        Me.lblOilUo = New DevComponents.DotNetBar.LabelX
        Me.lblWaterZone = New DevComponents.DotNetBar.LabelX
        Me.lblGasDens = New DevComponents.DotNetBar.LabelX
        Me.lblPoro = New DevComponents.DotNetBar.LabelX
        Me.lblRadPerm = New DevComponents.DotNetBar.LabelX
        Me.lblVertPerm = New DevComponents.DotNetBar.LabelX
        Me.lblOilFlowRate = New DevComponents.DotNetBar.LabelX
        Me.lblXe = New DevComponents.DotNetBar.LabelX
        Me.lblWatDens = New DevComponents.DotNetBar.LabelX
        Me.lblYe = New DevComponents.DotNetBar.LabelX
        Me.lblSwc = New DevComponents.DotNetBar.LabelX
        Me.lblGOC = New DevComponents.DotNetBar.LabelX
        Me.lblSor = New DevComponents.DotNetBar.LabelX
        Me.lblOilZone = New DevComponents.DotNetBar.LabelX
        Me.lblOWC = New DevComponents.DotNetBar.LabelX
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.chartMain = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.barChart = New DevComponents.DotNetBar.Bar
        Me.btnMarkerSize = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyChart = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveChart = New DevComponents.DotNetBar.ButtonItem
        Me.btnDisplay = New DevComponents.DotNetBar.ButtonItem
        Me.btnDispOR = New DevComponents.DotNetBar.ButtonItem
        Me.btnDispPA = New DevComponents.DotNetBar.ButtonItem
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblTimeBT5 = New DevComponents.DotNetBar.LabelX
        Me.Label1 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblkh = New DevComponents.DotNetBar.LabelX
        Me.lblkv = New DevComponents.DotNetBar.LabelX
        Me.lblTimeBT3 = New DevComponents.DotNetBar.LabelX
        Me.lblTimeBT4 = New DevComponents.DotNetBar.LabelX
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.odlgTextFile = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog
        Me._c1pdf = New C1.C1Pdf.C1PdfDocument
        Me.btnExample = New DevComponents.DotNetBar.ButtonItem
        CType(Me.updnkv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FlexGridResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FlexHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHistory.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpTimeBT.SuspendLayout()
        Me.grpOptHeight.SuspendLayout()
        Me.grpCritRate.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEPkrw
        '
        Me.txtEPkrw.AcceptsReturn = True
        Me.txtEPkrw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtEPkrw.Border.Class = "TextBoxBorder"
        Me.txtEPkrw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPkrw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEPkrw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEPkrw, True)
        Me.txtEPkrw.Location = New System.Drawing.Point(459, 263)
        Me.txtEPkrw.MaxLength = 0
        Me.txtEPkrw.Name = "txtEPkrw"
        Me.txtEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEPkrw.Size = New System.Drawing.Size(85, 20)
        Me.txtEPkrw.TabIndex = 28
        '
        'txtEPkro
        '
        Me.txtEPkro.AcceptsReturn = True
        Me.txtEPkro.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtEPkro.Border.Class = "TextBoxBorder"
        Me.txtEPkro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPkro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEPkro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEPkro, True)
        Me.txtEPkro.Location = New System.Drawing.Point(459, 238)
        Me.txtEPkro.MaxLength = 0
        Me.txtEPkro.Name = "txtEPkro"
        Me.txtEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEPkro.Size = New System.Drawing.Size(85, 20)
        Me.txtEPkro.TabIndex = 27
        '
        'lblEPkro
        '
        Me.lblEPkro.BackColor = System.Drawing.Color.Transparent
        Me.lblEPkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPkro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPkro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEPkro.Location = New System.Drawing.Point(294, 238)
        Me.lblEPkro.Name = "lblEPkro"
        Me.lblEPkro.PaddingRight = 2
        Me.lblEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPkro.Size = New System.Drawing.Size(160, 20)
        Me.lblEPkro.TabIndex = 254
        Me.lblEPkro.Text = "Endpoint kro, fraction"
        Me.lblEPkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'txtWaterUw
        '
        Me.txtWaterUw.AcceptsReturn = True
        Me.txtWaterUw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWaterUw.Border.Class = "TextBoxBorder"
        Me.txtWaterUw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWaterUw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWaterUw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWaterUw, True)
        Me.txtWaterUw.Location = New System.Drawing.Point(459, 163)
        Me.txtWaterUw.MaxLength = 0
        Me.txtWaterUw.Name = "txtWaterUw"
        Me.txtWaterUw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWaterUw.Size = New System.Drawing.Size(85, 20)
        Me.txtWaterUw.TabIndex = 24
        '
        'txtWaterBw
        '
        Me.txtWaterBw.AcceptsReturn = True
        Me.txtWaterBw.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWaterBw.Border.Class = "TextBoxBorder"
        Me.txtWaterBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWaterBw.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWaterBw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWaterBw, True)
        Me.txtWaterBw.Location = New System.Drawing.Point(459, 113)
        Me.txtWaterBw.MaxLength = 0
        Me.txtWaterBw.Name = "txtWaterBw"
        Me.txtWaterBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWaterBw.Size = New System.Drawing.Size(85, 20)
        Me.txtWaterBw.TabIndex = 22
        '
        'txtkvkh
        '
        Me.txtkvkh.AcceptsReturn = True
        Me.txtkvkh.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtkvkh.Border.Class = "TextBoxBorder"
        Me.txtkvkh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkvkh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkvkh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkvkh, True)
        Me.txtkvkh.Location = New System.Drawing.Point(100, 61)
        Me.txtkvkh.MaxLength = 0
        Me.txtkvkh.Name = "txtkvkh"
        Me.txtkvkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkvkh.Size = New System.Drawing.Size(81, 20)
        Me.txtkvkh.TabIndex = 2
        '
        'txtXe
        '
        Me.txtXe.AcceptsReturn = True
        '
        '
        '
        Me.txtXe.Border.Class = "TextBoxBorder"
        Me.txtXe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXe, True)
        Me.txtXe.Location = New System.Drawing.Point(184, 188)
        Me.txtXe.Name = "txtXe"
        Me.txtXe.Size = New System.Drawing.Size(85, 20)
        Me.txtXe.TabIndex = 8
        '
        'updnkv
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.updnkv, True)
        Me.updnkv.Location = New System.Drawing.Point(100, 36)
        Me.updnkv.Name = "updnkv"
        Me.updnkv.Size = New System.Drawing.Size(80, 20)
        Me.updnkv.TabIndex = 1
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
        Me.txtSor.Location = New System.Drawing.Point(459, 213)
        Me.txtSor.MaxLength = 0
        Me.txtSor.Name = "txtSor"
        Me.txtSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSor.Size = New System.Drawing.Size(85, 20)
        Me.txtSor.TabIndex = 26
        '
        'txtTimeBT2
        '
        Me.txtTimeBT2.AcceptsReturn = True
        Me.txtTimeBT2.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTimeBT2.Border.Class = "TextBoxBorder"
        Me.txtTimeBT2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTimeBT2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeBT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBT2, True)
        Me.txtTimeBT2.Location = New System.Drawing.Point(160, 29)
        Me.txtTimeBT2.MaxLength = 0
        Me.txtTimeBT2.Name = "txtTimeBT2"
        Me.txtTimeBT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeBT2.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeBT2.TabIndex = 1
        '
        'txtTimeBT1
        '
        Me.txtTimeBT1.AcceptsReturn = True
        Me.txtTimeBT1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTimeBT1.Border.Class = "TextBoxBorder"
        Me.txtTimeBT1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTimeBT1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeBT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBT1, True)
        Me.txtTimeBT1.Location = New System.Drawing.Point(160, 7)
        Me.txtTimeBT1.MaxLength = 0
        Me.txtTimeBT1.Name = "txtTimeBT1"
        Me.txtTimeBT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeBT1.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeBT1.TabIndex = 0
        '
        'txtOptHeight
        '
        Me.txtOptHeight.AcceptsReturn = True
        Me.txtOptHeight.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOptHeight.Border.Class = "TextBoxBorder"
        Me.txtOptHeight.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOptHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOptHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOptHeight, True)
        Me.txtOptHeight.Location = New System.Drawing.Point(160, 9)
        Me.txtOptHeight.MaxLength = 0
        Me.txtOptHeight.Name = "txtOptHeight"
        Me.txtOptHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOptHeight.Size = New System.Drawing.Size(85, 20)
        Me.txtOptHeight.TabIndex = 0
        '
        'txtCritRate4
        '
        Me.txtCritRate4.AcceptsReturn = True
        Me.txtCritRate4.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate4.Border.Class = "TextBoxBorder"
        Me.txtCritRate4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate4, True)
        Me.txtCritRate4.Location = New System.Drawing.Point(160, 72)
        Me.txtCritRate4.MaxLength = 0
        Me.txtCritRate4.Name = "txtCritRate4"
        Me.txtCritRate4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate4.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate4.TabIndex = 136
        '
        'txtCritRate3
        '
        Me.txtCritRate3.AcceptsReturn = True
        Me.txtCritRate3.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate3.Border.Class = "TextBoxBorder"
        Me.txtCritRate3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate3, True)
        Me.txtCritRate3.Location = New System.Drawing.Point(160, 50)
        Me.txtCritRate3.MaxLength = 0
        Me.txtCritRate3.Name = "txtCritRate3"
        Me.txtCritRate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate3.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate3.TabIndex = 134
        '
        'txtCritRate2
        '
        Me.txtCritRate2.AcceptsReturn = True
        Me.txtCritRate2.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate2.Border.Class = "TextBoxBorder"
        Me.txtCritRate2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate2, True)
        Me.txtCritRate2.Location = New System.Drawing.Point(160, 28)
        Me.txtCritRate2.MaxLength = 0
        Me.txtCritRate2.Name = "txtCritRate2"
        Me.txtCritRate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate2.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate2.TabIndex = 132
        '
        'txtCritRate1
        '
        Me.txtCritRate1.AcceptsReturn = True
        Me.txtCritRate1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtCritRate1.Border.Class = "TextBoxBorder"
        Me.txtCritRate1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCritRate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCritRate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCritRate1, True)
        Me.txtCritRate1.Location = New System.Drawing.Point(160, 6)
        Me.txtCritRate1.MaxLength = 0
        Me.txtCritRate1.Name = "txtCritRate1"
        Me.txtCritRate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCritRate1.Size = New System.Drawing.Size(85, 20)
        Me.txtCritRate1.TabIndex = 130
        '
        'txtWellLength
        '
        Me.txtWellLength.AcceptsReturn = True
        '
        '
        '
        Me.txtWellLength.Border.Class = "TextBoxBorder"
        Me.txtWellLength.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWellLength, True)
        Me.txtWellLength.Location = New System.Drawing.Point(184, 138)
        Me.txtWellLength.Name = "txtWellLength"
        Me.txtWellLength.Size = New System.Drawing.Size(85, 20)
        Me.txtWellLength.TabIndex = 6
        '
        'txtOilZone
        '
        Me.txtOilZone.AcceptsReturn = True
        Me.txtOilZone.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilZone.Border.Class = "TextBoxBorder"
        Me.txtOilZone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilZone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilZone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilZone, True)
        Me.txtOilZone.Location = New System.Drawing.Point(184, 38)
        Me.txtOilZone.MaxLength = 0
        Me.txtOilZone.Name = "txtOilZone"
        Me.txtOilZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilZone.Size = New System.Drawing.Size(85, 20)
        Me.txtOilZone.TabIndex = 2
        '
        'txtPoro
        '
        Me.txtPoro.AcceptsReturn = True
        Me.txtPoro.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtPoro.Border.Class = "TextBoxBorder"
        Me.txtPoro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPoro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPoro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPoro, True)
        Me.txtPoro.Location = New System.Drawing.Point(184, 238)
        Me.txtPoro.MaxLength = 0
        Me.txtPoro.Name = "txtPoro"
        Me.txtPoro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPoro.Size = New System.Drawing.Size(85, 20)
        Me.txtPoro.TabIndex = 10
        '
        'txtRadPerm
        '
        Me.txtRadPerm.AcceptsReturn = True
        Me.txtRadPerm.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtRadPerm.Border.Class = "TextBoxBorder"
        Me.txtRadPerm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRadPerm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadPerm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRadPerm, True)
        Me.txtRadPerm.Location = New System.Drawing.Point(184, 263)
        Me.txtRadPerm.MaxLength = 0
        Me.txtRadPerm.Name = "txtRadPerm"
        Me.txtRadPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRadPerm.Size = New System.Drawing.Size(85, 20)
        Me.txtRadPerm.TabIndex = 11
        '
        'txtWellRadius
        '
        Me.txtWellRadius.AcceptsReturn = True
        '
        '
        '
        Me.txtWellRadius.Border.Class = "TextBoxBorder"
        Me.txtWellRadius.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWellRadius, True)
        Me.txtWellRadius.Location = New System.Drawing.Point(184, 163)
        Me.txtWellRadius.Name = "txtWellRadius"
        Me.txtWellRadius.Size = New System.Drawing.Size(85, 20)
        Me.txtWellRadius.TabIndex = 7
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
        Me.txtOilDens.Location = New System.Drawing.Point(379, 38)
        Me.txtOilDens.MaxLength = 0
        Me.txtOilDens.Name = "txtOilDens"
        Me.txtOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilDens.Size = New System.Drawing.Size(75, 20)
        Me.txtOilDens.TabIndex = 17
        '
        'txtYe
        '
        Me.txtYe.AcceptsReturn = True
        '
        '
        '
        Me.txtYe.Border.Class = "TextBoxBorder"
        Me.txtYe.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtYe, True)
        Me.txtYe.Location = New System.Drawing.Point(184, 213)
        Me.txtYe.Name = "txtYe"
        Me.txtYe.Size = New System.Drawing.Size(85, 20)
        Me.txtYe.TabIndex = 9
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
        Me.txtSwc.Location = New System.Drawing.Point(459, 188)
        Me.txtSwc.MaxLength = 0
        Me.txtSwc.Name = "txtSwc"
        Me.txtSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwc.Size = New System.Drawing.Size(85, 20)
        Me.txtSwc.TabIndex = 25
        '
        'cboCalculate
        '
        Me.cboCalculate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCalculate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboCalculate, True)
        Me.cboCalculate.ItemHeight = 14
        Me.cboCalculate.Location = New System.Drawing.Point(74, 13)
        Me.cboCalculate.Name = "cboCalculate"
        Me.cboCalculate.Size = New System.Drawing.Size(195, 20)
        Me.cboCalculate.TabIndex = 1
        '
        'txtWaterZone
        '
        Me.txtWaterZone.AcceptsReturn = True
        Me.txtWaterZone.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtWaterZone.Border.Class = "TextBoxBorder"
        Me.txtWaterZone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWaterZone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWaterZone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWaterZone, True)
        Me.txtWaterZone.Location = New System.Drawing.Point(184, 63)
        Me.txtWaterZone.MaxLength = 0
        Me.txtWaterZone.Name = "txtWaterZone"
        Me.txtWaterZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWaterZone.Size = New System.Drawing.Size(85, 20)
        Me.txtWaterZone.TabIndex = 3
        '
        'txtOilBo
        '
        Me.txtOilBo.AcceptsReturn = True
        Me.txtOilBo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilBo.Border.Class = "TextBoxBorder"
        Me.txtOilBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilBo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilBo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilBo, True)
        Me.txtOilBo.Location = New System.Drawing.Point(459, 88)
        Me.txtOilBo.MaxLength = 0
        Me.txtOilBo.Name = "txtOilBo"
        Me.txtOilBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilBo.Size = New System.Drawing.Size(85, 20)
        Me.txtOilBo.TabIndex = 21
        '
        'txtOilUo
        '
        Me.txtOilUo.AcceptsReturn = True
        Me.txtOilUo.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilUo.Border.Class = "TextBoxBorder"
        Me.txtOilUo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilUo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilUo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilUo, True)
        Me.txtOilUo.Location = New System.Drawing.Point(459, 138)
        Me.txtOilUo.MaxLength = 0
        Me.txtOilUo.Name = "txtOilUo"
        Me.txtOilUo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilUo.Size = New System.Drawing.Size(85, 20)
        Me.txtOilUo.TabIndex = 23
        '
        'txtVertPerm
        '
        Me.txtVertPerm.AcceptsReturn = True
        Me.txtVertPerm.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtVertPerm.Border.Class = "TextBoxBorder"
        Me.txtVertPerm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVertPerm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVertPerm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVertPerm, True)
        Me.txtVertPerm.Location = New System.Drawing.Point(184, 288)
        Me.txtVertPerm.MaxLength = 0
        Me.txtVertPerm.Name = "txtVertPerm"
        Me.txtVertPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVertPerm.Size = New System.Drawing.Size(85, 20)
        Me.txtVertPerm.TabIndex = 12
        '
        'txtGasDens
        '
        Me.txtGasDens.AcceptsReturn = True
        Me.txtGasDens.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtGasDens.Border.Class = "TextBoxBorder"
        Me.txtGasDens.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasDens.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGasDens.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasDens, True)
        Me.txtGasDens.Location = New System.Drawing.Point(379, 13)
        Me.txtGasDens.MaxLength = 0
        Me.txtGasDens.Name = "txtGasDens"
        Me.txtGasDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGasDens.Size = New System.Drawing.Size(75, 20)
        Me.txtGasDens.TabIndex = 15
        '
        'cboGasDensityRC
        '
        Me.cboGasDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboGasDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboGasDensityRC, True)
        Me.cboGasDensityRC.ItemHeight = 14
        Me.cboGasDensityRC.Location = New System.Drawing.Point(459, 13)
        Me.cboGasDensityRC.Name = "cboGasDensityRC"
        Me.cboGasDensityRC.Size = New System.Drawing.Size(85, 20)
        Me.cboGasDensityRC.TabIndex = 16
        '
        'txtOilFlowRate
        '
        Me.txtOilFlowRate.AcceptsReturn = True
        Me.txtOilFlowRate.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOilFlowRate.Border.Class = "TextBoxBorder"
        Me.txtOilFlowRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOilFlowRate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOilFlowRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOilFlowRate, True)
        Me.txtOilFlowRate.Location = New System.Drawing.Point(459, 288)
        Me.txtOilFlowRate.MaxLength = 0
        Me.txtOilFlowRate.Name = "txtOilFlowRate"
        Me.txtOilFlowRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOilFlowRate.Size = New System.Drawing.Size(85, 20)
        Me.txtOilFlowRate.TabIndex = 29
        '
        'txtGOC
        '
        Me.txtGOC.AcceptsReturn = True
        Me.txtGOC.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtGOC.Border.Class = "TextBoxBorder"
        Me.txtGOC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGOC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGOC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOC, True)
        Me.txtGOC.Location = New System.Drawing.Point(184, 88)
        Me.txtGOC.MaxLength = 0
        Me.txtGOC.Name = "txtGOC"
        Me.txtGOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGOC.Size = New System.Drawing.Size(85, 20)
        Me.txtGOC.TabIndex = 4
        '
        'txtOWC
        '
        Me.txtOWC.AcceptsReturn = True
        Me.txtOWC.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtOWC.Border.Class = "TextBoxBorder"
        Me.txtOWC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOWC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOWC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOWC, True)
        Me.txtOWC.Location = New System.Drawing.Point(184, 113)
        Me.txtOWC.MaxLength = 0
        Me.txtOWC.Name = "txtOWC"
        Me.txtOWC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOWC.Size = New System.Drawing.Size(85, 20)
        Me.txtOWC.TabIndex = 5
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
        Me.txtWatDens.Location = New System.Drawing.Point(379, 63)
        Me.txtWatDens.MaxLength = 0
        Me.txtWatDens.Name = "txtWatDens"
        Me.txtWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWatDens.Size = New System.Drawing.Size(75, 20)
        Me.txtWatDens.TabIndex = 19
        '
        'cboOilDensityRC
        '
        Me.cboOilDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboOilDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboOilDensityRC, True)
        Me.cboOilDensityRC.ItemHeight = 14
        Me.cboOilDensityRC.Location = New System.Drawing.Point(459, 38)
        Me.cboOilDensityRC.Name = "cboOilDensityRC"
        Me.cboOilDensityRC.Size = New System.Drawing.Size(85, 20)
        Me.cboOilDensityRC.TabIndex = 18
        '
        'cboWatDensityRC
        '
        Me.cboWatDensityRC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboWatDensityRC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboWatDensityRC, True)
        Me.cboWatDensityRC.ItemHeight = 14
        Me.cboWatDensityRC.Location = New System.Drawing.Point(459, 63)
        Me.cboWatDensityRC.Name = "cboWatDensityRC"
        Me.cboWatDensityRC.Size = New System.Drawing.Size(85, 20)
        Me.cboWatDensityRC.TabIndex = 20
        '
        'txtTimeBT5
        '
        Me.txtTimeBT5.AcceptsReturn = True
        Me.txtTimeBT5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeBT5.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTimeBT5.Border.Class = "TextBoxBorder"
        Me.txtTimeBT5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTimeBT5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeBT5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBT5, True)
        Me.txtTimeBT5.Location = New System.Drawing.Point(434, 101)
        Me.txtTimeBT5.MaxLength = 0
        Me.txtTimeBT5.Name = "txtTimeBT5"
        Me.txtTimeBT5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeBT5.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeBT5.TabIndex = 2
        '
        'txtkh
        '
        Me.txtkh.AcceptsReturn = True
        Me.txtkh.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtkh.Border.Class = "TextBoxBorder"
        Me.txtkh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtkh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtkh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtkh, True)
        Me.txtkh.Location = New System.Drawing.Point(100, 11)
        Me.txtkh.MaxLength = 0
        Me.txtkh.Name = "txtkh"
        Me.txtkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtkh.Size = New System.Drawing.Size(81, 20)
        Me.txtkh.TabIndex = 0
        '
        'txtTimeBT4
        '
        Me.txtTimeBT4.AcceptsReturn = True
        Me.txtTimeBT4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeBT4.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTimeBT4.Border.Class = "TextBoxBorder"
        Me.txtTimeBT4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTimeBT4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeBT4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBT4, True)
        Me.txtTimeBT4.Location = New System.Drawing.Point(434, 76)
        Me.txtTimeBT4.MaxLength = 0
        Me.txtTimeBT4.Name = "txtTimeBT4"
        Me.txtTimeBT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeBT4.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeBT4.TabIndex = 1
        '
        'txtTimeBT3
        '
        Me.txtTimeBT3.AcceptsReturn = True
        Me.txtTimeBT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTimeBT3.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTimeBT3.Border.Class = "TextBoxBorder"
        Me.txtTimeBT3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTimeBT3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeBT3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTimeBT3, True)
        Me.txtTimeBT3.Location = New System.Drawing.Point(434, 54)
        Me.txtTimeBT3.MaxLength = 0
        Me.txtTimeBT3.Name = "txtTimeBT3"
        Me.txtTimeBT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeBT3.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeBT3.TabIndex = 0
        '
        'lblEPkrw
        '
        Me.lblEPkrw.BackColor = System.Drawing.Color.Transparent
        Me.lblEPkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEPkrw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEPkrw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEPkrw.Location = New System.Drawing.Point(294, 263)
        Me.lblEPkrw.Name = "lblEPkrw"
        Me.lblEPkrw.PaddingRight = 2
        Me.lblEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEPkrw.Size = New System.Drawing.Size(160, 20)
        Me.lblEPkrw.TabIndex = 255
        Me.lblEPkrw.Text = "Endpoint krw, fraction"
        Me.lblEPkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWaterUw
        '
        Me.lblWaterUw.BackColor = System.Drawing.Color.Transparent
        Me.lblWaterUw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWaterUw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWaterUw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWaterUw.Location = New System.Drawing.Point(294, 163)
        Me.lblWaterUw.Name = "lblWaterUw"
        Me.lblWaterUw.PaddingRight = 2
        Me.lblWaterUw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWaterUw.Size = New System.Drawing.Size(160, 20)
        Me.lblWaterUw.TabIndex = 250
        Me.lblWaterUw.Text = "Water Viscosity, cP"
        Me.lblWaterUw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'C1FlexGridResults
        '
        Me.C1FlexGridResults.AutoClipboard = True
        Me.C1FlexGridResults.ColumnInfo = "4,0,0,0,0,85,Columns:"
        Me.C1FlexGridResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGridResults.Location = New System.Drawing.Point(1, 1)
        Me.C1FlexGridResults.Name = "C1FlexGridResults"
        Me.C1FlexGridResults.Rows.Count = 41
        Me.C1FlexGridResults.Rows.DefaultSize = 17
        Me.C1FlexGridResults.Size = New System.Drawing.Size(571, 469)
        Me.C1FlexGridResults.TabIndex = 113
        '
        'C1FlexHistory
        '
        Me.C1FlexHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexHistory.AutoClipboard = True
        Me.C1FlexHistory.ColumnInfo = "2,0,0,0,0,85,Columns:"
        Me.C1FlexHistory.Location = New System.Drawing.Point(3, 3)
        Me.C1FlexHistory.Name = "C1FlexHistory"
        Me.C1FlexHistory.Rows.Count = 5001
        Me.C1FlexHistory.Rows.DefaultSize = 17
        Me.C1FlexHistory.Size = New System.Drawing.Size(207, 358)
        Me.C1FlexHistory.TabIndex = 28
        Me.C1FlexHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnCalcActual
        '
        Me.btnCalcActual.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcActual.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcActual.Location = New System.Drawing.Point(419, 134)
        Me.btnCalcActual.Name = "btnCalcActual"
        Me.btnCalcActual.Size = New System.Drawing.Size(100, 25)
        Me.btnCalcActual.TabIndex = 140
        Me.btnCalcActual.Text = "Calculate Actual"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo(String.Empty, String.Empty, String.Empty, Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'btnImportCSV
        '
        Me.btnImportCSV.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportCSV.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportCSV.Location = New System.Drawing.Point(115, 367)
        Me.btnImportCSV.Name = "btnImportCSV"
        Me.btnImportCSV.Size = New System.Drawing.Size(95, 25)
        Me.btnImportCSV.TabIndex = 27
        Me.btnImportCSV.Text = "Import CSV"
        '
        'grpHistory
        '
        Me.grpHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpHistory.BackColor = System.Drawing.Color.Transparent
        Me.grpHistory.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpHistory.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpHistory.Controls.Add(Me.C1FlexHistory)
        Me.grpHistory.Controls.Add(Me.btnImportCSV)
        Me.grpHistory.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpHistory.Location = New System.Drawing.Point(19, 14)
        Me.grpHistory.Name = "grpHistory"
        Me.grpHistory.Size = New System.Drawing.Size(225, 437)
        '
        '
        '
        Me.grpHistory.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpHistory.Style.BackColorGradientAngle = 90
        Me.grpHistory.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpHistory.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderBottomWidth = 1
        Me.grpHistory.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpHistory.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderLeftWidth = 1
        Me.grpHistory.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderRightWidth = 1
        Me.grpHistory.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpHistory.Style.BorderTopWidth = 1
        Me.grpHistory.Style.CornerDiameter = 4
        Me.grpHistory.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpHistory.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpHistory.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpHistory.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpHistory.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpHistory.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpHistory.TabIndex = 139
        Me.grpHistory.Text = "Production History"
        '
        'lblWaterBw
        '
        Me.lblWaterBw.BackColor = System.Drawing.Color.Transparent
        Me.lblWaterBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWaterBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWaterBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWaterBw.Location = New System.Drawing.Point(294, 113)
        Me.lblWaterBw.Name = "lblWaterBw"
        Me.lblWaterBw.PaddingRight = 2
        Me.lblWaterBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWaterBw.Size = New System.Drawing.Size(160, 20)
        Me.lblWaterBw.TabIndex = 247
        Me.lblWaterBw.Text = "Water FVF, Bw rb/stb"
        Me.lblWaterBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblkvkh
        '
        Me.lblkvkh.BackColor = System.Drawing.Color.Transparent
        Me.lblkvkh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkvkh.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkvkh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkvkh.Location = New System.Drawing.Point(30, 61)
        Me.lblkvkh.Name = "lblkvkh"
        Me.lblkvkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkvkh.Size = New System.Drawing.Size(65, 21)
        Me.lblkvkh.TabIndex = 115
        Me.lblkvkh.Text = "kv/kh ratio"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(599, 596)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnPDF, Me.btnExcel, Me.cboAppUnits, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(599, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.mnuBar.TabIndex = 3
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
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
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(575, 517)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpTimeBT)
        Me.TabControlPanel1.Controls.Add(Me.lblCalculate)
        Me.TabControlPanel1.Controls.Add(Me.grpOptHeight)
        Me.TabControlPanel1.Controls.Add(Me.lblOilDens)
        Me.TabControlPanel1.Controls.Add(Me.grpCritRate)
        Me.TabControlPanel1.Controls.Add(Me.txtEPkrw)
        Me.TabControlPanel1.Controls.Add(Me.btnShowWell)
        Me.TabControlPanel1.Controls.Add(Me.txtEPkro)
        Me.TabControlPanel1.Controls.Add(Me.txtWellLength)
        Me.TabControlPanel1.Controls.Add(Me.lblEPkro)
        Me.TabControlPanel1.Controls.Add(Me.lblWellLength)
        Me.TabControlPanel1.Controls.Add(Me.lblEPkrw)
        Me.TabControlPanel1.Controls.Add(Me.txtOilZone)
        Me.TabControlPanel1.Controls.Add(Me.lblWaterUw)
        Me.TabControlPanel1.Controls.Add(Me.txtWaterUw)
        Me.TabControlPanel1.Controls.Add(Me.txtPoro)
        Me.TabControlPanel1.Controls.Add(Me.lblWaterBw)
        Me.TabControlPanel1.Controls.Add(Me.txtRadPerm)
        Me.TabControlPanel1.Controls.Add(Me.txtWaterBw)
        Me.TabControlPanel1.Controls.Add(Me.txtXe)
        Me.TabControlPanel1.Controls.Add(Me.txtSor)
        Me.TabControlPanel1.Controls.Add(Me.txtWellRadius)
        Me.TabControlPanel1.Controls.Add(Me.txtOilDens)
        Me.TabControlPanel1.Controls.Add(Me.txtYe)
        Me.TabControlPanel1.Controls.Add(Me.txtSwc)
        Me.TabControlPanel1.Controls.Add(Me.cboCalculate)
        Me.TabControlPanel1.Controls.Add(Me.lblOilBo)
        Me.TabControlPanel1.Controls.Add(Me.lblWellRadius)
        Me.TabControlPanel1.Controls.Add(Me.lblOilUo)
        Me.TabControlPanel1.Controls.Add(Me.txtWaterZone)
        Me.TabControlPanel1.Controls.Add(Me.txtOilBo)
        Me.TabControlPanel1.Controls.Add(Me.lblWaterZone)
        Me.TabControlPanel1.Controls.Add(Me.txtOilUo)
        Me.TabControlPanel1.Controls.Add(Me.txtVertPerm)
        Me.TabControlPanel1.Controls.Add(Me.lblGasDens)
        Me.TabControlPanel1.Controls.Add(Me.lblPoro)
        Me.TabControlPanel1.Controls.Add(Me.txtGasDens)
        Me.TabControlPanel1.Controls.Add(Me.lblRadPerm)
        Me.TabControlPanel1.Controls.Add(Me.cboGasDensityRC)
        Me.TabControlPanel1.Controls.Add(Me.lblVertPerm)
        Me.TabControlPanel1.Controls.Add(Me.lblOilFlowRate)
        Me.TabControlPanel1.Controls.Add(Me.lblXe)
        Me.TabControlPanel1.Controls.Add(Me.lblWatDens)
        Me.TabControlPanel1.Controls.Add(Me.lblYe)
        Me.TabControlPanel1.Controls.Add(Me.txtOilFlowRate)
        Me.TabControlPanel1.Controls.Add(Me.txtGOC)
        Me.TabControlPanel1.Controls.Add(Me.lblSwc)
        Me.TabControlPanel1.Controls.Add(Me.lblGOC)
        Me.TabControlPanel1.Controls.Add(Me.lblSor)
        Me.TabControlPanel1.Controls.Add(Me.txtOWC)
        Me.TabControlPanel1.Controls.Add(Me.txtWatDens)
        Me.TabControlPanel1.Controls.Add(Me.lblOilZone)
        Me.TabControlPanel1.Controls.Add(Me.cboOilDensityRC)
        Me.TabControlPanel1.Controls.Add(Me.lblOWC)
        Me.TabControlPanel1.Controls.Add(Me.cboWatDensityRC)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(575, 495)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'grpTimeBT
        '
        Me.grpTimeBT.BackColor = System.Drawing.Color.Transparent
        Me.grpTimeBT.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpTimeBT.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpTimeBT.Controls.Add(Me.txtTimeBT2)
        Me.grpTimeBT.Controls.Add(Me.lblTimeBT2)
        Me.grpTimeBT.Controls.Add(Me.txtTimeBT1)
        Me.grpTimeBT.Controls.Add(Me.lblTimeBT1)
        Me.grpTimeBT.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpTimeBT.Location = New System.Drawing.Point(294, 323)
        Me.grpTimeBT.Name = "grpTimeBT"
        Me.grpTimeBT.Size = New System.Drawing.Size(267, 80)
        '
        '
        '
        Me.grpTimeBT.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpTimeBT.Style.BackColorGradientAngle = 90
        Me.grpTimeBT.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpTimeBT.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTimeBT.Style.BorderBottomWidth = 1
        Me.grpTimeBT.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpTimeBT.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTimeBT.Style.BorderLeftWidth = 1
        Me.grpTimeBT.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTimeBT.Style.BorderRightWidth = 1
        Me.grpTimeBT.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTimeBT.Style.BorderTopWidth = 1
        Me.grpTimeBT.Style.CornerDiameter = 4
        Me.grpTimeBT.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpTimeBT.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpTimeBT.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpTimeBT.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpTimeBT.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpTimeBT.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpTimeBT.TabIndex = 30
        Me.grpTimeBT.Text = "Breakthrough time, days"
        '
        'lblTimeBT2
        '
        Me.lblTimeBT2.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBT2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeBT2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeBT2.Location = New System.Drawing.Point(20, 29)
        Me.lblTimeBT2.Name = "lblTimeBT2"
        Me.lblTimeBT2.PaddingRight = 2
        Me.lblTimeBT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeBT2.Size = New System.Drawing.Size(135, 20)
        Me.lblTimeBT2.TabIndex = 133
        Me.lblTimeBT2.Text = "Papatzacos"
        Me.lblTimeBT2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTimeBT1
        '
        Me.lblTimeBT1.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeBT1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeBT1.Location = New System.Drawing.Point(20, 7)
        Me.lblTimeBT1.Name = "lblTimeBT1"
        Me.lblTimeBT1.PaddingRight = 2
        Me.lblTimeBT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeBT1.Size = New System.Drawing.Size(135, 20)
        Me.lblTimeBT1.TabIndex = 131
        Me.lblTimeBT1.Text = "Ozkan-Raghavan"
        Me.lblTimeBT1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCalculate
        '
        Me.lblCalculate.BackColor = System.Drawing.Color.Transparent
        Me.lblCalculate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCalculate.Location = New System.Drawing.Point(19, 13)
        Me.lblCalculate.Name = "lblCalculate"
        Me.lblCalculate.PaddingRight = 2
        Me.lblCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCalculate.Size = New System.Drawing.Size(49, 21)
        Me.lblCalculate.TabIndex = 0
        Me.lblCalculate.Text = "Calculate"
        Me.lblCalculate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpOptHeight
        '
        Me.grpOptHeight.BackColor = System.Drawing.Color.Transparent
        Me.grpOptHeight.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpOptHeight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpOptHeight.Controls.Add(Me.txtOptHeight)
        Me.grpOptHeight.Controls.Add(Me.lblOptHeight)
        Me.grpOptHeight.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpOptHeight.Location = New System.Drawing.Point(294, 413)
        Me.grpOptHeight.Name = "grpOptHeight"
        Me.grpOptHeight.Size = New System.Drawing.Size(267, 60)
        '
        '
        '
        Me.grpOptHeight.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpOptHeight.Style.BackColorGradientAngle = 90
        Me.grpOptHeight.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpOptHeight.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptHeight.Style.BorderBottomWidth = 1
        Me.grpOptHeight.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpOptHeight.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptHeight.Style.BorderLeftWidth = 1
        Me.grpOptHeight.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptHeight.Style.BorderRightWidth = 1
        Me.grpOptHeight.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpOptHeight.Style.BorderTopWidth = 1
        Me.grpOptHeight.Style.CornerDiameter = 4
        Me.grpOptHeight.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpOptHeight.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpOptHeight.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpOptHeight.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpOptHeight.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpOptHeight.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpOptHeight.TabIndex = 31
        Me.grpOptHeight.Text = "Optimum well placement above the OWC, ft"
        '
        'lblOptHeight
        '
        Me.lblOptHeight.BackColor = System.Drawing.Color.Transparent
        Me.lblOptHeight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOptHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOptHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOptHeight.Location = New System.Drawing.Point(20, 9)
        Me.lblOptHeight.Name = "lblOptHeight"
        Me.lblOptHeight.PaddingRight = 2
        Me.lblOptHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOptHeight.Size = New System.Drawing.Size(135, 20)
        Me.lblOptHeight.TabIndex = 131
        Me.lblOptHeight.Text = "Papatzacos"
        Me.lblOptHeight.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilDens
        '
        Me.lblOilDens.BackColor = System.Drawing.Color.Transparent
        Me.lblOilDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilDens.Location = New System.Drawing.Point(294, 38)
        Me.lblOilDens.Name = "lblOilDens"
        Me.lblOilDens.PaddingRight = 2
        Me.lblOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilDens.Size = New System.Drawing.Size(80, 21)
        Me.lblOilDens.TabIndex = 106
        Me.lblOilDens.Text = "Oil Density"
        Me.lblOilDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpCritRate
        '
        Me.grpCritRate.BackColor = System.Drawing.Color.Transparent
        Me.grpCritRate.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpCritRate.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.grpCritRate.Controls.Add(Me.txtCritRate4)
        Me.grpCritRate.Controls.Add(Me.lblCritRate4)
        Me.grpCritRate.Controls.Add(Me.txtCritRate3)
        Me.grpCritRate.Controls.Add(Me.lblCritRate3)
        Me.grpCritRate.Controls.Add(Me.txtCritRate2)
        Me.grpCritRate.Controls.Add(Me.lblCritRate2)
        Me.grpCritRate.Controls.Add(Me.txtCritRate1)
        Me.grpCritRate.Controls.Add(Me.lblCritRate1)
        Me.grpCritRate.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpCritRate.Location = New System.Drawing.Point(19, 353)
        Me.grpCritRate.Name = "grpCritRate"
        Me.grpCritRate.Size = New System.Drawing.Size(267, 120)
        '
        '
        '
        Me.grpCritRate.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpCritRate.Style.BackColorGradientAngle = 90
        Me.grpCritRate.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpCritRate.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderBottomWidth = 1
        Me.grpCritRate.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpCritRate.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderLeftWidth = 1
        Me.grpCritRate.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderRightWidth = 1
        Me.grpCritRate.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpCritRate.Style.BorderTopWidth = 1
        Me.grpCritRate.Style.CornerDiameter = 4
        Me.grpCritRate.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpCritRate.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpCritRate.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpCritRate.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpCritRate.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpCritRate.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpCritRate.TabIndex = 14
        Me.grpCritRate.Text = "Critical Flow Rate, bbl/d"
        '
        'lblCritRate4
        '
        Me.lblCritRate4.BackColor = System.Drawing.Color.Transparent
        Me.lblCritRate4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate4.Location = New System.Drawing.Point(20, 72)
        Me.lblCritRate4.Name = "lblCritRate4"
        Me.lblCritRate4.PaddingRight = 2
        Me.lblCritRate4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate4.Size = New System.Drawing.Size(135, 20)
        Me.lblCritRate4.TabIndex = 137
        Me.lblCritRate4.Text = "Efros"
        Me.lblCritRate4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate3
        '
        Me.lblCritRate3.BackColor = System.Drawing.Color.Transparent
        Me.lblCritRate3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate3.Location = New System.Drawing.Point(20, 50)
        Me.lblCritRate3.Name = "lblCritRate3"
        Me.lblCritRate3.PaddingRight = 2
        Me.lblCritRate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate3.Size = New System.Drawing.Size(135, 20)
        Me.lblCritRate3.TabIndex = 135
        Me.lblCritRate3.Text = "Chaperon"
        Me.lblCritRate3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate2
        '
        Me.lblCritRate2.BackColor = System.Drawing.Color.Transparent
        Me.lblCritRate2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate2.Location = New System.Drawing.Point(20, 28)
        Me.lblCritRate2.Name = "lblCritRate2"
        Me.lblCritRate2.PaddingRight = 2
        Me.lblCritRate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate2.Size = New System.Drawing.Size(135, 20)
        Me.lblCritRate2.TabIndex = 133
        Me.lblCritRate2.Text = "Giger and Karcher"
        Me.lblCritRate2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblCritRate1
        '
        Me.lblCritRate1.BackColor = System.Drawing.Color.Transparent
        Me.lblCritRate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCritRate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCritRate1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCritRate1.Location = New System.Drawing.Point(20, 6)
        Me.lblCritRate1.Name = "lblCritRate1"
        Me.lblCritRate1.PaddingRight = 2
        Me.lblCritRate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCritRate1.Size = New System.Drawing.Size(135, 20)
        Me.lblCritRate1.TabIndex = 131
        Me.lblCritRate1.Text = "Joshi"
        Me.lblCritRate1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnShowWell
        '
        Me.btnShowWell.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnShowWell.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnShowWell.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnShowWell.Location = New System.Drawing.Point(84, 318)
        Me.btnShowWell.Name = "btnShowWell"
        Me.btnShowWell.Size = New System.Drawing.Size(125, 23)
        Me.btnShowWell.TabIndex = 13
        Me.btnShowWell.Text = "Show Well Schematic"
        '
        'lblWellLength
        '
        Me.lblWellLength.BackColor = System.Drawing.Color.Transparent
        Me.lblWellLength.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellLength.Location = New System.Drawing.Point(19, 138)
        Me.lblWellLength.Name = "lblWellLength"
        Me.lblWellLength.PaddingRight = 2
        Me.lblWellLength.Size = New System.Drawing.Size(160, 20)
        Me.lblWellLength.TabIndex = 231
        Me.lblWellLength.Text = "Well Length [L], ft"
        Me.lblWellLength.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilBo
        '
        Me.lblOilBo.BackColor = System.Drawing.Color.Transparent
        Me.lblOilBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilBo.Location = New System.Drawing.Point(294, 88)
        Me.lblOilBo.Name = "lblOilBo"
        Me.lblOilBo.PaddingRight = 2
        Me.lblOilBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilBo.Size = New System.Drawing.Size(160, 20)
        Me.lblOilBo.TabIndex = 124
        Me.lblOilBo.Text = "Oil FVF, Bo rb/stb"
        Me.lblOilBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWellRadius
        '
        Me.lblWellRadius.BackColor = System.Drawing.Color.Transparent
        Me.lblWellRadius.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellRadius.Location = New System.Drawing.Point(19, 163)
        Me.lblWellRadius.Name = "lblWellRadius"
        Me.lblWellRadius.PaddingRight = 2
        Me.lblWellRadius.Size = New System.Drawing.Size(160, 20)
        Me.lblWellRadius.TabIndex = 236
        Me.lblWellRadius.Text = "Well Radius, ft"
        Me.lblWellRadius.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilUo
        '
        Me.lblOilUo.BackColor = System.Drawing.Color.Transparent
        Me.lblOilUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilUo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilUo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilUo.Location = New System.Drawing.Point(294, 138)
        Me.lblOilUo.Name = "lblOilUo"
        Me.lblOilUo.PaddingRight = 2
        Me.lblOilUo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilUo.Size = New System.Drawing.Size(160, 20)
        Me.lblOilUo.TabIndex = 125
        Me.lblOilUo.Text = "Oil Viscosity, cP"
        Me.lblOilUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWaterZone
        '
        Me.lblWaterZone.BackColor = System.Drawing.Color.Transparent
        Me.lblWaterZone.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWaterZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWaterZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWaterZone.Location = New System.Drawing.Point(19, 63)
        Me.lblWaterZone.Name = "lblWaterZone"
        Me.lblWaterZone.PaddingRight = 2
        Me.lblWaterZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWaterZone.Size = New System.Drawing.Size(160, 21)
        Me.lblWaterZone.TabIndex = 244
        Me.lblWaterZone.Text = "Thickness of Water Zone, ft"
        Me.lblWaterZone.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasDens
        '
        Me.lblGasDens.BackColor = System.Drawing.Color.Transparent
        Me.lblGasDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGasDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGasDens.Location = New System.Drawing.Point(294, 13)
        Me.lblGasDens.Name = "lblGasDens"
        Me.lblGasDens.PaddingRight = 2
        Me.lblGasDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGasDens.Size = New System.Drawing.Size(80, 21)
        Me.lblGasDens.TabIndex = 110
        Me.lblGasDens.Text = "Gas Density"
        Me.lblGasDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPoro
        '
        Me.lblPoro.BackColor = System.Drawing.Color.Transparent
        Me.lblPoro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPoro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoro.Location = New System.Drawing.Point(19, 238)
        Me.lblPoro.Name = "lblPoro"
        Me.lblPoro.PaddingRight = 2
        Me.lblPoro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoro.Size = New System.Drawing.Size(160, 20)
        Me.lblPoro.TabIndex = 137
        Me.lblPoro.Text = "Porosity, fraction"
        Me.lblPoro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblRadPerm
        '
        Me.lblRadPerm.BackColor = System.Drawing.Color.Transparent
        Me.lblRadPerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRadPerm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRadPerm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRadPerm.Location = New System.Drawing.Point(19, 263)
        Me.lblRadPerm.Name = "lblRadPerm"
        Me.lblRadPerm.PaddingRight = 2
        Me.lblRadPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRadPerm.Size = New System.Drawing.Size(160, 20)
        Me.lblRadPerm.TabIndex = 136
        Me.lblRadPerm.Text = "Radial Permeability, mD"
        Me.lblRadPerm.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVertPerm
        '
        Me.lblVertPerm.BackColor = System.Drawing.Color.Transparent
        Me.lblVertPerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVertPerm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVertPerm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVertPerm.Location = New System.Drawing.Point(19, 288)
        Me.lblVertPerm.Name = "lblVertPerm"
        Me.lblVertPerm.PaddingRight = 2
        Me.lblVertPerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVertPerm.Size = New System.Drawing.Size(160, 20)
        Me.lblVertPerm.TabIndex = 135
        Me.lblVertPerm.Text = "Vertical Permeability, mD"
        Me.lblVertPerm.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilFlowRate
        '
        Me.lblOilFlowRate.BackColor = System.Drawing.Color.Transparent
        Me.lblOilFlowRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilFlowRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilFlowRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilFlowRate.Location = New System.Drawing.Point(294, 288)
        Me.lblOilFlowRate.Name = "lblOilFlowRate"
        Me.lblOilFlowRate.PaddingRight = 2
        Me.lblOilFlowRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilFlowRate.Size = New System.Drawing.Size(160, 20)
        Me.lblOilFlowRate.TabIndex = 221
        Me.lblOilFlowRate.Text = "Oil Flow Rate, bbl/d"
        Me.lblOilFlowRate.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblXe
        '
        Me.lblXe.BackColor = System.Drawing.Color.Transparent
        Me.lblXe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblXe.Location = New System.Drawing.Point(19, 188)
        Me.lblXe.Name = "lblXe"
        Me.lblXe.PaddingRight = 2
        Me.lblXe.Size = New System.Drawing.Size(160, 20)
        Me.lblXe.TabIndex = 225
        Me.lblXe.Text = "Major Length [xe], ft"
        Me.lblXe.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWatDens
        '
        Me.lblWatDens.BackColor = System.Drawing.Color.Transparent
        Me.lblWatDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatDens.Location = New System.Drawing.Point(294, 63)
        Me.lblWatDens.Name = "lblWatDens"
        Me.lblWatDens.PaddingRight = 2
        Me.lblWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatDens.Size = New System.Drawing.Size(80, 21)
        Me.lblWatDens.TabIndex = 107
        Me.lblWatDens.Text = "Water Density"
        Me.lblWatDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblYe
        '
        Me.lblYe.BackColor = System.Drawing.Color.Transparent
        Me.lblYe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYe.Location = New System.Drawing.Point(19, 213)
        Me.lblYe.Name = "lblYe"
        Me.lblYe.PaddingRight = 2
        Me.lblYe.Size = New System.Drawing.Size(160, 20)
        Me.lblYe.TabIndex = 224
        Me.lblYe.Text = "Minor Length [ye], ft"
        Me.lblYe.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSwc
        '
        Me.lblSwc.BackColor = System.Drawing.Color.Transparent
        Me.lblSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSwc.Location = New System.Drawing.Point(294, 188)
        Me.lblSwc.Name = "lblSwc"
        Me.lblSwc.PaddingRight = 2
        Me.lblSwc.Size = New System.Drawing.Size(160, 20)
        Me.lblSwc.TabIndex = 218
        Me.lblSwc.Text = "Swc, fraction"
        Me.lblSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGOC
        '
        Me.lblGOC.BackColor = System.Drawing.Color.Transparent
        Me.lblGOC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGOC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGOC.Location = New System.Drawing.Point(19, 88)
        Me.lblGOC.Name = "lblGOC"
        Me.lblGOC.PaddingRight = 2
        Me.lblGOC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGOC.Size = New System.Drawing.Size(160, 21)
        Me.lblGOC.TabIndex = 227
        Me.lblGOC.Text = "Height - GOC and Well, ft"
        Me.lblGOC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSor
        '
        Me.lblSor.BackColor = System.Drawing.Color.Transparent
        Me.lblSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSor.Location = New System.Drawing.Point(294, 213)
        Me.lblSor.Name = "lblSor"
        Me.lblSor.PaddingRight = 2
        Me.lblSor.Size = New System.Drawing.Size(160, 20)
        Me.lblSor.TabIndex = 219
        Me.lblSor.Text = "Sor, fraction"
        Me.lblSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilZone
        '
        Me.lblOilZone.BackColor = System.Drawing.Color.Transparent
        Me.lblOilZone.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilZone.Location = New System.Drawing.Point(19, 38)
        Me.lblOilZone.Name = "lblOilZone"
        Me.lblOilZone.PaddingRight = 2
        Me.lblOilZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilZone.Size = New System.Drawing.Size(160, 21)
        Me.lblOilZone.TabIndex = 127
        Me.lblOilZone.Text = "Thickness of Oil Zone, ft"
        Me.lblOilZone.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOWC
        '
        Me.lblOWC.BackColor = System.Drawing.Color.Transparent
        Me.lblOWC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOWC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOWC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOWC.Location = New System.Drawing.Point(19, 113)
        Me.lblOWC.Name = "lblOWC"
        Me.lblOWC.PaddingRight = 2
        Me.lblOWC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOWC.Size = New System.Drawing.Size(160, 21)
        Me.lblOWC.TabIndex = 229
        Me.lblOWC.Text = "Height - OWC and Well, ft"
        Me.lblOWC.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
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
        Me.TabControlPanel2.Size = New System.Drawing.Size(575, 495)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(573, 493)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.C1FlexGridResults)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(573, 471)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Table"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.chartMain)
        Me.TabControlPanel4.Controls.Add(Me.barChart)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(573, 471)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 2
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'chartMain
        '
        Me.chartMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.chartMain.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chartMain.Legends.Add(Legend1)
        Me.chartMain.Location = New System.Drawing.Point(2, 29)
        Me.chartMain.Name = "chartMain"
        Me.chartMain.Size = New System.Drawing.Size(569, 438)
        Me.chartMain.TabIndex = 13
        Me.chartMain.Text = "Chart1"
        Me.chartMain.Visible = False
        '
        'barChart
        '
        Me.barChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChart.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.barChart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChart.Images = Me.ImageList2
        Me.barChart.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSize, Me.btnCopyChart, Me.btnSaveChart, Me.btnDisplay})
        Me.barChart.Location = New System.Drawing.Point(1, 1)
        Me.barChart.Name = "barChart"
        Me.barChart.Size = New System.Drawing.Size(571, 25)
        Me.barChart.Stretch = True
        Me.barChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.barChart.TabIndex = 9
        Me.barChart.TabStop = False
        Me.barChart.Text = "Bar1"
        '
        'btnMarkerSize
        '
        Me.btnMarkerSize.Icon = CType(resources.GetObject("btnMarkerSize.Icon"), System.Drawing.Icon)
        Me.btnMarkerSize.Name = "btnMarkerSize"
        Me.btnMarkerSize.Text = "ButtonItem1"
        Me.btnMarkerSize.Tooltip = "Change Marker Size"
        '
        'btnCopyChart
        '
        Me.btnCopyChart.BeginGroup = True
        Me.btnCopyChart.ImageIndex = 5
        Me.btnCopyChart.Name = "btnCopyChart"
        Me.btnCopyChart.Text = "ButtonItem9"
        Me.btnCopyChart.Tooltip = "Copy Chart to Clipboard"
        '
        'btnSaveChart
        '
        Me.btnSaveChart.ImageIndex = 2
        Me.btnSaveChart.Name = "btnSaveChart"
        Me.btnSaveChart.Text = "ButtonItem10"
        Me.btnSaveChart.Tooltip = "Save Chart to File"
        '
        'btnDisplay
        '
        Me.btnDisplay.BeginGroup = True
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDispOR, Me.btnDispPA})
        Me.btnDisplay.Text = "Display Series ?"
        '
        'btnDispOR
        '
        Me.btnDispOR.Name = "btnDispOR"
        Me.btnDispOR.Text = "Display Ozkan and Raghavan"
        '
        'btnDispPA
        '
        Me.btnDispPA.Name = "btnDispPA"
        Me.btnDispPA.Text = "Display Papatzacos"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Chart"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.btnCalcActual)
        Me.TabControlPanel5.Controls.Add(Me.grpHistory)
        Me.TabControlPanel5.Controls.Add(Me.lblTimeBT5)
        Me.TabControlPanel5.Controls.Add(Me.Label1)
        Me.TabControlPanel5.Controls.Add(Me.txtTimeBT5)
        Me.TabControlPanel5.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel5.Controls.Add(Me.lblTimeBT3)
        Me.TabControlPanel5.Controls.Add(Me.txtTimeBT4)
        Me.TabControlPanel5.Controls.Add(Me.txtTimeBT3)
        Me.TabControlPanel5.Controls.Add(Me.lblTimeBT4)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(573, 471)
        '
        '
        '
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 3
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'lblTimeBT5
        '
        Me.lblTimeBT5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeBT5.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBT5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBT5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeBT5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeBT5.Location = New System.Drawing.Point(294, 101)
        Me.lblTimeBT5.Name = "lblTimeBT5"
        Me.lblTimeBT5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeBT5.Size = New System.Drawing.Size(135, 21)
        Me.lblTimeBT5.TabIndex = 113
        Me.lblTimeBT5.Text = "Actual"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(419, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(109, 30)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Breakthrough Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "days"
        Me.Label1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.GroupBox3.Controls.Add(Me.updnkv)
        Me.GroupBox3.Controls.Add(Me.txtkvkh)
        Me.GroupBox3.Controls.Add(Me.lblkvkh)
        Me.GroupBox3.Controls.Add(Me.txtkh)
        Me.GroupBox3.Controls.Add(Me.lblkh)
        Me.GroupBox3.Controls.Add(Me.lblkv)
        Me.GroupBox3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox3.Location = New System.Drawing.Point(304, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 120)
        '
        '
        '
        Me.GroupBox3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox3.Style.BackColorGradientAngle = 90
        Me.GroupBox3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderBottomWidth = 1
        Me.GroupBox3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderLeftWidth = 1
        Me.GroupBox3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderRightWidth = 1
        Me.GroupBox3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderTopWidth = 1
        Me.GroupBox3.Style.CornerDiameter = 4
        Me.GroupBox3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox3.TabIndex = 138
        Me.GroupBox3.Text = "Tune Match to kv/kh"
        '
        'lblkh
        '
        Me.lblkh.BackColor = System.Drawing.Color.Transparent
        Me.lblkh.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkh.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkh.Location = New System.Drawing.Point(30, 11)
        Me.lblkh.Name = "lblkh"
        Me.lblkh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkh.Size = New System.Drawing.Size(65, 21)
        Me.lblkh.TabIndex = 113
        Me.lblkh.Text = "kh, mD"
        '
        'lblkv
        '
        Me.lblkv.BackColor = System.Drawing.Color.Transparent
        Me.lblkv.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblkv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblkv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkv.Location = New System.Drawing.Point(30, 36)
        Me.lblkv.Name = "lblkv"
        Me.lblkv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblkv.Size = New System.Drawing.Size(65, 21)
        Me.lblkv.TabIndex = 112
        Me.lblkv.Text = "kv, mD"
        '
        'lblTimeBT3
        '
        Me.lblTimeBT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeBT3.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBT3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBT3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeBT3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeBT3.Location = New System.Drawing.Point(294, 54)
        Me.lblTimeBT3.Name = "lblTimeBT3"
        Me.lblTimeBT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeBT3.Size = New System.Drawing.Size(135, 20)
        Me.lblTimeBT3.TabIndex = 135
        Me.lblTimeBT3.Text = "Ozkan-Raghavan"
        '
        'lblTimeBT4
        '
        Me.lblTimeBT4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeBT4.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeBT4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTimeBT4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeBT4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeBT4.Location = New System.Drawing.Point(294, 76)
        Me.lblTimeBT4.Name = "lblTimeBT4"
        Me.lblTimeBT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeBT4.Size = New System.Drawing.Size(135, 20)
        Me.lblTimeBT4.TabIndex = 137
        Me.lblTimeBT4.Text = "Papatzacos"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Match"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Results"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(370, 557)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(480, 557)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'odlgTextFile
        '
        '
        'ToolTip1
        '
        '
        'sdlgTextFile
        '
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0.0!
        Me._c1pdf.UseFileCaching = False
        '
        'btnExample
        '
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Text = "Example"
        Me.btnExample.Tooltip = "Load Example Dataset"
        '
        'frmHConing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 596)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHConing"
        Me.Text = APP_NAME
        CType(Me.updnkv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexGridResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHistory.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.mnuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpTimeBT.ResumeLayout(False)
        Me.grpOptHeight.ResumeLayout(False)
        Me.grpCritRate.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
