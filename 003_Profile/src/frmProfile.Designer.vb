Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.HoverDelayMultiplier = 1
        '
        'txtFWQa
        '
        Me.txtFWQa.Border.Class = "TextBoxBorder"
        Me.txtFWQa.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWQa, True)
        Me.txtFWQa.Location = New System.Drawing.Point(174, 125)
        Me.txtFWQa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFWQa.Name = "txtFWQa"
        Me.txtFWQa.Size = New System.Drawing.Size(142, 20)
        Me.txtFWQa.TabIndex = 6
        '
        'txtFWDecline
        '
        Me.txtFWDecline.Border.Class = "TextBoxBorder"
        Me.txtFWDecline.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWDecline, True)
        Me.txtFWDecline.Location = New System.Drawing.Point(174, 95)
        Me.txtFWDecline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFWDecline.Name = "txtFWDecline"
        Me.txtFWDecline.Size = New System.Drawing.Size(142, 20)
        Me.txtFWDecline.TabIndex = 5
        '
        'txtFWYears
        '
        Me.txtFWYears.Border.Class = "TextBoxBorder"
        Me.txtFWYears.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWYears, True)
        Me.txtFWYears.Location = New System.Drawing.Point(174, 65)
        Me.txtFWYears.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFWYears.Name = "txtFWYears"
        Me.txtFWYears.Size = New System.Drawing.Size(142, 20)
        Me.txtFWYears.TabIndex = 4
        '
        'txtFWellQf
        '
        Me.txtFWellQf.Border.Class = "TextBoxBorder"
        Me.txtFWellQf.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWellQf, True)
        Me.txtFWellQf.Location = New System.Drawing.Point(326, 35)
        Me.txtFWellQf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFWellQf.Name = "txtFWellQf"
        Me.txtFWellQf.Size = New System.Drawing.Size(142, 20)
        Me.txtFWellQf.TabIndex = 3
        '
        'txtFWellQi
        '
        Me.txtFWellQi.Border.Class = "TextBoxBorder"
        Me.txtFWellQi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFWellQi, True)
        Me.txtFWellQi.Location = New System.Drawing.Point(174, 35)
        Me.txtFWellQi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFWellQi.Name = "txtFWellQi"
        Me.txtFWellQi.Size = New System.Drawing.Size(142, 20)
        Me.txtFWellQi.TabIndex = 2
        '
        'txtAband
        '
        Me.txtAband.Border.Class = "TextBoxBorder"
        Me.txtAband.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAband, True)
        Me.txtAband.Location = New System.Drawing.Point(575, 101)
        Me.txtAband.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAband.Name = "txtAband"
        Me.txtAband.Size = New System.Drawing.Size(142, 20)
        Me.txtAband.TabIndex = 8
        '
        'txtnfactor
        '
        Me.txtnfactor.Border.Class = "TextBoxBorder"
        Me.txtnfactor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtnfactor, True)
        Me.txtnfactor.Location = New System.Drawing.Point(725, 77)
        Me.txtnfactor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtnfactor.Name = "txtnfactor"
        Me.txtnfactor.Size = New System.Drawing.Size(142, 20)
        Me.txtnfactor.TabIndex = 7
        '
        'txtDecline
        '
        Me.txtDecline.Border.Class = "TextBoxBorder"
        Me.txtDecline.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtDecline, True)
        Me.txtDecline.Location = New System.Drawing.Point(575, 53)
        Me.txtDecline.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDecline.Name = "txtDecline"
        Me.txtDecline.Size = New System.Drawing.Size(142, 20)
        Me.txtDecline.TabIndex = 5
        '
        'txtSwing
        '
        Me.txtSwing.Border.Class = "TextBoxBorder"
        Me.txtSwing.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSwing, True)
        Me.txtSwing.Location = New System.Drawing.Point(725, 30)
        Me.txtSwing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSwing.Name = "txtSwing"
        Me.txtSwing.Size = New System.Drawing.Size(142, 20)
        Me.txtSwing.TabIndex = 4
        '
        'txtPlateauDuration
        '
        Me.txtPlateauDuration.Border.Class = "TextBoxBorder"
        Me.txtPlateauDuration.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPlateauDuration, True)
        Me.txtPlateauDuration.Location = New System.Drawing.Point(575, 30)
        Me.txtPlateauDuration.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPlateauDuration.Name = "txtPlateauDuration"
        Me.txtPlateauDuration.Size = New System.Drawing.Size(142, 20)
        Me.txtPlateauDuration.TabIndex = 3
        '
        'txtRecovery
        '
        Me.txtRecovery.Border.Class = "TextBoxBorder"
        Me.txtRecovery.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRecovery, True)
        Me.txtRecovery.Location = New System.Drawing.Point(202, 27)
        Me.txtRecovery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRecovery.Name = "txtRecovery"
        Me.txtRecovery.Size = New System.Drawing.Size(142, 20)
        Me.txtRecovery.TabIndex = 1
        '
        'dtStart
        '
        Me.dtStart.CustomFormat = "MMM-yyyy"
        Me.dtStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Highlighter1.SetHighlightOnFocus(Me.dtStart, True)
        Me.dtStart.Location = New System.Drawing.Point(791, 35)
        Me.dtStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(126, 20)
        Me.dtStart.TabIndex = 2
        '
        'txtRsf
        '
        Me.txtRsf.Border.Class = "TextBoxBorder"
        Me.txtRsf.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRsf, True)
        Me.txtRsf.Location = New System.Drawing.Point(296, 117)
        Me.txtRsf.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRsf.Name = "txtRsf"
        Me.txtRsf.Size = New System.Drawing.Size(142, 20)
        Me.txtRsf.TabIndex = 2
        '
        'txtRsi
        '
        Me.txtRsi.Border.Class = "TextBoxBorder"
        Me.txtRsi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRsi, True)
        Me.txtRsi.Location = New System.Drawing.Point(296, 87)
        Me.txtRsi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRsi.Name = "txtRsi"
        Me.txtRsi.Size = New System.Drawing.Size(142, 20)
        Me.txtRsi.TabIndex = 1
        '
        'txtSRecovery
        '
        Me.txtSRecovery.Border.Class = "TextBoxBorder"
        Me.txtSRecovery.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSRecovery, True)
        Me.txtSRecovery.Location = New System.Drawing.Point(296, 57)
        Me.txtSRecovery.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSRecovery.Name = "txtSRecovery"
        Me.txtSRecovery.Size = New System.Drawing.Size(142, 20)
        Me.txtSRecovery.TabIndex = 0
        '
        'txtAbandfw
        '
        Me.txtAbandfw.Border.Class = "TextBoxBorder"
        Me.txtAbandfw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAbandfw, True)
        Me.txtAbandfw.Location = New System.Drawing.Point(232, 83)
        Me.txtAbandfw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAbandfw.Name = "txtAbandfw"
        Me.txtAbandfw.Size = New System.Drawing.Size(142, 20)
        Me.txtAbandfw.TabIndex = 4
        '
        'txtRF
        '
        Me.txtRF.Border.Class = "TextBoxBorder"
        Me.txtRF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtRF, True)
        Me.txtRF.Location = New System.Drawing.Point(232, 53)
        Me.txtRF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRF.Name = "txtRF"
        Me.txtRF.Size = New System.Drawing.Size(142, 20)
        Me.txtRF.TabIndex = 3
        '
        'txtGasFuelFlare
        '
        Me.txtGasFuelFlare.Border.Class = "TextBoxBorder"
        Me.txtGasFuelFlare.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasFuelFlare, True)
        Me.txtGasFuelFlare.Location = New System.Drawing.Point(191, 13)
        Me.txtGasFuelFlare.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGasFuelFlare.Name = "txtGasFuelFlare"
        Me.txtGasFuelFlare.Size = New System.Drawing.Size(142, 20)
        Me.txtGasFuelFlare.TabIndex = 0
        '
        'txtWellGasLift
        '
        Me.txtWellGasLift.Border.Class = "TextBoxBorder"
        Me.txtWellGasLift.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWellGasLift, True)
        Me.txtWellGasLift.Location = New System.Drawing.Point(191, 44)
        Me.txtWellGasLift.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWellGasLift.Name = "txtWellGasLift"
        Me.txtWellGasLift.Size = New System.Drawing.Size(142, 20)
        Me.txtWellGasLift.TabIndex = 1
        '
        'txtFieldGasLift
        '
        Me.txtFieldGasLift.Border.Class = "TextBoxBorder"
        Me.txtFieldGasLift.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFieldGasLift, True)
        Me.txtFieldGasLift.Location = New System.Drawing.Point(191, 14)
        Me.txtFieldGasLift.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFieldGasLift.Name = "txtFieldGasLift"
        Me.txtFieldGasLift.Size = New System.Drawing.Size(142, 20)
        Me.txtFieldGasLift.TabIndex = 0
        '
        'txtGIWorkoverFreq
        '
        Me.txtGIWorkoverFreq.Border.Class = "TextBoxBorder"
        Me.txtGIWorkoverFreq.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGIWorkoverFreq, True)
        Me.txtGIWorkoverFreq.Location = New System.Drawing.Point(170, 98)
        Me.txtGIWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGIWorkoverFreq.Name = "txtGIWorkoverFreq"
        Me.txtGIWorkoverFreq.Size = New System.Drawing.Size(142, 20)
        Me.txtGIWorkoverFreq.TabIndex = 2
        '
        'txtWIWorkoverFreq
        '
        Me.txtWIWorkoverFreq.Border.Class = "TextBoxBorder"
        Me.txtWIWorkoverFreq.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWIWorkoverFreq, True)
        Me.txtWIWorkoverFreq.Location = New System.Drawing.Point(170, 68)
        Me.txtWIWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWIWorkoverFreq.Name = "txtWIWorkoverFreq"
        Me.txtWIWorkoverFreq.Size = New System.Drawing.Size(142, 20)
        Me.txtWIWorkoverFreq.TabIndex = 1
        '
        'txtPWorkoverFreq
        '
        Me.txtPWorkoverFreq.Border.Class = "TextBoxBorder"
        Me.txtPWorkoverFreq.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPWorkoverFreq, True)
        Me.txtPWorkoverFreq.Location = New System.Drawing.Point(170, 38)
        Me.txtPWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPWorkoverFreq.Name = "txtPWorkoverFreq"
        Me.txtPWorkoverFreq.Size = New System.Drawing.Size(142, 20)
        Me.txtPWorkoverFreq.TabIndex = 0
        '
        'txtGInjRate
        '
        Me.txtGInjRate.Border.Class = "TextBoxBorder"
        Me.txtGInjRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGInjRate, True)
        Me.txtGInjRate.Location = New System.Drawing.Point(244, 83)
        Me.txtGInjRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGInjRate.Name = "txtGInjRate"
        Me.txtGInjRate.Size = New System.Drawing.Size(142, 20)
        Me.txtGInjRate.TabIndex = 2
        '
        'txtGInjPercent
        '
        Me.txtGInjPercent.Border.Class = "TextBoxBorder"
        Me.txtGInjPercent.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGInjPercent, True)
        Me.txtGInjPercent.Location = New System.Drawing.Point(244, 53)
        Me.txtGInjPercent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGInjPercent.Name = "txtGInjPercent"
        Me.txtGInjPercent.Size = New System.Drawing.Size(142, 20)
        Me.txtGInjPercent.TabIndex = 1
        '
        'txtGInjWRate
        '
        Me.txtGInjWRate.Border.Class = "TextBoxBorder"
        Me.txtGInjWRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGInjWRate, True)
        Me.txtGInjWRate.Location = New System.Drawing.Point(244, 23)
        Me.txtGInjWRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGInjWRate.Name = "txtGInjWRate"
        Me.txtGInjWRate.Size = New System.Drawing.Size(142, 20)
        Me.txtGInjWRate.TabIndex = 0
        '
        'txtWInjRate
        '
        Me.txtWInjRate.Border.Class = "TextBoxBorder"
        Me.txtWInjRate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWInjRate, True)
        Me.txtWInjRate.Location = New System.Drawing.Point(244, 133)
        Me.txtWInjRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWInjRate.Name = "txtWInjRate"
        Me.txtWInjRate.Size = New System.Drawing.Size(142, 20)
        Me.txtWInjRate.TabIndex = 6
        '
        'txtBw
        '
        Me.txtBw.Border.Class = "TextBoxBorder"
        Me.txtBw.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBw, True)
        Me.txtBw.Location = New System.Drawing.Point(281, 103)
        Me.txtBw.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBw.Name = "txtBw"
        Me.txtBw.Size = New System.Drawing.Size(105, 20)
        Me.txtBw.TabIndex = 5
        '
        'txtBo
        '
        Me.txtBo.Border.Class = "TextBoxBorder"
        Me.txtBo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtBo, True)
        Me.txtBo.Location = New System.Drawing.Point(99, 103)
        Me.txtBo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBo.Name = "txtBo"
        Me.txtBo.Size = New System.Drawing.Size(105, 20)
        Me.txtBo.TabIndex = 4
        '
        'txtWVoidRep
        '
        Me.txtWVoidRep.Border.Class = "TextBoxBorder"
        Me.txtWVoidRep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWVoidRep, True)
        Me.txtWVoidRep.Location = New System.Drawing.Point(244, 72)
        Me.txtWVoidRep.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWVoidRep.Name = "txtWVoidRep"
        Me.txtWVoidRep.Size = New System.Drawing.Size(142, 20)
        Me.txtWVoidRep.TabIndex = 3
        '
        'txtWInj
        '
        Me.txtWInj.Border.Class = "TextBoxBorder"
        Me.txtWInj.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtWInj, True)
        Me.txtWInj.Location = New System.Drawing.Point(244, 42)
        Me.txtWInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWInj.Name = "txtWInj"
        Me.txtWInj.Size = New System.Drawing.Size(142, 20)
        Me.txtWInj.TabIndex = 2
        '
        'txtQLFDowntime
        '
        Me.txtQLFDowntime.Border.Class = "TextBoxBorder"
        Me.txtQLFDowntime.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtQLFDowntime, True)
        Me.txtQLFDowntime.Location = New System.Drawing.Point(142, 65)
        Me.txtQLFDowntime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtQLFDowntime.Name = "txtQLFDowntime"
        Me.txtQLFDowntime.Size = New System.Drawing.Size(100, 20)
        Me.txtQLFDowntime.TabIndex = 25
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox1.Controls.Add(Me.txtFSTOOIP)
        Me.GroupBox1.Controls.Add(Me.cboArea)
        Me.GroupBox1.Controls.Add(Me.lblFSTOOIP)
        Me.GroupBox1.Controls.Add(Me.txtArea)
        Me.GroupBox1.Controls.Add(Me.lblStart)
        Me.GroupBox1.Controls.Add(Me.lblFieldArea)
        Me.GroupBox1.Controls.Add(Me.dtStart)
        Me.GroupBox1.Controls.Add(Me.cboFieldtype)
        Me.GroupBox1.Controls.Add(Me.lblHydroType)
        Me.GroupBox1.Controls.Add(Me.txtFieldName)
        Me.GroupBox1.Controls.Add(Me.lblFieldName)
        Me.GroupBox1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox1.Location = New System.Drawing.Point(3, 159)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(928, 85)
        Me.GroupBox1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox1.Style.BackColorGradientAngle = 90
        Me.GroupBox1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderBottomWidth = 1
        Me.GroupBox1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderLeftWidth = 1
        Me.GroupBox1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderRightWidth = 1
        Me.GroupBox1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox1.Style.BorderTopWidth = 1
        Me.GroupBox1.Style.CornerDiameter = 4
        Me.GroupBox1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Field Details"
        '
        'txtFSTOOIP
        '
        Me.txtFSTOOIP.Border.Class = "TextBoxBorder"
        Me.txtFSTOOIP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFSTOOIP, True)
        Me.txtFSTOOIP.Location = New System.Drawing.Point(791, 7)
        Me.txtFSTOOIP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFSTOOIP.Name = "txtFSTOOIP"
        Me.txtFSTOOIP.Size = New System.Drawing.Size(126, 20)
        Me.txtFSTOOIP.TabIndex = 0
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Text"
        Me.cboArea.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboArea.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboArea, True)
        Me.cboArea.ItemHeight = 14
        Me.cboArea.Location = New System.Drawing.Point(565, 35)
        Me.cboArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(80, 20)
        Me.cboArea.TabIndex = 4
        '
        'lblFSTOOIP
        '
        Me.lblFSTOOIP.BackColor = System.Drawing.Color.Transparent
        Me.lblFSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFSTOOIP.Location = New System.Drawing.Point(668, 7)
        Me.lblFSTOOIP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFSTOOIP.Name = "lblFSTOOIP"
        Me.lblFSTOOIP.Size = New System.Drawing.Size(115, 20)
        Me.lblFSTOOIP.TabIndex = 33
        Me.lblFSTOOIP.Text = "STOOIP [MMstb]"
        Me.lblFSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtArea
        '
        Me.txtArea.Border.Class = "TextBoxBorder"
        Me.txtArea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtArea, True)
        Me.txtArea.Location = New System.Drawing.Point(477, 35)
        Me.txtArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(80, 20)
        Me.txtArea.TabIndex = 3
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.Transparent
        Me.lblStart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStart.Location = New System.Drawing.Point(653, 35)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(130, 20)
        Me.lblStart.TabIndex = 21
        Me.lblStart.Text = "Month of First production"
        Me.lblStart.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblFieldArea
        '
        Me.lblFieldArea.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFieldArea.Location = New System.Drawing.Point(390, 35)
        Me.lblFieldArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFieldArea.Name = "lblFieldArea"
        Me.lblFieldArea.Size = New System.Drawing.Size(79, 20)
        Me.lblFieldArea.TabIndex = 4
        Me.lblFieldArea.Text = "Field Area"
        Me.lblFieldArea.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cboFieldtype
        '
        Me.cboFieldtype.DisplayMember = "Text"
        Me.cboFieldtype.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboFieldtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFieldtype.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cboFieldtype, True)
        Me.cboFieldtype.ItemHeight = 14
        Me.cboFieldtype.Location = New System.Drawing.Point(180, 35)
        Me.cboFieldtype.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFieldtype.Name = "cboFieldtype"
        Me.cboFieldtype.Size = New System.Drawing.Size(202, 20)
        Me.cboFieldtype.TabIndex = 1
        '
        'lblHydroType
        '
        Me.lblHydroType.BackColor = System.Drawing.Color.Transparent
        Me.lblHydroType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHydroType.Location = New System.Drawing.Point(8, 35)
        Me.lblHydroType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblHydroType.Name = "lblHydroType"
        Me.lblHydroType.Size = New System.Drawing.Size(164, 20)
        Me.lblHydroType.TabIndex = 2
        Me.lblHydroType.Text = "Hydrocarbon Type ? "
        Me.lblHydroType.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtFieldName
        '
        Me.txtFieldName.Border.Class = "TextBoxBorder"
        Me.txtFieldName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txtFieldName, True)
        Me.txtFieldName.Location = New System.Drawing.Point(180, 7)
        Me.txtFieldName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFieldName.Name = "txtFieldName"
        Me.txtFieldName.Size = New System.Drawing.Size(465, 20)
        Me.txtFieldName.TabIndex = 0
        '
        'lblFieldName
        '
        Me.lblFieldName.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFieldName.Location = New System.Drawing.Point(8, 6)
        Me.lblFieldName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFieldName.Name = "lblFieldName"
        Me.lblFieldName.Size = New System.Drawing.Size(164, 20)
        Me.lblFieldName.TabIndex = 0
        Me.lblFieldName.Text = "Field Name / Description"
        Me.lblFieldName.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.ParentForm = Nothing
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite4.Location = New System.Drawing.Point(0, 814)
        Me.DockSite4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(1262, 0)
        Me.DockSite4.TabIndex = 32
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(0, 0)
        Me.DockSite1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 814)
        Me.DockSite1.TabIndex = 29
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite2.Location = New System.Drawing.Point(1262, 0)
        Me.DockSite2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 814)
        Me.DockSite2.TabIndex = 30
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 814)
        Me.DockSite8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(1262, 0)
        Me.DockSite8.TabIndex = 43
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 814)
        Me.DockSite5.TabIndex = 40
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(1262, 0)
        Me.DockSite6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 814)
        Me.DockSite6.TabIndex = 41
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(1262, 0)
        Me.DockSite7.TabIndex = 42
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(1262, 0)
        Me.DockSite3.TabIndex = 31
        Me.DockSite3.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Home.png")
        Me.ImageList1.Images.SetKeyName(1, "TOOLBO~1.ICO")
        Me.ImageList1.Images.SetKeyName(2, "")
        '
        'cdlgText
        '
        Me.cdlgText.AnyColor = True
        Me.cdlgText.FullOpen = True
        '
        'ImagesIcons1
        '
        Me.ImagesIcons1.ImageStream = CType(resources.GetObject("ImagesIcons1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagesIcons1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagesIcons1.Images.SetKeyName(0, "")
        Me.ImagesIcons1.Images.SetKeyName(1, "")
        Me.ImagesIcons1.Images.SetKeyName(2, "")
        Me.ImagesIcons1.Images.SetKeyName(3, "")
        Me.ImagesIcons1.Images.SetKeyName(4, "")
        '
        'NavigationPane1
        '
        Me.NavigationPane1.ConfigureAddRemoveVisible = False
        Me.NavigationPane1.ConfigureItemVisible = False
        Me.NavigationPane1.ConfigureNavOptionsVisible = False
        Me.NavigationPane1.ConfigureShowHideVisible = False
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel8)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavigationPane1.Images = Me.ImageList1
        Me.NavigationPane1.ItemPaddingBottom = 2
        Me.NavigationPane1.ItemPaddingTop = 2
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem8})
        Me.NavigationPane1.Location = New System.Drawing.Point(941, 156)
        Me.NavigationPane1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.NavigationBarHeight = 33
        Me.NavigationPane1.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1.Size = New System.Drawing.Size(321, 635)
        Me.NavigationPane1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TabIndex = 33
        Me.NavigationPane1.TitlePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPane1.TitlePanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.TitlePanel.Location = New System.Drawing.Point(1, 1)
    End Sub

End Class
