Partial Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'txtLogsRange
        '
        Me.txtLogsRange.ToolTip = "Logs Display X Range"
        '
        'RibbonSeparator25
        '
        Me.RibbonSeparator25.Name = "RibbonSeparator25"
        '
        'udLogsWidth
        '
        Me.udLogsWidth.Label = "Width"
        Me.udLogsWidth.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.udLogsWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udLogsWidth.Name = "udLogsWidth"
        Me.udLogsWidth.TextAreaWidth = 30
        '
        'RibbonSeparator26
        '
        Me.RibbonSeparator26.Name = "RibbonSeparator26"
        '
        'udLogsArea
        '
        Me.udLogsArea.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udLogsArea.Label = "Area"
        Me.udLogsArea.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.udLogsArea.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udLogsArea.Name = "udLogsArea"
        Me.udLogsArea.TextAreaWidth = 30
        Me.udLogsArea.ToolTip = "Log Display Area Proportion"
        '
        'AppearanceTab
        '
        Me.AppearanceTab.Groups.Add(Me.groupAppearWells)
        Me.AppearanceTab.Groups.Add(Me.groupAppearLayers)
        Me.AppearanceTab.Groups.Add(Me.groupAppearGradients)
        Me.AppearanceTab.Groups.Add(Me.groupAppearLogs)
        Me.AppearanceTab.Groups.Add(Me.groupAppearIntersections)
        Me.AppearanceTab.Name = "AppearanceTab"
        Me.AppearanceTab.Text = "Series &Appearance"
        '
        'groupAppearWells
        '
        Me.groupAppearWells.Items.Add(Me.cboWellAppear)
        Me.groupAppearWells.Items.Add(Me.RibbonToolBar2)
        Me.groupAppearWells.Name = "groupAppearWells"
        Me.groupAppearWells.Text = "Wells"
        '
        'cboWellAppear
        '
        Me.cboWellAppear.Name = "cboWellAppear"
        Me.cboWellAppear.TextAreaWidth = 205
        Me.cboWellAppear.ToolTip = "Select Well to change Marker Appearance"
        '
        'RibbonToolBar2
        '
        Me.RibbonToolBar2.Items.Add(Me.clrWellAppear)
        Me.RibbonToolBar2.Items.Add(Me.RibbonSeparator1)
        Me.RibbonToolBar2.Items.Add(Me.cboWellStyle)
        Me.RibbonToolBar2.Items.Add(Me.RibbonSeparator2)
        Me.RibbonToolBar2.Items.Add(Me.udWellAppear)
        Me.RibbonToolBar2.Name = "RibbonToolBar2"
        '
        'clrWellAppear
        '
        Me.clrWellAppear.Name = "clrWellAppear"
        Me.clrWellAppear.SmallImage = CType(resources.GetObject("clrWellAppear.SmallImage"), System.Drawing.Image)
        Me.clrWellAppear.ToolTip = "Set Well Marker Colour"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'cboWellStyle
        '
        Me.cboWellStyle.Name = "cboWellStyle"
        Me.cboWellStyle.ToolTip = "Set Well Marker Style"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'udWellAppear
        '
        Me.udWellAppear.Name = "udWellAppear"
        Me.udWellAppear.ToolTip = "Set Well Marker Size"
        '
        'groupAppearLayers
        '
        Me.groupAppearLayers.Items.Add(Me.cboLayerAppear)
        Me.groupAppearLayers.Items.Add(Me.RibbonToolBar1)
        Me.groupAppearLayers.Name = "groupAppearLayers"
        Me.groupAppearLayers.Text = "Layers"
        '
        'cboLayerAppear
        '
        Me.cboLayerAppear.Name = "cboLayerAppear"
        Me.cboLayerAppear.TextAreaWidth = 205
        '
        'RibbonToolBar1
        '
        Me.RibbonToolBar1.Items.Add(Me.clrLayerAppear)
        Me.RibbonToolBar1.Items.Add(Me.RibbonSeparator3)
        Me.RibbonToolBar1.Items.Add(Me.cboLayerStyle)
        Me.RibbonToolBar1.Items.Add(Me.RibbonSeparator4)
        Me.RibbonToolBar1.Items.Add(Me.udLayerAppear)
        Me.RibbonToolBar1.Name = "RibbonToolBar1"
        '
        'clrLayerAppear
        '
        Me.clrLayerAppear.Name = "clrLayerAppear"
        Me.clrLayerAppear.SmallImage = CType(resources.GetObject("clrLayerAppear.SmallImage"), System.Drawing.Image)
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'cboLayerStyle
        '
        Me.cboLayerStyle.Name = "cboLayerStyle"
        '
        'RibbonSeparator4
        '
        Me.RibbonSeparator4.Name = "RibbonSeparator4"
        '
        'udLayerAppear
        '
        Me.udLayerAppear.Name = "udLayerAppear"
        '
        'groupAppearGradients
        '
        Me.groupAppearGradients.Items.Add(Me.cboGradientAppear)
        Me.groupAppearGradients.Items.Add(Me.RibbonToolBar3)
        Me.groupAppearGradients.Name = "groupAppearGradients"
        Me.groupAppearGradients.Text = "Fluid Gradients"
        '
        'cboGradientAppear
        '
        Me.cboGradientAppear.Name = "cboGradientAppear"
        Me.cboGradientAppear.TextAreaWidth = 205
        '
        'RibbonToolBar3
        '
        Me.RibbonToolBar3.Items.Add(Me.clrGradientAppear)
        Me.RibbonToolBar3.Items.Add(Me.RibbonSeparator5)
        Me.RibbonToolBar3.Items.Add(Me.cboGradientStyle)
        Me.RibbonToolBar3.Items.Add(Me.RibbonSeparator6)
        Me.RibbonToolBar3.Items.Add(Me.udGradientAppear)
        Me.RibbonToolBar3.Name = "RibbonToolBar3"
        '
        'clrGradientAppear
        '
        Me.clrGradientAppear.Name = "clrGradientAppear"
        Me.clrGradientAppear.SmallImage = CType(resources.GetObject("clrGradientAppear.SmallImage"), System.Drawing.Image)
        '
        'RibbonSeparator5
        '
        Me.RibbonSeparator5.Name = "RibbonSeparator5"
        '
        'cboGradientStyle
        '
        Me.cboGradientStyle.Name = "cboGradientStyle"
        '
        'RibbonSeparator6
        '
        Me.RibbonSeparator6.Name = "RibbonSeparator6"
        '
        'udGradientAppear
        '
        Me.udGradientAppear.Name = "udGradientAppear"
        '
        'groupAppearLogs
        '
        Me.groupAppearLogs.Items.Add(Me.cboLogAppear)
        Me.groupAppearLogs.Items.Add(Me.RibbonToolBar4)
        Me.groupAppearLogs.Name = "groupAppearLogs"
        Me.groupAppearLogs.Text = "Logs"
        '
        'cboLogAppear
        '
        Me.cboLogAppear.Name = "cboLogAppear"
        Me.cboLogAppear.TextAreaWidth = 205
        '
        'RibbonToolBar4
        '
        Me.RibbonToolBar4.Items.Add(Me.clrLogAppear)
        Me.RibbonToolBar4.Items.Add(Me.RibbonSeparator7)
        Me.RibbonToolBar4.Items.Add(Me.cboLogStyle)
        Me.RibbonToolBar4.Items.Add(Me.RibbonSeparator8)
        Me.RibbonToolBar4.Items.Add(Me.udLogAppear)
        Me.RibbonToolBar4.Name = "RibbonToolBar4"
        '
        'clrLogAppear
        '
        Me.clrLogAppear.Name = "clrLogAppear"
        Me.clrLogAppear.SmallImage = CType(resources.GetObject("clrLogAppear.SmallImage"), System.Drawing.Image)
        '
        'RibbonSeparator7
        '
        Me.RibbonSeparator7.Name = "RibbonSeparator7"
        '
        'cboLogStyle
        '
        Me.cboLogStyle.Name = "cboLogStyle"
        '
        'RibbonSeparator8
        '
        Me.RibbonSeparator8.Name = "RibbonSeparator8"
        '
        'udLogAppear
        '
        Me.udLogAppear.Name = "udLogAppear"
        '
        'groupAppearIntersections
        '
        Me.groupAppearIntersections.Items.Add(Me.cboIntersectAppear)
        Me.groupAppearIntersections.Items.Add(Me.RibbonToolBar5)
        Me.groupAppearIntersections.Name = "groupAppearIntersections"
        Me.groupAppearIntersections.Text = "Intersections"
        '
        'cboIntersectAppear
        '
        Me.cboIntersectAppear.Name = "cboIntersectAppear"
        Me.cboIntersectAppear.TextAreaWidth = 205
        '
        'RibbonToolBar5
        '
        Me.RibbonToolBar5.Items.Add(Me.clrIntersectAppear)
        Me.RibbonToolBar5.Items.Add(Me.RibbonSeparator9)
        Me.RibbonToolBar5.Items.Add(Me.cboIntersectStyle)
        Me.RibbonToolBar5.Items.Add(Me.RibbonSeparator10)
        Me.RibbonToolBar5.Items.Add(Me.udIntersectAppear)
        Me.RibbonToolBar5.Name = "RibbonToolBar5"
        '
        'clrIntersectAppear
        '
        Me.clrIntersectAppear.Name = "clrIntersectAppear"
        Me.clrIntersectAppear.SmallImage = CType(resources.GetObject("clrIntersectAppear.SmallImage"), System.Drawing.Image)
        '
        'RibbonSeparator9
        '
        Me.RibbonSeparator9.Name = "RibbonSeparator9"
        '
        'cboIntersectStyle
        '
        Me.cboIntersectStyle.Name = "cboIntersectStyle"
        '
        'RibbonSeparator10
        '
        Me.RibbonSeparator10.Name = "RibbonSeparator10"
        '
        'udIntersectAppear
        '
        Me.udIntersectAppear.Name = "udIntersectAppear"
        '
        'OutputTab
        '
        Me.OutputTab.Groups.Add(Me.RibbonGroup22)
        Me.OutputTab.Groups.Add(Me.RibbonGroup2)
        Me.OutputTab.Groups.Add(Me.RibbonGroup1)
        Me.OutputTab.Groups.Add(Me.RibbonGroup8)
        Me.OutputTab.Name = "OutputTab"
        Me.OutputTab.Text = "&Units and Output Settings"
        '
        'RibbonGroup22
        '
        Me.RibbonGroup22.Items.Add(Me.ribbonToolBar111)
        Me.RibbonGroup22.Items.Add(Me.RibbonToolBar13)
        Me.RibbonGroup22.Name = "RibbonGroup22"
        Me.RibbonGroup22.Text = "Output Settings"
        '
        'ribbonToolBar111
        '
        Me.ribbonToolBar111.Items.Add(Me.FontFaceComboBox)
        Me.ribbonToolBar111.Items.Add(Me.FontSizeComboBox)
        Me.ribbonToolBar111.Items.Add(Me.RibbonSeparator21)
        Me.ribbonToolBar111.Name = "ribbonToolBar111"
        '
        'FontFaceComboBox
        '
        Me.FontFaceComboBox.GripHandleVisible = True
        Me.FontFaceComboBox.Label = "Report Font"
        Me.FontFaceComboBox.MaxDropDownItems = 20
        Me.FontFaceComboBox.Name = "FontFaceComboBox"
        Me.FontFaceComboBox.Text = "Arial"
        Me.FontFaceComboBox.TextAreaWidth = 120
        Me.FontFaceComboBox.ToolTip = "Font"
        '
        'FontSizeComboBox
        '
        Me.FontSizeComboBox.GripHandleVisible = True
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
        Me.FontSizeComboBox.Text = "12"
        Me.FontSizeComboBox.TextAreaWidth = 40
        Me.FontSizeComboBox.ToolTip = "Font Size"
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
        'RibbonSeparator21
        '
        Me.RibbonSeparator21.Name = "RibbonSeparator21"
        '
        'RibbonToolBar13
        '
        Me.RibbonToolBar13.Items.Add(Me.btnPDFReport)
        Me.RibbonToolBar13.Items.Add(Me.RibbonSeparator29)
        Me.RibbonToolBar13.Items.Add(Me.VisualStyleComboBox)
        Me.RibbonToolBar13.Name = "RibbonToolBar13"
        '
        'btnPDFReport
        '
        Me.btnPDFReport.Name = "btnPDFReport"
        Me.btnPDFReport.SmallImage = CType(resources.GetObject("btnPDFReport.SmallImage"), System.Drawing.Image)
        Me.btnPDFReport.Text = "Create Report"
        Me.btnPDFReport.ToolTip = "Create Adobe PDF Report"
        '
        'RibbonSeparator29
        '
        Me.RibbonSeparator29.Name = "RibbonSeparator29"
        '
        'VisualStyleComboBox
        '
        Me.VisualStyleComboBox.Label = "Visual Style"
        Me.VisualStyleComboBox.Name = "VisualStyleComboBox"
        Me.VisualStyleComboBox.ToolTip = "Application Visual Style"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.txtDepthAxisTitle)
        Me.RibbonGroup2.Items.Add(Me.txtPressureAxisTitle)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Axis Titles"
        '
        'txtDepthAxisTitle
        '
        Me.txtDepthAxisTitle.Label = "Depth Axis"
        Me.txtDepthAxisTitle.LabelWidth = 80
        Me.txtDepthAxisTitle.Name = "txtDepthAxisTitle"
        Me.txtDepthAxisTitle.TextAreaWidth = 160
        '
        'txtPressureAxisTitle
        '
        Me.txtPressureAxisTitle.Label = "Pressure Axis"
        Me.txtPressureAxisTitle.LabelWidth = 80
        Me.txtPressureAxisTitle.Name = "txtPressureAxisTitle"
        Me.txtPressureAxisTitle.TextAreaWidth = 160
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.RibbonToolBar11)
        Me.RibbonGroup1.Items.Add(Me.RibbonToolBar12)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Change Units"
        '
        'RibbonToolBar11
        '
        Me.RibbonToolBar11.Items.Add(Me.cboUnitsDepth)
        Me.RibbonToolBar11.Items.Add(Me.chkTVDSS)
        Me.RibbonToolBar11.Name = "RibbonToolBar11"
        '
        'cboUnitsDepth
        '
        Me.cboUnitsDepth.Label = "Depth"
        Me.cboUnitsDepth.LabelWidth = 75
        Me.cboUnitsDepth.Name = "cboUnitsDepth"
        '
        'chkTVDSS
        '
        Me.chkTVDSS.Name = "chkTVDSS"
        Me.chkTVDSS.Text = "TVDSS ?"
        Me.chkTVDSS.ToolTip = "Vertical Depths are referenced to Subsea"
        '
        'RibbonToolBar12
        '
        Me.RibbonToolBar12.Items.Add(Me.cboUnitsPressure)
        Me.RibbonToolBar12.Items.Add(Me.cboUnitsTemperature)
        Me.RibbonToolBar12.Name = "RibbonToolBar12"
        '
        'cboUnitsPressure
        '
        Me.cboUnitsPressure.Label = "Pressure"
        Me.cboUnitsPressure.LabelWidth = 75
        Me.cboUnitsPressure.Name = "cboUnitsPressure"
        '
        'cboUnitsTemperature
        '
        Me.cboUnitsTemperature.Label = "Temperature"
        Me.cboUnitsTemperature.LabelWidth = 75
        Me.cboUnitsTemperature.Name = "cboUnitsTemperature"
        '
        'RibbonGroup8
        '
        Me.RibbonGroup8.Items.Add(Me.RibbonToolBar131)
        Me.RibbonGroup8.Items.Add(Me.RibbonToolBar1311)
        Me.RibbonGroup8.Name = "RibbonGroup8"
        Me.RibbonGroup8.Text = "Convert between Gradient Values"
        '
        'RibbonToolBar131
        '
        Me.RibbonToolBar131.Items.Add(Me.RibbonSeparator291)
        Me.RibbonToolBar131.Items.Add(Me.txtGradientValueFrom)
        Me.RibbonToolBar131.Items.Add(Me.cboGradientFrom)
        Me.RibbonToolBar131.Name = "RibbonToolBar131"
        '
        'RibbonSeparator291
        '
        Me.RibbonSeparator291.Name = "RibbonSeparator291"
        '
        'txtGradientValueFrom
        '
        Me.txtGradientValueFrom.Name = "txtGradientValueFrom"
        Me.txtGradientValueFrom.TextAreaWidth = 120
        Me.txtGradientValueFrom.ToolTip = "Input Gradient Value"
        '
        'cboGradientFrom
        '
        Me.cboGradientFrom.Name = "cboGradientFrom"
        Me.cboGradientFrom.ToolTip = "Select Input Gradient Units"
        '
        'RibbonToolBar1311
        '
        Me.RibbonToolBar1311.Items.Add(Me.RibbonSeparator2911)
        Me.RibbonToolBar1311.Items.Add(Me.txtGradientValueTo)
        Me.RibbonToolBar1311.Items.Add(Me.cboGradientTo)
        Me.RibbonToolBar1311.Name = "RibbonToolBar1311"
        '
        'RibbonSeparator2911
        '
        Me.RibbonSeparator2911.Name = "RibbonSeparator2911"
        '
        'txtGradientValueTo
        '
        Me.txtGradientValueTo.Name = "txtGradientValueTo"
        Me.txtGradientValueTo.TextAreaWidth = 120
        '
        'cboGradientTo
        '
        Me.cboGradientTo.Name = "cboGradientTo"
        Me.cboGradientTo.ToolTip = "Select Output Gradient Units"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.DocumentModifiedLabel)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 771)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneWidth = 100
        Me.C1StatusBar1.Size = New System.Drawing.Size(1172, 23)
        '
        'DocumentModifiedLabel
        '
        Me.DocumentModifiedLabel.Name = "DocumentModifiedLabel"
        '
        'MainNavPane
        '
        Me.MainNavPane.CanCollapse = True
        Me.MainNavPane.Controls.Add(Me.NavigationPanePanel1)
        Me.MainNavPane.Controls.Add(Me.NavigationPanePanel3)
        Me.MainNavPane.Dock = System.Windows.Forms.DockStyle.Right
        Me.MainNavPane.Images = Me.ImageList2
        Me.MainNavPane.ItemPaddingBottom = 2
        Me.MainNavPane.ItemPaddingTop = 2
        Me.MainNavPane.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem4, Me.ButtonItem1})
        Me.MainNavPane.Location = New System.Drawing.Point(958, 153)
        Me.MainNavPane.Name = "MainNavPane"
        Me.MainNavPane.NavigationBarHeight = 33
        Me.MainNavPane.Padding = New System.Windows.Forms.Padding(1)
        Me.MainNavPane.Size = New System.Drawing.Size(214, 618)
        Me.MainNavPane.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MainNavPane.TabIndex = 6
        Me.MainNavPane.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MainNavPane.TitlePanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.MainNavPane.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainNavPane.TitlePanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainNavPane.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.MainNavPane.TitlePanel.Name = "panelTitle"
        Me.MainNavPane.TitlePanel.Size = New System.Drawing.Size(212, 24)
        Me.MainNavPane.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.MainNavPane.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.MainNavPane.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.MainNavPane.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.MainNavPane.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.MainNavPane.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.MainNavPane.TitlePanel.Style.GradientAngle = 90
        Me.MainNavPane.TitlePanel.Style.MarginLeft = 4
        Me.MainNavPane.TitlePanel.TabIndex = 0
        Me.MainNavPane.TitlePanel.Text = "Display Series"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPanePanel1.Controls.Add(Me.NavigationPane1)
        Me.NavigationPanePanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(212, 559)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 5
        '
        'NavigationPane1
        '
        Me.NavigationPane1.ConfigureItemVisible = False
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel7)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel9)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel8)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel6)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane1.ItemPaddingBottom = 2
        Me.NavigationPane1.ItemPaddingTop = 2
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8})
        Me.NavigationPane1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.NavigationBarHeight = 167
        Me.NavigationPane1.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1.Size = New System.Drawing.Size(212, 559)
        Me.NavigationPane1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TabIndex = 2
        Me.NavigationPane1.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TitlePanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane1.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1.TitlePanel.Size = New System.Drawing.Size(210, 24)
        Me.NavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane1.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.NavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1.TitlePanel.TabIndex = 0
        Me.NavigationPane1.TitlePanel.Text = "Display Wells"
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel5.Controls.Add(Me.chkListWellDisplay)
        Me.NavigationPanePanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel5.Name = "NavigationPanePanel5"
        Me.NavigationPanePanel5.ParentItem = Me.ButtonItem3
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(210, 366)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.TabIndex = 2
        '
        'chkListWellDisplay
        '
        Me.chkListWellDisplay.CheckOnClick = True
        Me.chkListWellDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListWellDisplay.Location = New System.Drawing.Point(0, 0)
        Me.chkListWellDisplay.Name = "chkListWellDisplay"
        Me.chkListWellDisplay.Size = New System.Drawing.Size(210, 366)
        Me.chkListWellDisplay.TabIndex = 14
        Me.chkListWellDisplay.TabStop = False
        Me.chkListWellDisplay.ThreeDCheckBoxes = True
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Checked = True
        Me.ButtonItem3.Icon = CType(resources.GetObject("ButtonItem3.Icon"), System.Drawing.Icon)
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.OptionGroup = "navBar"
        Me.ButtonItem3.Text = "Display Wells"
        Me.ButtonItem3.Tooltip = "Select Wells to Display"
        '
        'NavigationPanePanel7
        '
        Me.NavigationPanePanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel7.Controls.Add(Me.chkListPVTDisplay)
        Me.NavigationPanePanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel7.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel7.Name = "NavigationPanePanel7"
        Me.NavigationPanePanel7.ParentItem = Me.ButtonItem6
        Me.NavigationPanePanel7.Size = New System.Drawing.Size(210, 390)
        Me.NavigationPanePanel7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel7.Style.GradientAngle = 90
        Me.NavigationPanePanel7.TabIndex = 4
        '
        'chkListPVTDisplay
        '
        Me.chkListPVTDisplay.CheckOnClick = True
        Me.chkListPVTDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListPVTDisplay.Location = New System.Drawing.Point(0, 0)
        Me.chkListPVTDisplay.Name = "chkListPVTDisplay"
        Me.chkListPVTDisplay.Size = New System.Drawing.Size(210, 390)
        Me.chkListPVTDisplay.TabIndex = 19
        Me.chkListPVTDisplay.TabStop = False
        Me.chkListPVTDisplay.ThreeDCheckBoxes = True
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Icon = CType(resources.GetObject("ButtonItem6.Icon"), System.Drawing.Icon)
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.OptionGroup = "navBar"
        Me.ButtonItem6.Text = "Display Fluid Gradient"
        Me.ButtonItem6.Tooltip = "Select Fluid Gradients to Display"
        '
        'NavigationPanePanel9
        '
        Me.NavigationPanePanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel9.Controls.Add(Me.chkListIntersections)
        Me.NavigationPanePanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel9.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel9.Name = "NavigationPanePanel9"
        Me.NavigationPanePanel9.ParentItem = Me.ButtonItem8
        Me.NavigationPanePanel9.Size = New System.Drawing.Size(210, 390)
        Me.NavigationPanePanel9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel9.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel9.Style.GradientAngle = 90
        Me.NavigationPanePanel9.TabIndex = 6
        '
        'chkListIntersections
        '
        Me.chkListIntersections.CheckOnClick = True
        Me.chkListIntersections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListIntersections.Location = New System.Drawing.Point(0, 0)
        Me.chkListIntersections.Name = "chkListIntersections"
        Me.chkListIntersections.Size = New System.Drawing.Size(210, 390)
        Me.chkListIntersections.TabIndex = 22
        Me.chkListIntersections.TabStop = False
        Me.chkListIntersections.ThreeDCheckBoxes = True
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem8.Icon = CType(resources.GetObject("ButtonItem8.Icon"), System.Drawing.Icon)
        Me.ButtonItem8.Image = CType(resources.GetObject("ButtonItem8.Image"), System.Drawing.Image)
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.OptionGroup = "navBar"
        Me.ButtonItem8.Text = "Display Intersections"
        Me.ButtonItem8.Tooltip = "Select Intersection Points to Display"
        '
        'NavigationPanePanel8
        '
        Me.NavigationPanePanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel8.Controls.Add(Me.chkListLogDisplay)
        Me.NavigationPanePanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel8.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel8.Name = "NavigationPanePanel8"
        Me.NavigationPanePanel8.ParentItem = Me.ButtonItem7
        Me.NavigationPanePanel8.Size = New System.Drawing.Size(210, 390)
        Me.NavigationPanePanel8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel8.Style.GradientAngle = 90
        Me.NavigationPanePanel8.TabIndex = 5
        '
        'chkListLogDisplay
        '
        Me.chkListLogDisplay.CheckOnClick = True
        Me.chkListLogDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListLogDisplay.Location = New System.Drawing.Point(0, 0)
        Me.chkListLogDisplay.Name = "chkListLogDisplay"
        Me.chkListLogDisplay.Size = New System.Drawing.Size(210, 390)
        Me.chkListLogDisplay.TabIndex = 21
        Me.chkListLogDisplay.TabStop = False
        Me.chkListLogDisplay.ThreeDCheckBoxes = True
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Icon = CType(resources.GetObject("ButtonItem7.Icon"), System.Drawing.Icon)
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.OptionGroup = "navBar"
        Me.ButtonItem7.Text = "Display Logs"
        Me.ButtonItem7.Tooltip = "Select Logs to Display"
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel6.Controls.Add(Me.chkListLayerDisplay)
        Me.NavigationPanePanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel6.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel6.Name = "NavigationPanePanel6"
        Me.NavigationPanePanel6.ParentItem = Me.ButtonItem5
        Me.NavigationPanePanel6.Size = New System.Drawing.Size(210, 390)
        Me.NavigationPanePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel6.Style.GradientAngle = 90
        Me.NavigationPanePanel6.TabIndex = 3
        '
        'chkListLayerDisplay
        '
        Me.chkListLayerDisplay.CheckOnClick = True
        Me.chkListLayerDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkListLayerDisplay.Location = New System.Drawing.Point(0, 0)
        Me.chkListLayerDisplay.Name = "chkListLayerDisplay"
        Me.chkListLayerDisplay.Size = New System.Drawing.Size(210, 390)
        Me.chkListLayerDisplay.TabIndex = 17
        Me.chkListLayerDisplay.TabStop = False
        Me.chkListLayerDisplay.ThreeDCheckBoxes = True
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Icon = CType(resources.GetObject("ButtonItem5.Icon"), System.Drawing.Icon)
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.OptionGroup = "navBar"
        Me.ButtonItem5.Text = "Display Layers"
        Me.ButtonItem5.Tooltip = "Select Layers to Display"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem1.ImageIndex = 30
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.Text = "Display Series"
        Me.ButtonItem1.Tooltip = "Display Series"
        '
        'NavigationPanePanel3
        '
        Me.NavigationPanePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NavigationPanePanel3.Controls.Add(Me.chtPropertyGrid)
        Me.NavigationPanePanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel3.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.ButtonItem4
        Me.NavigationPanePanel3.Size = New System.Drawing.Size(212, 583)
        Me.NavigationPanePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel3.Style.GradientAngle = 90
        Me.NavigationPanePanel3.TabIndex = 4
        '
        'chtPropertyGrid
        '
        Me.chtPropertyGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtPropertyGrid.GridLinesColor = System.Drawing.Color.WhiteSmoke
        Me.chtPropertyGrid.HelpType = DevComponents.DotNetBar.ePropertyGridHelpType.Panel
        Me.chtPropertyGrid.Location = New System.Drawing.Point(0, 0)
        Me.chtPropertyGrid.Name = "chtPropertyGrid"
        Me.chtPropertyGrid.PropertySort = DevComponents.DotNetBar.ePropertySort.Categorized
        Me.chtPropertyGrid.SearchBoxVisible = False
        Me.chtPropertyGrid.Size = New System.Drawing.Size(212, 583)
        Me.chtPropertyGrid.TabIndex = 2
        Me.chtPropertyGrid.Text = "AdvPropertyGrid1"
        Me.chtPropertyGrid.ToolbarVisible = False
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItem4.ImageIndex = 14
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.OptionGroup = "navBar"
        Me.ButtonItem4.Text = "Chart Settings"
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
        Me.ImageList2.Images.SetKeyName(7, "")
        Me.ImageList2.Images.SetKeyName(8, "")
        Me.ImageList2.Images.SetKeyName(9, "")
        Me.ImageList2.Images.SetKeyName(10, "")
        Me.ImageList2.Images.SetKeyName(11, "")
        Me.ImageList2.Images.SetKeyName(12, "")
        Me.ImageList2.Images.SetKeyName(13, "")
        Me.ImageList2.Images.SetKeyName(14, "")
        Me.ImageList2.Images.SetKeyName(15, "")
        Me.ImageList2.Images.SetKeyName(16, "")
        Me.ImageList2.Images.SetKeyName(17, "")
        Me.ImageList2.Images.SetKeyName(18, "")
        Me.ImageList2.Images.SetKeyName(19, "")
        Me.ImageList2.Images.SetKeyName(20, "")
        Me.ImageList2.Images.SetKeyName(21, "")
        Me.ImageList2.Images.SetKeyName(22, "")
        Me.ImageList2.Images.SetKeyName(23, "ExitNew16.ico")
        Me.ImageList2.Images.SetKeyName(24, "")
        Me.ImageList2.Images.SetKeyName(25, "Balance.ico")
        Me.ImageList2.Images.SetKeyName(26, "Stop.ico")
        Me.ImageList2.Images.SetKeyName(27, "help4.ico")
        Me.ImageList2.Images.SetKeyName(28, "Screen.ico")
        Me.ImageList2.Images.SetKeyName(29, "Well.ico")
        Me.ImageList2.Images.SetKeyName(30, "Check.ico")
        '
        'TabControlMain
        '
        Me.TabControlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabControlMain.CanReorderTabs = True
        Me.TabControlMain.Controls.Add(Me.TabControlPanel1)
        Me.TabControlMain.Controls.Add(Me.TabControlPanel5)
        Me.TabControlMain.Controls.Add(Me.TabControlPanel3)
        Me.TabControlMain.Controls.Add(Me.TabControlPanel2)
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlMain.Location = New System.Drawing.Point(0, 153)
        Me.TabControlMain.Name = "TabControlMain"
    End Sub

End Class
