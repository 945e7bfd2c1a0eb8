Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        Me.txtGOR3.Location = New System.Drawing.Point(173, 177)
        Me.txtGOR3.Name = "txtGOR3"
        Me.txtGOR3.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR3.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.txtGOR3, "Input Solution GOR at the Bubblepoint")
        '
        'txtResP3
        '
        Me.txtResP3.Border.Class = "TextBoxBorder"
        Me.txtResP3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResP3.Location = New System.Drawing.Point(173, 116)
        Me.txtResP3.Name = "txtResP3"
        Me.txtResP3.Size = New System.Drawing.Size(85, 20)
        Me.txtResP3.TabIndex = 296
        '
        'lblGOR3
        '
        Me.lblGOR3.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR3.Location = New System.Drawing.Point(4, 177)
        Me.lblGOR3.Name = "lblGOR3"
        Me.lblGOR3.PaddingRight = 2
        Me.lblGOR3.Size = New System.Drawing.Size(163, 20)
        Me.lblGOR3.TabIndex = 314
        Me.lblGOR3.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResT3
        '
        Me.lblResT3.BackColor = System.Drawing.Color.Transparent
        Me.lblResT3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT3.Location = New System.Drawing.Point(4, 137)
        Me.lblResT3.Name = "lblResT3"
        Me.lblResT3.PaddingRight = 2
        Me.lblResT3.Size = New System.Drawing.Size(163, 20)
        Me.lblResT3.TabIndex = 313
        Me.lblResT3.Text = "Reservoir T [deg F]"
        Me.lblResT3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT3
        '
        Me.txtResT3.Border.Class = "TextBoxBorder"
        Me.txtResT3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT3.Location = New System.Drawing.Point(173, 137)
        Me.txtResT3.Name = "txtResT3"
        Me.txtResT3.Size = New System.Drawing.Size(85, 20)
        Me.txtResT3.TabIndex = 298
        Me.ToolTip1.SetToolTip(Me.txtResT3, "Input Reservoir Temperature")
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabPageAdv3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Formation Volume Factor"
        '
        'lblAvgUo
        '
        Me.lblAvgUo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvgUo.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgUo.Location = New System.Drawing.Point(546, 294)
        Me.lblAvgUo.Name = "lblAvgUo"
        Me.lblAvgUo.PaddingRight = 2
        Me.lblAvgUo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgUo.TabIndex = 311
        Me.lblAvgUo.Text = "Average"
        Me.lblAvgUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR4
        '
        Me.txtGOR4.Border.Class = "TextBoxBorder"
        Me.txtGOR4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGOR4.Location = New System.Drawing.Point(173, 177)
        Me.txtGOR4.Name = "txtGOR4"
        Me.txtGOR4.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR4.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.txtGOR4, "Input Solution GOR at the Bubblepoint")
        '
        'txtGasGravity4
        '
        Me.txtGasGravity4.Border.Class = "TextBoxBorder"
        Me.txtGasGravity4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity4.Location = New System.Drawing.Point(173, 25)
        Me.txtGasGravity4.Name = "txtGasGravity4"
        Me.txtGasGravity4.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity4.TabIndex = 292
        Me.ToolTip1.SetToolTip(Me.txtGasGravity4, "Input Gas Gravity")
        '
        'lblPb4
        '
        Me.lblPb4.BackColor = System.Drawing.Color.Transparent
        Me.lblPb4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb4.Enabled = False
        Me.lblPb4.Location = New System.Drawing.Point(4, 227)
        Me.lblPb4.Name = "lblPb4"
        Me.lblPb4.PaddingRight = 2
        Me.lblPb4.Size = New System.Drawing.Size(163, 20)
        Me.lblPb4.TabIndex = 318
        Me.lblPb4.Text = "Pb [psia]"
        Me.lblPb4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabPageAdv2
        '
        Me.TabPageAdv2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabPageAdv2.Controls.Add(Me.gridPbCorrelation)
        Me.TabPageAdv2.Controls.Add(Me.lblAPIGravity1)
        Me.TabPageAdv2.Controls.Add(Me.lblStdPb)
        Me.TabPageAdv2.Controls.Add(Me.txtStdPb)
        Me.TabPageAdv2.Controls.Add(Me.txtAvgPb)
        Me.TabPageAdv2.Controls.Add(Me.lblResT1)
        Me.TabPageAdv2.Controls.Add(Me.lblAvgPb)
        Me.TabPageAdv2.Controls.Add(Me.txtResT1)
        Me.TabPageAdv2.Controls.Add(Me.txtGasGravity1)
        Me.TabPageAdv2.Controls.Add(Me.lblGOR1)
        Me.TabPageAdv2.Controls.Add(Me.lblGasGravity1)
        Me.TabPageAdv2.Controls.Add(Me.txtGOR1)
        Me.TabPageAdv2.Controls.Add(Me.txtAPIGravity1)
        Me.TabPageAdv2.Controls.Add(Me.btnCalculatePb)
        Me.TabPageAdv2.Controls.Add(Me.lblSepP1)
        Me.TabPageAdv2.Controls.Add(Me.txtSepT1)
        Me.TabPageAdv2.Controls.Add(Me.txtSepP1)
        Me.TabPageAdv2.Controls.Add(Me.lblSepT1)
        Me.TabPageAdv2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv2.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv2.Name = "TabPageAdv2"
        Me.TabPageAdv2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv2.Size = New System.Drawing.Size(749, 391)
        Me.TabPageAdv2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv2.Style.GradientAngle = 90
        Me.TabPageAdv2.TabIndex = 2
        Me.TabPageAdv2.TabItem = Me.TabItem2
        '
        'gridPbCorrelation
        '
        Me.gridPbCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridPbCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridPbCorrelation.AutoClipboard = True
        Me.gridPbCorrelation.ColumnInfo = resources.GetString("gridPbCorrelation.ColumnInfo")
        Me.gridPbCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Disabled
        Me.gridPbCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.gridPbCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.gridPbCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.gridPbCorrelation.Location = New System.Drawing.Point(265, 5)
        Me.gridPbCorrelation.Name = "gridPbCorrelation"
        Me.gridPbCorrelation.Rows.Count = 15
        Me.gridPbCorrelation.Rows.DefaultSize = 17
        Me.gridPbCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridPbCorrelation.Size = New System.Drawing.Size(476, 283)
        Me.gridPbCorrelation.TabIndex = 312
        Me.gridPbCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity1
        '
        Me.lblAPIGravity1.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity1.Location = New System.Drawing.Point(4, 4)
        Me.lblAPIGravity1.Name = "lblAPIGravity1"
        Me.lblAPIGravity1.PaddingRight = 2
        Me.lblAPIGravity1.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity1.TabIndex = 302
        Me.lblAPIGravity1.Text = "API Gravity"
        Me.lblAPIGravity1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStdPb
        '
        Me.lblStdPb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStdPb.BackColor = System.Drawing.Color.Transparent
        Me.lblStdPb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdPb.Location = New System.Drawing.Point(546, 319)
        Me.lblStdPb.Name = "lblStdPb"
        Me.lblStdPb.PaddingRight = 2
        Me.lblStdPb.Size = New System.Drawing.Size(105, 20)
        Me.lblStdPb.TabIndex = 305
        Me.lblStdPb.Text = "Standard Deviation"
        Me.lblStdPb.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtStdPb
        '
        Me.txtStdPb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStdPb.Border.Class = "TextBoxBorder"
        Me.txtStdPb.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStdPb.Location = New System.Drawing.Point(656, 319)
        Me.txtStdPb.Name = "txtStdPb"
        Me.txtStdPb.Size = New System.Drawing.Size(85, 20)
        Me.txtStdPb.TabIndex = 300
        '
        'txtAvgPb
        '
        Me.txtAvgPb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAvgPb.Border.Class = "TextBoxBorder"
        Me.txtAvgPb.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAvgPb.Location = New System.Drawing.Point(656, 294)
        Me.txtAvgPb.Name = "txtAvgPb"
        Me.txtAvgPb.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgPb.TabIndex = 299
        '
        'lblResT1
        '
        Me.lblResT1.BackColor = System.Drawing.Color.Transparent
        Me.lblResT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT1.Location = New System.Drawing.Point(4, 137)
        Me.lblResT1.Name = "lblResT1"
        Me.lblResT1.PaddingRight = 2
        Me.lblResT1.Size = New System.Drawing.Size(163, 20)
        Me.lblResT1.TabIndex = 306
        Me.lblResT1.Text = "Reservoir T [deg F]"
        Me.lblResT1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgPb
        '
        Me.lblAvgPb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvgPb.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgPb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgPb.Location = New System.Drawing.Point(546, 294)
        Me.lblAvgPb.Name = "lblAvgPb"
        Me.lblAvgPb.PaddingRight = 2
        Me.lblAvgPb.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgPb.TabIndex = 304
        Me.lblAvgPb.Text = "Average"
        Me.lblAvgPb.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT1
        '
        Me.txtResT1.Border.Class = "TextBoxBorder"
        Me.txtResT1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT1.Location = New System.Drawing.Point(173, 137)
        Me.txtResT1.Name = "txtResT1"
        Me.txtResT1.Size = New System.Drawing.Size(85, 20)
        Me.txtResT1.TabIndex = 295
        Me.ToolTip1.SetToolTip(Me.txtResT1, "Input Reservoir Temperature")
        '
        'txtGasGravity1
        '
        Me.txtGasGravity1.Border.Class = "TextBoxBorder"
        Me.txtGasGravity1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity1.Location = New System.Drawing.Point(173, 25)
        Me.txtGasGravity1.Name = "txtGasGravity1"
        Me.txtGasGravity1.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity1.TabIndex = 290
        Me.ToolTip1.SetToolTip(Me.txtGasGravity1, "Input Gas Gravity")
        '
        'lblGOR1
        '
        Me.lblGOR1.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR1.Location = New System.Drawing.Point(4, 177)
        Me.lblGOR1.Name = "lblGOR1"
        Me.lblGOR1.PaddingRight = 2
        Me.lblGOR1.Size = New System.Drawing.Size(163, 20)
        Me.lblGOR1.TabIndex = 307
        Me.lblGOR1.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasGravity1
        '
        Me.lblGasGravity1.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity1.Location = New System.Drawing.Point(4, 25)
        Me.lblGasGravity1.Name = "lblGasGravity1"
        Me.lblGasGravity1.PaddingRight = 2
        Me.lblGasGravity1.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity1.TabIndex = 303
        Me.lblGasGravity1.Text = "Gas Gravity"
        Me.lblGasGravity1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR1
        '
        Me.txtGOR1.Border.Class = "TextBoxBorder"
        Me.txtGOR1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGOR1.Location = New System.Drawing.Point(173, 177)
        Me.txtGOR1.Name = "txtGOR1"
        Me.txtGOR1.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR1.TabIndex = 297
        Me.ToolTip1.SetToolTip(Me.txtGOR1, "Input Solution GOR")
        '
        'txtAPIGravity1
        '
        Me.txtAPIGravity1.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity1.Location = New System.Drawing.Point(173, 4)
        Me.txtAPIGravity1.Name = "txtAPIGravity1"
        Me.txtAPIGravity1.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity1.TabIndex = 289
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity1, "Input API Gravity")
        '
        'btnCalculatePb
        '
        Me.btnCalculatePb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculatePb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculatePb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculatePb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculatePb.Location = New System.Drawing.Point(656, 344)
        Me.btnCalculatePb.Name = "btnCalculatePb"
        Me.btnCalculatePb.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculatePb.TabIndex = 301
        Me.btnCalculatePb.Text = "Calculate"
        '
        'lblSepP1
        '
        Me.lblSepP1.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP1.Location = New System.Drawing.Point(4, 50)
        Me.lblSepP1.Name = "lblSepP1"
        Me.lblSepP1.PaddingRight = 2
        Me.lblSepP1.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP1.TabIndex = 310
        Me.lblSepP1.Text = "Separator P [psia]"
        Me.lblSepP1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepT1
        '
        Me.txtSepT1.Border.Class = "TextBoxBorder"
        Me.txtSepT1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT1.Location = New System.Drawing.Point(173, 71)
        Me.txtSepT1.Name = "txtSepT1"
        Me.txtSepT1.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT1.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.txtSepT1, "Input Separator Temperature")
        '
        'txtSepP1
        '
        Me.txtSepP1.Border.Class = "TextBoxBorder"
        Me.txtSepP1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP1.Location = New System.Drawing.Point(173, 50)
        Me.txtSepP1.Name = "txtSepP1"
        Me.txtSepP1.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP1.TabIndex = 291
        Me.ToolTip1.SetToolTip(Me.txtSepP1, "Input Separator Pressure")
        '
        'lblSepT1
        '
        Me.lblSepT1.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT1.Location = New System.Drawing.Point(4, 71)
        Me.lblSepT1.Name = "lblSepT1"
        Me.lblSepT1.PaddingRight = 2
        Me.lblSepT1.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT1.TabIndex = 311
        Me.lblSepT1.Text = "Separator T [deg F]"
        Me.lblSepT1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabPageAdv2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Bubblepoint"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabPageAdv4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Viscosity"
        '
        'TabPageAdv4
        '
        Me.TabPageAdv4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabPageAdv4.Controls.Add(Me.gridUoCorrelation)
        Me.TabPageAdv4.Controls.Add(Me.lblAPIGravity4)
        Me.TabPageAdv4.Controls.Add(Me.lblResP4)
        Me.TabPageAdv4.Controls.Add(Me.txtResP4)
        Me.TabPageAdv4.Controls.Add(Me.txtStdUo)
        Me.TabPageAdv4.Controls.Add(Me.lblResT4)
        Me.TabPageAdv4.Controls.Add(Me.lblStdUo)
        Me.TabPageAdv4.Controls.Add(Me.txtResT4)
        Me.TabPageAdv4.Controls.Add(Me.txtAvgUo)
        Me.TabPageAdv4.Controls.Add(Me.lblGOR4)
        Me.TabPageAdv4.Controls.Add(Me.lblAvgUo)
        Me.TabPageAdv4.Controls.Add(Me.txtGOR4)
        Me.TabPageAdv4.Controls.Add(Me.txtGasGravity4)
        Me.TabPageAdv4.Controls.Add(Me.lblPb4)
        Me.TabPageAdv4.Controls.Add(Me.lblGasGravity4)
        Me.TabPageAdv4.Controls.Add(Me.txtPb4)
        Me.TabPageAdv4.Controls.Add(Me.txtAPIGravity4)
        Me.TabPageAdv4.Controls.Add(Me.chkUndersaturated2)
        Me.TabPageAdv4.Controls.Add(Me.btnCalculateUo)
        Me.TabPageAdv4.Controls.Add(Me.txtSepT4)
        Me.TabPageAdv4.Controls.Add(Me.lblSepP4)
        Me.TabPageAdv4.Controls.Add(Me.lblSepT4)
        Me.TabPageAdv4.Controls.Add(Me.txtSepP4)
        Me.TabPageAdv4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv4.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv4.Name = "TabPageAdv4"
        Me.TabPageAdv4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv4.Size = New System.Drawing.Size(749, 391)
        Me.TabPageAdv4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv4.Style.GradientAngle = 90
        Me.TabPageAdv4.TabIndex = 4
        Me.TabPageAdv4.TabItem = Me.TabItem4
        '
        'lblGasGravity4
        '
        Me.lblGasGravity4.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity4.Location = New System.Drawing.Point(4, 25)
        Me.lblGasGravity4.Name = "lblGasGravity4"
        Me.lblGasGravity4.PaddingRight = 2
        Me.lblGasGravity4.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity4.TabIndex = 310
        Me.lblGasGravity4.Text = "Gas Gravity"
        Me.lblGasGravity4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPb4
        '
        Me.txtPb4.Border.Class = "TextBoxBorder"
        Me.txtPb4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPb4.Enabled = False
        Me.txtPb4.Location = New System.Drawing.Point(173, 227)
        Me.txtPb4.Name = "txtPb4"
        Me.txtPb4.Size = New System.Drawing.Size(85, 20)
        Me.txtPb4.TabIndex = 304
        Me.ToolTip1.SetToolTip(Me.txtPb4, "Input Bubblepoint Pressure")
        '
        'txtAPIGravity4
        '
        Me.txtAPIGravity4.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity4.Location = New System.Drawing.Point(173, 4)
        Me.txtAPIGravity4.Name = "txtAPIGravity4"
        Me.txtAPIGravity4.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity4.TabIndex = 291
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity4, "Input API Gravity")
        '
        'chkUndersaturated2
        '
        Me.chkUndersaturated2.BackColor = System.Drawing.Color.Transparent
        Me.chkUndersaturated2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUndersaturated2.Location = New System.Drawing.Point(4, 202)
        Me.chkUndersaturated2.Name = "chkUndersaturated2"
        Me.chkUndersaturated2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkUndersaturated2.Size = New System.Drawing.Size(163, 20)
        Me.chkUndersaturated2.TabIndex = 303
        Me.chkUndersaturated2.Text = "Undersaturated ?"
        Me.ToolTip1.SetToolTip(Me.chkUndersaturated2, "Tick if the Fluid is Undersaturated ")
        '
        'btnCalculateUo
        '
        Me.btnCalculateUo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateUo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculateUo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateUo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateUo.Location = New System.Drawing.Point(656, 344)
        Me.btnCalculateUo.Name = "btnCalculateUo"
        Me.btnCalculateUo.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateUo.TabIndex = 308
        Me.btnCalculateUo.Text = "Calculate"
        '
        'txtSepT4
        '
        Me.txtSepT4.Border.Class = "TextBoxBorder"
        Me.txtSepT4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT4.Location = New System.Drawing.Point(173, 71)
        Me.txtSepT4.Name = "txtSepT4"
        Me.txtSepT4.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT4.TabIndex = 295
        Me.ToolTip1.SetToolTip(Me.txtSepT4, "Input Separator Temperature")
        '
        'lblSepP4
        '
        Me.lblSepP4.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP4.Location = New System.Drawing.Point(4, 50)
        Me.lblSepP4.Name = "lblSepP4"
        Me.lblSepP4.PaddingRight = 2
        Me.lblSepP4.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP4.TabIndex = 319
        Me.lblSepP4.Text = "Separator P [psia]"
        Me.lblSepP4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSepT4
        '
        Me.lblSepT4.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT4.Location = New System.Drawing.Point(4, 71)
        Me.lblSepT4.Name = "lblSepT4"
        Me.lblSepT4.PaddingRight = 2
        Me.lblSepT4.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT4.TabIndex = 320
        Me.lblSepT4.Text = "Separator T [deg F]"
        Me.lblSepT4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP4
        '
        Me.txtSepP4.Border.Class = "TextBoxBorder"
        Me.txtSepP4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP4.Location = New System.Drawing.Point(173, 50)
        Me.txtSepP4.Name = "txtSepP4"
        Me.txtSepP4.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP4.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.txtSepP4, "Input Separator Pressure")
        '
        'gridCoCorrelation
        '
        Me.gridCoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridCoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridCoCorrelation.AutoClipboard = True
        Me.gridCoCorrelation.ColumnInfo = resources.GetString("gridCoCorrelation.ColumnInfo")
        Me.gridCoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Disabled
        Me.gridCoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.None
        Me.gridCoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.gridCoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.gridCoCorrelation.Location = New System.Drawing.Point(265, 5)
        Me.gridCoCorrelation.Name = "gridCoCorrelation"
        Me.gridCoCorrelation.Rows.Count = 15
        Me.gridCoCorrelation.Rows.DefaultSize = 17
        Me.gridCoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridCoCorrelation.Size = New System.Drawing.Size(476, 283)
        Me.gridCoCorrelation.TabIndex = 318
        '
        'lblAPIGravity5
        '
        Me.lblAPIGravity5.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity5.Location = New System.Drawing.Point(4, 4)
        Me.lblAPIGravity5.Name = "lblAPIGravity5"
        Me.lblAPIGravity5.PaddingRight = 2
        Me.lblAPIGravity5.Size = New System.Drawing.Size(163, 20)
        Me.lblAPIGravity5.TabIndex = 307
        Me.lblAPIGravity5.Text = "API Gravity"
        Me.lblAPIGravity5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepT5
        '
        Me.txtSepT5.Border.Class = "TextBoxBorder"
        Me.txtSepT5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepT5.Location = New System.Drawing.Point(173, 71)
        Me.txtSepT5.Name = "txtSepT5"
        Me.txtSepT5.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT5.TabIndex = 296
        Me.ToolTip1.SetToolTip(Me.txtSepT5, "Input Separator Temperature")
        '
        'txtAPIGravity5
        '
        Me.txtAPIGravity5.Border.Class = "TextBoxBorder"
        Me.txtAPIGravity5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAPIGravity5.Location = New System.Drawing.Point(173, 4)
        Me.txtAPIGravity5.Name = "txtAPIGravity5"
        Me.txtAPIGravity5.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity5.TabIndex = 292
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity5, "Input API Gravity")
        '
        'lblSepT5
        '
        Me.lblSepT5.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT5.Location = New System.Drawing.Point(4, 71)
        Me.lblSepT5.Name = "lblSepT5"
        Me.lblSepT5.PaddingRight = 2
        Me.lblSepT5.Size = New System.Drawing.Size(163, 20)
        Me.lblSepT5.TabIndex = 317
        Me.lblSepT5.Text = "Separator T [deg F]"
        Me.lblSepT5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblGasGravity5
        '
        Me.lblGasGravity5.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity5.Location = New System.Drawing.Point(4, 25)
        Me.lblGasGravity5.Name = "lblGasGravity5"
        Me.lblGasGravity5.PaddingRight = 2
        Me.lblGasGravity5.Size = New System.Drawing.Size(163, 20)
        Me.lblGasGravity5.TabIndex = 308
        Me.lblGasGravity5.Text = "Gas Gravity"
        Me.lblGasGravity5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP5
        '
        Me.txtSepP5.Border.Class = "TextBoxBorder"
        Me.txtSepP5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSepP5.Location = New System.Drawing.Point(173, 50)
        Me.txtSepP5.Name = "txtSepP5"
        Me.txtSepP5.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP5.TabIndex = 294
        Me.ToolTip1.SetToolTip(Me.txtSepP5, "Input Separator Pressure")
        '
        'txtGasGravity5
        '
        Me.txtGasGravity5.Border.Class = "TextBoxBorder"
        Me.txtGasGravity5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGasGravity5.Location = New System.Drawing.Point(173, 25)
        Me.txtGasGravity5.Name = "txtGasGravity5"
        Me.txtGasGravity5.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity5.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.txtGasGravity5, "Input Gas Gravity")
        '
        'lblSepP5
        '
        Me.lblSepP5.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP5.Location = New System.Drawing.Point(4, 50)
        Me.lblSepP5.Name = "lblSepP5"
        Me.lblSepP5.PaddingRight = 2
        Me.lblSepP5.Size = New System.Drawing.Size(163, 20)
        Me.lblSepP5.TabIndex = 316
        Me.lblSepP5.Text = "Separator P [psia]"
        Me.lblSepP5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResP5
        '
        Me.lblResP5.BackColor = System.Drawing.Color.Transparent
        Me.lblResP5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP5.Location = New System.Drawing.Point(4, 116)
        Me.lblResP5.Name = "lblResP5"
        Me.lblResP5.PaddingRight = 2
        Me.lblResP5.Size = New System.Drawing.Size(163, 20)
        Me.lblResP5.TabIndex = 309
        Me.lblResP5.Text = "Reservoir P [psia]"
        Me.lblResP5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnCalculateCo
        '
        Me.btnCalculateCo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateCo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalculateCo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateCo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCalculateCo.Location = New System.Drawing.Point(656, 344)
        Me.btnCalculateCo.Name = "btnCalculateCo"
        Me.btnCalculateCo.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateCo.TabIndex = 306
        Me.btnCalculateCo.Text = "Calculate"
        '
        'txtStdCo
        '
        Me.txtStdCo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStdCo.Border.Class = "TextBoxBorder"
        Me.txtStdCo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStdCo.Location = New System.Drawing.Point(656, 319)
        Me.txtStdCo.Name = "txtStdCo"
        Me.txtStdCo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdCo.TabIndex = 305
        '
        'txtResP5
        '
        Me.txtResP5.Border.Class = "TextBoxBorder"
        Me.txtResP5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResP5.Location = New System.Drawing.Point(173, 116)
        Me.txtResP5.Name = "txtResP5"
        Me.txtResP5.Size = New System.Drawing.Size(85, 20)
        Me.txtResP5.TabIndex = 298
        '
        'TabPageAdv5
        '
        Me.TabPageAdv5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabPageAdv5.Controls.Add(Me.gridCoCorrelation)
        Me.TabPageAdv5.Controls.Add(Me.lblAPIGravity5)
        Me.TabPageAdv5.Controls.Add(Me.txtSepT5)
        Me.TabPageAdv5.Controls.Add(Me.txtAPIGravity5)
        Me.TabPageAdv5.Controls.Add(Me.lblSepT5)
        Me.TabPageAdv5.Controls.Add(Me.lblGasGravity5)
        Me.TabPageAdv5.Controls.Add(Me.txtSepP5)
        Me.TabPageAdv5.Controls.Add(Me.txtGasGravity5)
        Me.TabPageAdv5.Controls.Add(Me.lblSepP5)
        Me.TabPageAdv5.Controls.Add(Me.lblResP5)
        Me.TabPageAdv5.Controls.Add(Me.btnCalculateCo)
        Me.TabPageAdv5.Controls.Add(Me.txtResP5)
        Me.TabPageAdv5.Controls.Add(Me.txtStdCo)
        Me.TabPageAdv5.Controls.Add(Me.lblResT5)
        Me.TabPageAdv5.Controls.Add(Me.lblStdCo)
        Me.TabPageAdv5.Controls.Add(Me.txtResT5)
        Me.TabPageAdv5.Controls.Add(Me.txtAvgCo)
        Me.TabPageAdv5.Controls.Add(Me.lblGOR5)
        Me.TabPageAdv5.Controls.Add(Me.lblAvgCo)
        Me.TabPageAdv5.Controls.Add(Me.txtGOR5)
        Me.TabPageAdv5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabPageAdv5.Location = New System.Drawing.Point(0, 22)
        Me.TabPageAdv5.Name = "TabPageAdv5"
        Me.TabPageAdv5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabPageAdv5.Size = New System.Drawing.Size(749, 391)
        Me.TabPageAdv5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageAdv5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabPageAdv5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.TabPageAdv5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabPageAdv5.Style.GradientAngle = 90
        Me.TabPageAdv5.TabIndex = 5
        Me.TabPageAdv5.TabItem = Me.TabItem5
        '
        'lblResT5
        '
        Me.lblResT5.BackColor = System.Drawing.Color.Transparent
        Me.lblResT5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT5.Location = New System.Drawing.Point(4, 137)
        Me.lblResT5.Name = "lblResT5"
        Me.lblResT5.PaddingRight = 2
        Me.lblResT5.Size = New System.Drawing.Size(163, 20)
        Me.lblResT5.TabIndex = 310
        Me.lblResT5.Text = "Reservoir T [deg F]"
        Me.lblResT5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStdCo
        '
        Me.lblStdCo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStdCo.BackColor = System.Drawing.Color.Transparent
        Me.lblStdCo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdCo.Location = New System.Drawing.Point(546, 319)
        Me.lblStdCo.Name = "lblStdCo"
        Me.lblStdCo.PaddingRight = 2
        Me.lblStdCo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdCo.TabIndex = 315
        Me.lblStdCo.Text = "Standard Deviation"
        Me.lblStdCo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT5
        '
        Me.txtResT5.Border.Class = "TextBoxBorder"
        Me.txtResT5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtResT5.Location = New System.Drawing.Point(173, 137)
        Me.txtResT5.Name = "txtResT5"
        Me.txtResT5.Size = New System.Drawing.Size(85, 20)
        Me.txtResT5.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.txtResT5, "Input Reservoir Temperature")
        '
        'txtAvgCo
        '
        Me.txtAvgCo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAvgCo.Border.Class = "TextBoxBorder"
        Me.txtAvgCo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAvgCo.Location = New System.Drawing.Point(656, 294)
        Me.txtAvgCo.Name = "txtAvgCo"
        Me.txtAvgCo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgCo.TabIndex = 304
        '
        'lblGOR5
        '
        Me.lblGOR5.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR5.Location = New System.Drawing.Point(4, 177)
        Me.lblGOR5.Name = "lblGOR5"
        Me.lblGOR5.PaddingRight = 2
        Me.lblGOR5.Size = New System.Drawing.Size(163, 20)
        Me.lblGOR5.TabIndex = 311
        Me.lblGOR5.Text = "GOR at Pb [scf/stb]"
        Me.lblGOR5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgCo
        '
        Me.lblAvgCo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAvgCo.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
