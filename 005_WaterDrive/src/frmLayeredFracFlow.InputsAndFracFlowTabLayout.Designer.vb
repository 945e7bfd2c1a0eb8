Partial Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart3()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Size = New System.Drawing.Size(144, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 7
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ctmnuTable
        '
        Me.ctmnuTable.AutoExpandOnClick = True
        Me.ctmnuTable.Name = "ctmnuTable"
        Me.ctmnuTable.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyFFlowCalc, Me.btnCopyPLTCalc, Me.btnCopyWelgeCalc, Me.btnCopyHistCalc, Me.btnCopyPredCalc})
        Me.ctmnuTable.Text = "Table Context Menu"
        '
        'btnCopyFFlowCalc
        '
        Me.btnCopyFFlowCalc.ImageIndex = 5
        Me.btnCopyFFlowCalc.Name = "btnCopyFFlowCalc"
        Me.btnCopyFFlowCalc.Text = "Copy Fractional Flow Calculations"
        Me.btnCopyFFlowCalc.Tooltip = "Copy Fractional Flow Calculations to Clipboard"
        '
        'btnCopyPLTCalc
        '
        Me.btnCopyPLTCalc.ImageIndex = 5
        Me.btnCopyPLTCalc.Name = "btnCopyPLTCalc"
        Me.btnCopyPLTCalc.Text = "Copy PLT Calculations"
        Me.btnCopyPLTCalc.Tooltip = "Copy PLT Calculations to Clipboard"
        '
        'btnCopyWelgeCalc
        '
        Me.btnCopyWelgeCalc.ImageIndex = 5
        Me.btnCopyWelgeCalc.Name = "btnCopyWelgeCalc"
        Me.btnCopyWelgeCalc.Text = "Copy Welge Prediction Calculations"
        Me.btnCopyWelgeCalc.Tooltip = "Copy Welge Prediction Calculations to Clipboard"
        '
        'btnCopyHistCalc
        '
        Me.btnCopyHistCalc.BeginGroup = True
        Me.btnCopyHistCalc.ImageIndex = 5
        Me.btnCopyHistCalc.Name = "btnCopyHistCalc"
        Me.btnCopyHistCalc.Text = "Copy History Calculations"
        Me.btnCopyHistCalc.Tooltip = "Copy History Calculations to Clipboard"
        '
        'btnCopyPredCalc
        '
        Me.btnCopyPredCalc.ImageIndex = 5
        Me.btnCopyPredCalc.Name = "btnCopyPredCalc"
        Me.btnCopyPredCalc.Text = "Copy Prediction Calculations"
        Me.btnCopyPredCalc.Tooltip = "Copy Prediction Calculations to Clipboard"
        '
        'grpInput
        '
        Me.grpInput.BackColor = System.Drawing.Color.Transparent
        Me.grpInput.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpInput.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpInput.Controls.Add(Me.txtLength)
        Me.grpInput.Controls.Add(Me.lblLength)
        Me.grpInput.Controls.Add(Me.txtQi)
        Me.grpInput.Controls.Add(Me.lblQi)
        Me.grpInput.Controls.Add(Me.txtDip)
        Me.grpInput.Controls.Add(Me.lblDip)
        Me.grpInput.Controls.Add(Me.txtWidth)
        Me.grpInput.Controls.Add(Me.lblWidth)
        Me.grpInput.Controls.Add(Me.cboWatDensityRC)
        Me.grpInput.Controls.Add(Me.cboOilDensityRC)
        Me.grpInput.Controls.Add(Me.txtWatDens)
        Me.grpInput.Controls.Add(Me.txtOilDens)
        Me.grpInput.Controls.Add(Me.lblWatDens)
        Me.grpInput.Controls.Add(Me.lblOilDens)
        Me.grpInput.Controls.Add(Me.txtMuw)
        Me.grpInput.Controls.Add(Me.lblMuw)
        Me.grpInput.Controls.Add(Me.txtMuo)
        Me.grpInput.Controls.Add(Me.lblMuo)
        Me.grpInput.Controls.Add(Me.txtBw)
        Me.grpInput.Controls.Add(Me.lblBw)
        Me.grpInput.Controls.Add(Me.txtBo)
        Me.grpInput.Controls.Add(Me.lblBo)
        Me.grpInput.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpInput.Location = New System.Drawing.Point(14, 14)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(245, 275)
        '
        '
        '
        Me.grpInput.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpInput.Style.BackColorGradientAngle = 90
        Me.grpInput.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpInput.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInput.Style.BorderBottomWidth = 1
        Me.grpInput.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpInput.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInput.Style.BorderLeftWidth = 1
        Me.grpInput.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInput.Style.BorderRightWidth = 1
        Me.grpInput.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInput.Style.BorderTopWidth = 1
        Me.grpInput.Style.CornerDiameter = 4
        Me.grpInput.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpInput.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpInput.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpInput.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpInput.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpInput.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpInput.TabIndex = 0
        Me.grpInput.Text = "Input Data"
        '
        'lblLength
        '
        Me.lblLength.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblLength.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLength.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLength.Location = New System.Drawing.Point(10, 154)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.PaddingRight = 2
        Me.lblLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLength.Size = New System.Drawing.Size(135, 20)
        Me.lblLength.TabIndex = 148
        Me.lblLength.Text = "Reservoir Length [ft]"
        Me.lblLength.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblQi
        '
        Me.lblQi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblQi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQi.Location = New System.Drawing.Point(10, 229)
        Me.lblQi.Name = "lblQi"
        Me.lblQi.PaddingRight = 2
        Me.lblQi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQi.Size = New System.Drawing.Size(135, 20)
        Me.lblQi.TabIndex = 146
        Me.lblQi.Text = "Injection Rate, mstb/d"
        Me.lblQi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblDip
        '
        Me.lblDip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDip.Location = New System.Drawing.Point(10, 204)
        Me.lblDip.Name = "lblDip"
        Me.lblDip.PaddingRight = 2
        Me.lblDip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDip.Size = New System.Drawing.Size(135, 20)
        Me.lblDip.TabIndex = 145
        Me.lblDip.Text = "Reservoir Dip, degrees"
        Me.lblDip.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWidth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWidth.Location = New System.Drawing.Point(10, 179)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.PaddingRight = 2
        Me.lblWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWidth.Size = New System.Drawing.Size(135, 20)
        Me.lblWidth.TabIndex = 144
        Me.lblWidth.Text = "Reservoir Width [ft]"
        Me.lblWidth.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblWatDens
        '
        Me.lblWatDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWatDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWatDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWatDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatDens.Location = New System.Drawing.Point(4, 29)
        Me.lblWatDens.Name = "lblWatDens"
        Me.lblWatDens.PaddingRight = 2
        Me.lblWatDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWatDens.Size = New System.Drawing.Size(80, 20)
        Me.lblWatDens.TabIndex = 128
        Me.lblWatDens.Text = "Water Density"
        Me.lblWatDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblOilDens
        '
        Me.lblOilDens.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOilDens.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOilDens.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOilDens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOilDens.Location = New System.Drawing.Point(4, 4)
        Me.lblOilDens.Name = "lblOilDens"
        Me.lblOilDens.PaddingRight = 2
        Me.lblOilDens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOilDens.Size = New System.Drawing.Size(80, 20)
        Me.lblOilDens.TabIndex = 127
        Me.lblOilDens.Text = "Oil Density"
        Me.lblOilDens.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMuw
        '
        Me.lblMuw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMuw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMuw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMuw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMuw.Location = New System.Drawing.Point(10, 79)
        Me.lblMuw.Name = "lblMuw"
        Me.lblMuw.PaddingRight = 2
        Me.lblMuw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMuw.Size = New System.Drawing.Size(135, 20)
        Me.lblMuw.TabIndex = 5
        Me.lblMuw.Text = "Water Viscosity [cP]"
        Me.lblMuw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMuo
        '
        Me.lblMuo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMuo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMuo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMuo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMuo.Location = New System.Drawing.Point(10, 54)
        Me.lblMuo.Name = "lblMuo"
        Me.lblMuo.PaddingRight = 2
        Me.lblMuo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMuo.Size = New System.Drawing.Size(135, 20)
        Me.lblMuo.TabIndex = 4
        Me.lblMuo.Text = "Oil Viscosity [cP]"
        Me.lblMuo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBw
        '
        Me.lblBw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBw.Location = New System.Drawing.Point(10, 129)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.PaddingRight = 2
        Me.lblBw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBw.Size = New System.Drawing.Size(135, 20)
        Me.lblBw.TabIndex = 7
        Me.lblBw.Text = "Water FVF, Bw [rb/stb]"
        Me.lblBw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBo
        '
        Me.lblBo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBo.Location = New System.Drawing.Point(10, 104)
        Me.lblBo.Name = "lblBo"
        Me.lblBo.PaddingRight = 2
        Me.lblBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBo.Size = New System.Drawing.Size(135, 20)
        Me.lblBo.TabIndex = 6
        Me.lblBo.Text = "Oil FVF, Bo [rb/stb]"
        Me.lblBo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpLayerProp
        '
        Me.grpLayerProp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLayerProp.BackColor = System.Drawing.Color.Transparent
        Me.grpLayerProp.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpLayerProp.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpLayerProp.Controls.Add(Me.gridLayerProps)
        Me.grpLayerProp.Controls.Add(Me.btnImportLayersCSV)
        Me.grpLayerProp.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpLayerProp.Location = New System.Drawing.Point(264, 84)
        Me.grpLayerProp.Name = "grpLayerProp"
        Me.grpLayerProp.Size = New System.Drawing.Size(540, 452)
        '
        '
        '
        Me.grpLayerProp.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpLayerProp.Style.BackColorGradientAngle = 90
        Me.grpLayerProp.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpLayerProp.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLayerProp.Style.BorderBottomWidth = 1
        Me.grpLayerProp.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpLayerProp.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLayerProp.Style.BorderLeftWidth = 1
        Me.grpLayerProp.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLayerProp.Style.BorderRightWidth = 1
        Me.grpLayerProp.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpLayerProp.Style.BorderTopWidth = 1
        Me.grpLayerProp.Style.CornerDiameter = 4
        Me.grpLayerProp.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpLayerProp.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpLayerProp.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpLayerProp.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpLayerProp.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpLayerProp.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpLayerProp.TabIndex = 5
        Me.grpLayerProp.Text = "Layer Properties"
        '
        'gridLayerProps
        '
        Me.gridLayerProps.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Both
        Me.gridLayerProps.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridLayerProps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridLayerProps.AutoClipboard = True
        Me.gridLayerProps.ColumnInfo = "1,0,0,0,0,85,Columns:"
        Me.gridLayerProps.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridLayerProps.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridLayerProps.Location = New System.Drawing.Point(5, 20)
        Me.gridLayerProps.Name = "gridLayerProps"
        Me.gridLayerProps.Rows.Count = 10001
        Me.gridLayerProps.Rows.DefaultSize = 17
        Me.gridLayerProps.Size = New System.Drawing.Size(524, 370)
        Me.gridLayerProps.TabIndex = 0
        Me.gridLayerProps.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'btnImportLayersCSV
        '
        Me.btnImportLayersCSV.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnImportLayersCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportLayersCSV.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnImportLayersCSV.Location = New System.Drawing.Point(428, 396)
        Me.btnImportLayersCSV.Name = "btnImportLayersCSV"
        Me.btnImportLayersCSV.Size = New System.Drawing.Size(95, 25)
        Me.btnImportLayersCSV.TabIndex = 1
        Me.btnImportLayersCSV.Text = "Import CSV"
        '
        'btnCalcFracFlow
        '
        Me.btnCalcFracFlow.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalcFracFlow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalcFracFlow.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalcFracFlow.Location = New System.Drawing.Point(634, 541)
        Me.btnCalcFracFlow.Name = "btnCalcFracFlow"
        Me.btnCalcFracFlow.Size = New System.Drawing.Size(170, 30)
        Me.btnCalcFracFlow.TabIndex = 6
        Me.btnCalcFracFlow.Text = "Calculate Fractional Flow"
        '
        'grpMethod
        '
        Me.grpMethod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMethod.BackColor = System.Drawing.Color.Transparent
        Me.grpMethod.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpMethod.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpMethod.Controls.Add(Me.LabelX1)
        Me.grpMethod.Controls.Add(Me.cboLayerMethod)
        Me.grpMethod.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpMethod.Location = New System.Drawing.Point(264, 14)
        Me.grpMethod.Name = "grpMethod"
        Me.grpMethod.Size = New System.Drawing.Size(540, 65)
        '
        '
        '
        Me.grpMethod.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpMethod.Style.BackColorGradientAngle = 90
        Me.grpMethod.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpMethod.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMethod.Style.BorderBottomWidth = 1
        Me.grpMethod.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpMethod.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMethod.Style.BorderLeftWidth = 1
        Me.grpMethod.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMethod.Style.BorderRightWidth = 1
        Me.grpMethod.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpMethod.Style.BorderTopWidth = 1
        Me.grpMethod.Style.CornerDiameter = 4
        Me.grpMethod.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpMethod.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpMethod.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpMethod.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpMethod.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpMethod.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpMethod.TabIndex = 4
        Me.grpMethod.Text = "Select Method"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX1.Location = New System.Drawing.Point(35, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.PaddingRight = 2
        Me.LabelX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelX1.Size = New System.Drawing.Size(135, 20)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "Select Method"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpAverage
        '
        Me.grpAverage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpAverage.BackColor = System.Drawing.Color.Transparent
        Me.grpAverage.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpAverage.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpAverage.Controls.Add(Me.txtSectorSTOOIP)
        Me.grpAverage.Controls.Add(Me.lblSectorSTOOIP)
        Me.grpAverage.Controls.Add(Me.txtGravity)
        Me.grpAverage.Controls.Add(Me.lblGravity)
        Me.grpAverage.Controls.Add(Me.txtMobility)
        Me.grpAverage.Controls.Add(Me.lblMobility)
        Me.grpAverage.Controls.Add(Me.txthEPkrw)
        Me.grpAverage.Controls.Add(Me.lblhEPkrw)
        Me.grpAverage.Controls.Add(Me.txthEPkro)
        Me.grpAverage.Controls.Add(Me.txthSor)
        Me.grpAverage.Controls.Add(Me.lblhEPkro)
        Me.grpAverage.Controls.Add(Me.lblhSor)
        Me.grpAverage.Controls.Add(Me.txthSwc)
        Me.grpAverage.Controls.Add(Me.lblhSwc)
        Me.grpAverage.Controls.Add(Me.txthPermeability)
        Me.grpAverage.Controls.Add(Me.lblhPermeability)
        Me.grpAverage.Controls.Add(Me.txthPorosity)
        Me.grpAverage.Controls.Add(Me.lblhPorosity)
        Me.grpAverage.Controls.Add(Me.txthThickness)
        Me.grpAverage.Controls.Add(Me.lblhThickess)
        Me.grpAverage.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpAverage.Location = New System.Drawing.Point(14, 295)
        Me.grpAverage.Name = "grpAverage"
        Me.grpAverage.Size = New System.Drawing.Size(245, 276)
        '
        '
        '
        Me.grpAverage.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpAverage.Style.BackColorGradientAngle = 90
        Me.grpAverage.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpAverage.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAverage.Style.BorderBottomWidth = 1
        Me.grpAverage.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpAverage.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAverage.Style.BorderLeftWidth = 1
        Me.grpAverage.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAverage.Style.BorderRightWidth = 1
        Me.grpAverage.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpAverage.Style.BorderTopWidth = 1
        Me.grpAverage.Style.CornerDiameter = 4
        Me.grpAverage.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpAverage.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpAverage.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpAverage.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpAverage.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpAverage.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpAverage.TabIndex = 1
        Me.grpAverage.Text = "Results"
        '
        'lblSectorSTOOIP
        '
        Me.lblSectorSTOOIP.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSectorSTOOIP.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSectorSTOOIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSectorSTOOIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSectorSTOOIP.Location = New System.Drawing.Point(10, 204)
        Me.lblSectorSTOOIP.Name = "lblSectorSTOOIP"
        Me.lblSectorSTOOIP.PaddingRight = 2
        Me.lblSectorSTOOIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSectorSTOOIP.Size = New System.Drawing.Size(135, 20)
        Me.lblSectorSTOOIP.TabIndex = 163
        Me.lblSectorSTOOIP.Text = "Sector STOOIP [mmstb]"
        Me.lblSectorSTOOIP.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGravity
        '
        Me.lblGravity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblGravity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGravity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGravity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGravity.Location = New System.Drawing.Point(10, 182)
        Me.lblGravity.Name = "lblGravity"
        Me.lblGravity.PaddingRight = 2
        Me.lblGravity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGravity.Size = New System.Drawing.Size(135, 20)
        Me.lblGravity.TabIndex = 159
        Me.lblGravity.Text = "Gravity Number"
        Me.lblGravity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblMobility
        '
        Me.lblMobility.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMobility.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMobility.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMobility.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMobility.Location = New System.Drawing.Point(10, 160)
        Me.lblMobility.Name = "lblMobility"
        Me.lblMobility.PaddingRight = 2
        Me.lblMobility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMobility.Size = New System.Drawing.Size(135, 20)
        Me.lblMobility.TabIndex = 157
        Me.lblMobility.Text = "Endpoint Mobility Ratio"
        Me.lblMobility.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhEPkrw
        '
        Me.lblhEPkrw.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhEPkrw.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhEPkrw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhEPkrw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhEPkrw.Location = New System.Drawing.Point(10, 138)
        Me.lblhEPkrw.Name = "lblhEPkrw"
        Me.lblhEPkrw.PaddingRight = 2
        Me.lblhEPkrw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhEPkrw.Size = New System.Drawing.Size(135, 20)
        Me.lblhEPkrw.TabIndex = 150
        Me.lblhEPkrw.Text = "Endpoint krw, fraction"
        Me.lblhEPkrw.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhEPkro
        '
        Me.lblhEPkro.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhEPkro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhEPkro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhEPkro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhEPkro.Location = New System.Drawing.Point(10, 116)
        Me.lblhEPkro.Name = "lblhEPkro"
        Me.lblhEPkro.PaddingRight = 2
        Me.lblhEPkro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhEPkro.Size = New System.Drawing.Size(135, 20)
        Me.lblhEPkro.TabIndex = 149
        Me.lblhEPkro.Text = "Endpoint kro, fraction"
        Me.lblhEPkro.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhSor
        '
        Me.lblhSor.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhSor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhSor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhSor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhSor.Location = New System.Drawing.Point(10, 94)
        Me.lblhSor.Name = "lblhSor"
        Me.lblhSor.PaddingRight = 2
        Me.lblhSor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhSor.Size = New System.Drawing.Size(135, 20)
        Me.lblhSor.TabIndex = 146
        Me.lblhSor.Text = "Sor, fraction"
        Me.lblhSor.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhSwc
        '
        Me.lblhSwc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhSwc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhSwc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhSwc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhSwc.Location = New System.Drawing.Point(10, 72)
        Me.lblhSwc.Name = "lblhSwc"
        Me.lblhSwc.PaddingRight = 2
        Me.lblhSwc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhSwc.Size = New System.Drawing.Size(135, 20)
        Me.lblhSwc.TabIndex = 156
        Me.lblhSwc.Text = "Swc, fraction"
        Me.lblhSwc.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhPermeability
        '
        Me.lblhPermeability.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhPermeability.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhPermeability.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhPermeability.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhPermeability.Location = New System.Drawing.Point(10, 50)
        Me.lblhPermeability.Name = "lblhPermeability"
        Me.lblhPermeability.PaddingRight = 2
        Me.lblhPermeability.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhPermeability.Size = New System.Drawing.Size(135, 20)
        Me.lblhPermeability.TabIndex = 154
        Me.lblhPermeability.Text = "Permeability [mD]"
        Me.lblhPermeability.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhPorosity
        '
        Me.lblhPorosity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhPorosity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhPorosity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhPorosity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhPorosity.Location = New System.Drawing.Point(10, 28)
        Me.lblhPorosity.Name = "lblhPorosity"
        Me.lblhPorosity.PaddingRight = 2
        Me.lblhPorosity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhPorosity.Size = New System.Drawing.Size(135, 20)
        Me.lblhPorosity.TabIndex = 153
        Me.lblhPorosity.Text = "Porosity [fraction]"
        Me.lblhPorosity.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblhThickess
        '
        Me.lblhThickess.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblhThickess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblhThickess.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblhThickess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblhThickess.Location = New System.Drawing.Point(10, 6)
        Me.lblhThickess.Name = "lblhThickess"
        Me.lblhThickess.PaddingRight = 2
        Me.lblhThickess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblhThickess.Size = New System.Drawing.Size(135, 20)
        Me.lblhThickess.TabIndex = 161
        Me.lblhThickess.Text = "Total Thickness [ft]"
        Me.lblhThickess.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Analytical Relative Permeability"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.gridRelPerm)
        Me.TabControlPanel2.Controls.Add(Me.TabControl6)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(820, 585)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabControl6
        '
        Me.TabControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl6.CanReorderTabs = False
        Me.TabControl6.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl6.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.TabControl6.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.TabControl6.Controls.Add(Me.TabControlPanel12)
        Me.TabControl6.Controls.Add(Me.TabControlPanel16)
        Me.TabControl6.Location = New System.Drawing.Point(342, 11)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl6.SelectedTabIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(468, 559)
        Me.TabControl6.Style = DevComponents.DotNetBar.eTabStripStyle.Office2010
        Me.TabControl6.TabIndex = 300
        Me.TabControl6.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl6.Tabs.Add(Me.TabItem16)
        Me.TabControl6.Tabs.Add(Me.TabItem17)
        Me.TabControl6.Text = "TabControl6"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.chartRelPerm)
        Me.TabControlPanel12.Controls.Add(Me.barChartFFlow)
        Me.TabControlPanel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(468, 537)
        '
        '
        '
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = 90
        Me.TabControlPanel12.TabIndex = 1
        Me.TabControlPanel12.TabItem = Me.TabItem16
        '
        'chartRelPerm
        '
        ChartArea1.Name = "ChartArea1"
        Me.chartRelPerm.ChartAreas.Add(ChartArea1)
        Me.chartRelPerm.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.chartRelPerm.Legends.Add(Legend1)
        Me.chartRelPerm.Location = New System.Drawing.Point(1, 26)
        Me.chartRelPerm.Name = "chartRelPerm"
        Me.chartRelPerm.Size = New System.Drawing.Size(466, 510)
        Me.chartRelPerm.TabIndex = 15
        Me.chartRelPerm.Text = "Chart1"
        '
        'barChartFFlow
        '
        Me.barChartFFlow.Dock = System.Windows.Forms.DockStyle.Top
        Me.barChartFFlow.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.barChartFFlow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.barChartFFlow.Images = Me.ImageList2
        Me.barChartFFlow.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkerSizeFFlow, Me.btnCopyChartFFlow, Me.btnSaveChartFFlow})
        Me.barChartFFlow.Location = New System.Drawing.Point(1, 1)
        Me.barChartFFlow.Name = "barChartFFlow"
    End Sub
End Class
