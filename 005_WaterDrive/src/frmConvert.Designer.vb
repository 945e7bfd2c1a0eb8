Partial Class frmConvert
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvert))
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
        Me.lstLength2 = New System.Windows.Forms.ListBox
        Me.txtLength2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstLength1 = New System.Windows.Forms.ListBox
        Me.txtLength1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstArea1 = New System.Windows.Forms.ListBox
        Me.txtArea1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstArea2 = New System.Windows.Forms.ListBox
        Me.txtArea2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstVolume2 = New System.Windows.Forms.ListBox
        Me.txtVolume2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstVolume1 = New System.Windows.Forms.ListBox
        Me.txtVolume1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstMass1 = New System.Windows.Forms.ListBox
        Me.txtMass1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstMass2 = New System.Windows.Forms.ListBox
        Me.txtMass2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstDensity1 = New System.Windows.Forms.ListBox
        Me.txtDensity1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstDensity2 = New System.Windows.Forms.ListBox
        Me.txtDensity2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstVelocity2 = New System.Windows.Forms.ListBox
        Me.txtVelocity2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstVelocity1 = New System.Windows.Forms.ListBox
        Me.txtVelocity1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstPressure1 = New System.Windows.Forms.ListBox
        Me.txtPressure1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstPressure2 = New System.Windows.Forms.ListBox
        Me.txtPressure2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstTemp2 = New System.Windows.Forms.ListBox
        Me.txtTemp2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstTemp1 = New System.Windows.Forms.ListBox
        Me.txtTemp1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstEnergy2 = New System.Windows.Forms.ListBox
        Me.txtEnergy2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstEnergy1 = New System.Windows.Forms.ListBox
        Me.txtEnergy1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.tabConvert = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpLength2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpLength1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpArea1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpArea2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpVolume2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpVolume1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpMass1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpMass2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpDensity1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpDensity2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpVelocity2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpVelocity1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpPressure1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpPressure2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpTemp2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpTemp1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.grpEnergy2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grpEnergy1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1.SuspendLayout()
        CType(Me.tabConvert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConvert.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.grpLength2.SuspendLayout()
        Me.grpLength1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.grpArea1.SuspendLayout()
        Me.grpArea2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.grpVolume2.SuspendLayout()
        Me.grpVolume1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.grpMass1.SuspendLayout()
        Me.grpMass2.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.grpDensity1.SuspendLayout()
        Me.grpDensity2.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.grpVelocity2.SuspendLayout()
        Me.grpVelocity1.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.grpPressure1.SuspendLayout()
        Me.grpPressure2.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.grpTemp2.SuspendLayout()
        Me.grpTemp1.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        Me.grpEnergy2.SuspendLayout()
        Me.grpEnergy1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Highlighter1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstLength2, True)
        '
        'lstLength2
        '
        Me.lstLength2.Location = New System.Drawing.Point(105, 13)
        Me.lstLength2.Name = "lstLength2"
        Me.lstLength2.Size = New System.Drawing.Size(100, 199)
        Me.lstLength2.TabIndex = 17
        '
        'txtLength2
        '
        Me.txtLength2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtLength2, True)
        Me.txtLength2.Location = New System.Drawing.Point(10, 13)
        Me.txtLength2.Name = "txtLength2"
        Me.txtLength2.Size = New System.Drawing.Size(90, 20)
        Me.txtLength2.TabIndex = 16
        '
        'lstLength1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstLength1, True)
        Me.lstLength1.Location = New System.Drawing.Point(105, 13)
        Me.lstLength1.Name = "lstLength1"
        Me.lstLength1.Size = New System.Drawing.Size(100, 199)
        Me.lstLength1.TabIndex = 15
        '
        'txtLength1
        '
        Me.txtLength1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtLength1, True)
        Me.txtLength1.Location = New System.Drawing.Point(10, 13)
        Me.txtLength1.Name = "txtLength1"
        Me.txtLength1.Size = New System.Drawing.Size(90, 20)
        Me.txtLength1.TabIndex = 14
        Me.txtLength1.Text = "1"
        '
        'lstArea1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstArea1, True)
        Me.lstArea1.Location = New System.Drawing.Point(105, 13)
        Me.lstArea1.Name = "lstArea1"
        Me.lstArea1.Size = New System.Drawing.Size(100, 199)
        Me.lstArea1.TabIndex = 15
        '
        'txtArea1
        '
        Me.txtArea1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea1, True)
        Me.txtArea1.Location = New System.Drawing.Point(10, 13)
        Me.txtArea1.Name = "txtArea1"
        Me.txtArea1.Size = New System.Drawing.Size(90, 20)
        Me.txtArea1.TabIndex = 14
        Me.txtArea1.Text = "1"
        '
        'lstArea2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstArea2, True)
        Me.lstArea2.Location = New System.Drawing.Point(105, 13)
        Me.lstArea2.Name = "lstArea2"
        Me.lstArea2.Size = New System.Drawing.Size(100, 199)
        Me.lstArea2.TabIndex = 17
        '
        'txtArea2
        '
        Me.txtArea2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea2, True)
        Me.txtArea2.Location = New System.Drawing.Point(10, 13)
        Me.txtArea2.Name = "txtArea2"
        Me.txtArea2.Size = New System.Drawing.Size(90, 20)
        Me.txtArea2.TabIndex = 16
        '
        'lstVolume2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstVolume2, True)
        Me.lstVolume2.Location = New System.Drawing.Point(105, 13)
        Me.lstVolume2.Name = "lstVolume2"
        Me.lstVolume2.Size = New System.Drawing.Size(100, 199)
        Me.lstVolume2.TabIndex = 17
        '
        'txtVolume2
        '
        Me.txtVolume2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVolume2, True)
        Me.txtVolume2.Location = New System.Drawing.Point(10, 13)
        Me.txtVolume2.Name = "txtVolume2"
        Me.txtVolume2.Size = New System.Drawing.Size(90, 20)
        Me.txtVolume2.TabIndex = 16
        '
        'lstVolume1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstVolume1, True)
        Me.lstVolume1.Location = New System.Drawing.Point(105, 13)
        Me.lstVolume1.Name = "lstVolume1"
        Me.lstVolume1.Size = New System.Drawing.Size(100, 199)
        Me.lstVolume1.TabIndex = 15
        '
        'txtVolume1
        '
        Me.txtVolume1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVolume1, True)
        Me.txtVolume1.Location = New System.Drawing.Point(10, 13)
        Me.txtVolume1.Name = "txtVolume1"
        Me.txtVolume1.Size = New System.Drawing.Size(90, 20)
        Me.txtVolume1.TabIndex = 14
        Me.txtVolume1.Text = "1"
        '
        'lstMass1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstMass1, True)
        Me.lstMass1.Location = New System.Drawing.Point(105, 13)
        Me.lstMass1.Name = "lstMass1"
        Me.lstMass1.Size = New System.Drawing.Size(100, 199)
        Me.lstMass1.TabIndex = 15
        '
        'txtMass1
        '
        Me.txtMass1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMass1, True)
        Me.txtMass1.Location = New System.Drawing.Point(10, 13)
        Me.txtMass1.Name = "txtMass1"
        Me.txtMass1.Size = New System.Drawing.Size(90, 20)
        Me.txtMass1.TabIndex = 14
        Me.txtMass1.Text = "1"
        '
        'lstMass2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstMass2, True)
        Me.lstMass2.Location = New System.Drawing.Point(105, 13)
        Me.lstMass2.Name = "lstMass2"
        Me.lstMass2.Size = New System.Drawing.Size(100, 199)
        Me.lstMass2.TabIndex = 17
        '
        'txtMass2
        '
        Me.txtMass2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtMass2, True)
        Me.txtMass2.Location = New System.Drawing.Point(10, 13)
        Me.txtMass2.Name = "txtMass2"
        Me.txtMass2.Size = New System.Drawing.Size(90, 20)
        Me.txtMass2.TabIndex = 16
        '
        'lstDensity1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstDensity1, True)
        Me.lstDensity1.Location = New System.Drawing.Point(105, 13)
        Me.lstDensity1.Name = "lstDensity1"
        Me.lstDensity1.Size = New System.Drawing.Size(100, 199)
        Me.lstDensity1.TabIndex = 15
        '
        'txtDensity1
        '
        Me.txtDensity1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDensity1, True)
        Me.txtDensity1.Location = New System.Drawing.Point(10, 13)
        Me.txtDensity1.Name = "txtDensity1"
        Me.txtDensity1.Size = New System.Drawing.Size(90, 20)
        Me.txtDensity1.TabIndex = 14
        Me.txtDensity1.Text = "1"
        '
        'lstDensity2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstDensity2, True)
        Me.lstDensity2.Location = New System.Drawing.Point(105, 13)
        Me.lstDensity2.Name = "lstDensity2"
        Me.lstDensity2.Size = New System.Drawing.Size(100, 199)
        Me.lstDensity2.TabIndex = 17
        '
        'txtDensity2
        '
        Me.txtDensity2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDensity2, True)
        Me.txtDensity2.Location = New System.Drawing.Point(10, 13)
        Me.txtDensity2.Name = "txtDensity2"
        Me.txtDensity2.Size = New System.Drawing.Size(90, 20)
        Me.txtDensity2.TabIndex = 16
        '
        'lstVelocity2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstVelocity2, True)
        Me.lstVelocity2.Location = New System.Drawing.Point(105, 13)
        Me.lstVelocity2.Name = "lstVelocity2"
        Me.lstVelocity2.Size = New System.Drawing.Size(100, 199)
        Me.lstVelocity2.TabIndex = 17
        '
        'txtVelocity2
        '
        Me.txtVelocity2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVelocity2, True)
        Me.txtVelocity2.Location = New System.Drawing.Point(10, 13)
        Me.txtVelocity2.Name = "txtVelocity2"
        Me.txtVelocity2.Size = New System.Drawing.Size(90, 20)
        Me.txtVelocity2.TabIndex = 16
        '
        'lstVelocity1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstVelocity1, True)
        Me.lstVelocity1.Location = New System.Drawing.Point(105, 13)
        Me.lstVelocity1.Name = "lstVelocity1"
        Me.lstVelocity1.Size = New System.Drawing.Size(100, 199)
        Me.lstVelocity1.TabIndex = 15
        '
        'txtVelocity1
        '
        Me.txtVelocity1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtVelocity1, True)
        Me.txtVelocity1.Location = New System.Drawing.Point(10, 13)
        Me.txtVelocity1.Name = "txtVelocity1"
        Me.txtVelocity1.Size = New System.Drawing.Size(90, 20)
        Me.txtVelocity1.TabIndex = 14
        Me.txtVelocity1.Text = "1"
        '
        'lstPressure1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPressure1, True)
        Me.lstPressure1.Location = New System.Drawing.Point(105, 13)
        Me.lstPressure1.Name = "lstPressure1"
        Me.lstPressure1.Size = New System.Drawing.Size(100, 199)
        Me.lstPressure1.TabIndex = 15
        '
        'txtPressure1
        '
        Me.txtPressure1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPressure1, True)
        Me.txtPressure1.Location = New System.Drawing.Point(10, 13)
        Me.txtPressure1.Name = "txtPressure1"
        Me.txtPressure1.Size = New System.Drawing.Size(90, 20)
        Me.txtPressure1.TabIndex = 14
        Me.txtPressure1.Text = "1"
        '
        'lstPressure2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPressure2, True)
        Me.lstPressure2.Location = New System.Drawing.Point(105, 13)
        Me.lstPressure2.Name = "lstPressure2"
        Me.lstPressure2.Size = New System.Drawing.Size(100, 199)
        Me.lstPressure2.TabIndex = 17
        '
        'txtPressure2
        '
        Me.txtPressure2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPressure2, True)
        Me.txtPressure2.Location = New System.Drawing.Point(10, 13)
        Me.txtPressure2.Name = "txtPressure2"
        Me.txtPressure2.Size = New System.Drawing.Size(90, 20)
        Me.txtPressure2.TabIndex = 16
        '
        'lstTemp2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstTemp2, True)
        Me.lstTemp2.Location = New System.Drawing.Point(105, 13)
        Me.lstTemp2.Name = "lstTemp2"
        Me.lstTemp2.Size = New System.Drawing.Size(100, 199)
        Me.lstTemp2.TabIndex = 17
        '
        'txtTemp2
        '
        Me.txtTemp2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTemp2, True)
        Me.txtTemp2.Location = New System.Drawing.Point(10, 13)
        Me.txtTemp2.Name = "txtTemp2"
        Me.txtTemp2.Size = New System.Drawing.Size(90, 20)
        Me.txtTemp2.TabIndex = 16
        '
        'lstTemp1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstTemp1, True)
        Me.lstTemp1.Location = New System.Drawing.Point(105, 13)
        Me.lstTemp1.Name = "lstTemp1"
        Me.lstTemp1.Size = New System.Drawing.Size(100, 199)
        Me.lstTemp1.TabIndex = 15
        '
        'txtTemp1
        '
        Me.txtTemp1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTemp1, True)
        Me.txtTemp1.Location = New System.Drawing.Point(10, 13)
        Me.txtTemp1.Name = "txtTemp1"
        Me.txtTemp1.Size = New System.Drawing.Size(90, 20)
        Me.txtTemp1.TabIndex = 14
        Me.txtTemp1.Text = "1"
        '
        'lstEnergy2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstEnergy2, True)
        Me.lstEnergy2.Location = New System.Drawing.Point(105, 13)
        Me.lstEnergy2.Name = "lstEnergy2"
        Me.lstEnergy2.Size = New System.Drawing.Size(100, 199)
        Me.lstEnergy2.TabIndex = 17
        '
        'txtEnergy2
        '
        Me.txtEnergy2.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEnergy2, True)
        Me.txtEnergy2.Location = New System.Drawing.Point(10, 13)
        Me.txtEnergy2.Name = "txtEnergy2"
        Me.txtEnergy2.Size = New System.Drawing.Size(90, 20)
        Me.txtEnergy2.TabIndex = 16
        '
        'lstEnergy1
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.lstEnergy1, True)
        Me.lstEnergy1.Location = New System.Drawing.Point(105, 13)
        Me.lstEnergy1.Name = "lstEnergy1"
        Me.lstEnergy1.Size = New System.Drawing.Size(100, 199)
        Me.lstEnergy1.TabIndex = 15
        '
        'txtEnergy1
        '
        Me.txtEnergy1.Border.Class = "TextBoxBorder"
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEnergy1, True)
        Me.txtEnergy1.Location = New System.Drawing.Point(10, 13)
        Me.txtEnergy1.Name = "txtEnergy1"
        Me.txtEnergy1.Size = New System.Drawing.Size(90, 20)
        Me.txtEnergy1.TabIndex = 14
        Me.txtEnergy1.Text = "1"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.tabConvert)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(567, 368)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 5
        '
        'tabConvert
        '
        Me.tabConvert.BackColor = System.Drawing.Color.Transparent
        Me.tabConvert.CanReorderTabs = False
        '
        '
        '
        Me.tabConvert.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabConvert.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tabConvert.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tabConvert.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tabConvert.Controls.Add(Me.TabControlPanel1)
        Me.tabConvert.Controls.Add(Me.TabControlPanel2)
        Me.tabConvert.Controls.Add(Me.TabControlPanel3)
        Me.tabConvert.Controls.Add(Me.TabControlPanel4)
        Me.tabConvert.Controls.Add(Me.TabControlPanel5)
        Me.tabConvert.Controls.Add(Me.TabControlPanel6)
        Me.tabConvert.Controls.Add(Me.TabControlPanel7)
        Me.tabConvert.Controls.Add(Me.TabControlPanel8)
        Me.tabConvert.Controls.Add(Me.TabControlPanel9)
        Me.tabConvert.Location = New System.Drawing.Point(13, 14)
        Me.tabConvert.Name = "tabConvert"
        Me.tabConvert.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabConvert.SelectedTabIndex = 0
        Me.tabConvert.Size = New System.Drawing.Size(540, 295)
        Me.tabConvert.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabConvert.TabIndex = 0
        Me.tabConvert.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabConvert.Tabs.Add(Me.TabItem1)
        Me.tabConvert.Tabs.Add(Me.TabItem2)
        Me.tabConvert.Tabs.Add(Me.TabItem3)
        Me.tabConvert.Tabs.Add(Me.TabItem4)
        Me.tabConvert.Tabs.Add(Me.TabItem5)
        Me.tabConvert.Tabs.Add(Me.TabItem6)
        Me.tabConvert.Tabs.Add(Me.TabItem7)
        Me.tabConvert.Tabs.Add(Me.TabItem8)
        Me.tabConvert.Tabs.Add(Me.TabItem9)
        Me.tabConvert.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.grpLength2)
        Me.TabControlPanel1.Controls.Add(Me.grpLength1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'grpLength2
        '
        Me.grpLength2.BackColor = System.Drawing.Color.Transparent
        Me.grpLength2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpLength2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpLength2.Controls.Add(Me.lstLength2)
        Me.grpLength2.Controls.Add(Me.txtLength2)
        Me.grpLength2.Location = New System.Drawing.Point(273, 10)
        Me.grpLength2.Name = "grpLength2"
        Me.grpLength2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpLength2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpLength2.Style.BackColorGradientAngle = 90
        Me.grpLength2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpLength2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength2.Style.BorderBottomWidth = 1
        Me.grpLength2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpLength2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength2.Style.BorderLeftWidth = 1
        Me.grpLength2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength2.Style.BorderRightWidth = 1
        Me.grpLength2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength2.Style.BorderTopWidth = 1
        Me.grpLength2.Style.Class = ""
        Me.grpLength2.Style.CornerDiameter = 4
        Me.grpLength2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpLength2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpLength2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpLength2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpLength2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpLength2.StyleMouseOver.Class = ""
        Me.grpLength2.TabIndex = 1
        Me.grpLength2.Text = "Convert To :"
        '
        'grpLength1
        '
        Me.grpLength1.BackColor = System.Drawing.Color.Transparent
        Me.grpLength1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpLength1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpLength1.Controls.Add(Me.lstLength1)
        Me.grpLength1.Controls.Add(Me.txtLength1)
        Me.grpLength1.Location = New System.Drawing.Point(48, 10)
        Me.grpLength1.Name = "grpLength1"
        Me.grpLength1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpLength1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpLength1.Style.BackColorGradientAngle = 90
        Me.grpLength1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpLength1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength1.Style.BorderBottomWidth = 1
        Me.grpLength1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpLength1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength1.Style.BorderLeftWidth = 1
        Me.grpLength1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength1.Style.BorderRightWidth = 1
        Me.grpLength1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLength1.Style.BorderTopWidth = 1
        Me.grpLength1.Style.Class = ""
        Me.grpLength1.Style.CornerDiameter = 4
        Me.grpLength1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpLength1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpLength1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpLength1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpLength1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpLength1.StyleMouseOver.Class = ""
        Me.grpLength1.TabIndex = 0
        Me.grpLength1.Text = "Convert From :"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Length"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.grpArea1)
        Me.TabControlPanel2.Controls.Add(Me.grpArea2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'grpArea1
        '
        Me.grpArea1.BackColor = System.Drawing.Color.Transparent
        Me.grpArea1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpArea1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpArea1.Controls.Add(Me.lstArea1)
        Me.grpArea1.Controls.Add(Me.txtArea1)
        Me.grpArea1.Location = New System.Drawing.Point(48, 10)
        Me.grpArea1.Name = "grpArea1"
        Me.grpArea1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpArea1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpArea1.Style.BackColorGradientAngle = 90
        Me.grpArea1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpArea1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea1.Style.BorderBottomWidth = 1
        Me.grpArea1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpArea1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea1.Style.BorderLeftWidth = 1
        Me.grpArea1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea1.Style.BorderRightWidth = 1
        Me.grpArea1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea1.Style.BorderTopWidth = 1
        Me.grpArea1.Style.Class = ""
        Me.grpArea1.Style.CornerDiameter = 4
        Me.grpArea1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpArea1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpArea1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpArea1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpArea1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpArea1.StyleMouseOver.Class = ""
        Me.grpArea1.TabIndex = 2
        Me.grpArea1.Text = "Convert From :"
        '
        'grpArea2
        '
        Me.grpArea2.BackColor = System.Drawing.Color.Transparent
        Me.grpArea2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpArea2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpArea2.Controls.Add(Me.lstArea2)
        Me.grpArea2.Controls.Add(Me.txtArea2)
        Me.grpArea2.Location = New System.Drawing.Point(273, 10)
        Me.grpArea2.Name = "grpArea2"
        Me.grpArea2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpArea2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpArea2.Style.BackColorGradientAngle = 90
        Me.grpArea2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpArea2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea2.Style.BorderBottomWidth = 1
        Me.grpArea2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpArea2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea2.Style.BorderLeftWidth = 1
        Me.grpArea2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea2.Style.BorderRightWidth = 1
        Me.grpArea2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpArea2.Style.BorderTopWidth = 1
        Me.grpArea2.Style.Class = ""
        Me.grpArea2.Style.CornerDiameter = 4
        Me.grpArea2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpArea2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpArea2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpArea2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpArea2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpArea2.StyleMouseOver.Class = ""
        Me.grpArea2.TabIndex = 3
        Me.grpArea2.Text = "Convert To :"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Area"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.grpVolume2)
        Me.TabControlPanel3.Controls.Add(Me.grpVolume1)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'grpVolume2
        '
        Me.grpVolume2.BackColor = System.Drawing.Color.Transparent
        Me.grpVolume2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpVolume2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpVolume2.Controls.Add(Me.lstVolume2)
        Me.grpVolume2.Controls.Add(Me.txtVolume2)
        Me.grpVolume2.Location = New System.Drawing.Point(273, 10)
        Me.grpVolume2.Name = "grpVolume2"
        Me.grpVolume2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpVolume2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpVolume2.Style.BackColorGradientAngle = 90
        Me.grpVolume2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpVolume2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume2.Style.BorderBottomWidth = 1
        Me.grpVolume2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpVolume2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume2.Style.BorderLeftWidth = 1
        Me.grpVolume2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume2.Style.BorderRightWidth = 1
        Me.grpVolume2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume2.Style.BorderTopWidth = 1
        Me.grpVolume2.Style.Class = ""
        Me.grpVolume2.Style.CornerDiameter = 4
        Me.grpVolume2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpVolume2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpVolume2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpVolume2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpVolume2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpVolume2.StyleMouseOver.Class = ""
        Me.grpVolume2.TabIndex = 5
        Me.grpVolume2.Text = "Convert To :"
        '
        'grpVolume1
        '
        Me.grpVolume1.BackColor = System.Drawing.Color.Transparent
        Me.grpVolume1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpVolume1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpVolume1.Controls.Add(Me.lstVolume1)
        Me.grpVolume1.Controls.Add(Me.txtVolume1)
        Me.grpVolume1.Location = New System.Drawing.Point(48, 10)
        Me.grpVolume1.Name = "grpVolume1"
        Me.grpVolume1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpVolume1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpVolume1.Style.BackColorGradientAngle = 90
        Me.grpVolume1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpVolume1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume1.Style.BorderBottomWidth = 1
        Me.grpVolume1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpVolume1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume1.Style.BorderLeftWidth = 1
        Me.grpVolume1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume1.Style.BorderRightWidth = 1
        Me.grpVolume1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVolume1.Style.BorderTopWidth = 1
        Me.grpVolume1.Style.Class = ""
        Me.grpVolume1.Style.CornerDiameter = 4
        Me.grpVolume1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpVolume1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpVolume1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpVolume1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpVolume1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpVolume1.StyleMouseOver.Class = ""
        Me.grpVolume1.TabIndex = 4
        Me.grpVolume1.Text = "Convert From :"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Volume"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.grpMass1)
        Me.TabControlPanel4.Controls.Add(Me.grpMass2)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'grpMass1
        '
        Me.grpMass1.BackColor = System.Drawing.Color.Transparent
        Me.grpMass1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMass1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpMass1.Controls.Add(Me.lstMass1)
        Me.grpMass1.Controls.Add(Me.txtMass1)
        Me.grpMass1.Location = New System.Drawing.Point(48, 10)
        Me.grpMass1.Name = "grpMass1"
        Me.grpMass1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpMass1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMass1.Style.BackColorGradientAngle = 90
        Me.grpMass1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMass1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass1.Style.BorderBottomWidth = 1
        Me.grpMass1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMass1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass1.Style.BorderLeftWidth = 1
        Me.grpMass1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass1.Style.BorderRightWidth = 1
        Me.grpMass1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass1.Style.BorderTopWidth = 1
        Me.grpMass1.Style.Class = ""
        Me.grpMass1.Style.CornerDiameter = 4
        Me.grpMass1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMass1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMass1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMass1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpMass1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpMass1.StyleMouseOver.Class = ""
        Me.grpMass1.TabIndex = 6
        Me.grpMass1.Text = "Convert From :"
        '
        'grpMass2
        '
        Me.grpMass2.BackColor = System.Drawing.Color.Transparent
        Me.grpMass2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMass2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpMass2.Controls.Add(Me.lstMass2)
        Me.grpMass2.Controls.Add(Me.txtMass2)
        Me.grpMass2.Location = New System.Drawing.Point(273, 10)
        Me.grpMass2.Name = "grpMass2"
        Me.grpMass2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpMass2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMass2.Style.BackColorGradientAngle = 90
        Me.grpMass2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMass2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass2.Style.BorderBottomWidth = 1
        Me.grpMass2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMass2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass2.Style.BorderLeftWidth = 1
        Me.grpMass2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass2.Style.BorderRightWidth = 1
        Me.grpMass2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMass2.Style.BorderTopWidth = 1
        Me.grpMass2.Style.Class = ""
        Me.grpMass2.Style.CornerDiameter = 4
        Me.grpMass2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMass2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMass2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMass2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpMass2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpMass2.StyleMouseOver.Class = ""
        Me.grpMass2.TabIndex = 7
        Me.grpMass2.Text = "Convert To :"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Mass"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.grpDensity1)
        Me.TabControlPanel5.Controls.Add(Me.grpDensity2)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'grpDensity1
        '
        Me.grpDensity1.BackColor = System.Drawing.Color.Transparent
        Me.grpDensity1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDensity1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDensity1.Controls.Add(Me.lstDensity1)
        Me.grpDensity1.Controls.Add(Me.txtDensity1)
        Me.grpDensity1.Location = New System.Drawing.Point(48, 10)
        Me.grpDensity1.Name = "grpDensity1"
        Me.grpDensity1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpDensity1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDensity1.Style.BackColorGradientAngle = 90
        Me.grpDensity1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDensity1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity1.Style.BorderBottomWidth = 1
        Me.grpDensity1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDensity1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity1.Style.BorderLeftWidth = 1
        Me.grpDensity1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity1.Style.BorderRightWidth = 1
        Me.grpDensity1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity1.Style.BorderTopWidth = 1
        Me.grpDensity1.Style.Class = ""
        Me.grpDensity1.Style.CornerDiameter = 4
        Me.grpDensity1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDensity1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDensity1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDensity1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDensity1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpDensity1.StyleMouseOver.Class = ""
        Me.grpDensity1.TabIndex = 8
        Me.grpDensity1.Text = "Convert From :"
        '
        'grpDensity2
        '
        Me.grpDensity2.BackColor = System.Drawing.Color.Transparent
        Me.grpDensity2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpDensity2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpDensity2.Controls.Add(Me.lstDensity2)
        Me.grpDensity2.Controls.Add(Me.txtDensity2)
        Me.grpDensity2.Location = New System.Drawing.Point(273, 10)
        Me.grpDensity2.Name = "grpDensity2"
        Me.grpDensity2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpDensity2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpDensity2.Style.BackColorGradientAngle = 90
        Me.grpDensity2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpDensity2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity2.Style.BorderBottomWidth = 1
        Me.grpDensity2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpDensity2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity2.Style.BorderLeftWidth = 1
        Me.grpDensity2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity2.Style.BorderRightWidth = 1
        Me.grpDensity2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDensity2.Style.BorderTopWidth = 1
        Me.grpDensity2.Style.Class = ""
        Me.grpDensity2.Style.CornerDiameter = 4
        Me.grpDensity2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDensity2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpDensity2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpDensity2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpDensity2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpDensity2.StyleMouseOver.Class = ""
        Me.grpDensity2.TabIndex = 9
        Me.grpDensity2.Text = "Convert To :"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "Density"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.grpVelocity2)
        Me.TabControlPanel6.Controls.Add(Me.grpVelocity1)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'grpVelocity2
        '
        Me.grpVelocity2.BackColor = System.Drawing.Color.Transparent
        Me.grpVelocity2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpVelocity2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpVelocity2.Controls.Add(Me.lstVelocity2)
        Me.grpVelocity2.Controls.Add(Me.txtVelocity2)
        Me.grpVelocity2.Location = New System.Drawing.Point(273, 10)
        Me.grpVelocity2.Name = "grpVelocity2"
        Me.grpVelocity2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpVelocity2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpVelocity2.Style.BackColorGradientAngle = 90
        Me.grpVelocity2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpVelocity2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity2.Style.BorderBottomWidth = 1
        Me.grpVelocity2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpVelocity2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity2.Style.BorderLeftWidth = 1
        Me.grpVelocity2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity2.Style.BorderRightWidth = 1
        Me.grpVelocity2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity2.Style.BorderTopWidth = 1
        Me.grpVelocity2.Style.Class = ""
        Me.grpVelocity2.Style.CornerDiameter = 4
        Me.grpVelocity2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpVelocity2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpVelocity2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpVelocity2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpVelocity2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpVelocity2.StyleMouseOver.Class = ""
        Me.grpVelocity2.TabIndex = 11
        Me.grpVelocity2.Text = "Convert To :"
        '
        'grpVelocity1
        '
        Me.grpVelocity1.BackColor = System.Drawing.Color.Transparent
        Me.grpVelocity1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpVelocity1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpVelocity1.Controls.Add(Me.lstVelocity1)
        Me.grpVelocity1.Controls.Add(Me.txtVelocity1)
        Me.grpVelocity1.Location = New System.Drawing.Point(48, 10)
        Me.grpVelocity1.Name = "grpVelocity1"
        Me.grpVelocity1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpVelocity1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpVelocity1.Style.BackColorGradientAngle = 90
        Me.grpVelocity1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpVelocity1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity1.Style.BorderBottomWidth = 1
        Me.grpVelocity1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpVelocity1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity1.Style.BorderLeftWidth = 1
        Me.grpVelocity1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity1.Style.BorderRightWidth = 1
        Me.grpVelocity1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpVelocity1.Style.BorderTopWidth = 1
        Me.grpVelocity1.Style.Class = ""
        Me.grpVelocity1.Style.CornerDiameter = 4
        Me.grpVelocity1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpVelocity1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpVelocity1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpVelocity1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpVelocity1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpVelocity1.StyleMouseOver.Class = ""
        Me.grpVelocity1.TabIndex = 10
        Me.grpVelocity1.Text = "Convert From :"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Velocity"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.grpPressure1)
        Me.TabControlPanel7.Controls.Add(Me.grpPressure2)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 7
        Me.TabControlPanel7.TabItem = Me.TabItem7
        '
        'grpPressure1
        '
        Me.grpPressure1.BackColor = System.Drawing.Color.Transparent
        Me.grpPressure1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPressure1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPressure1.Controls.Add(Me.lstPressure1)
        Me.grpPressure1.Controls.Add(Me.txtPressure1)
        Me.grpPressure1.Location = New System.Drawing.Point(48, 10)
        Me.grpPressure1.Name = "grpPressure1"
        Me.grpPressure1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpPressure1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPressure1.Style.BackColorGradientAngle = 90
        Me.grpPressure1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPressure1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure1.Style.BorderBottomWidth = 1
        Me.grpPressure1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPressure1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure1.Style.BorderLeftWidth = 1
        Me.grpPressure1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure1.Style.BorderRightWidth = 1
        Me.grpPressure1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure1.Style.BorderTopWidth = 1
        Me.grpPressure1.Style.Class = ""
        Me.grpPressure1.Style.CornerDiameter = 4
        Me.grpPressure1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPressure1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPressure1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPressure1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpPressure1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpPressure1.StyleMouseOver.Class = ""
        Me.grpPressure1.TabIndex = 12
        Me.grpPressure1.Text = "Convert From :"
        '
        'grpPressure2
        '
        Me.grpPressure2.BackColor = System.Drawing.Color.Transparent
        Me.grpPressure2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpPressure2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpPressure2.Controls.Add(Me.lstPressure2)
        Me.grpPressure2.Controls.Add(Me.txtPressure2)
        Me.grpPressure2.Location = New System.Drawing.Point(273, 10)
        Me.grpPressure2.Name = "grpPressure2"
        Me.grpPressure2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpPressure2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpPressure2.Style.BackColorGradientAngle = 90
        Me.grpPressure2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpPressure2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure2.Style.BorderBottomWidth = 1
        Me.grpPressure2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpPressure2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure2.Style.BorderLeftWidth = 1
        Me.grpPressure2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure2.Style.BorderRightWidth = 1
        Me.grpPressure2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpPressure2.Style.BorderTopWidth = 1
        Me.grpPressure2.Style.Class = ""
        Me.grpPressure2.Style.CornerDiameter = 4
        Me.grpPressure2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpPressure2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpPressure2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpPressure2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpPressure2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpPressure2.StyleMouseOver.Class = ""
        Me.grpPressure2.TabIndex = 13
        Me.grpPressure2.Text = "Convert To :"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel7
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Pressure"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.grpTemp2)
        Me.TabControlPanel8.Controls.Add(Me.grpTemp1)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 8
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'grpTemp2
        '
        Me.grpTemp2.BackColor = System.Drawing.Color.Transparent
        Me.grpTemp2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpTemp2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpTemp2.Controls.Add(Me.lstTemp2)
        Me.grpTemp2.Controls.Add(Me.txtTemp2)
        Me.grpTemp2.Location = New System.Drawing.Point(273, 10)
        Me.grpTemp2.Name = "grpTemp2"
        Me.grpTemp2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpTemp2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpTemp2.Style.BackColorGradientAngle = 90
        Me.grpTemp2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpTemp2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp2.Style.BorderBottomWidth = 1
        Me.grpTemp2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpTemp2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp2.Style.BorderLeftWidth = 1
        Me.grpTemp2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp2.Style.BorderRightWidth = 1
        Me.grpTemp2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp2.Style.BorderTopWidth = 1
        Me.grpTemp2.Style.Class = ""
        Me.grpTemp2.Style.CornerDiameter = 4
        Me.grpTemp2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpTemp2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpTemp2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpTemp2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpTemp2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpTemp2.StyleMouseOver.Class = ""
        Me.grpTemp2.TabIndex = 15
        Me.grpTemp2.Text = "Convert To :"
        '
        'grpTemp1
        '
        Me.grpTemp1.BackColor = System.Drawing.Color.Transparent
        Me.grpTemp1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpTemp1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpTemp1.Controls.Add(Me.lstTemp1)
        Me.grpTemp1.Controls.Add(Me.txtTemp1)
        Me.grpTemp1.Location = New System.Drawing.Point(48, 10)
        Me.grpTemp1.Name = "grpTemp1"
        Me.grpTemp1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpTemp1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpTemp1.Style.BackColorGradientAngle = 90
        Me.grpTemp1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpTemp1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp1.Style.BorderBottomWidth = 1
        Me.grpTemp1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpTemp1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp1.Style.BorderLeftWidth = 1
        Me.grpTemp1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp1.Style.BorderRightWidth = 1
        Me.grpTemp1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpTemp1.Style.BorderTopWidth = 1
        Me.grpTemp1.Style.Class = ""
        Me.grpTemp1.Style.CornerDiameter = 4
        Me.grpTemp1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpTemp1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpTemp1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpTemp1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpTemp1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpTemp1.StyleMouseOver.Class = ""
        Me.grpTemp1.TabIndex = 14
        Me.grpTemp1.Text = "Convert From :"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Temperature"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.grpEnergy2)
        Me.TabControlPanel9.Controls.Add(Me.grpEnergy1)
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(540, 273)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = 90
        Me.TabControlPanel9.TabIndex = 9
        Me.TabControlPanel9.TabItem = Me.TabItem9
        '
        'grpEnergy2
        '
        Me.grpEnergy2.BackColor = System.Drawing.Color.Transparent
        Me.grpEnergy2.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpEnergy2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpEnergy2.Controls.Add(Me.lstEnergy2)
        Me.grpEnergy2.Controls.Add(Me.txtEnergy2)
        Me.grpEnergy2.Location = New System.Drawing.Point(273, 10)
        Me.grpEnergy2.Name = "grpEnergy2"
        Me.grpEnergy2.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpEnergy2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpEnergy2.Style.BackColorGradientAngle = 90
        Me.grpEnergy2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpEnergy2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy2.Style.BorderBottomWidth = 1
        Me.grpEnergy2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpEnergy2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy2.Style.BorderLeftWidth = 1
        Me.grpEnergy2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy2.Style.BorderRightWidth = 1
        Me.grpEnergy2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy2.Style.BorderTopWidth = 1
        Me.grpEnergy2.Style.Class = ""
        Me.grpEnergy2.Style.CornerDiameter = 4
        Me.grpEnergy2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpEnergy2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpEnergy2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpEnergy2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpEnergy2.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpEnergy2.StyleMouseOver.Class = ""
        Me.grpEnergy2.TabIndex = 17
        Me.grpEnergy2.Text = "Convert To :"
        '
        'grpEnergy1
        '
        Me.grpEnergy1.BackColor = System.Drawing.Color.Transparent
        Me.grpEnergy1.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpEnergy1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpEnergy1.Controls.Add(Me.lstEnergy1)
        Me.grpEnergy1.Controls.Add(Me.txtEnergy1)
        Me.grpEnergy1.Location = New System.Drawing.Point(48, 10)
        Me.grpEnergy1.Name = "grpEnergy1"
        Me.grpEnergy1.Size = New System.Drawing.Size(215, 250)
        '
        '
        '
        Me.grpEnergy1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpEnergy1.Style.BackColorGradientAngle = 90
        Me.grpEnergy1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpEnergy1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy1.Style.BorderBottomWidth = 1
        Me.grpEnergy1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpEnergy1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy1.Style.BorderLeftWidth = 1
        Me.grpEnergy1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy1.Style.BorderRightWidth = 1
        Me.grpEnergy1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpEnergy1.Style.BorderTopWidth = 1
        Me.grpEnergy1.Style.Class = ""
        Me.grpEnergy1.Style.CornerDiameter = 4
        Me.grpEnergy1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpEnergy1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpEnergy1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpEnergy1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpEnergy1.StyleMouseDown.Class = ""
        '
        '
        '
        Me.grpEnergy1.StyleMouseOver.Class = ""
        Me.grpEnergy1.TabIndex = 16
        Me.grpEnergy1.Text = "Convert From :"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel9
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Energy"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(458, 324)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(353, 324)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.TabIndex = 2
        Me.btnCalculate.Text = "Calculate"
        '
        'frmConvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 368)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConvert"
        Me.Text = "Convert"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.tabConvert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConvert.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.grpLength2.ResumeLayout(False)
        Me.grpLength1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.grpArea1.ResumeLayout(False)
        Me.grpArea2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.grpVolume2.ResumeLayout(False)
        Me.grpVolume1.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.grpMass1.ResumeLayout(False)
        Me.grpMass2.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.grpDensity1.ResumeLayout(False)
        Me.grpDensity2.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.grpVelocity2.ResumeLayout(False)
        Me.grpVelocity1.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.grpPressure1.ResumeLayout(False)
        Me.grpPressure2.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        Me.grpTemp2.ResumeLayout(False)
        Me.grpTemp1.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.grpEnergy2.ResumeLayout(False)
        Me.grpEnergy1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
