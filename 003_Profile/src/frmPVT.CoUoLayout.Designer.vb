Partial Class frmPVT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        '
        'lblAPIGravity2
        '
        Me.lblAPIGravity2.Location = New System.Drawing.Point(11, 8)
        Me.lblAPIGravity2.Name = "lblAPIGravity2"
        Me.lblAPIGravity2.Size = New System.Drawing.Size(85, 20)
        Me.lblAPIGravity2.TabIndex = 149
        Me.lblAPIGravity2.Text = "API Gravity"
        Me.lblAPIGravity2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAPIGravity2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPIGravity2, True)
        Me.txtAPIGravity2.Location = New System.Drawing.Point(101, 8)
        Me.txtAPIGravity2.Name = "txtAPIGravity2"
        Me.txtAPIGravity2.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity2, "Input API Gravity")
        '
        'lblGasGravity2
        '
        Me.lblGasGravity2.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity2.Location = New System.Drawing.Point(11, 28)
        Me.lblGasGravity2.Name = "lblGasGravity2"
        Me.lblGasGravity2.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity2.TabIndex = 151
        Me.lblGasGravity2.Text = "Gas Gravity"
        Me.lblGasGravity2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepT2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepT2, True)
        Me.txtSepT2.Location = New System.Drawing.Point(101, 73)
        Me.txtSepT2.Name = "txtSepT2"
        Me.txtSepT2.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtSepT2, "Input Separator Temperature")
        '
        'txtGasGravity2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity2, True)
        Me.txtGasGravity2.Location = New System.Drawing.Point(101, 28)
        Me.txtGasGravity2.Name = "txtGasGravity2"
        Me.txtGasGravity2.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtGasGravity2, "Input Gas Gravity")
        '
        'lblSepT2
        '
        Me.lblSepT2.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT2.Location = New System.Drawing.Point(11, 73)
        Me.lblSepT2.Name = "lblSepT2"
        Me.lblSepT2.Size = New System.Drawing.Size(85, 20)
        Me.lblSepT2.TabIndex = 239
        Me.lblSepT2.Text = "Separator T"
        Me.lblSepT2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgGOR
        '
        Me.lblAvgGOR.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgGOR.Location = New System.Drawing.Point(521, 298)
        Me.lblAvgGOR.Name = "lblAvgGOR"
        Me.lblAvgGOR.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgGOR.TabIndex = 154
        Me.lblAvgGOR.Text = "Average"
        Me.lblAvgGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepP2, True)
        Me.txtSepP2.Location = New System.Drawing.Point(101, 53)
        Me.txtSepP2.Name = "txtSepP2"
        Me.txtSepP2.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtSepP2, "Input Separator Pressure")
        '
        'txtAvgGOR
        '
        Me.txtAvgGOR.Location = New System.Drawing.Point(631, 298)
        Me.txtAvgGOR.Name = "txtAvgGOR"
        Me.txtAvgGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgGOR.TabIndex = 10
        '
        'lblSepP2
        '
        Me.lblSepP2.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP2.Location = New System.Drawing.Point(11, 53)
        Me.lblSepP2.Name = "lblSepP2"
        Me.lblSepP2.Size = New System.Drawing.Size(85, 20)
        Me.lblSepP2.TabIndex = 238
        Me.lblSepP2.Text = "Separator P"
        Me.lblSepP2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStdGOR
        '
        Me.lblStdGOR.BackColor = System.Drawing.Color.Transparent
        Me.lblStdGOR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdGOR.Location = New System.Drawing.Point(521, 323)
        Me.lblStdGOR.Name = "lblStdGOR"
        Me.lblStdGOR.Size = New System.Drawing.Size(105, 20)
        Me.lblStdGOR.TabIndex = 156
        Me.lblStdGOR.Text = "Standard Deviation"
        Me.lblStdGOR.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtStdGOR
        '
        Me.txtStdGOR.Location = New System.Drawing.Point(631, 323)
        Me.txtStdGOR.Name = "txtStdGOR"
        Me.txtStdGOR.Size = New System.Drawing.Size(85, 20)
        Me.txtStdGOR.TabIndex = 11
        '
        'lblResT2
        '
        Me.lblResT2.BackColor = System.Drawing.Color.Transparent
        Me.lblResT2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT2.Location = New System.Drawing.Point(11, 138)
        Me.lblResT2.Name = "lblResT2"
        Me.lblResT2.Size = New System.Drawing.Size(85, 20)
        Me.lblResT2.TabIndex = 160
        Me.lblResT2.Text = "Reservoir T"
        Me.lblResT2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResT2, True)
        Me.txtResT2.Location = New System.Drawing.Point(101, 138)
        Me.txtResT2.Name = "txtResT2"
        Me.txtResT2.Size = New System.Drawing.Size(85, 20)
        Me.txtResT2.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtResT2, "Input Reservoir Temperature")
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox8.TabIndex = 168
        Me.GroupBox8.TabStop = False
        '
        'lblPb2
        '
        Me.lblPb2.BackColor = System.Drawing.Color.Transparent
        Me.lblPb2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb2.Location = New System.Drawing.Point(11, 178)
        Me.lblPb2.Name = "lblPb2"
        Me.lblPb2.Size = New System.Drawing.Size(85, 20)
        Me.lblPb2.TabIndex = 166
        Me.lblPb2.Text = "Pb"
        Me.lblPb2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Location = New System.Drawing.Point(11, 103)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox9.TabIndex = 167
        Me.GroupBox9.TabStop = False
        '
        'txtPb2
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPb2, True)
        Me.txtPb2.Location = New System.Drawing.Point(101, 178)
        Me.txtPb2.Name = "txtPb2"
        Me.txtPb2.Size = New System.Drawing.Size(85, 20)
        Me.txtPb2.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtPb2, "Input Bubblepoint Pressure")
        '
        'TabGOR
        '
        Me.TabGOR.AttachedControl = Me.TabControlPanel1
        Me.TabGOR.Name = "TabGOR"
        Me.TabGOR.Text = "Solution GOR"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.btnCalculateCo)
        Me.TabControlPanel5.Controls.Add(Me.lstCoResP)
        Me.TabControlPanel5.Controls.Add(Me.lstCoSepP)
        Me.TabControlPanel5.Controls.Add(Me.lstCoSepT)
        Me.TabControlPanel5.Controls.Add(Me.lstCoResT)
        Me.TabControlPanel5.Controls.Add(Me.lstCoGOR)
        Me.TabControlPanel5.Controls.Add(Me.gridCoCorrelation)
        Me.TabControlPanel5.Controls.Add(Me.lblAPIGravity5)
        Me.TabControlPanel5.Controls.Add(Me.txtAPIGravity5)
        Me.TabControlPanel5.Controls.Add(Me.lblGasGravity5)
        Me.TabControlPanel5.Controls.Add(Me.txtSepT5)
        Me.TabControlPanel5.Controls.Add(Me.txtGasGravity5)
        Me.TabControlPanel5.Controls.Add(Me.lblSepT5)
        Me.TabControlPanel5.Controls.Add(Me.lblResP5)
        Me.TabControlPanel5.Controls.Add(Me.txtSepP5)
        Me.TabControlPanel5.Controls.Add(Me.txtResP5)
        Me.TabControlPanel5.Controls.Add(Me.lblSepP5)
        Me.TabControlPanel5.Controls.Add(Me.lblResT5)
        Me.TabControlPanel5.Controls.Add(Me.txtResT5)
        Me.TabControlPanel5.Controls.Add(Me.lblGOR5)
        Me.TabControlPanel5.Controls.Add(Me.txtGOR5)
        Me.TabControlPanel5.Controls.Add(Me.GroupBox7)
        Me.TabControlPanel5.Controls.Add(Me.txtStdCo)
        Me.TabControlPanel5.Controls.Add(Me.GroupBox6)
        Me.TabControlPanel5.Controls.Add(Me.lblStdCo)
        Me.TabControlPanel5.Controls.Add(Me.lblAvgCo)
        Me.TabControlPanel5.Controls.Add(Me.txtAvgCo)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(740, 408)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabCo
        '
        'btnCalculateCo
        '
        Me.btnCalculateCo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateCo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculateCo.Location = New System.Drawing.Point(631, 357)
        Me.btnCalculateCo.Name = "btnCalculateCo"
        Me.btnCalculateCo.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateCo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCalculateCo.TabIndex = 312
        Me.btnCalculateCo.Text = "Calculate"
        '
        'lstCoResP
        '
        Me.lstCoResP.DisplayMember = "Text"
        Me.lstCoResP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoResP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoResP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstCoResP, True)
        Me.lstCoResP.ItemHeight = 14
        Me.lstCoResP.Location = New System.Drawing.Point(192, 118)
        Me.lstCoResP.Name = "lstCoResP"
        Me.lstCoResP.Size = New System.Drawing.Size(74, 20)
        Me.lstCoResP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstCoResP.TabIndex = 311
        '
        'lstCoSepP
        '
        Me.lstCoSepP.DisplayMember = "Text"
        Me.lstCoSepP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoSepP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoSepP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstCoSepP, True)
        Me.lstCoSepP.ItemHeight = 14
        Me.lstCoSepP.Location = New System.Drawing.Point(192, 53)
        Me.lstCoSepP.Name = "lstCoSepP"
        Me.lstCoSepP.Size = New System.Drawing.Size(74, 20)
        Me.lstCoSepP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstCoSepP.TabIndex = 310
        '
        'lstCoSepT
        '
        Me.lstCoSepT.DisplayMember = "Text"
        Me.lstCoSepT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoSepT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoSepT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstCoSepT, True)
        Me.lstCoSepT.ItemHeight = 14
        Me.lstCoSepT.Location = New System.Drawing.Point(192, 73)
        Me.lstCoSepT.Name = "lstCoSepT"
        Me.lstCoSepT.Size = New System.Drawing.Size(74, 20)
        Me.lstCoSepT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstCoSepT.TabIndex = 309
        '
        'lstCoResT
        '
        Me.lstCoResT.DisplayMember = "Text"
        Me.lstCoResT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoResT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoResT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstCoResT, True)
        Me.lstCoResT.ItemHeight = 14
        Me.lstCoResT.Location = New System.Drawing.Point(192, 138)
        Me.lstCoResT.Name = "lstCoResT"
        Me.lstCoResT.Size = New System.Drawing.Size(74, 20)
        Me.lstCoResT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstCoResT.TabIndex = 308
        '
        'lstCoGOR
        '
        Me.lstCoGOR.DisplayMember = "Text"
        Me.lstCoGOR.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstCoGOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCoGOR.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstCoGOR, True)
        Me.lstCoGOR.ItemHeight = 14
        Me.lstCoGOR.Location = New System.Drawing.Point(192, 178)
        Me.lstCoGOR.Name = "lstCoGOR"
        Me.lstCoGOR.Size = New System.Drawing.Size(74, 20)
        Me.lstCoGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstCoGOR.TabIndex = 307
        '
        'gridCoCorrelation
        '
        Me.gridCoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridCoCorrelation.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridCoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridCoCorrelation.AutoClipboard = True
        Me.gridCoCorrelation.ColumnInfo = resources.GetString("gridCoCorrelation.ColumnInfo")
        Me.gridCoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridCoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridCoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridCoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridCoCorrelation.Location = New System.Drawing.Point(276, 8)
        Me.gridCoCorrelation.Name = "gridCoCorrelation"
        Me.gridCoCorrelation.Rows.Count = 15
        Me.gridCoCorrelation.Rows.DefaultSize = 17
        Me.gridCoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridCoCorrelation.Size = New System.Drawing.Size(441, 284)
        Me.gridCoCorrelation.TabIndex = 291
        Me.gridCoCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lblAPIGravity5
        '
        Me.lblAPIGravity5.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity5.Location = New System.Drawing.Point(11, 8)
        Me.lblAPIGravity5.Name = "lblAPIGravity5"
        Me.lblAPIGravity5.Size = New System.Drawing.Size(85, 20)
        Me.lblAPIGravity5.TabIndex = 192
        Me.lblAPIGravity5.Text = "API Gravity"
        Me.lblAPIGravity5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAPIGravity5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPIGravity5, True)
        Me.txtAPIGravity5.Location = New System.Drawing.Point(101, 8)
        Me.txtAPIGravity5.Name = "txtAPIGravity5"
        Me.txtAPIGravity5.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity5.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity5, "Input API Gravity")
        '
        'lblGasGravity5
        '
        Me.lblGasGravity5.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity5.Location = New System.Drawing.Point(11, 28)
        Me.lblGasGravity5.Name = "lblGasGravity5"
        Me.lblGasGravity5.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity5.TabIndex = 194
        Me.lblGasGravity5.Text = "Gas Gravity"
        Me.lblGasGravity5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepT5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepT5, True)
        Me.txtSepT5.Location = New System.Drawing.Point(101, 73)
        Me.txtSepT5.Name = "txtSepT5"
        Me.txtSepT5.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT5.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.txtSepT5, "Input Separator Temperature")
        '
        'txtGasGravity5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity5, True)
        Me.txtGasGravity5.Location = New System.Drawing.Point(101, 28)
        Me.txtGasGravity5.Name = "txtGasGravity5"
        Me.txtGasGravity5.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity5.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.txtGasGravity5, "Input Gas Gravity")
        '
        'lblSepT5
        '
        Me.lblSepT5.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT5.Location = New System.Drawing.Point(11, 73)
        Me.lblSepT5.Name = "lblSepT5"
        Me.lblSepT5.Size = New System.Drawing.Size(85, 20)
        Me.lblSepT5.TabIndex = 251
        Me.lblSepT5.Text = "Separator T"
        Me.lblSepT5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResP5
        '
        Me.lblResP5.BackColor = System.Drawing.Color.Transparent
        Me.lblResP5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP5.Location = New System.Drawing.Point(11, 118)
        Me.lblResP5.Name = "lblResP5"
        Me.lblResP5.Size = New System.Drawing.Size(85, 20)
        Me.lblResP5.TabIndex = 197
        Me.lblResP5.Text = "Reservoir P"
        Me.lblResP5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSepP5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepP5, True)
        Me.txtSepP5.Location = New System.Drawing.Point(101, 53)
        Me.txtSepP5.Name = "txtSepP5"
        Me.txtSepP5.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP5.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.txtSepP5, "Input Separator Pressure")
        '
        'txtResP5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResP5, True)
        Me.txtResP5.Location = New System.Drawing.Point(101, 118)
        Me.txtResP5.Name = "txtResP5"
        Me.txtResP5.Size = New System.Drawing.Size(85, 20)
        Me.txtResP5.TabIndex = 68
        '
        'lblSepP5
        '
        Me.lblSepP5.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP5.Location = New System.Drawing.Point(11, 53)
        Me.lblSepP5.Name = "lblSepP5"
        Me.lblSepP5.Size = New System.Drawing.Size(85, 20)
        Me.lblSepP5.TabIndex = 250
        Me.lblSepP5.Text = "Separator P"
        Me.lblSepP5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblResT5
        '
        Me.lblResT5.BackColor = System.Drawing.Color.Transparent
        Me.lblResT5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT5.Location = New System.Drawing.Point(11, 138)
        Me.lblResT5.Name = "lblResT5"
        Me.lblResT5.Size = New System.Drawing.Size(85, 20)
        Me.lblResT5.TabIndex = 199
        Me.lblResT5.Text = "Reservoir T"
        Me.lblResT5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResT5, True)
        Me.txtResT5.Location = New System.Drawing.Point(101, 138)
        Me.txtResT5.Name = "txtResT5"
        Me.txtResT5.Size = New System.Drawing.Size(85, 20)
        Me.txtResT5.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.txtResT5, "Input Reservoir Temperature")
        '
        'lblGOR5
        '
        Me.lblGOR5.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR5.Location = New System.Drawing.Point(11, 178)
        Me.lblGOR5.Name = "lblGOR5"
        Me.lblGOR5.Size = New System.Drawing.Size(85, 20)
        Me.lblGOR5.TabIndex = 201
        Me.lblGOR5.Text = "GOR at Pb"
        Me.lblGOR5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR5
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOR5, True)
        Me.txtGOR5.Location = New System.Drawing.Point(101, 178)
        Me.txtGOR5.Name = "txtGOR5"
        Me.txtGOR5.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR5.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.txtGOR5, "Input Solution GOR at the Bubblepoint")
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Location = New System.Drawing.Point(11, 103)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox7.TabIndex = 202
        Me.GroupBox7.TabStop = False
        '
        'txtStdCo
        '
        Me.txtStdCo.Location = New System.Drawing.Point(631, 323)
        Me.txtStdCo.Name = "txtStdCo"
        Me.txtStdCo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdCo.TabIndex = 75
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox6.TabIndex = 203
        Me.GroupBox6.TabStop = False
        '
        'lblStdCo
        '
        Me.lblStdCo.BackColor = System.Drawing.Color.Transparent
        Me.lblStdCo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdCo.Location = New System.Drawing.Point(521, 323)
        Me.lblStdCo.Name = "lblStdCo"
        Me.lblStdCo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdCo.TabIndex = 207
        Me.lblStdCo.Text = "Standard Deviation"
        Me.lblStdCo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgCo
        '
        Me.lblAvgCo.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgCo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgCo.Location = New System.Drawing.Point(521, 298)
        Me.lblAvgCo.Name = "lblAvgCo"
        Me.lblAvgCo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgCo.TabIndex = 205
        Me.lblAvgCo.Text = "Average"
        Me.lblAvgCo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAvgCo
        '
        Me.txtAvgCo.Location = New System.Drawing.Point(631, 298)
        Me.txtAvgCo.Name = "txtAvgCo"
        Me.txtAvgCo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgCo.TabIndex = 74
        '
        'TabCo
        '
        Me.TabCo.AttachedControl = Me.TabControlPanel5
        Me.TabCo.Name = "TabCo"
        Me.TabCo.Text = "Compressibility"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.btnCalculateUo)
        Me.TabControlPanel4.Controls.Add(Me.lstUoPb)
        Me.TabControlPanel4.Controls.Add(Me.gridUoCorrelation)
        Me.TabControlPanel4.Controls.Add(Me.lstUoResP)
        Me.TabControlPanel4.Controls.Add(Me.lblAPIGravity4)
        Me.TabControlPanel4.Controls.Add(Me.lstUoSepP)
        Me.TabControlPanel4.Controls.Add(Me.lstUoSepT)
        Me.TabControlPanel4.Controls.Add(Me.lblResP4)
        Me.TabControlPanel4.Controls.Add(Me.lstUoResT)
        Me.TabControlPanel4.Controls.Add(Me.txtResP4)
        Me.TabControlPanel4.Controls.Add(Me.lstUoGOR)
        Me.TabControlPanel4.Controls.Add(Me.txtStdUo)
        Me.TabControlPanel4.Controls.Add(Me.lblResT4)
        Me.TabControlPanel4.Controls.Add(Me.lblStdUo)
        Me.TabControlPanel4.Controls.Add(Me.txtResT4)
        Me.TabControlPanel4.Controls.Add(Me.txtAvgUo)
        Me.TabControlPanel4.Controls.Add(Me.lblGOR4)
        Me.TabControlPanel4.Controls.Add(Me.lblAvgUo)
        Me.TabControlPanel4.Controls.Add(Me.txtGOR4)
        Me.TabControlPanel4.Controls.Add(Me.txtGasGravity4)
        Me.TabControlPanel4.Controls.Add(Me.GroupBox13)
        Me.TabControlPanel4.Controls.Add(Me.lblGasGravity4)
        Me.TabControlPanel4.Controls.Add(Me.GroupBox10)
        Me.TabControlPanel4.Controls.Add(Me.txtAPIGravity4)
        Me.TabControlPanel4.Controls.Add(Me.lblPb4)
        Me.TabControlPanel4.Controls.Add(Me.txtPb4)
        Me.TabControlPanel4.Controls.Add(Me.chkUndersaturated2)
        Me.TabControlPanel4.Controls.Add(Me.txtSepT4)
        Me.TabControlPanel4.Controls.Add(Me.lblSepT4)
        Me.TabControlPanel4.Controls.Add(Me.txtSepP4)
        Me.TabControlPanel4.Controls.Add(Me.lblSepP4)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(740, 408)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabMuo
        '
        'btnCalculateUo
        '
        Me.btnCalculateUo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateUo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCalculateUo.Location = New System.Drawing.Point(631, 357)
        Me.btnCalculateUo.Name = "btnCalculateUo"
        Me.btnCalculateUo.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateUo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnCalculateUo.TabIndex = 308
        Me.btnCalculateUo.Text = "Calculate"
        '
        'lstUoPb
        '
        Me.lstUoPb.DisplayMember = "Text"
        Me.lstUoPb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoPb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoPb.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoPb, True)
        Me.lstUoPb.ItemHeight = 14
        Me.lstUoPb.Location = New System.Drawing.Point(192, 228)
        Me.lstUoPb.Name = "lstUoPb"
        Me.lstUoPb.Size = New System.Drawing.Size(74, 20)
        Me.lstUoPb.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoPb.TabIndex = 307
        '
        'gridUoCorrelation
        '
        Me.gridUoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridUoCorrelation.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridUoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridUoCorrelation.AutoClipboard = True
        Me.gridUoCorrelation.ColumnInfo = resources.GetString("gridUoCorrelation.ColumnInfo")
        Me.gridUoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridUoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridUoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridUoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridUoCorrelation.Location = New System.Drawing.Point(276, 8)
        Me.gridUoCorrelation.Name = "gridUoCorrelation"
        Me.gridUoCorrelation.Rows.Count = 15
        Me.gridUoCorrelation.Rows.DefaultSize = 17
        Me.gridUoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridUoCorrelation.Size = New System.Drawing.Size(441, 284)
        Me.gridUoCorrelation.TabIndex = 290
        Me.gridUoCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'lstUoResP
        '
        Me.lstUoResP.DisplayMember = "Text"
        Me.lstUoResP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoResP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoResP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoResP, True)
        Me.lstUoResP.ItemHeight = 14
        Me.lstUoResP.Location = New System.Drawing.Point(192, 118)
        Me.lstUoResP.Name = "lstUoResP"
        Me.lstUoResP.Size = New System.Drawing.Size(74, 20)
        Me.lstUoResP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoResP.TabIndex = 306
        '
        'lblAPIGravity4
        '
        Me.lblAPIGravity4.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity4.Location = New System.Drawing.Point(11, 8)
        Me.lblAPIGravity4.Name = "lblAPIGravity4"
        Me.lblAPIGravity4.Size = New System.Drawing.Size(85, 20)
        Me.lblAPIGravity4.TabIndex = 199
        Me.lblAPIGravity4.Text = "API Gravity"
        Me.lblAPIGravity4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lstUoSepP
        '
        Me.lstUoSepP.DisplayMember = "Text"
        Me.lstUoSepP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoSepP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoSepP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoSepP, True)
        Me.lstUoSepP.ItemHeight = 14
        Me.lstUoSepP.Location = New System.Drawing.Point(192, 53)
        Me.lstUoSepP.Name = "lstUoSepP"
        Me.lstUoSepP.Size = New System.Drawing.Size(74, 20)
        Me.lstUoSepP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoSepP.TabIndex = 305
        '
        'lstUoSepT
        '
        Me.lstUoSepT.DisplayMember = "Text"
        Me.lstUoSepT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoSepT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoSepT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoSepT, True)
        Me.lstUoSepT.ItemHeight = 14
        Me.lstUoSepT.Location = New System.Drawing.Point(192, 73)
        Me.lstUoSepT.Name = "lstUoSepT"
        Me.lstUoSepT.Size = New System.Drawing.Size(74, 20)
        Me.lstUoSepT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoSepT.TabIndex = 304
        '
        'lblResP4
        '
        Me.lblResP4.BackColor = System.Drawing.Color.Transparent
        Me.lblResP4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP4.Location = New System.Drawing.Point(11, 118)
        Me.lblResP4.Name = "lblResP4"
        Me.lblResP4.Size = New System.Drawing.Size(85, 20)
        Me.lblResP4.TabIndex = 208
        Me.lblResP4.Text = "Reservoir P"
        Me.lblResP4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lstUoResT
        '
        Me.lstUoResT.DisplayMember = "Text"
        Me.lstUoResT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoResT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoResT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoResT, True)
        Me.lstUoResT.ItemHeight = 14
        Me.lstUoResT.Location = New System.Drawing.Point(192, 138)
        Me.lstUoResT.Name = "lstUoResT"
        Me.lstUoResT.Size = New System.Drawing.Size(74, 20)
        Me.lstUoResT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoResT.TabIndex = 303
        '
        'txtResP4
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResP4, True)
        Me.txtResP4.Location = New System.Drawing.Point(101, 118)
        Me.txtResP4.Name = "txtResP4"
        Me.txtResP4.Size = New System.Drawing.Size(85, 20)
        Me.txtResP4.TabIndex = 50
        '
        'lstUoGOR
        '
        Me.lstUoGOR.DisplayMember = "Text"
        Me.lstUoGOR.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstUoGOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstUoGOR.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstUoGOR, True)
        Me.lstUoGOR.ItemHeight = 14
        Me.lstUoGOR.Location = New System.Drawing.Point(192, 178)
        Me.lstUoGOR.Name = "lstUoGOR"
        Me.lstUoGOR.Size = New System.Drawing.Size(74, 20)
        Me.lstUoGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lstUoGOR.TabIndex = 302
        '
        'txtStdUo
        '
        Me.txtStdUo.Location = New System.Drawing.Point(631, 323)
        Me.txtStdUo.Name = "txtStdUo"
        Me.txtStdUo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdUo.TabIndex = 60
        '
        'lblResT4
        '
        Me.lblResT4.BackColor = System.Drawing.Color.Transparent
        Me.lblResT4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT4.Location = New System.Drawing.Point(11, 138)
        Me.lblResT4.Name = "lblResT4"
        Me.lblResT4.Size = New System.Drawing.Size(85, 20)
        Me.lblResT4.TabIndex = 210
        Me.lblResT4.Text = "Reservoir T"
        Me.lblResT4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblStdUo
        '
        Me.lblStdUo.BackColor = System.Drawing.Color.Transparent
        Me.lblStdUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdUo.Location = New System.Drawing.Point(521, 323)
        Me.lblStdUo.Name = "lblStdUo"
        Me.lblStdUo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdUo.TabIndex = 206
        Me.lblStdUo.Text = "Standard Deviation"
        Me.lblStdUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtResT4
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResT4, True)
        Me.txtResT4.Location = New System.Drawing.Point(101, 138)
        Me.txtResT4.Name = "txtResT4"
        Me.txtResT4.Size = New System.Drawing.Size(85, 20)
        Me.txtResT4.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.txtResT4, "Input Reservoir Temperature")
        '
        'txtAvgUo
        '
        Me.txtAvgUo.Location = New System.Drawing.Point(631, 298)
        Me.txtAvgUo.Name = "txtAvgUo"
        Me.txtAvgUo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgUo.TabIndex = 59
        '
        'lblGOR4
        '
        Me.lblGOR4.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR4.Location = New System.Drawing.Point(11, 178)
        Me.lblGOR4.Name = "lblGOR4"
        Me.lblGOR4.Size = New System.Drawing.Size(85, 20)
        Me.lblGOR4.TabIndex = 212
        Me.lblGOR4.Text = "GOR at Pb"
        Me.lblGOR4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblAvgUo
        '
        Me.lblAvgUo.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgUo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgUo.Location = New System.Drawing.Point(521, 298)
        Me.lblAvgUo.Name = "lblAvgUo"
        Me.lblAvgUo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgUo.TabIndex = 204
        Me.lblAvgUo.Text = "Average"
        Me.lblAvgUo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtGOR4
        '
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOR4, True)
        Me.txtGOR4.Location = New System.Drawing.Point(101, 178)
        Me.txtGOR4.Name = "txtGOR4"
        Me.txtGOR4.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR4.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.txtGOR4, "Input Solution GOR at the Bubblepoint")
        '
    End Sub

End Class
