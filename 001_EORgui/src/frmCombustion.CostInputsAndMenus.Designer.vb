Partial Class frmCombustion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCombustion))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'txtCTPL
        '
        Me.txtCTPL.Location = New System.Drawing.Point(214, 136)
        Me.txtCTPL.Name = "txtCTPL"
        Me.txtCTPL.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPL.TabIndex = 18
        '
        'txtEDPH
        '
        Me.txtEDPH.Border.Class = "TextBoxBorder"
        Me.txtEDPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEDPH, True)
        Me.txtEDPH.Location = New System.Drawing.Point(396, 110)
        Me.txtEDPH.Name = "txtEDPH"
        Me.txtEDPH.Size = New System.Drawing.Size(85, 20)
        Me.txtEDPH.TabIndex = 17
        '
        'txtEDPM
        '
        Me.txtEDPM.Border.Class = "TextBoxBorder"
        Me.txtEDPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEDPM, True)
        Me.txtEDPM.Location = New System.Drawing.Point(305, 110)
        Me.txtEDPM.Name = "txtEDPM"
        Me.txtEDPM.Size = New System.Drawing.Size(85, 20)
        Me.txtEDPM.TabIndex = 16
        '
        'txtEDPL
        '
        Me.txtEDPL.Border.Class = "TextBoxBorder"
        Me.txtEDPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtEDPL, True)
        Me.txtEDPL.Location = New System.Drawing.Point(214, 110)
        Me.txtEDPL.Name = "txtEDPL"
        Me.txtEDPL.Size = New System.Drawing.Size(85, 20)
        Me.txtEDPL.TabIndex = 15
        '
        'txtOPCH
        '
        Me.txtOPCH.Border.Class = "TextBoxBorder"
        Me.txtOPCH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCH, True)
        Me.txtOPCH.Location = New System.Drawing.Point(396, 84)
        Me.txtOPCH.Name = "txtOPCH"
        Me.txtOPCH.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCH.TabIndex = 14
        '
        'txtOPCM
        '
        Me.txtOPCM.Border.Class = "TextBoxBorder"
        Me.txtOPCM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCM, True)
        Me.txtOPCM.Location = New System.Drawing.Point(305, 84)
        Me.txtOPCM.Name = "txtOPCM"
        Me.txtOPCM.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCM.TabIndex = 13
        '
        'txtOPCL
        '
        Me.txtOPCL.Border.Class = "TextBoxBorder"
        Me.txtOPCL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCL, True)
        Me.txtOPCL.Location = New System.Drawing.Point(214, 84)
        Me.txtOPCL.Name = "txtOPCL"
        Me.txtOPCL.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCL.TabIndex = 12
        '
        'txtFOCL
        '
        Me.txtFOCL.Border.Class = "TextBoxBorder"
        Me.txtFOCL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCL, True)
        Me.txtFOCL.Location = New System.Drawing.Point(214, 58)
        Me.txtFOCL.Name = "txtFOCL"
        Me.txtFOCL.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCL.TabIndex = 9
        '
        'txtFOCH
        '
        Me.txtFOCH.Border.Class = "TextBoxBorder"
        Me.txtFOCH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCH, True)
        Me.txtFOCH.Location = New System.Drawing.Point(396, 58)
        Me.txtFOCH.Name = "txtFOCH"
        Me.txtFOCH.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCH.TabIndex = 11
        '
        'txtFOCM
        '
        Me.txtFOCM.Border.Class = "TextBoxBorder"
        Me.txtFOCM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCM, True)
        Me.txtFOCM.Location = New System.Drawing.Point(305, 58)
        Me.txtFOCM.Name = "txtFOCM"
        Me.txtFOCM.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCM.TabIndex = 10
        '
        'txtCCOST
        '
        Me.txtCCOST.Border.Class = "TextBoxBorder"
        Me.txtCCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCCOST, True)
        Me.txtCCOST.Location = New System.Drawing.Point(276, 34)
        Me.txtCCOST.Name = "txtCCOST"
        Me.txtCCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtCCOST.TabIndex = 1
        '
        'txtGTRT
        '
        Me.txtGTRT.Border.Class = "TextBoxBorder"
        Me.txtGTRT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGTRT, True)
        Me.txtGTRT.Location = New System.Drawing.Point(276, 60)
        Me.txtGTRT.Name = "txtGTRT"
        Me.txtGTRT.Size = New System.Drawing.Size(85, 20)
        Me.txtGTRT.TabIndex = 2
        '
        'txtCOSTRT
        '
        Me.txtCOSTRT.Border.Class = "TextBoxBorder"
        Me.txtCOSTRT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCOSTRT, True)
        Me.txtCOSTRT.Location = New System.Drawing.Point(276, 8)
        Me.txtCOSTRT.Name = "txtCOSTRT"
        Me.txtCOSTRT.Size = New System.Drawing.Size(85, 20)
        Me.txtCOSTRT.TabIndex = 0
        '
        'txtCTACR
        '
        Me.txtCTACR.Border.Class = "TextBoxBorder"
        Me.txtCTACR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTACR, True)
        Me.txtCTACR.Location = New System.Drawing.Point(276, 114)
        Me.txtCTACR.Name = "txtCTACR"
        Me.txtCTACR.Size = New System.Drawing.Size(85, 20)
        Me.txtCTACR.TabIndex = 4
        '
        'txtWTRT
        '
        Me.txtWTRT.Border.Class = "TextBoxBorder"
        Me.txtWTRT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWTRT, True)
        Me.txtWTRT.Location = New System.Drawing.Point(276, 87)
        Me.txtWTRT.Name = "txtWTRT"
        Me.txtWTRT.Size = New System.Drawing.Size(85, 20)
        Me.txtWTRT.TabIndex = 3
        '
        'txtPLANT
        '
        Me.txtPLANT.Border.Class = "TextBoxBorder"
        Me.txtPLANT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPLANT, True)
        Me.txtPLANT.Location = New System.Drawing.Point(610, 34)
        Me.txtPLANT.Name = "txtPLANT"
        Me.txtPLANT.Size = New System.Drawing.Size(85, 20)
        Me.txtPLANT.TabIndex = 6
        '
        'txtDCE
        '
        Me.txtDCE.Border.Class = "TextBoxBorder"
        Me.txtDCE.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDCE, True)
        Me.txtDCE.Location = New System.Drawing.Point(610, 7)
        Me.txtDCE.Name = "txtDCE"
        Me.txtDCE.Size = New System.Drawing.Size(85, 20)
        Me.txtDCE.TabIndex = 5
        '
        'cboIECON
        '
        Me.cboIECON.DisplayMember = "Text"
        Me.cboIECON.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIECON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIECON.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIECON, True)
        Me.cboIECON.ItemHeight = 14
        Me.cboIECON.Location = New System.Drawing.Point(189, 122)
        Me.cboIECON.Name = "cboIECON"
        Me.cboIECON.Size = New System.Drawing.Size(530, 20)
        Me.cboIECON.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cboIECON.TabIndex = 185
        '
        'txtWTCOST
        '
        Me.txtWTCOST.Border.Class = "TextBoxBorder"
        Me.txtWTCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWTCOST, True)
        Me.txtWTCOST.Location = New System.Drawing.Point(610, 87)
        Me.txtWTCOST.Name = "txtWTCOST"
        Me.txtWTCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtWTCOST.TabIndex = 187
        '
        'txtWOCOST
        '
        Me.txtWOCOST.Border.Class = "TextBoxBorder"
        Me.txtWOCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWOCOST, True)
        Me.txtWOCOST.Location = New System.Drawing.Point(610, 60)
        Me.txtWOCOST.Name = "txtWOCOST"
        Me.txtWOCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtWOCOST.TabIndex = 186
        '
        'txtCOSTML
        '
        Me.txtCOSTML.Border.Class = "TextBoxBorder"
        Me.txtCOSTML.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCOSTML, True)
        Me.txtCOSTML.Location = New System.Drawing.Point(610, 140)
        Me.txtCOSTML.Name = "txtCOSTML"
        Me.txtCOSTML.Size = New System.Drawing.Size(85, 20)
        Me.txtCOSTML.TabIndex = 191
        '
        'txtWDCOST
        '
        Me.txtWDCOST.Border.Class = "TextBoxBorder"
        Me.txtWDCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWDCOST, True)
        Me.txtWDCOST.Location = New System.Drawing.Point(610, 113)
        Me.txtWDCOST.Name = "txtWDCOST"
        Me.txtWDCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtWDCOST.TabIndex = 190
        '
        'txtCOSTTI
        '
        Me.txtCOSTTI.Border.Class = "TextBoxBorder"
        Me.txtCOSTTI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCOSTTI, True)
        Me.txtCOSTTI.Location = New System.Drawing.Point(610, 166)
        Me.txtCOSTTI.Name = "txtCOSTTI"
        Me.txtCOSTTI.Size = New System.Drawing.Size(85, 20)
        Me.txtCOSTTI.TabIndex = 194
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
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System)
        '
        'LabelX30
        '
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.BackgroundStyle.PaddingBottom = 1
        Me.LabelX30.BackgroundStyle.PaddingLeft = 1
        Me.LabelX30.BackgroundStyle.PaddingRight = 1
        Me.LabelX30.BackgroundStyle.PaddingTop = 1
        Me.LabelX30.Location = New System.Drawing.Point(16, 35)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(254, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX30, New DevComponents.DotNetBar.SuperTooltipInfo("Compressor Cost", "$ / HP", "Compressor Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX30.TabIndex = 185
        Me.LabelX30.Text = "Compressor Cost $/HP"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX34
        '
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.BackgroundStyle.PaddingBottom = 1
        Me.LabelX34.BackgroundStyle.PaddingLeft = 1
        Me.LabelX34.BackgroundStyle.PaddingRight = 1
        Me.LabelX34.BackgroundStyle.PaddingTop = 1
        Me.LabelX34.Location = New System.Drawing.Point(16, 61)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(254, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX34, New DevComponents.DotNetBar.SuperTooltipInfo("Waste Gas Treating Cost", "$ / MSCF / Day", "Waste Gas Treating Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX34.TabIndex = 177
        Me.LabelX34.Text = "Waste Gas Treating Cost, $/MSCF/D"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX34.WordWrap = True
        '
        'LabelX26
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.BackgroundStyle.PaddingBottom = 1
        Me.LabelX26.BackgroundStyle.PaddingLeft = 1
        Me.LabelX26.BackgroundStyle.PaddingRight = 1
        Me.LabelX26.BackgroundStyle.PaddingTop = 1
        Me.LabelX26.Location = New System.Drawing.Point(10, 114)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(260, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX26, New DevComponents.DotNetBar.SuperTooltipInfo("Surface Facilities Cost", "$ / Acre", "Air Distribution, Vapour Recovery and Surface Facilities Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX26.TabIndex = 173
        Me.LabelX26.Text = "Surface Facilities Cost, $/Acre"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX25
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.BackgroundStyle.PaddingBottom = 1
        Me.LabelX25.BackgroundStyle.PaddingLeft = 1
        Me.LabelX25.BackgroundStyle.PaddingRight = 1
        Me.LabelX25.BackgroundStyle.PaddingTop = 1
        Me.LabelX25.Location = New System.Drawing.Point(10, 88)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(260, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX25, New DevComponents.DotNetBar.SuperTooltipInfo("Water Treating and Recycle Cost", "$ / BBL / Day", "Water Treating and Recycle Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX25.TabIndex = 171
        Me.LabelX25.Text = "Water Treating and Recycle Cost, $/BBL/D"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.BackgroundStyle.PaddingBottom = 1
        Me.LabelX24.BackgroundStyle.PaddingLeft = 1
        Me.LabelX24.BackgroundStyle.PaddingRight = 1
        Me.LabelX24.BackgroundStyle.PaddingTop = 1
        Me.LabelX24.Location = New System.Drawing.Point(373, 34)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX24, New DevComponents.DotNetBar.SuperTooltipInfo("Central Plant Facilities Cost", "$ / STB / Day", "Central Plant Facilities Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX24.TabIndex = 169
        Me.LabelX24.Text = "Central Plant Facilities Cost, $/STB/D"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.BackgroundStyle.PaddingBottom = 1
        Me.LabelX23.BackgroundStyle.PaddingLeft = 1
        Me.LabelX23.BackgroundStyle.PaddingRight = 1
        Me.LabelX23.BackgroundStyle.PaddingTop = 1
        Me.LabelX23.Location = New System.Drawing.Point(373, 8)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX23, New DevComponents.DotNetBar.SuperTooltipInfo("Drilling/Completion Equipment Cost", "$ / foot", "Well Drilling & Completion Equipment Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX23.TabIndex = 167
        Me.LabelX23.Text = "Drilling/Completion Equipment Cost, $/ft"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.BackgroundStyle.PaddingBottom = 1
        Me.LabelX6.BackgroundStyle.PaddingLeft = 1
        Me.LabelX6.BackgroundStyle.PaddingRight = 1
        Me.LabelX6.BackgroundStyle.PaddingTop = 1
        Me.LabelX6.Location = New System.Drawing.Point(373, 87)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX6, New DevComponents.DotNetBar.SuperTooltipInfo("Produced Water Treating Cost", "$/BBL", "Produced Water Treating Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX6.TabIndex = 189
        Me.LabelX6.Text = "Produced Water Treating Cost, $/BBL"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.BackgroundStyle.PaddingBottom = 1
        Me.LabelX7.BackgroundStyle.PaddingLeft = 1
        Me.LabelX7.BackgroundStyle.PaddingRight = 1
        Me.LabelX7.BackgroundStyle.PaddingTop = 1
        Me.LabelX7.Location = New System.Drawing.Point(373, 61)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX7, New DevComponents.DotNetBar.SuperTooltipInfo("Annual Workover Cost per Pattern", " M$", "Annual Well Workover Cost per Pattern", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX7.TabIndex = 188
        Me.LabelX7.Text = "Annual Workover Cost per Pattern, M$"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.BackgroundStyle.PaddingBottom = 1
        Me.LabelX8.BackgroundStyle.PaddingLeft = 1
        Me.LabelX8.BackgroundStyle.PaddingRight = 1
        Me.LabelX8.BackgroundStyle.PaddingTop = 1
        Me.LabelX8.Location = New System.Drawing.Point(339, 140)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(265, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX8, New DevComponents.DotNetBar.SuperTooltipInfo("Compressor Maintenance and Labor Cost", "$ / MSCF", "Compressor Maintenance and Labor Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX8.TabIndex = 193
        Me.LabelX8.Text = "Compressor Maintenance and Labor Cost, $/MSCF"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.BackgroundStyle.PaddingBottom = 1
        Me.LabelX9.BackgroundStyle.PaddingLeft = 1
        Me.LabelX9.BackgroundStyle.PaddingRight = 1
        Me.LabelX9.BackgroundStyle.PaddingTop = 1
        Me.LabelX9.Location = New System.Drawing.Point(373, 114)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX9, New DevComponents.DotNetBar.SuperTooltipInfo("Water Disposal Cost", "$/BBL", "Water Disposal Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX9.TabIndex = 192
        Me.LabelX9.Text = "Water Disposal Cost, $/BBL"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.BackgroundStyle.PaddingBottom = 1
        Me.LabelX10.BackgroundStyle.PaddingLeft = 1
        Me.LabelX10.BackgroundStyle.PaddingRight = 1
        Me.LabelX10.BackgroundStyle.PaddingTop = 1
        Me.LabelX10.Location = New System.Drawing.Point(373, 166)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(231, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX10, New DevComponents.DotNetBar.SuperTooltipInfo("Technician and Instrument Cost", "$ / MSCF", "Technician and Instrument Cost", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.LabelX10.TabIndex = 195
        Me.LabelX10.Text = "Technician and Instrument Cost, $/MSCF"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(735, 25)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        'btnExample
        '
        Me.btnExample.BeginGroup = True
        Me.btnExample.ImageIndex = 9
        Me.btnExample.Name = "btnExample"
        Me.btnExample.Tooltip = "Load Example Data"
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
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cboIECON)
        Me.PanelEx1.Controls.Add(Me.lblEconomics)
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.grpDates)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(735, 674)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 6
        '
        'lblEconomics
        '
        '
        '
        '
        Me.lblEconomics.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblEconomics.BackgroundStyle.PaddingBottom = 1
        Me.lblEconomics.BackgroundStyle.PaddingLeft = 1
        Me.lblEconomics.BackgroundStyle.PaddingRight = 1
        Me.lblEconomics.BackgroundStyle.PaddingTop = 1
        Me.lblEconomics.Location = New System.Drawing.Point(12, 122)
        Me.lblEconomics.Name = "lblEconomics"
        Me.lblEconomics.Size = New System.Drawing.Size(171, 20)
        Me.lblEconomics.TabIndex = 186
        Me.lblEconomics.Text = "Economic Calculations ?"
        Me.lblEconomics.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(37, 637)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(141, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ContextMenuBar1.TabIndex = 184
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuCopyProfile, Me.ctmnuCopyChartPrediction, Me.ctmnuSaveChartPrediction, Me.ctmnuCopyEconomics1, Me.ctmnuCopyEconomics2, Me.ctmnuCopyChartEconomics, Me.ctmnuSaveChartEconomics})
        Me.ctmnuTable.Text = "Context Menu"
        '
        'ctmnuCopyProfile
        '
        Me.ctmnuCopyProfile.ImageIndex = 5
        Me.ctmnuCopyProfile.Name = "ctmnuCopyProfile"
        Me.ctmnuCopyProfile.Text = "Copy Profile Results Table"
        Me.ctmnuCopyProfile.Tooltip = "Copy Profile Results Table to Clipboard"
        '
        'ctmnuCopyChartPrediction
        '
        Me.ctmnuCopyChartPrediction.BeginGroup = True
        Me.ctmnuCopyChartPrediction.ImageIndex = 8
        Me.ctmnuCopyChartPrediction.Name = "ctmnuCopyChartPrediction"
        Me.ctmnuCopyChartPrediction.Text = "Copy Profile Results Chart to Clipboard"
        Me.ctmnuCopyChartPrediction.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartPrediction
        '
        Me.ctmnuSaveChartPrediction.ImageIndex = 2
        Me.ctmnuSaveChartPrediction.Name = "ctmnuSaveChartPrediction"
        Me.ctmnuSaveChartPrediction.Text = "Save Profile Results Chart to File"
        Me.ctmnuSaveChartPrediction.Tooltip = "Save Profile Results Chart to File"
        '
        'ctmnuCopyEconomics1
        '
        Me.ctmnuCopyEconomics1.BeginGroup = True
        Me.ctmnuCopyEconomics1.ImageIndex = 5
        Me.ctmnuCopyEconomics1.Name = "ctmnuCopyEconomics1"
        Me.ctmnuCopyEconomics1.Text = "Copy Economic Results Table"
        Me.ctmnuCopyEconomics1.Tooltip = "Copy Economic Results Table to Clipboard"
        '
        'ctmnuCopyEconomics2
        '
        Me.ctmnuCopyEconomics2.ImageIndex = 5
        Me.ctmnuCopyEconomics2.Name = "ctmnuCopyEconomics2"
        Me.ctmnuCopyEconomics2.Text = "Copy Economic Summary Table"
        Me.ctmnuCopyEconomics2.Tooltip = "Copy Economic Summary Table to Clipboard"
        '
        'ctmnuCopyChartEconomics
        '
        Me.ctmnuCopyChartEconomics.BeginGroup = True
        Me.ctmnuCopyChartEconomics.ImageIndex = 8
        Me.ctmnuCopyChartEconomics.Name = "ctmnuCopyChartEconomics"
        Me.ctmnuCopyChartEconomics.Text = "Copy Economic Results Chart to Clipboard"
        Me.ctmnuCopyChartEconomics.Tooltip = "Copy Chart to Clipboard"
        '
        'ctmnuSaveChartEconomics
        '
        Me.ctmnuSaveChartEconomics.ImageIndex = 2
        Me.ctmnuSaveChartEconomics.Name = "ctmnuSaveChartEconomics"
        Me.ctmnuSaveChartEconomics.Text = "Save Economic Results Chart to File"
        Me.ctmnuSaveChartEconomics.Tooltip = "Save Economic Results Chart to File"
        '
        'gridProfiles
        '
        Me.gridProfiles.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridProfiles.AutoClipboard = True
        Me.gridProfiles.ColumnInfo = "24,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridProfiles, Me.ctmnuTable)
        Me.gridProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridProfiles.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridProfiles.Location = New System.Drawing.Point(1, 1)
        Me.gridProfiles.Name = "gridProfiles"
        Me.gridProfiles.Rows.Count = 11
        Me.gridProfiles.Rows.DefaultSize = 19
        Me.gridProfiles.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridProfiles.Size = New System.Drawing.Size(700, 399)
        Me.gridProfiles.StyleInfo = resources.GetString("gridProfiles.StyleInfo")
        Me.gridProfiles.TabIndex = 15
        Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'ChartPrediction
        '
        Me.ChartPrediction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "Default"
        Me.ChartPrediction.ChartAreas.Add(ChartArea1)
        Me.ContextMenuBar1.SetContextMenuEx(Me.ChartPrediction, Me.ctmnuTable)
        Legend1.Name = "Default"
        Me.ChartPrediction.Legends.Add(Legend1)
        Me.ChartPrediction.Location = New System.Drawing.Point(3, 3)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(696, 368)
        Me.ChartPrediction.TabIndex = 173
        Me.ChartPrediction.Text = "Chart1"
        Me.ChartPrediction.Visible = False
        '
        'gridEconomicResults
        '
        Me.gridEconomicResults.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicResults.AutoClipboard = True
        Me.gridEconomicResults.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicResults.ColumnInfo = "42,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicResults, Me.ctmnuTable)
        Me.gridEconomicResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicResults.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicResults.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicResults.Name = "gridEconomicResults"
        Me.gridEconomicResults.Rows.Count = 11
        Me.gridEconomicResults.Rows.DefaultSize = 19
        Me.gridEconomicResults.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicResults.Size = New System.Drawing.Size(700, 399)
        Me.gridEconomicResults.StyleInfo = resources.GetString("gridEconomicResults.StyleInfo")
        Me.gridEconomicResults.TabIndex = 16
        Me.gridEconomicResults.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'gridEconomicSummary
        '
        Me.gridEconomicSummary.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridEconomicSummary.AutoClipboard = True
        Me.gridEconomicSummary.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
        Me.gridEconomicSummary.ColumnInfo = "4,1,0,0,0,85,Columns:"
        Me.ContextMenuBar1.SetContextMenuEx(Me.gridEconomicSummary, Me.ctmnuTable)
        Me.gridEconomicSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEconomicSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridEconomicSummary.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridEconomicSummary.Location = New System.Drawing.Point(1, 1)
        Me.gridEconomicSummary.Name = "gridEconomicSummary"
        Me.gridEconomicSummary.Rows.Count = 44
        Me.gridEconomicSummary.Rows.DefaultSize = 19
        Me.gridEconomicSummary.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridEconomicSummary.Size = New System.Drawing.Size(700, 399)
        Me.gridEconomicSummary.StyleInfo = resources.GetString("gridEconomicSummary.StyleInfo")
        Me.gridEconomicSummary.TabIndex = 17
        Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'chartEconomics
        '
        Me.chartEconomics.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "Default"
        Me.chartEconomics.ChartAreas.Add(ChartArea2)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartEconomics, Me.ctmnuTable)
        Legend2.Name = "Default"
        Me.chartEconomics.Legends.Add(Legend2)
        Me.chartEconomics.Location = New System.Drawing.Point(4, 5)
        Me.chartEconomics.Name = "chartEconomics"
        Me.chartEconomics.Size = New System.Drawing.Size(694, 364)
        Me.chartEconomics.TabIndex = 177
        Me.chartEconomics.Text = "Chart1"
        Me.chartEconomics.Visible = False
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(614, 637)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 25)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnClose.TabIndex = 176
        Me.btnClose.Text = "Close"
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(502, 637)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 25)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnCalculate.TabIndex = 175
        Me.btnCalculate.Text = "Calculate"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
    End Sub

End Class
