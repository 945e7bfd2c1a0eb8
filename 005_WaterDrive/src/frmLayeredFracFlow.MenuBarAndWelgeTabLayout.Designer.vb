Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayeredFracFlow))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.udIterate.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.udIterate.Name = "udIterate"
        Me.udIterate.Size = New System.Drawing.Size(95, 20)
        Me.udIterate.TabIndex = 205
        Me.udIterate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSTOOIPInter.AcceptsReturn = True
        Me.txtSTOOIPInter.BackColor = System.Drawing.SystemColors.Window
        Me.txtSTOOIPInter.Border.Class = "TextBoxBorder"
        Me.txtSTOOIPInter.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSTOOIPInter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTOOIPInter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSTOOIPInter, True)
        Me.txtSTOOIPInter.Location = New System.Drawing.Point(120, 50)
        Me.txtSTOOIPInter.MaxLength = 0
        Me.txtSTOOIPInter.Name = "txtSTOOIPInter"
        Me.txtSTOOIPInter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTOOIPInter.Size = New System.Drawing.Size(80, 20)
        Me.txtSTOOIPInter.TabIndex = 3
        '
        'lstHEaMethod
        '
        Me.lstHEaMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstHEaMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstHEaMethod, True)
        Me.lstHEaMethod.ItemHeight = 14
        Me.lstHEaMethod.Location = New System.Drawing.Point(15, 145)
        Me.lstHEaMethod.Name = "lstHEaMethod"
        Me.lstHEaMethod.Size = New System.Drawing.Size(185, 20)
        Me.lstHEaMethod.TabIndex = 5
        '
        'dtSEndDate
        '
        Me.dtSEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSEndDate.ButtonDropDown.Visible = True
        Me.dtSEndDate.CustomFormat = "MMM-yyyy"
        Me.dtSEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSEndDate, True)
        Me.dtSEndDate.IsPopupCalendarOpen = False
        Me.dtSEndDate.Location = New System.Drawing.Point(379, 9)
        Me.dtSEndDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.ClearButtonVisible = True
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSEndDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSEndDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSEndDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSEndDate.Name = "dtSEndDate"
        Me.dtSEndDate.ShowUpDown = True
        Me.dtSEndDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSEndDate.TabIndex = 237
        '
        'dtSStartDate
        '
        Me.dtSStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtSStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtSStartDate.ButtonDropDown.Visible = True
        Me.dtSStartDate.CustomFormat = "MMM-yyyy"
        Me.dtSStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtSStartDate, True)
        Me.dtSStartDate.IsPopupCalendarOpen = False
        Me.dtSStartDate.Location = New System.Drawing.Point(120, 9)
        Me.dtSStartDate.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dtSStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.ClearButtonVisible = True
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtSStartDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.DisplayMonth = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtSStartDate.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dtSStartDate.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtSStartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtSStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtSStartDate.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dtSStartDate.Name = "dtSStartDate"
        Me.dtSStartDate.ShowUpDown = True
        Me.dtSStartDate.Size = New System.Drawing.Size(144, 20)
        Me.dtSStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtSStartDate.TabIndex = 236
        '
        'lstFrequency
        '
        Me.lstFrequency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstFrequency, True)
        Me.lstFrequency.ItemHeight = 14
        Me.lstFrequency.Location = New System.Drawing.Point(660, 9)
        Me.lstFrequency.MaxDropDownItems = 15
        Me.lstFrequency.Name = "lstFrequency"
        Me.lstFrequency.Size = New System.Drawing.Size(115, 20)
        Me.lstFrequency.TabIndex = 5
        '
        'lstPredictFrom
        '
        Me.lstPredictFrom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPredictFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPredictFrom, True)
        Me.lstPredictFrom.ItemHeight = 13
        Me.lstPredictFrom.Location = New System.Drawing.Point(636, 18)
        Me.lstPredictFrom.MaxDropDownItems = 15
        Me.lstPredictFrom.Name = "lstPredictFrom"
        Me.lstPredictFrom.Size = New System.Drawing.Size(170, 19)
        Me.lstPredictFrom.TabIndex = 208
        Me.txtPredictionSTOOIP.AcceptsReturn = True
        Me.txtPredictionSTOOIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtPredictionSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtPredictionSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPredictionSTOOIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPredictionSTOOIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPredictionSTOOIP, True)
        Me.txtPredictionSTOOIP.Location = New System.Drawing.Point(186, 18)
        Me.txtPredictionSTOOIP.MaxLength = 0
        Me.txtPredictionSTOOIP.Name = "txtPredictionSTOOIP"
        Me.txtPredictionSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPredictionSTOOIP.Size = New System.Drawing.Size(80, 20)
        Me.txtPredictionSTOOIP.TabIndex = 5
        '
        'lstPEaMethod
        '
        Me.lstPEaMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPEaMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPEaMethod, True)
        Me.lstPEaMethod.ItemHeight = 14
        Me.lstPEaMethod.Location = New System.Drawing.Point(636, 43)
        Me.lstPEaMethod.Name = "lstPEaMethod"
        Me.lstPEaMethod.Size = New System.Drawing.Size(170, 20)
        Me.lstPEaMethod.TabIndex = 206
        '
        'cboBestFit
        '
        Me.cboBestFit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboBestFit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Highlighter1.SetHighlightOnFocus(Me.cboBestFit, True)
        Me.cboBestFit.ItemHeight = 14
        Me.cboBestFit.Location = New System.Drawing.Point(224, 12)
        Me.cboBestFit.Name = "cboBestFit"
        Me.cboBestFit.Size = New System.Drawing.Size(436, 20)
        Me.cboBestFit.TabIndex = 129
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
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.mnuBar)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(856, 682)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 10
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
        Me.mnuBar.Size = New System.Drawing.Size(856, 28)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mnuBar.TabIndex = 8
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
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = False
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Location = New System.Drawing.Point(16, 34)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(820, 607)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageWithBorder
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem4)
        Me.TabControl1.Tabs.Add(Me.TabItem5)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.btnCalcWelgeDisp)
        Me.TabControlPanel3.Controls.Add(Me.TabControl2)
        Me.TabControlPanel3.Controls.Add(Me.grpPolyFit)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(820, 585)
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
        'btnCalcWelgeDisp
        '
        Me.btnCalcWelgeDisp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcWelgeDisp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcWelgeDisp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcWelgeDisp.Location = New System.Drawing.Point(640, 546)
        Me.btnCalcWelgeDisp.Name = "btnCalcWelgeDisp"
        Me.btnCalcWelgeDisp.Size = New System.Drawing.Size(170, 30)
        Me.btnCalcWelgeDisp.TabIndex = 102
        Me.btnCalcWelgeDisp.Text = "Calculate Welge Displacement"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = False
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Location = New System.Drawing.Point(20, 102)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(780, 438)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010BackstageWithBorder
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Tabs.Add(Me.TabItem7)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.chartWelge)
        Me.TabControlPanel7.Controls.Add(Me.barChartWelge)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(780, 416)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 2
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'chartWelge
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartWelge.ChartAreas.Add(ChartArea1)
        Me.chartWelge.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chartWelge.Legends.Add(Legend1)
        Me.chartWelge.Location = New System.Drawing.Point(1, 29)
        Me.chartWelge.Name = "chartWelge"
        Me.chartWelge.Size = New System.Drawing.Size(778, 386)
        Me.chartWelge.TabIndex = 15
        Me.chartWelge.Text = "Chart1"
        '
        'barChartWelge
        '
        Me.barChartWelge.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartWelge.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.barChartWelge.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartWelge.Images = Me.ImageList2
        Me.barChartWelge.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeWelge, Me.btnCopyChartWelge, Me.btnSaveChartWelge, Me.cboChartDisplay})
        Me.barChartWelge.Location = New System.Drawing.Point(1, 1)
        Me.barChartWelge.Name = "barChartWelge"
        Me.barChartWelge.Size = New System.Drawing.Size(778, 28)
        Me.barChartWelge.Stretch = True
        Me.barChartWelge.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barChartWelge.TabIndex = 10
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
        'cboChartDisplay
        '
        Me.cboChartDisplay.ComboWidth = 128
        Me.cboChartDisplay.DropDownHeight = 106
        Me.cboChartDisplay.ItemHeight = 17
        Me.cboChartDisplay.Name = "cboChartDisplay"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Fractional Flow Chart"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.gridWelge)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(780, 416)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 1
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Welge Calculation"
        '
        'grpPolyFit
        '
        Me.grpPolyFit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPolyFit.BackColor = System.Drawing.Color.Transparent
        Me.grpPolyFit.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPolyFit.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.grpPolyFit.Controls.Add(Me.LabelX2)
        Me.grpPolyFit.Controls.Add(Me.cboBestFit)
        Me.grpPolyFit.Controls.Add(Me.chkOrigon)
        Me.grpPolyFit.Controls.Add(Me.txtSwec)
        Me.grpPolyFit.Controls.Add(Me.txtSweb)
        Me.grpPolyFit.Controls.Add(Me.txtSwea)
        Me.grpPolyFit.Controls.Add(Me.lblTerm3)
        Me.grpPolyFit.Controls.Add(Me.lblTerm2)
        Me.grpPolyFit.Controls.Add(Me.lblTerm1)
        Me.grpPolyFit.Controls.Add(Me.btnBestFit)
        Me.grpPolyFit.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpPolyFit.Location = New System.Drawing.Point(20, 4)
        Me.grpPolyFit.Name = "grpPolyFit"
        Me.grpPolyFit.Size = New System.Drawing.Size(785, 92)
        Me.grpPolyFit.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPolyFit.Style.BackColorGradientAngle = 90
        Me.grpPolyFit.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPolyFit.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderBottomWidth = 1
        Me.grpPolyFit.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPolyFit.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderLeftWidth = 1
        Me.grpPolyFit.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderRightWidth = 1
        Me.grpPolyFit.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPolyFit.Style.BorderTopWidth = 1
        Me.grpPolyFit.Style.CornerDiameter = 4
        Me.grpPolyFit.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPolyFit.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPolyFit.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPolyFit.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpPolyFit.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPolyFit.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpPolyFit.TabIndex = 9
        Me.grpPolyFit.Text = "Bestfit Prediction Function"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX2.Location = New System.Drawing.Point(26, 12)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.PaddingRight = 2
        Me.LabelX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelX2.Size = New System.Drawing.Size(192, 20)
        Me.LabelX2.TabIndex = 130
        Me.LabelX2.Text = "Bestfit to Fractional Flow or Welge ?"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkOrigon
        '
        Me.chkOrigon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrigon.Checked = True
        Me.chkOrigon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrigon.CheckValue = "Y"
        Me.chkOrigon.Location = New System.Drawing.Point(26, 40)
        Me.chkOrigon.Name = "chkOrigon"
        Me.chkOrigon.Size = New System.Drawing.Size(103, 21)
        Me.chkOrigon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkOrigon.TabIndex = 128
        Me.chkOrigon.Text = "Include Origin ?"
        '
        'txtSwec
        '
        Me.txtSwec.AcceptsReturn = True
        Me.txtSwec.BackColor = System.Drawing.SystemColors.Window
        Me.txtSwec.Border.Class = "TextBoxBorder"
        Me.txtSwec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSwec.Location = New System.Drawing.Point(580, 41)
        Me.txtSwec.MaxLength = 0
        Me.txtSwec.Name = "txtSwec"
        Me.txtSwec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwec.Size = New System.Drawing.Size(80, 20)
        Me.txtSwec.TabIndex = 127
        '
        'txtSweb
        '
        Me.txtSweb.AcceptsReturn = True
        Me.txtSweb.BackColor = System.Drawing.SystemColors.Window
        Me.txtSweb.Border.Class = "TextBoxBorder"
        Me.txtSweb.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSweb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSweb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSweb.Location = New System.Drawing.Point(402, 41)
        Me.txtSweb.MaxLength = 0
        Me.txtSweb.Name = "txtSweb"
        Me.txtSweb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSweb.Size = New System.Drawing.Size(80, 20)
        Me.txtSweb.TabIndex = 126
        '
        'txtSwea
        '
        Me.txtSwea.AcceptsReturn = True
        Me.txtSwea.BackColor = System.Drawing.SystemColors.Window
        Me.txtSwea.Border.Class = "TextBoxBorder"
        Me.txtSwea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSwea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSwea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSwea.Location = New System.Drawing.Point(224, 41)
        Me.txtSwea.MaxLength = 0
        Me.txtSwea.Name = "txtSwea"
        Me.txtSwea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSwea.Size = New System.Drawing.Size(80, 20)
        Me.txtSwea.TabIndex = 125
        '
        'lblTerm3
        '
        Me.lblTerm3.BackColor = System.Drawing.Color.Transparent
        Me.lblTerm3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm3.Location = New System.Drawing.Point(491, 41)
        Me.lblTerm3.Name = "lblTerm3"
        Me.lblTerm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm3.Size = New System.Drawing.Size(80, 21)
        Me.lblTerm3.TabIndex = 123
        Me.lblTerm3.Text = "Coefficient 3 "
        Me.lblTerm3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTerm2
        '
        Me.lblTerm2.BackColor = System.Drawing.Color.Transparent
        Me.lblTerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm2.Location = New System.Drawing.Point(313, 41)
        Me.lblTerm2.Name = "lblTerm2"
        Me.lblTerm2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm2.Size = New System.Drawing.Size(80, 21)
        Me.lblTerm2.TabIndex = 122
        Me.lblTerm2.Text = "Coefficient 2 "
        Me.lblTerm2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTerm1
        '
        Me.lblTerm1.BackColor = System.Drawing.Color.Transparent
        Me.lblTerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTerm1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTerm1.Location = New System.Drawing.Point(135, 41)
        Me.lblTerm1.Name = "lblTerm1"
        Me.lblTerm1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTerm1.Size = New System.Drawing.Size(80, 21)
        Me.lblTerm1.TabIndex = 121
        Me.lblTerm1.Text = "Coefficient 1 "
        Me.lblTerm1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnBestFit
        '
        Me.btnBestFit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBestFit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBestFit.Location = New System.Drawing.Point(672, 39)
        Me.btnBestFit.Name = "btnBestFit"
        Me.btnBestFit.Size = New System.Drawing.Size(95, 25)
        Me.btnBestFit.TabIndex = 120
        Me.btnBestFit.Text = "Best Fit"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Welge Displacement"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ContextMenuBar1)
        Me.TabControlPanel1.Controls.Add(Me.grpInput)
        Me.TabControlPanel1.Controls.Add(Me.grpLayerProp)
        Me.TabControlPanel1.Controls.Add(Me.btnCalcFracFlow)
        Me.TabControlPanel1.Controls.Add(Me.grpMethod)
        Me.TabControlPanel1.Controls.Add(Me.grpAverage)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(820, 585)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(272, 542)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
    End Sub


End Class
