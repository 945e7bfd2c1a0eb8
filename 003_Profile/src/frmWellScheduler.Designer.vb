<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWellScheduler
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWellScheduler))
        ChartArea1 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Legend1 = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        ChartArea2 = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Legend2 = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboDrillPerform = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblDrillPerform = New DevComponents.DotNetBar.LabelX()
        Me.txtDrillLastWell = New System.Windows.Forms.TextBox()
        Me.lblDrillLastWell = New DevComponents.DotNetBar.LabelX()
        Me.txtDrillFirstWell = New System.Windows.Forms.TextBox()
        Me.lblDrillFirstWell = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboCompPerform = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblCompPerform = New DevComponents.DotNetBar.LabelX()
        Me.txtCompLastWell = New System.Windows.Forms.TextBox()
        Me.lblCompLastWell = New DevComponents.DotNetBar.LabelX()
        Me.txtCompFirstWell = New System.Windows.Forms.TextBox()
        Me.lblCompFirstWell = New DevComponents.DotNetBar.LabelX()
        Me.gridWellSched = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.txtNoWells = New System.Windows.Forms.TextBox()
        Me.lblNoWells = New DevComponents.DotNetBar.LabelX()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.sdlgTextFile = New System.Windows.Forms.SaveFileDialog()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartDrilling = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabDrilling = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabResults = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.chartCompletion = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabCompletion = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.cxtmnuSchedule = New DevComponents.DotNetBar.ButtonItem()
        Me.chkSeriesLabels = New DevComponents.DotNetBar.CheckBoxItem()
        Me.btnSaveDrilling = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveCompletion = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyDrilling = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyCompletion = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyTable = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gridWellSched, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.chartDrilling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.chartCompletion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cboDrillPerform)
        Me.GroupBox1.Controls.Add(Me.lblDrillPerform)
        Me.GroupBox1.Controls.Add(Me.txtDrillLastWell)
        Me.GroupBox1.Controls.Add(Me.lblDrillLastWell)
        Me.GroupBox1.Controls.Add(Me.txtDrillFirstWell)
        Me.GroupBox1.Controls.Add(Me.lblDrillFirstWell)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 85)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input Drilling Performance"
        '
        'cboDrillPerform
        '
        Me.cboDrillPerform.DisplayMember = "Text"
        Me.cboDrillPerform.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDrillPerform.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboDrillPerform, True)
        Me.cboDrillPerform.ItemHeight = 14
        Me.cboDrillPerform.Location = New System.Drawing.Point(293, 20)
        Me.cboDrillPerform.Name = "cboDrillPerform"
        Me.cboDrillPerform.Size = New System.Drawing.Size(122, 20)
        Me.cboDrillPerform.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboDrillPerform.TabIndex = 9
        '
        'lblDrillPerform
        '
        Me.lblDrillPerform.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDrillPerform.Location = New System.Drawing.Point(210, 20)
        Me.lblDrillPerform.Name = "lblDrillPerform"
        Me.lblDrillPerform.Size = New System.Drawing.Size(80, 20)
        Me.lblDrillPerform.TabIndex = 8
        Me.lblDrillPerform.Text = "Performance"
        Me.lblDrillPerform.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDrillLastWell
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDrillLastWell, True)
        Me.txtDrillLastWell.Location = New System.Drawing.Point(110, 45)
        Me.txtDrillLastWell.Name = "txtDrillLastWell"
        Me.txtDrillLastWell.Size = New System.Drawing.Size(90, 20)
        Me.txtDrillLastWell.TabIndex = 1
        '
        'lblDrillLastWell
        '
        Me.lblDrillLastWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDrillLastWell.Location = New System.Drawing.Point(15, 45)
        Me.lblDrillLastWell.Name = "lblDrillLastWell"
        Me.lblDrillLastWell.Size = New System.Drawing.Size(90, 20)
        Me.lblDrillLastWell.TabIndex = 6
        Me.lblDrillLastWell.Text = "Final Well, days"
        Me.lblDrillLastWell.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDrillFirstWell
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDrillFirstWell, True)
        Me.txtDrillFirstWell.Location = New System.Drawing.Point(110, 20)
        Me.txtDrillFirstWell.Name = "txtDrillFirstWell"
        Me.txtDrillFirstWell.Size = New System.Drawing.Size(90, 20)
        Me.txtDrillFirstWell.TabIndex = 0
        '
        'lblDrillFirstWell
        '
        Me.lblDrillFirstWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDrillFirstWell.Location = New System.Drawing.Point(15, 20)
        Me.lblDrillFirstWell.Name = "lblDrillFirstWell"
        Me.lblDrillFirstWell.Size = New System.Drawing.Size(90, 20)
        Me.lblDrillFirstWell.TabIndex = 4
        Me.lblDrillFirstWell.Text = "First Well, days"
        Me.lblDrillFirstWell.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cboCompPerform)
        Me.GroupBox2.Controls.Add(Me.lblCompPerform)
        Me.GroupBox2.Controls.Add(Me.txtCompLastWell)
        Me.GroupBox2.Controls.Add(Me.lblCompLastWell)
        Me.GroupBox2.Controls.Add(Me.txtCompFirstWell)
        Me.GroupBox2.Controls.Add(Me.lblCompFirstWell)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 85)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Input Completion Performance"
        '
        'cboCompPerform
        '
        Me.cboCompPerform.DisplayMember = "Text"
        Me.cboCompPerform.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboCompPerform.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboCompPerform, True)
        Me.cboCompPerform.ItemHeight = 14
        Me.cboCompPerform.Location = New System.Drawing.Point(293, 20)
        Me.cboCompPerform.Name = "cboCompPerform"
        Me.cboCompPerform.Size = New System.Drawing.Size(122, 20)
        Me.cboCompPerform.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboCompPerform.TabIndex = 10
        '
        'lblCompPerform
        '
        Me.lblCompPerform.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCompPerform.Location = New System.Drawing.Point(210, 20)
        Me.lblCompPerform.Name = "lblCompPerform"
        Me.lblCompPerform.Size = New System.Drawing.Size(80, 20)
        Me.lblCompPerform.TabIndex = 8
        Me.lblCompPerform.Text = "Performance"
        Me.lblCompPerform.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCompLastWell
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCompLastWell, True)
        Me.txtCompLastWell.Location = New System.Drawing.Point(110, 45)
        Me.txtCompLastWell.Name = "txtCompLastWell"
        Me.txtCompLastWell.Size = New System.Drawing.Size(90, 20)
        Me.txtCompLastWell.TabIndex = 1
        '
        'lblCompLastWell
        '
        Me.lblCompLastWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCompLastWell.Location = New System.Drawing.Point(15, 45)
        Me.lblCompLastWell.Name = "lblCompLastWell"
        Me.lblCompLastWell.Size = New System.Drawing.Size(90, 20)
        Me.lblCompLastWell.TabIndex = 6
        Me.lblCompLastWell.Text = "Final Well, days"
        Me.lblCompLastWell.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCompFirstWell
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCompFirstWell, True)
        Me.txtCompFirstWell.Location = New System.Drawing.Point(110, 20)
        Me.txtCompFirstWell.Name = "txtCompFirstWell"
        Me.txtCompFirstWell.Size = New System.Drawing.Size(90, 20)
        Me.txtCompFirstWell.TabIndex = 0
        '
        'lblCompFirstWell
        '
        Me.lblCompFirstWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCompFirstWell.Location = New System.Drawing.Point(15, 20)
        Me.lblCompFirstWell.Name = "lblCompFirstWell"
        Me.lblCompFirstWell.Size = New System.Drawing.Size(90, 20)
        Me.lblCompFirstWell.TabIndex = 4
        Me.lblCompFirstWell.Text = "First Well, days"
        Me.lblCompFirstWell.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridWellSched
        '
        Me.gridWellSched.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridWellSched.AutoClipboard = True
        Me.gridWellSched.ColumnInfo = "10,0,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridWellSched, Me.cxtmnuSchedule)
        Me.gridWellSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridWellSched.Location = New System.Drawing.Point(1, 1)
        Me.gridWellSched.Name = "gridWellSched"
        Me.gridWellSched.Rows.DefaultSize = 17
        Me.gridWellSched.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridWellSched.Size = New System.Drawing.Size(453, 326)
        Me.gridWellSched.TabIndex = 4
        Me.gridWellSched.Visible = False
        Me.gridWellSched.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'txtNoWells
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNoWells, True)
        Me.txtNoWells.Location = New System.Drawing.Point(168, 18)
        Me.txtNoWells.Name = "txtNoWells"
        Me.txtNoWells.Size = New System.Drawing.Size(90, 20)
        Me.txtNoWells.TabIndex = 0
        '
        'lblNoWells
        '
        Me.lblNoWells.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoWells.Location = New System.Drawing.Point(13, 18)
        Me.lblNoWells.Name = "lblNoWells"
        Me.lblNoWells.Size = New System.Drawing.Size(150, 20)
        Me.lblNoWells.TabIndex = 2
        Me.lblNoWells.Text = "Required Number of Wells"
        Me.lblNoWells.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        Me.ImageList2.Images.SetKeyName(6, "")
        Me.ImageList2.Images.SetKeyName(7, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "")
        Me.ImageList2.Images.SetKeyName(14, "")
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 230, 249), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(199, 220, 248), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(179, 208, 245), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(215, 229, 247), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 253, 235), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 236, 168), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 218, 89), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(255, 230, 141), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(253, 253, 254), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Location = New System.Drawing.Point(14, 53)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(455, 350)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabIndex = 21
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabDrilling)
        Me.TabControl1.Tabs.Add(Me.TabCompletion)
        Me.TabControl1.Tabs.Add(Me.TabResults)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.chartDrilling)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(455, 328)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabDrilling
        '
        'chartDrilling
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartDrilling.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chartDrilling.Legends.Add(Legend1)
        Me.chartDrilling.Location = New System.Drawing.Point(18, 105)
        Me.chartDrilling.Name = "chartDrilling"
        Series1.ChartArea = "ChartArea1"
        Series1.IsValueShownAsLabel = True
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.chartDrilling.Series.Add(Series1)
        Me.chartDrilling.Size = New System.Drawing.Size(419, 212)
        Me.chartDrilling.TabIndex = 1
        Me.chartDrilling.Text = "Chart1"
        Me.chartDrilling.Visible = False
        '
        'TabDrilling
        '
        Me.TabDrilling.AttachedControl = Me.TabControlPanel1
        Me.TabDrilling.Name = "TabDrilling"
        Me.TabDrilling.Text = "Drilling Performance"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.gridWellSched)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(455, 328)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabResults
        '
        'TabResults
        '
        Me.TabResults.AttachedControl = Me.TabControlPanel3
        Me.TabResults.Name = "TabResults"
        Me.TabResults.Text = "Results"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.chartCompletion)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(455, 328)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(146, 165, 199)
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabCompletion
        '
        'chartCompletion
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartCompletion.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.chartCompletion.Legends.Add(Legend2)
        Me.chartCompletion.Location = New System.Drawing.Point(18, 105)
        Me.chartCompletion.Name = "chartCompletion"
        Series2.ChartArea = "ChartArea1"
        Series2.IsValueShownAsLabel = True
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.chartCompletion.Series.Add(Series2)
        Me.chartCompletion.Size = New System.Drawing.Size(419, 212)
        Me.chartCompletion.TabIndex = 3
        Me.chartCompletion.Text = "Chart2"
        Me.chartCompletion.Visible = False
        '
        'TabCompletion
        '
        Me.TabCompletion.AttachedControl = Me.TabControlPanel2
        Me.TabCompletion.Name = "TabCompletion"
        Me.TabCompletion.Text = "Completion Performance"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.ButtonX2)
        Me.PanelEx1.Controls.Add(Me.ButtonX1)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.txtNoWells)
        Me.PanelEx1.Controls.Add(Me.lblNoWells)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(484, 481)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 22
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(283, 417)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(185, 22)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.TabIndex = 25
        Me.btnCalculate.Text = "Calculate Well Schedule"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cxtmnuSchedule})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(300, 13)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(108, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 24
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'cxtmnuSchedule
        '
        Me.cxtmnuSchedule.AutoExpandOnClick = True
        Me.cxtmnuSchedule.Name = "cxtmnuSchedule"
        Me.cxtmnuSchedule.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkSeriesLabels, Me.btnSaveDrilling, Me.btnSaveCompletion, Me.btnCopyDrilling, Me.btnCopyCompletion, Me.btnCopyTable})
        Me.cxtmnuSchedule.Text = "cxtmnuSchedule"
        '
        'chkSeriesLabels
        '
        Me.chkSeriesLabels.Checked = True
        Me.chkSeriesLabels.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSeriesLabels.Name = "chkSeriesLabels"
        Me.chkSeriesLabels.Text = "Show Chart Series Labels"
        '
        'btnSaveDrilling
        '
        Me.btnSaveDrilling.BeginGroup = True
        Me.btnSaveDrilling.ImageIndex = 2
        Me.btnSaveDrilling.Name = "btnSaveDrilling"
        Me.btnSaveDrilling.Text = "Save Drilling Chart"
        '
        'btnSaveCompletion
        '
        Me.btnSaveCompletion.ImageIndex = 2
        Me.btnSaveCompletion.Name = "btnSaveCompletion"
        Me.btnSaveCompletion.Text = "Save Completion Chart"
        '
        'btnCopyDrilling
        '
        Me.btnCopyDrilling.BeginGroup = True
        Me.btnCopyDrilling.ImageIndex = 5
        Me.btnCopyDrilling.Name = "btnCopyDrilling"
        Me.btnCopyDrilling.Text = "Copy Drilling Chart"
        '
        'btnCopyCompletion
        '
        Me.btnCopyCompletion.ImageIndex = 5
        Me.btnCopyCompletion.Name = "btnCopyCompletion"
        Me.btnCopyCompletion.Text = "Copy Completion Chart"
        '
        'btnCopyTable
        '
        Me.btnCopyTable.BeginGroup = True
        Me.btnCopyTable.ImageIndex = 5
        Me.btnCopyTable.Name = "btnCopyTable"
        Me.btnCopyTable.Text = "Copy Table Data to Clipboard"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Location = New System.Drawing.Point(383, 445)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(85, 22)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 23
        Me.ButtonX2.Text = "Cancel"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonX1.Location = New System.Drawing.Point(283, 445)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(85, 22)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 22
        Me.ButtonX1.Text = "OK"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'frmWellScheduler
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(484, 481)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWellScheduler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Well Scheduler"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gridWellSched, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.chartDrilling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.chartCompletion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabDrilling As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabCompletion As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabResults As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboDrillPerform As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboCompPerform As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents cxtmnuSchedule As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveDrilling As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveCompletion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyDrilling As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyCompletion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkSeriesLabels As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents chartDrilling As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartCompletion As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents txtNoWells As System.Windows.Forms.TextBox
    Friend WithEvents lblNoWells As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDrillFirstWell As System.Windows.Forms.TextBox
    Friend WithEvents lblDrillFirstWell As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDrillLastWell As System.Windows.Forms.TextBox
    Friend WithEvents lblDrillLastWell As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDrillPerform As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCompPerform As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCompFirstWell As System.Windows.Forms.TextBox
    Friend WithEvents lblCompFirstWell As DevComponents.DotNetBar.LabelX
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtCompLastWell As System.Windows.Forms.TextBox
    Friend WithEvents lblCompLastWell As DevComponents.DotNetBar.LabelX
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents gridWellSched As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
End Class
