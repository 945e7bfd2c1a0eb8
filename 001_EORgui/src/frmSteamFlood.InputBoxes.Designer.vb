Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        'txtEPSCI
        '
        Me.txtEPSCI.Size = New System.Drawing.Size(85, 20)
        Me.txtEPSCI.TabIndex = 358
        '
        'txtAKHA
        '
        TxtAKHA.AcceptsReturn = True
        TxtAKHA.AcceptsTab = True
        '
        '
        '
        Me.txtAKHA.Border.Class = "TextBoxBorder"
        Me.txtAKHA.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtAKHA, True)
        Me.txtAKHA.Location = New System.Drawing.Point(294, 101)
        Me.txtAKHA.Name = "txtAKHA"
        Me.txtAKHA.Size = New System.Drawing.Size(85, 20)
        Me.txtAKHA.TabIndex = 2
        '
        'txtEPSTO
        '
        TxtEPSTO.AcceptsReturn = True
        TxtEPSTO.AcceptsTab = True
        '
        '
        '
        Me.txtEPSTO.Border.Class = "TextBoxBorder"
        Me.txtEPSTO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtEPSTO, True)
        Me.txtEPSTO.Location = New System.Drawing.Point(294, 179)
        Me.txtEPSTO.Name = "txtEPSTO"
        Me.txtEPSTO.Size = New System.Drawing.Size(85, 20)
        Me.txtEPSTO.TabIndex = 357
        '
        'txtAKINS
        '
        TxtAKINS.AcceptsReturn = True
        TxtAKINS.AcceptsTab = True
        '
        '
        '
        Me.txtAKINS.Border.Class = "TextBoxBorder"
        Me.txtAKINS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtAKINS, True)
        Me.txtAKINS.Location = New System.Drawing.Point(294, 127)
        Me.txtAKINS.Name = "txtAKINS"
        Me.txtAKINS.Size = New System.Drawing.Size(85, 20)
        Me.txtAKINS.TabIndex = 3
        '
        'txtXCOEF
        '
        TxtXCOEF.AcceptsReturn = True
        TxtXCOEF.AcceptsTab = True
        '
        '
        '
        Me.txtXCOEF.Border.Class = "TextBoxBorder"
        Me.txtXCOEF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtXCOEF, True)
        Me.txtXCOEF.Location = New System.Drawing.Point(294, 153)
        Me.txtXCOEF.Name = "txtXCOEF"
        Me.txtXCOEF.Size = New System.Drawing.Size(85, 20)
        Me.txtXCOEF.TabIndex = 4
        '
        'txtGGRAD
        '
        TxtGGRAD.AcceptsReturn = True
        TxtGGRAD.AcceptsTab = True
        '
        '
        '
        Me.txtGGRAD.Border.Class = "TextBoxBorder"
        Me.txtGGRAD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtGGRAD, True)
        Me.txtGGRAD.Location = New System.Drawing.Point(644, 309)
        Me.txtGGRAD.Name = "txtGGRAD"
        Me.txtGGRAD.Size = New System.Drawing.Size(85, 20)
        Me.txtGGRAD.TabIndex = 19
        '
        'txtRH
        '
        TxtRH.AcceptsReturn = True
        TxtRH.AcceptsTab = True
        '
        '
        '
        Me.txtRH.Border.Class = "TextBoxBorder"
        Me.txtRH.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRH, True)
        Me.txtRH.Location = New System.Drawing.Point(644, 22)
        Me.txtRH.Name = "txtRH"
        Me.txtRH.Size = New System.Drawing.Size(85, 20)
        Me.txtRH.TabIndex = 8
        '
        'txtTEANN
        '
        TxtTEANN.AcceptsReturn = True
        TxtTEANN.AcceptsTab = True
        '
        '
        '
        Me.txtTEANN.Border.Class = "TextBoxBorder"
        Me.txtTEANN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtTEANN, True)
        Me.txtTEANN.Location = New System.Drawing.Point(644, 283)
        Me.txtTEANN.Name = "txtTEANN"
        Me.txtTEANN.Size = New System.Drawing.Size(85, 20)
        Me.txtTEANN.TabIndex = 18
        '
        'txtRCO
        '
        TxtRCO.AcceptsReturn = True
        TxtRCO.AcceptsTab = True
        '
        '
        '
        Me.txtRCO.Border.Class = "TextBoxBorder"
        Me.txtRCO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRCO, True)
        Me.txtRCO.Location = New System.Drawing.Point(644, 48)
        Me.txtRCO.Name = "txtRCO"
        Me.txtRCO.Size = New System.Drawing.Size(85, 20)
        Me.txtRCO.TabIndex = 9
        '
        'txtCAN
        '
        TxtCAN.AcceptsReturn = True
        TxtCAN.AcceptsTab = True
        '
        '
        '
        Me.txtCAN.Border.Class = "TextBoxBorder"
        Me.txtCAN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtCAN, True)
        Me.txtCAN.Location = New System.Drawing.Point(644, 257)
        Me.txtCAN.Name = "txtCAN"
        Me.txtCAN.Size = New System.Drawing.Size(85, 20)
        Me.txtCAN.TabIndex = 17
        '
        'txtRCI
        '
        TxtRCI.AcceptsReturn = True
        TxtRCI.AcceptsTab = True
        '
        '
        '
        Me.txtRCI.Border.Class = "TextBoxBorder"
        Me.txtRCI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRCI, True)
        Me.txtRCI.Location = New System.Drawing.Point(644, 74)
        Me.txtRCI.Name = "txtRCI"
        Me.txtRCI.Size = New System.Drawing.Size(85, 20)
        Me.txtRCI.TabIndex = 10
        '
        'txtUMUAN
        '
        TxtUMUAN.AcceptsReturn = True
        TxtUMUAN.AcceptsTab = True
        '
        '
        '
        Me.txtUMUAN.Border.Class = "TextBoxBorder"
        Me.txtUMUAN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtUMUAN, True)
        Me.txtUMUAN.Location = New System.Drawing.Point(644, 231)
        Me.txtUMUAN.Name = "txtUMUAN"
        Me.txtUMUAN.Size = New System.Drawing.Size(85, 20)
        Me.txtUMUAN.TabIndex = 16
        '
        'txtRINS
        '
        TxtRINS.AcceptsReturn = True
        TxtRINS.AcceptsTab = True
        '
        '
        '
        Me.txtRINS.Border.Class = "TextBoxBorder"
        Me.txtRINS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRINS, True)
        Me.txtRINS.Location = New System.Drawing.Point(644, 100)
        Me.txtRINS.Name = "txtRINS"
        Me.txtRINS.Size = New System.Drawing.Size(85, 20)
        Me.txtRINS.TabIndex = 11
        '
        'txtRHOAN
        '
        TxtRHOAN.AcceptsReturn = True
        TxtRHOAN.AcceptsTab = True
        '
        '
        '
        Me.txtRHOAN.Border.Class = "TextBoxBorder"
        Me.txtRHOAN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRHOAN, True)
        Me.txtRHOAN.Location = New System.Drawing.Point(644, 205)
        Me.txtRHOAN.Name = "txtRHOAN"
        Me.txtRHOAN.Size = New System.Drawing.Size(85, 20)
        Me.txtRHOAN.TabIndex = 15
        '
        'txtRTO
        '
        TxtRTO.AcceptsReturn = True
        TxtRTO.AcceptsTab = True
        '
        '
        '
        Me.txtRTO.Border.Class = "TextBoxBorder"
        Me.txtRTO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRTO, True)
        Me.txtRTO.Location = New System.Drawing.Point(644, 126)
        Me.txtRTO.Name = "txtRTO"
        Me.txtRTO.Size = New System.Drawing.Size(85, 20)
        Me.txtRTO.TabIndex = 12
        '
        'txtEPSR
        '
        TxtEPSR.AcceptsReturn = True
        TxtEPSR.AcceptsTab = True
        '
        '
        '
        Me.txtEPSR.Border.Class = "TextBoxBorder"
        Me.txtEPSR.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtEPSR, True)
        Me.txtEPSR.Location = New System.Drawing.Point(644, 179)
        Me.txtEPSR.Name = "txtEPSR"
        Me.txtEPSR.Size = New System.Drawing.Size(85, 20)
        Me.txtEPSR.TabIndex = 14
        '
        'txtRTI
        '
        TxtRTI.AcceptsReturn = True
        TxtRTI.AcceptsTab = True
        '
        '
        '
        Me.txtRTI.Border.Class = "TextBoxBorder"
        Me.txtRTI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRTI, True)
        Me.txtRTI.Location = New System.Drawing.Point(644, 152)
        Me.txtRTI.Name = "txtRTI"
        Me.txtRTI.Size = New System.Drawing.Size(85, 20)
        Me.txtRTI.TabIndex = 13
        '
        'cboNSURF
        '
        Me.cboNSURF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboNSURF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboNSURF, True)
        Me.cboNSURF.ItemHeight = 14
        Me.cboNSURF.Location = New System.Drawing.Point(675, 17)
        Me.cboNSURF.Name = "cboNSURF"
        Me.cboNSURF.Size = New System.Drawing.Size(51, 20)
        Me.cboNSURF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboNSURF.TabIndex = 9
        '
        'txtDELPC
        '
        TxtDELPC.AcceptsReturn = True
        TxtDELPC.AcceptsTab = True
        '
        '
        '
        Me.txtDELPC.Border.Class = "TextBoxBorder"
        Me.txtDELPC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtDELPC, True)
        Me.txtDELPC.Location = New System.Drawing.Point(261, 97)
        Me.txtDELPC.Name = "txtDELPC"
        Me.txtDELPC.Size = New System.Drawing.Size(85, 20)
        Me.txtDELPC.TabIndex = 3
        '
        'cboITYPE
        '
        Me.cboITYPE.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboITYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboITYPE, True)
        Me.cboITYPE.ItemHeight = 14
        Me.cboITYPE.Location = New System.Drawing.Point(261, 17)
        Me.cboITYPE.Name = "cboITYPE"
        Me.cboITYPE.Size = New System.Drawing.Size(202, 20)
        Me.cboITYPE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboITYPE.TabIndex = 0
        '
        'cboDELPC
        '
        Me.cboDELPC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboDELPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboDELPC, True)
        Me.cboDELPC.ItemHeight = 14
        Me.cboDELPC.Location = New System.Drawing.Point(261, 71)
        Me.cboDELPC.Name = "cboDELPC"
        Me.cboDELPC.Size = New System.Drawing.Size(202, 20)
        Me.cboDELPC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboDELPC.TabIndex = 2
        '
        'cboIPSUR
        '
        Me.cboIPSUR.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIPSUR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIPSUR, True)
        Me.cboIPSUR.ItemHeight = 14
        Me.cboIPSUR.Location = New System.Drawing.Point(261, 44)
        Me.cboIPSUR.Name = "cboIPSUR"
        Me.cboIPSUR.Size = New System.Drawing.Size(202, 20)
        Me.cboIPSUR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIPSUR.TabIndex = 1
        '
        'txtRSURI
        '
        TxtRSURI.AcceptsReturn = True
        TxtRSURI.AcceptsTab = True
        '
        '
        '
        Me.txtRSURI.Border.Class = "TextBoxBorder"
        Me.txtRSURI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRSURI, True)
        Me.txtRSURI.Location = New System.Drawing.Point(261, 123)
        Me.txtRSURI.Name = "txtRSURI"
        Me.txtRSURI.Size = New System.Drawing.Size(85, 20)
        Me.txtRSURI.TabIndex = 4
        '
        'txtBEAND
        '
        TxtBEAND.AcceptsReturn = True
        TxtBEAND.AcceptsTab = True
        '
        '
        '
        Me.txtBEAND.Border.Class = "TextBoxBorder"
        Me.txtBEAND.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtBEAND, True)
        Me.txtBEAND.Location = New System.Drawing.Point(261, 227)
        Me.txtBEAND.Name = "txtBEAND"
        Me.txtBEAND.Size = New System.Drawing.Size(85, 20)
        Me.txtBEAND.TabIndex = 8
        '
        'txtEPSC
        '
        TxtEPSC.AcceptsReturn = True
        TxtEPSC.AcceptsTab = True
        '
        '
        '
        Me.txtEPSC.Border.Class = "TextBoxBorder"
        Me.txtEPSC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtEPSC, True)
        Me.txtEPSC.Location = New System.Drawing.Point(261, 149)
        Me.txtEPSC.Name = "txtEPSC"
        Me.txtEPSC.Size = New System.Drawing.Size(85, 20)
        Me.txtEPSC.TabIndex = 5
        '
        'txtTGRG1
        '
        TxtTGRG1.AcceptsReturn = True
        TxtTGRG1.AcceptsTab = True
        '
        '
        '
        Me.txtTGRG1.Border.Class = "TextBoxBorder"
        Me.txtTGRG1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtTGRG1, True)
        Me.txtTGRG1.Location = New System.Drawing.Point(261, 201)
        Me.txtTGRG1.Name = "txtTGRG1"
        Me.txtTGRG1.Size = New System.Drawing.Size(85, 20)
        Me.txtTGRG1.TabIndex = 7
        '
        'txtUSURF
        '
        TxtUSURF.AcceptsReturn = True
        TxtUSURF.AcceptsTab = True
        '
        '
        '
        Me.txtUSURF.Border.Class = "TextBoxBorder"
        Me.txtUSURF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtUSURF, True)
        Me.txtUSURF.Location = New System.Drawing.Point(261, 175)
        Me.txtUSURF.Name = "txtUSURF"
        Me.txtUSURF.Size = New System.Drawing.Size(85, 20)
        Me.txtUSURF.TabIndex = 6
        '
        'txtSWR4
        '
        '
        '
        '
        Me.txtSWR4.Border.Class = "TextBoxBorder"
        Me.txtSWR4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtSWR4, True)
        Me.txtSWR4.Location = New System.Drawing.Point(646, 149)
        Me.txtSWR4.Name = "txtSWR4"
        Me.txtSWR4.Size = New System.Drawing.Size(85, 20)
        Me.txtSWR4.TabIndex = 13
        '
        'txtAPI
        '
        '
        '
        '
        Me.txtAPI.Border.Class = "TextBoxBorder"
        Me.txtAPI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtAPI, True)
        Me.txtAPI.Location = New System.Drawing.Point(250, 6)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(85, 20)
        Me.txtAPI.TabIndex = 2
        '
        'txtSOR3
        '
        '
        '
        '
        Me.txtSOR3.Border.Class = "TextBoxBorder"
        Me.txtSOR3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtSOR3, True)
        Me.txtSOR3.Location = New System.Drawing.Point(646, 46)
        Me.txtSOR3.Name = "txtSOR3"
        Me.txtSOR3.Size = New System.Drawing.Size(85, 20)
        Me.txtSOR3.TabIndex = 9
        '
        'txtSGW
        '
        txtSGW.AcceptsReturn = True
        Me.txtSGW.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSGW.Border.Class = "TextBoxBorder"
        Me.txtSGW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSGW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSGW.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSGW, True)
        Me.txtSGW.Location = New System.Drawing.Point(285, 122)
        Me.txtSGW.MaxLength = 0
        Me.txtSGW.Name = "txtSGW"
        Me.txtSGW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSGW.Size = New System.Drawing.Size(85, 20)
        Me.txtSGW.TabIndex = 3
        '
        'txtSWR3
        '
        '
        '
        '
        Me.txtSWR3.Border.Class = "TextBoxBorder"
        Me.txtSWR3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtSWR3, True)
        Me.txtSWR3.Location = New System.Drawing.Point(646, 124)
        Me.txtSWR3.Name = "txtSWR3"
        Me.txtSWR3.Size = New System.Drawing.Size(85, 20)
        Me.txtSWR3.TabIndex = 12
        '
        'txtSGG
        '
        txtSGG.AcceptsReturn = True
        Me.txtSGG.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSGG.Border.Class = "TextBoxBorder"
        Me.txtSGG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSGG.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSGG.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSGG, True)
        Me.txtSGG.Location = New System.Drawing.Point(285, 148)
        Me.txtSGG.MaxLength = 0
        Me.txtSGG.Name = "txtSGG"
        Me.txtSGG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSGG.Size = New System.Drawing.Size(85, 20)
        Me.txtSGG.TabIndex = 4
        '
        'txtSOR1
        '
        '
        '
        '
        Me.txtSOR1.Border.Class = "TextBoxBorder"
        Me.txtSOR1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtSOR1, True)
        Me.txtSOR1.Location = New System.Drawing.Point(646, 20)
        Me.txtSOR1.Name = "txtSOR1"
        Me.txtSOR1.Size = New System.Drawing.Size(85, 20)
        Me.txtSOR1.TabIndex = 8
        '
        'txtRHO1
        '
        '
        '
        '
        Me.txtRHO1.Border.Class = "TextBoxBorder"
        Me.txtRHO1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRHO1, True)
        Me.txtRHO1.Location = New System.Drawing.Point(285, 70)
        Me.txtRHO1.Name = "txtRHO1"
        Me.txtRHO1.Size = New System.Drawing.Size(85, 20)
        Me.txtRHO1.TabIndex = 0
        '
        'txtSWR1
        '
        txtSWR1.AcceptsReturn = True
        Me.txtSWR1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSWR1.Border.Class = "TextBoxBorder"
        Me.txtSWR1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSWR1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSWR1.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSWR1, True)
        Me.txtSWR1.Location = New System.Drawing.Point(646, 98)
        Me.txtSWR1.MaxLength = 0
        Me.txtSWR1.Name = "txtSWR1"
        Me.txtSWR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSWR1.Size = New System.Drawing.Size(85, 20)
        Me.txtSWR1.TabIndex = 11
        '
        'txtVIS1
        '
        '
        '
        '
        Me.txtVIS1.Border.Class = "TextBoxBorder"
        Me.txtVIS1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtVIS1, True)
        Me.txtVIS1.Location = New System.Drawing.Point(285, 174)
        Me.txtVIS1.Name = "txtVIS1"
        Me.txtVIS1.Size = New System.Drawing.Size(85, 20)
        Me.txtVIS1.TabIndex = 5
        '
        'txtSOR4
        '
        txtSOR4.AcceptsReturn = True
        Me.txtSOR4.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSOR4.Border.Class = "TextBoxBorder"
        Me.txtSOR4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSOR4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSOR4.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSOR4, True)
        Me.txtSOR4.Location = New System.Drawing.Point(646, 72)
        Me.txtSOR4.MaxLength = 0
        Me.txtSOR4.Name = "txtSOR4"
        Me.txtSOR4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSOR4.Size = New System.Drawing.Size(85, 20)
        Me.txtSOR4.TabIndex = 10
        '
        'txtRS
        '
        txtRS.AcceptsReturn = True
        Me.txtRS.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtRS.Border.Class = "TextBoxBorder"
        Me.txtRS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRS.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtRS, True)
        Me.txtRS.Location = New System.Drawing.Point(646, 304)
        Me.txtRS.MaxLength = 0
        Me.txtRS.Name = "txtRS"
        Me.txtRS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRS.Size = New System.Drawing.Size(85, 20)
        Me.txtRS.TabIndex = 18
        '
        'txtRHO4
        '
        '
        '
        '
        Me.txtRHO4.Border.Class = "TextBoxBorder"
        Me.txtRHO4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtRHO4, True)
        Me.txtRHO4.Location = New System.Drawing.Point(285, 96)
        Me.txtRHO4.Name = "txtRHO4"
        Me.txtRHO4.Size = New System.Drawing.Size(85, 20)
        Me.txtRHO4.TabIndex = 1
        '
        'txtSST
        '
        txtSST.AcceptsReturn = True
        Me.txtSST.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSST.Border.Class = "TextBoxBorder"
        Me.txtSST.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSST.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSST.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSST, True)
        Me.txtSST.Location = New System.Drawing.Point(646, 278)
        Me.txtSST.MaxLength = 0
        Me.txtSST.Name = "txtSST"
        Me.txtSST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSST.Size = New System.Drawing.Size(85, 20)
        Me.txtSST.TabIndex = 17
        '
        'txtVISA
        '
        '
        '
        '
        Me.txtVISA.Border.Class = "TextBoxBorder"
        Me.txtVISA.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtVISA, True)
        Me.txtVISA.Location = New System.Drawing.Point(285, 200)
        Me.txtVISA.Name = "txtVISA"
        Me.txtVISA.Size = New System.Drawing.Size(85, 20)
        Me.txtVISA.TabIndex = 6
        '
        'txtSWI
        '
        txtSWI.AcceptsReturn = True
        Me.txtSWI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSWI.Border.Class = "TextBoxBorder"
        Me.txtSWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSWI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSWI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSWI, True)
        Me.txtSWI.Location = New System.Drawing.Point(646, 252)
        Me.txtSWI.MaxLength = 0
        Me.txtSWI.Name = "txtSWI"
        Me.txtSWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSWI.Size = New System.Drawing.Size(85, 20)
        Me.txtSWI.TabIndex = 16
        '
        'txtHCAPW
        '
        '
        '
        '
        Me.txtHCAPW.Border.Class = "TextBoxBorder"
        Me.txtHCAPW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtHCAPW, True)
        Me.txtHCAPW.Location = New System.Drawing.Point(285, 252)
        Me.txtHCAPW.Name = "txtHCAPW"
        Me.txtHCAPW.Size = New System.Drawing.Size(85, 20)
        Me.txtHCAPW.TabIndex = 8
        '
        'txtSGI
        '
        txtSGI.AcceptsReturn = True
        Me.txtSGI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSGI.Border.Class = "TextBoxBorder"
        Me.txtSGI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSGI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSGI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSGI, True)
        Me.txtSGI.Location = New System.Drawing.Point(646, 226)
        Me.txtSGI.MaxLength = 0
        Me.txtSGI.Name = "txtSGI"
        Me.txtSGI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSGI.Size = New System.Drawing.Size(85, 20)
        Me.txtSGI.TabIndex = 15
        '
        'txtHCAPO
        '
        '
        '
        '
        Me.txtHCAPO.Border.Class = "TextBoxBorder"
        Me.txtHCAPO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Highlighter1.SetHighlightOnFocus(Me.txtHCAPO, True)
        Me.txtHCAPO.Location = New System.Drawing.Point(285, 226)
        Me.txtHCAPO.Name = "txtHCAPO"
        Me.txtHCAPO.Size = New System.Drawing.Size(85, 20)
        Me.txtHCAPO.TabIndex = 7
        '
        'txtSOI
        '
        txtSOI.AcceptsReturn = True
        Me.txtSOI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtSOI.Border.Class = "TextBoxBorder"
        Me.txtSOI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSOI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSOI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtSOI, True)
        Me.txtSOI.Location = New System.Drawing.Point(646, 201)
        Me.txtSOI.MaxLength = 0
        Me.txtSOI.Name = "txtSOI"
        Me.txtSOI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSOI.Size = New System.Drawing.Size(85, 20)
        Me.txtSOI.TabIndex = 14
        '
        'txtKRWROI
        '
        txtKRWROI.AcceptsReturn = True
        Me.txtKRWROI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKRWROI.Border.Class = "TextBoxBorder"
        Me.txtKRWROI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKRWROI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKRWROI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKRWROI, True)
        Me.txtKRWROI.Location = New System.Drawing.Point(284, 15)
        Me.txtKRWROI.MaxLength = 0
        Me.txtKRWROI.Name = "txtKRWROI"
        Me.txtKRWROI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKRWROI.Size = New System.Drawing.Size(85, 20)
        Me.txtKRWROI.TabIndex = 0
        '
        'txtNG
        '
        txtNG.AcceptsReturn = True
        Me.txtNG.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNG.Border.Class = "TextBoxBorder"
        Me.txtNG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNG.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNG.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtNG, True)
        Me.txtNG.Location = New System.Drawing.Point(644, 118)
        Me.txtNG.MaxLength = 0
        Me.txtNG.Name = "txtNG"
        Me.txtNG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNG.Size = New System.Drawing.Size(85, 20)
        Me.txtNG.TabIndex = 10
        '
        'txtKROCWI
        '
        txtKROCWI.AcceptsReturn = True
        Me.txtKROCWI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKROCWI.Border.Class = "TextBoxBorder"
        Me.txtKROCWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKROCWI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKROCWI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKROCWI, True)
        Me.txtKROCWI.Location = New System.Drawing.Point(284, 41)
        Me.txtKROCWI.MaxLength = 0
        Me.txtKROCWI.Name = "txtKROCWI"
        Me.txtKROCWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKROCWI.Size = New System.Drawing.Size(85, 20)
        Me.txtKROCWI.TabIndex = 1
        '
        'txtNOG
        '
        txtNOG.AcceptsReturn = True
        Me.txtNOG.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNOG.Border.Class = "TextBoxBorder"
        Me.txtNOG.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNOG.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNOG.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtNOG, True)
        Me.txtNOG.Location = New System.Drawing.Point(644, 94)
        Me.txtNOG.MaxLength = 0
        Me.txtNOG.Name = "txtNOG"
        Me.txtNOG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNOG.Size = New System.Drawing.Size(85, 20)
        Me.txtNOG.TabIndex = 9
        '
        'txtKRGROI
        '
        txtKRGROI.AcceptsReturn = True
        Me.txtKRGROI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKRGROI.Border.Class = "TextBoxBorder"
        Me.txtKRGROI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKRGROI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKRGROI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKRGROI, True)
        Me.txtKRGROI.Location = New System.Drawing.Point(284, 67)
        Me.txtKRGROI.MaxLength = 0
        Me.txtKRGROI.Name = "txtKRGROI"
        Me.txtKRGROI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKRGROI.Size = New System.Drawing.Size(85, 20)
        Me.txtKRGROI.TabIndex = 2
        '
        'txtNOW
        '
        txtNOW.AcceptsReturn = True
        Me.txtNOW.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNOW.Border.Class = "TextBoxBorder"
        Me.txtNOW.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNOW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNOW.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtNOW, True)
        Me.txtNOW.Location = New System.Drawing.Point(644, 68)
        Me.txtNOW.MaxLength = 0
        Me.txtNOW.Name = "txtNOW"
        Me.txtNOW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNOW.Size = New System.Drawing.Size(85, 20)
        Me.txtNOW.TabIndex = 8
        '
        'txtKRWROT
        '
        txtKRWROT.AcceptsReturn = True
        Me.txtKRWROT.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKRWROT.Border.Class = "TextBoxBorder"
        Me.txtKRWROT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKRWROT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKRWROT.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKRWROT, True)
        Me.txtKRWROT.Location = New System.Drawing.Point(284, 93)
        Me.txtKRWROT.MaxLength = 0
        Me.txtKRWROT.Name = "txtKRWROT"
        Me.txtKRWROT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKRWROT.Size = New System.Drawing.Size(85, 20)
        Me.txtKRWROT.TabIndex = 3
        '
        'txtNWP
        '
        txtNWP.AcceptsReturn = True
        Me.txtNWP.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNWP.Border.Class = "TextBoxBorder"
        Me.txtNWP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNWP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNWP.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtNWP, True)
        Me.txtNWP.Location = New System.Drawing.Point(644, 41)
        Me.txtNWP.MaxLength = 0
        Me.txtNWP.Name = "txtNWP"
        Me.txtNWP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNWP.Size = New System.Drawing.Size(85, 20)
        Me.txtNWP.TabIndex = 7
        '
        'txtKROCWT
        '
        txtKROCWT.AcceptsReturn = True
        Me.txtKROCWT.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKROCWT.Border.Class = "TextBoxBorder"
        Me.txtKROCWT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKROCWT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKROCWT.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKROCWT, True)
        Me.txtKROCWT.Location = New System.Drawing.Point(284, 119)
        Me.txtKROCWT.MaxLength = 0
        Me.txtKROCWT.Name = "txtKROCWT"
        Me.txtKROCWT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKROCWT.Size = New System.Drawing.Size(85, 20)
        Me.txtKROCWT.TabIndex = 4
        '
        'txtNWI
        '
        txtNWI.AcceptsReturn = True
        Me.txtNWI.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtNWI.Border.Class = "TextBoxBorder"
        Me.txtNWI.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNWI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNWI.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtNWI, True)
        Me.txtNWI.Location = New System.Drawing.Point(644, 15)
        Me.txtNWI.MaxLength = 0
        Me.txtNWI.Name = "txtNWI"
        Me.txtNWI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNWI.Size = New System.Drawing.Size(85, 20)
        Me.txtNWI.TabIndex = 6
        '
        'txtKRGROT
        '
        txtKRGROT.AcceptsReturn = True
        Me.txtKRGROT.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtKRGROT.Border.Class = "TextBoxBorder"
        Me.txtKRGROT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKRGROT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKRGROT.ForeColor = System.Drawing.SystemColors.WindowText
        Highlighter1.SetHighlightOnFocus(Me.txtKRGROT, True)
        Me.txtKRGROT.Location = New System.Drawing.Point(284, 145)
        Me.txtKRGROT.MaxLength = 0
        Me.txtKRGROT.Name = "txtKRGROT"
        Me.txtKRGROT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKRGROT.Size = New System.Drawing.Size(85, 20)
        Me.txtKRGROT.TabIndex = 5
        '
        'cboIRES
        '
        Me.cboIRES.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIRES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIRES, True)
        Me.cboIRES.ItemHeight = 14
        Me.cboIRES.Location = New System.Drawing.Point(204, 164)
        Me.cboIRES.Name = "cboIRES"
        Me.cboIRES.Size = New System.Drawing.Size(555, 20)
        Me.cboIRES.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIRES.TabIndex = 6
        '
        'cboIWRIT
        '
        Me.cboIWRIT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIWRIT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIWRIT, True)
        Me.cboIWRIT.ItemHeight = 14
        Me.cboIWRIT.Location = New System.Drawing.Point(204, 89)
        Me.cboIWRIT.Name = "cboIWRIT"
        Me.cboIWRIT.Size = New System.Drawing.Size(555, 20)
        Me.cboIWRIT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIWRIT.TabIndex = 3
        '
        'cboIHTX
        '
        Me.cboIHTX.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboIHTX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Highlighter1.SetHighlightOnFocus(Me.cboIHTX, True)
        Me.cboIHTX.ItemHeight = 14
        Me.cboIHTX.Location = New System.Drawing.Point(204, 139)
        Me.cboIHTX.Name = "cboIHTX"
        Me.cboIHTX.Size = New System.Drawing.Size(555, 20)
        Me.cboIHTX.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cboIHTX.TabIndex = 5
        '
        'txtTitle
        '
        TxtTitle.AcceptsReturn = True
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtTitle.Border.Class = "TextBoxBorder"
        Me.txtTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
    End Sub
 
End Class
