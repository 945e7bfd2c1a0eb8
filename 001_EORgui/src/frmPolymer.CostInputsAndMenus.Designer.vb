Partial Class frmPolymer
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPolymer))
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.cboIPLIF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIPLIF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIPLIF.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIPLIF, True)
        Me.cboIPLIF.ItemHeight = 14
        Me.cboIPLIF.Location = New System.Drawing.Point(247, 68)
        Me.cboIPLIF.Name = "cboIPLIF"
        Me.cboIPLIF.Size = New System.Drawing.Size(247, 20)
        Me.cboIPLIF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIPLIF.TabIndex = 2
        Me.cboIDISC.DisplayMember = "Text"
        Me.cboIDISC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIDISC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIDISC.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIDISC, True)
        Me.cboIDISC.ItemHeight = 14
        Me.cboIDISC.Location = New System.Drawing.Point(247, 40)
        Me.cboIDISC.Name = "cboIDISC"
        Me.cboIDISC.Size = New System.Drawing.Size(247, 20)
        Me.cboIDISC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIDISC.TabIndex = 1
        '
        'txtM
        '
        Me.txtM.Border.Class = "TextBoxBorder"
        Me.txtM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtM, True)
        Me.txtM.Location = New System.Drawing.Point(247, 14)
        Me.txtM.Name = "txtM"
        Me.txtM.Size = New System.Drawing.Size(85, 20)
        Me.txtM.TabIndex = 0
        '
        'txtCIPH
        '
        Me.txtCIPH.Border.Class = "TextBoxBorder"
        Me.txtCIPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPH, True)
        Me.txtCIPH.Location = New System.Drawing.Point(396, 214)
        Me.txtCIPH.Name = "txtCIPH"
        Me.txtCIPH.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPH.TabIndex = 23
        '
        'txtCIPM
        '
        Me.txtCIPM.Border.Class = "TextBoxBorder"
        Me.txtCIPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPM, True)
        Me.txtCIPM.Location = New System.Drawing.Point(305, 214)
        Me.txtCIPM.Name = "txtCIPM"
        Me.txtCIPM.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPM.TabIndex = 22
        '
        'txtPOL
        '
        Me.txtPOL.Border.Class = "TextBoxBorder"
        Me.txtPOL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOL, True)
        Me.txtPOL.Location = New System.Drawing.Point(214, 32)
        Me.txtPOL.Name = "txtPOL"
        Me.txtPOL.Size = New System.Drawing.Size(85, 20)
        Me.txtPOL.TabIndex = 0
        '
        'txtCIPL
        '
        Me.txtCIPL.Border.Class = "TextBoxBorder"
        Me.txtCIPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCIPL, True)
        Me.txtCIPL.Location = New System.Drawing.Point(214, 214)
        Me.txtCIPL.Name = "txtCIPL"
        Me.txtCIPL.Size = New System.Drawing.Size(85, 20)
        Me.txtCIPL.TabIndex = 21
        '
        'txtPOM
        '
        Me.txtPOM.Border.Class = "TextBoxBorder"
        Me.txtPOM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOM, True)
        Me.txtPOM.Location = New System.Drawing.Point(305, 32)
        Me.txtPOM.Name = "txtPOM"
        Me.txtPOM.Size = New System.Drawing.Size(85, 20)
        Me.txtPOM.TabIndex = 1
        '
        'txtCTPH
        '
        Me.txtCTPH.Border.Class = "TextBoxBorder"
        Me.txtCTPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPH, True)
        Me.txtCTPH.Location = New System.Drawing.Point(396, 188)
        Me.txtCTPH.Name = "txtCTPH"
        Me.txtCTPH.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPH.TabIndex = 20
        '
        'txtPOH
        '
        Me.txtPOH.Border.Class = "TextBoxBorder"
        Me.txtPOH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPOH, True)
        Me.txtPOH.Location = New System.Drawing.Point(396, 32)
        Me.txtPOH.Name = "txtPOH"
        Me.txtPOH.Size = New System.Drawing.Size(85, 20)
        Me.txtPOH.TabIndex = 2
        '
        'txtCTPM
        '
        Me.txtCTPM.Border.Class = "TextBoxBorder"
        Me.txtCTPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPM, True)
        Me.txtCTPM.Location = New System.Drawing.Point(305, 188)
        Me.txtCTPM.Name = "txtCTPM"
        Me.txtCTPM.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPM.TabIndex = 19
        '
        'txtCTPL
        '
        Me.txtCTPL.Border.Class = "TextBoxBorder"
        Me.txtCTPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCTPL, True)
        Me.txtCTPL.Location = New System.Drawing.Point(214, 188)
        Me.txtCTPL.Name = "txtCTPL"
        Me.txtCTPL.Size = New System.Drawing.Size(85, 20)
        Me.txtCTPL.TabIndex = 18
        '
        'txtPGL
        '
        Me.txtPGL.Border.Class = "TextBoxBorder"
        Me.txtPGL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPGL, True)
        Me.txtPGL.Location = New System.Drawing.Point(214, 58)
        Me.txtPGL.Name = "txtPGL"
        Me.txtPGL.Size = New System.Drawing.Size(85, 20)
        Me.txtPGL.TabIndex = 3
        '
        'txtTRPH
        '
        Me.txtTRPH.Border.Class = "TextBoxBorder"
        Me.txtTRPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTRPH, True)
        Me.txtTRPH.Location = New System.Drawing.Point(396, 162)
        Me.txtTRPH.Name = "txtTRPH"
        Me.txtTRPH.Size = New System.Drawing.Size(85, 20)
        Me.txtTRPH.TabIndex = 17
        '
        'txtPGM
        '
        Me.txtPGM.Border.Class = "TextBoxBorder"
        Me.txtPGM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPGM, True)
        Me.txtPGM.Location = New System.Drawing.Point(305, 58)
        Me.txtPGM.Name = "txtPGM"
        Me.txtPGM.Size = New System.Drawing.Size(85, 20)
        Me.txtPGM.TabIndex = 4
        '
        'txtTRPM
        '
        Me.txtTRPM.Border.Class = "TextBoxBorder"
        Me.txtTRPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTRPM, True)
        Me.txtTRPM.Location = New System.Drawing.Point(305, 162)
        Me.txtTRPM.Name = "txtTRPM"
        Me.txtTRPM.Size = New System.Drawing.Size(85, 20)
        Me.txtTRPM.TabIndex = 16
        '
        'txtPGH
        '
        Me.txtPGH.Border.Class = "TextBoxBorder"
        Me.txtPGH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPGH, True)
        Me.txtPGH.Location = New System.Drawing.Point(396, 58)
        Me.txtPGH.Name = "txtPGH"
        Me.txtPGH.Size = New System.Drawing.Size(85, 20)
        Me.txtPGH.TabIndex = 5
        '
        'txtTRPL
        '
        Me.txtTRPL.Border.Class = "TextBoxBorder"
        Me.txtTRPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtTRPL, True)
        Me.txtTRPL.Location = New System.Drawing.Point(214, 162)
        Me.txtTRPL.Name = "txtTRPL"
        Me.txtTRPL.Size = New System.Drawing.Size(85, 20)
        Me.txtTRPL.TabIndex = 15
        '
        'txtPPL
        '
        Me.txtPPL.Border.Class = "TextBoxBorder"
        Me.txtPPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPPL, True)
        Me.txtPPL.Location = New System.Drawing.Point(214, 84)
        Me.txtPPL.Name = "txtPPL"
        Me.txtPPL.Size = New System.Drawing.Size(85, 20)
        Me.txtPPL.TabIndex = 6
        '
        'txtOPCH
        '
        Me.txtOPCH.Border.Class = "TextBoxBorder"
        Me.txtOPCH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCH, True)
        Me.txtOPCH.Location = New System.Drawing.Point(396, 136)
        Me.txtOPCH.Name = "txtOPCH"
        Me.txtOPCH.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCH.TabIndex = 14
        '
        'txtPPM
        '
        Me.txtPPM.Border.Class = "TextBoxBorder"
        Me.txtPPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPPM, True)
        Me.txtPPM.Location = New System.Drawing.Point(305, 84)
        Me.txtPPM.Name = "txtPPM"
        Me.txtPPM.Size = New System.Drawing.Size(85, 20)
        Me.txtPPM.TabIndex = 7
        '
        'txtOPCM
        '
        Me.txtOPCM.Border.Class = "TextBoxBorder"
        Me.txtOPCM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCM, True)
        Me.txtOPCM.Location = New System.Drawing.Point(305, 136)
        Me.txtOPCM.Name = "txtOPCM"
        Me.txtOPCM.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCM.TabIndex = 13
        '
        'txtPPH
        '
        Me.txtPPH.Border.Class = "TextBoxBorder"
        Me.txtPPH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPPH, True)
        Me.txtPPH.Location = New System.Drawing.Point(396, 84)
        Me.txtPPH.Name = "txtPPH"
        Me.txtPPH.Size = New System.Drawing.Size(85, 20)
        Me.txtPPH.TabIndex = 8
        '
        'txtOPCL
        '
        Me.txtOPCL.Border.Class = "TextBoxBorder"
        Me.txtOPCL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtOPCL, True)
        Me.txtOPCL.Location = New System.Drawing.Point(214, 136)
        Me.txtOPCL.Name = "txtOPCL"
        Me.txtOPCL.Size = New System.Drawing.Size(85, 20)
        Me.txtOPCL.TabIndex = 12
        '
        'txtFOCL
        '
        Me.txtFOCL.Border.Class = "TextBoxBorder"
        Me.txtFOCL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCL, True)
        Me.txtFOCL.Location = New System.Drawing.Point(214, 110)
        Me.txtFOCL.Name = "txtFOCL"
        Me.txtFOCL.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCL.TabIndex = 9
        '
        'txtFOCH
        '
        Me.txtFOCH.Border.Class = "TextBoxBorder"
        Me.txtFOCH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCH, True)
        Me.txtFOCH.Location = New System.Drawing.Point(396, 110)
        Me.txtFOCH.Name = "txtFOCH"
        Me.txtFOCH.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCH.TabIndex = 11
        '
        'txtFOCM
        '
        Me.txtFOCM.Border.Class = "TextBoxBorder"
        Me.txtFOCM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFOCM, True)
        Me.txtFOCM.Location = New System.Drawing.Point(305, 110)
        Me.txtFOCM.Name = "txtFOCM"
        Me.txtFOCM.Size = New System.Drawing.Size(85, 20)
        Me.txtFOCM.TabIndex = 10
        '
        'txtCWAT
        '
        Me.txtCWAT.Border.Class = "TextBoxBorder"
        Me.txtCWAT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCWAT, True)
        Me.txtCWAT.Location = New System.Drawing.Point(276, 34)
        Me.txtCWAT.Name = "txtCWAT"
        Me.txtCWAT.Size = New System.Drawing.Size(85, 20)
        Me.txtCWAT.TabIndex = 1
        '
        'txtCWCAP
        '
        Me.txtCWCAP.Border.Class = "TextBoxBorder"
        Me.txtCWCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCWCAP, True)
        Me.txtCWCAP.Location = New System.Drawing.Point(276, 60)
        Me.txtCWCAP.Name = "txtCWCAP"
        Me.txtCWCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtCWCAP.TabIndex = 2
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
        'txtWTCOST
        '
        Me.txtWTCOST.Border.Class = "TextBoxBorder"
        Me.txtWTCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWTCOST, True)
        Me.txtWTCOST.Location = New System.Drawing.Point(276, 114)
        Me.txtWTCOST.Name = "txtWTCOST"
        Me.txtWTCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtWTCOST.TabIndex = 4
        '
        'txtWOCOST
        '
        Me.txtWOCOST.Border.Class = "TextBoxBorder"
        Me.txtWOCOST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWOCOST, True)
        Me.txtWOCOST.Location = New System.Drawing.Point(276, 87)
        Me.txtWOCOST.Name = "txtWOCOST"
        Me.txtWOCOST.Size = New System.Drawing.Size(85, 20)
        Me.txtWOCOST.TabIndex = 3
        '
        'txtCSCAP
        '
        Me.txtCSCAP.Border.Class = "TextBoxBorder"
        Me.txtCSCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCSCAP, True)
        Me.txtCSCAP.Location = New System.Drawing.Point(604, 61)
        Me.txtCSCAP.Name = "txtCSCAP"
        Me.txtCSCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtCSCAP.TabIndex = 6
        '
        'txtCCHM
        '
        Me.txtCCHM.Border.Class = "TextBoxBorder"
        Me.txtCCHM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCCHM, True)
        Me.txtCCHM.Location = New System.Drawing.Point(604, 34)
        Me.txtCCHM.Name = "txtCCHM"
        Me.txtCCHM.Size = New System.Drawing.Size(85, 20)
        Me.txtCCHM.TabIndex = 5
        '
        'txtWCAP
        '
        Me.txtWCAP.Border.Class = "TextBoxBorder"
        Me.txtWCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWCAP, True)
        Me.txtWCAP.Location = New System.Drawing.Point(240, 225)
        Me.txtWCAP.Name = "txtWCAP"
        Me.txtWCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtWCAP.TabIndex = 8
        '
        'txtUNCO
        '
        Me.txtUNCO.Border.Class = "TextBoxBorder"
        Me.txtUNCO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtUNCO, True)
        Me.txtUNCO.Location = New System.Drawing.Point(240, 199)
        Me.txtUNCO.Name = "txtUNCO"
        Me.txtUNCO.Size = New System.Drawing.Size(85, 20)
        Me.txtUNCO.TabIndex = 7
        Me.txtUNCO.Text = "0.001"
        '
        'txtESCWO
        '
        Me.txtESCWO.Border.Class = "TextBoxBorder"
        Me.txtESCWO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCWO, True)
        Me.txtESCWO.Location = New System.Drawing.Point(581, 198)
        Me.txtESCWO.Name = "txtESCWO"
        Me.txtESCWO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCWO.TabIndex = 16
        '
        'txtESCCI
        '
        Me.txtESCCI.Border.Class = "TextBoxBorder"
        Me.txtESCCI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCCI, True)
        Me.txtESCCI.Location = New System.Drawing.Point(581, 172)
        Me.txtESCCI.Name = "txtESCCI"
        Me.txtESCCI.Size = New System.Drawing.Size(85, 20)
        Me.txtESCCI.TabIndex = 15
        '
        'txtESCCT
        '
        Me.txtESCCT.Border.Class = "TextBoxBorder"
        Me.txtESCCT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCCT, True)
        Me.txtESCCT.Location = New System.Drawing.Point(581, 146)
        Me.txtESCCT.Name = "txtESCCT"
        Me.txtESCCT.Size = New System.Drawing.Size(85, 20)
        Me.txtESCCT.TabIndex = 14
        '
        'txtESCTR
        '
        Me.txtESCTR.Border.Class = "TextBoxBorder"
        Me.txtESCTR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCTR, True)
        Me.txtESCTR.Location = New System.Drawing.Point(581, 119)
        Me.txtESCTR.Name = "txtESCTR"
        Me.txtESCTR.Size = New System.Drawing.Size(85, 20)
        Me.txtESCTR.TabIndex = 13
        '
        'txtESCFO
        '
        Me.txtESCFO.Border.Class = "TextBoxBorder"
        Me.txtESCFO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCFO, True)
        Me.txtESCFO.Location = New System.Drawing.Point(581, 93)
        Me.txtESCFO.Name = "txtESCFO"
        Me.txtESCFO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCFO.TabIndex = 12
        '
        'txtESCPI
        '
        Me.txtESCPI.Border.Class = "TextBoxBorder"
        Me.txtESCPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCPI, True)
        Me.txtESCPI.Location = New System.Drawing.Point(581, 67)
        Me.txtESCPI.Name = "txtESCPI"
        Me.txtESCPI.Size = New System.Drawing.Size(85, 20)
        Me.txtESCPI.TabIndex = 11
        '
        'txtESCPG
        '
        Me.txtESCPG.Border.Class = "TextBoxBorder"
        Me.txtESCPG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCPG, True)
        Me.txtESCPG.Location = New System.Drawing.Point(581, 40)
        Me.txtESCPG.Name = "txtESCPG"
        Me.txtESCPG.Size = New System.Drawing.Size(85, 20)
        Me.txtESCPG.TabIndex = 10
        '
        'txtESCPO
        '
        Me.txtESCPO.Border.Class = "TextBoxBorder"
        Me.txtESCPO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtESCPO, True)
        Me.txtESCPO.Location = New System.Drawing.Point(581, 14)
        Me.txtESCPO.Name = "txtESCPO"
        Me.txtESCPO.Size = New System.Drawing.Size(85, 20)
        Me.txtESCPO.TabIndex = 9
        '
        'txtDTIM
        '
        Me.txtDTIM.Border.Class = "TextBoxBorder"
        Me.txtDTIM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDTIM, True)
        Me.txtDTIM.Location = New System.Drawing.Point(240, 173)
        Me.txtDTIM.Name = "txtDTIM"
        Me.txtDTIM.Size = New System.Drawing.Size(85, 20)
        Me.txtDTIM.TabIndex = 6
        '
        'txtXSTX
        '
        Me.txtXSTX.Border.Class = "TextBoxBorder"
        Me.txtXSTX.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXSTX, True)
        Me.txtXSTX.Location = New System.Drawing.Point(240, 147)
        Me.txtXSTX.Name = "txtXSTX"
        Me.txtXSTX.Size = New System.Drawing.Size(85, 20)
        Me.txtXSTX.TabIndex = 5
        '
        'txtXFIT
        '
        Me.txtXFIT.Border.Class = "TextBoxBorder"
        Me.txtXFIT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXFIT, True)
        Me.txtXFIT.Location = New System.Drawing.Point(240, 120)
        Me.txtXFIT.Name = "txtXFIT"
        Me.txtXFIT.Size = New System.Drawing.Size(85, 20)
        Me.txtXFIT.TabIndex = 4
        '
        'txtXSEV
        '
        Me.txtXSEV.Border.Class = "TextBoxBorder"
        Me.txtXSEV.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXSEV, True)
        Me.txtXSEV.Location = New System.Drawing.Point(240, 94)
        Me.txtXSEV.Name = "txtXSEV"
        Me.txtXSEV.Size = New System.Drawing.Size(85, 20)
        Me.txtXSEV.TabIndex = 3
        '
        'txtXROY
        '
        Me.txtXROY.Border.Class = "TextBoxBorder"
        Me.txtXROY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXROY, True)
        Me.txtXROY.Location = New System.Drawing.Point(240, 68)
        Me.txtXROY.Name = "txtXROY"
        Me.txtXROY.Size = New System.Drawing.Size(85, 20)
        Me.txtXROY.TabIndex = 2
        Me.txtXROY.Text = "0.125"
        '
        'txtXINF
        '
        Me.txtXINF.Border.Class = "TextBoxBorder"
        Me.txtXINF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXINF, True)
        Me.txtXINF.Location = New System.Drawing.Point(240, 41)
        Me.txtXINF.Name = "txtXINF"
        Me.txtXINF.Size = New System.Drawing.Size(85, 20)
        Me.txtXINF.TabIndex = 1
        '
        'txtXDR
        '
        Me.txtXDR.Border.Class = "TextBoxBorder"
        Me.txtXDR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtXDR, True)
        Me.txtXDR.Location = New System.Drawing.Point(240, 15)
        Me.txtXDR.Name = "txtXDR"
        Me.txtXDR.Size = New System.Drawing.Size(85, 20)
        Me.txtXDR.TabIndex = 0
        Me.txtXDR.Text = "0.1"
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
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003)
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
        Me.gridProfiles.Size = New System.Drawing.Size(700, 390)
        Me.gridProfiles.StyleInfo = resources.GetString("gridProfiles.StyleInfo")
        Me.gridProfiles.TabIndex = 15
        Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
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
        Me.mnuBar.Size = New System.Drawing.Size(732, 25)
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
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.cboIECON)
        Me.PanelEx1.Controls.Add(Me.lblEconomics)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.TabControl1)
        Me.PanelEx1.Controls.Add(Me.cboILIT)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.lblLithology)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.Controls.Add(Me.cboIAROPT)
        Me.PanelEx1.Controls.Add(Me.lblAREALCalc)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Controls.Add(Me.cboIOUT)
        Me.PanelEx1.Controls.Add(Me.lblRecoveryCalc)
        Me.PanelEx1.Controls.Add(Me.lblResults)
        Me.PanelEx1.Controls.Add(Me.cboIOPT)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(732, 690)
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
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(106, 652)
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
        'txtboxResults
        '
        Me.ContextMenuBar1.SetContextMenuEx(Me.txtboxResults, Me.ctmnuTable)
        Me.txtboxResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtboxResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtboxResults.Location = New System.Drawing.Point(1, 1)
        Me.txtboxResults.Name = "txtboxResults"
        Me.txtboxResults.Size = New System.Drawing.Size(702, 414)
        Me.txtboxResults.TabIndex = 2
        Me.txtboxResults.Text = ""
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
        Me.ChartPrediction.Location = New System.Drawing.Point(3, 3)
        Me.ChartPrediction.Name = "ChartPrediction"
        Me.ChartPrediction.Size = New System.Drawing.Size(696, 359)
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
        Me.gridEconomicResults.Size = New System.Drawing.Size(700, 390)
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
        Me.gridEconomicSummary.Size = New System.Drawing.Size(700, 390)
        Me.gridEconomicSummary.StyleInfo = resources.GetString("gridEconomicSummary.StyleInfo")
        Me.gridEconomicSummary.TabIndex = 17
        Me.gridEconomicSummary.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'chartEconomics
        '
        Me.chartEconomics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "Default"
        Me.chartEconomics.ChartAreas.Add(ChartArea1)
        Me.ContextMenuBar1.SetContextMenuEx(Me.chartEconomics, Me.ctmnuTable)
        Legend1.Name = "Default"
        Me.chartEconomics.Legends.Add(Legend1)
        Me.chartEconomics.Location = New System.Drawing.Point(4, 5)
        Me.chartEconomics.Name = "chartEconomics"
        Me.chartEconomics.Size = New System.Drawing.Size(694, 355)
        Me.chartEconomics.TabIndex = 177
        Me.chartEconomics.Text = "Chart1"
        Me.chartEconomics.Visible = False
        '
        'lblEconomics
        '
        Me.lblEconomics.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    End Sub
End Class
