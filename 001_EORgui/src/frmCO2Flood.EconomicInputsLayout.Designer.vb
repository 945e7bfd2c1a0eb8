Partial Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCO2Flood))
        'cboIECON
        '
        Me.cboIECON.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIECON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIECON.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIECON, True)
        Me.cboIECON.ItemHeight = 14
        Me.cboIECON.Location = New System.Drawing.Point(192, 115)
        Me.cboIECON.Name = "cboIECON"
        Me.cboIECON.Size = New System.Drawing.Size(530, 20)
        Me.cboIECON.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIECON.TabIndex = 177
        '
        'txtIYCS
        '
        Me.txtIYCS.Border.Class = "TextBoxBorder"
        Me.txtIYCS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtIYCS, True)
        Me.txtIYCS.Location = New System.Drawing.Point(247, 146)
        Me.txtIYCS.Name = "txtIYCS"
        Me.txtIYCS.Size = New System.Drawing.Size(85, 20)
        Me.txtIYCS.TabIndex = 6
        Me.txtIYCS.Text = "1"
        '
        'txtIYPL
        '
        Me.txtIYPL.Border.Class = "TextBoxBorder"
        Me.txtIYPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtIYPL, True)
        Me.txtIYPL.Location = New System.Drawing.Point(247, 120)
        Me.txtIYPL.Name = "txtIYPL"
        Me.txtIYPL.Size = New System.Drawing.Size(85, 20)
        Me.txtIYPL.TabIndex = 5
        Me.txtIYPL.Text = "1"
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
        'cboIDISC
        '
        Me.cboIDISC.DisplayMember = "Text"
        Me.cboIDISC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIDISC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIDISC.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIDISC, True)
        Me.cboIDISC.ItemHeight = 14
        Me.cboIDISC.Location = New System.Drawing.Point(247, 40)
        Me.cboIDISC.Name = "cboIDISC"
        Me.cboIDISC.Size = New System.Drawing.Size(247, 20)
        Me.cboIDISC.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIDISC.TabIndex = 1
        '
        'cboIPLIF
        '
        Me.cboIPLIF.DisplayMember = "Text"
        Me.cboIPLIF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIPLIF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIPLIF.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIPLIF, True)
        Me.cboIPLIF.ItemHeight = 14
        Me.cboIPLIF.Location = New System.Drawing.Point(247, 68)
        Me.cboIPLIF.Name = "cboIPLIF"
        Me.cboIPLIF.Size = New System.Drawing.Size(247, 20)
        Me.cboIPLIF.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIPLIF.TabIndex = 2
        '
        'cboIDEBT
        '
        Me.cboIDEBT.DisplayMember = "Text"
        Me.cboIDEBT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIDEBT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIDEBT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboIDEBT, True)
        Me.cboIDEBT.ItemHeight = 14
        Me.cboIDEBT.Location = New System.Drawing.Point(247, 94)
        Me.cboIDEBT.Name = "cboIDEBT"
        Me.cboIDEBT.Size = New System.Drawing.Size(247, 20)
        Me.cboIDEBT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cboIDEBT.TabIndex = 3
        Me.cboIDEBT.Visible = False
        '
        'txtPCTDBT
        '
        Me.txtPCTDBT.Border.Class = "TextBoxBorder"
        Me.txtPCTDBT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPCTDBT, True)
        Me.txtPCTDBT.Location = New System.Drawing.Point(179, 9)
        Me.txtPCTDBT.Name = "txtPCTDBT"
        Me.txtPCTDBT.Size = New System.Drawing.Size(85, 20)
        Me.txtPCTDBT.TabIndex = 0
        Me.txtPCTDBT.Text = "20"
        '
        'txtDBTINT
        '
        Me.txtDBTINT.Border.Class = "TextBoxBorder"
        Me.txtDBTINT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDBTINT, True)
        Me.txtDBTINT.Location = New System.Drawing.Point(179, 35)
        Me.txtDBTINT.Name = "txtDBTINT"
        Me.txtDBTINT.Size = New System.Drawing.Size(85, 20)
        Me.txtDBTINT.TabIndex = 1
        Me.txtDBTINT.Text = "15"
        '
        'txtNYRRPY
        '
        Me.txtNYRRPY.Border.Class = "TextBoxBorder"
        Me.txtNYRRPY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNYRRPY, True)
        Me.txtNYRRPY.Location = New System.Drawing.Point(179, 61)
        Me.txtNYRRPY.Name = "txtNYRRPY"
        Me.txtNYRRPY.Size = New System.Drawing.Size(85, 20)
        Me.txtNYRRPY.TabIndex = 2
        Me.txtNYRRPY.Text = "1"
        '
        'txtNYPAID
        '
        Me.txtNYPAID.Border.Class = "TextBoxBorder"
        Me.txtNYPAID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtNYPAID, True)
        Me.txtNYPAID.Location = New System.Drawing.Point(179, 87)
        Me.txtNYPAID.Name = "txtNYPAID"
        Me.txtNYPAID.Size = New System.Drawing.Size(85, 20)
        Me.txtNYPAID.TabIndex = 3
        Me.txtNYPAID.Text = "5"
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
        'txtCSEP
        '
        Me.txtCSEP.Border.Class = "TextBoxBorder"
        Me.txtCSEP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCSEP, True)
        Me.txtCSEP.Location = New System.Drawing.Point(276, 34)
        Me.txtCSEP.Name = "txtCSEP"
        Me.txtCSEP.Size = New System.Drawing.Size(85, 20)
        Me.txtCSEP.TabIndex = 1
        '
        'txtCSCAP
        '
        Me.txtCSCAP.Border.Class = "TextBoxBorder"
        Me.txtCSCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCSCAP, True)
        Me.txtCSCAP.Location = New System.Drawing.Point(276, 61)
        Me.txtCSCAP.Name = "txtCSCAP"
        Me.txtCSCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtCSCAP.TabIndex = 2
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
        'txtCPIPL
        '
        Me.txtCPIPL.Border.Class = "TextBoxBorder"
        Me.txtCPIPL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtCPIPL, True)
        Me.txtCPIPL.Location = New System.Drawing.Point(603, 8)
        Me.txtCPIPL.Name = "txtCPIPL"
        Me.txtCPIPL.Size = New System.Drawing.Size(85, 20)
        Me.txtCPIPL.TabIndex = 5
        '
        'txtPCAP
        '
        Me.txtPCAP.Border.Class = "TextBoxBorder"
        Me.txtPCAP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPCAP, True)
        Me.txtPCAP.Location = New System.Drawing.Point(603, 114)
        Me.txtPCAP.Name = "txtPCAP"
        Me.txtPCAP.Size = New System.Drawing.Size(85, 20)
        Me.txtPCAP.TabIndex = 9
        '
        'txtPFOC
        '
        Me.txtPFOC.Border.Class = "TextBoxBorder"
        Me.txtPFOC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPFOC, True)
        Me.txtPFOC.Location = New System.Drawing.Point(603, 87)
        Me.txtPFOC.Name = "txtPFOC"
        Me.txtPFOC.Size = New System.Drawing.Size(85, 20)
        Me.txtPFOC.TabIndex = 8
        '
        'txtPDPM
        '
        Me.txtPDPM.Border.Class = "TextBoxBorder"
        Me.txtPDPM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPDPM, True)
        Me.txtPDPM.Location = New System.Drawing.Point(603, 61)
        Me.txtPDPM.Name = "txtPDPM"
        Me.txtPDPM.Size = New System.Drawing.Size(85, 20)
        Me.txtPDPM.TabIndex = 7
        '
        'txtPIPEL
        '
        Me.txtPIPEL.Border.Class = "TextBoxBorder"
        Me.txtPIPEL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPIPEL, True)
        Me.txtPIPEL.Location = New System.Drawing.Point(603, 34)
        Me.txtPIPEL.Name = "txtPIPEL"
        Me.txtPIPEL.Size = New System.Drawing.Size(85, 20)
        Me.txtPIPEL.TabIndex = 6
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
        'txtPIH
        '
        Me.txtPIH.Border.Class = "TextBoxBorder"
        Me.txtPIH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPIH, True)
        Me.txtPIH.Location = New System.Drawing.Point(396, 84)
        Me.txtPIH.Name = "txtPIH"
        Me.txtPIH.Size = New System.Drawing.Size(85, 20)
        Me.txtPIH.TabIndex = 8
        '
        'txtPIM
        '
        Me.txtPIM.Border.Class = "TextBoxBorder"
        Me.txtPIM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPIM, True)
        Me.txtPIM.Location = New System.Drawing.Point(305, 84)
        Me.txtPIM.Name = "txtPIM"
        Me.txtPIM.Size = New System.Drawing.Size(85, 20)
        Me.txtPIM.TabIndex = 7
        '
        'txtPIL
        '
        Me.txtPIL.Border.Class = "TextBoxBorder"
        Me.txtPIL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPIL, True)
        Me.txtPIL.Location = New System.Drawing.Point(214, 84)
        Me.txtPIL.Name = "txtPIL"
        Me.txtPIL.Size = New System.Drawing.Size(85, 20)
        Me.txtPIL.TabIndex = 6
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
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(17, DevComponents.DotNetBar.eTooltipColor))
        '
        'lblNYRRPY
        '
        Me.lblNYRRPY.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNYRRPY.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNYRRPY.BackgroundStyle.PaddingBottom = 1
        Me.lblNYRRPY.BackgroundStyle.PaddingLeft = 1
        Me.lblNYRRPY.BackgroundStyle.PaddingRight = 1
        Me.lblNYRRPY.BackgroundStyle.PaddingTop = 1
        Me.lblNYRRPY.Location = New System.Drawing.Point(6, 61)
        Me.lblNYRRPY.Name = "lblNYRRPY"
        Me.lblNYRRPY.Size = New System.Drawing.Size(167, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.lblNYRRPY, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Number of years before Beginning Debt Repayment", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
        Me.lblNYRRPY.TabIndex = 169
        Me.lblNYRRPY.Text = "Years before Repayment Start"
        Me.lblNYRRPY.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'gridProfiles
        '
        Me.gridProfiles.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridProfiles.AutoClipboard = True
        Me.gridProfiles.ClipboardCopyMode = C1.Win.C1FlexGrid.ClipboardCopyModeEnum.DataOnly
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
        Me.gridProfiles.Size = New System.Drawing.Size(700, 385)
        Me.gridProfiles.StyleInfo = resources.GetString("gridProfiles.StyleInfo")
        Me.gridProfiles.TabIndex = 15
        Me.gridProfiles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'mnuBar
        '
        Me.mnuBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.mnuBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuBar.Images = Me.ImageList2
        Me.mnuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRecentFile, Me.btnOpen, Me.btnSave, Me.btnNew, Me.btnExample, Me.btnScreen, Me.btnExit})
        Me.mnuBar.Location = New System.Drawing.Point(0, 0)
        Me.mnuBar.Name = "mnuBar"
        Me.mnuBar.Size = New System.Drawing.Size(738, 25)
        Me.mnuBar.Stretch = True
        Me.mnuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.mnuBar.TabIndex = 5
        Me.mnuBar.TabStop = False
        Me.mnuBar.Text = "Bar1"
        '
        'btnRecentFile
        '
        Me.btnRecentFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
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
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.cboIECON)
        Me.PanelEx1.Controls.Add(Me.lblEconomics)
        Me.PanelEx1.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx1.Controls.Add(Me.TabMain)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnCalculate)
        Me.PanelEx1.Controls.Add(Me.lblTitle)
        Me.PanelEx1.Controls.Add(Me.cboISOL)
        Me.PanelEx1.Controls.Add(Me.lblSOLUBILITY)
        Me.PanelEx1.Controls.Add(Me.txtTitle)
        Me.PanelEx1.Controls.Add(Me.cboIOUT)
        Me.PanelEx1.Controls.Add(Me.lblRecoveryCalc)
        Me.PanelEx1.Controls.Add(Me.lblResults)
        Me.PanelEx1.Controls.Add(Me.cboIRES)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 25)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(738, 663)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 171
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
        Me.lblEconomics.Location = New System.Drawing.Point(16, 115)
        Me.lblEconomics.Name = "lblEconomics"
        Me.lblEconomics.Size = New System.Drawing.Size(170, 20)
        Me.lblEconomics.TabIndex = 178
        Me.lblEconomics.Text = "Economic Calculations ?"
        Me.lblEconomics.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuBar1.Images = Me.ImageList2
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ctmnuTable})
    End Sub

End Class
