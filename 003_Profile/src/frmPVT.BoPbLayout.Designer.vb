Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPVT))
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity4, True)
        Me.txtGasGravity4.Location = New System.Drawing.Point(101, 28)
        Me.txtGasGravity4.Name = "txtGasGravity4"
        Me.txtGasGravity4.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity4.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.txtGasGravity4, "Input Gas Gravity")
        Me.GroupBox13.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox13.Location = New System.Drawing.Point(11, 103)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox13.TabIndex = 213
        Me.GroupBox13.TabStop = False
        Me.lblGasGravity4.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity4.Location = New System.Drawing.Point(11, 28)
        Me.lblGasGravity4.Name = "lblGasGravity4"
        Me.lblGasGravity4.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity4.TabIndex = 201
        Me.lblGasGravity4.Text = "Gas Gravity"
        Me.lblGasGravity4.TextAlignment = System.Drawing.StringAlignment.Far
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox10.TabIndex = 214
        Me.GroupBox10.TabStop = False
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPIGravity4, True)
        Me.txtAPIGravity4.Location = New System.Drawing.Point(101, 8)
        Me.txtAPIGravity4.Name = "txtAPIGravity4"
        Me.txtAPIGravity4.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity4.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity4, "Input API Gravity")
        Me.lblPb4.BackColor = System.Drawing.Color.Transparent
        Me.lblPb4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb4.Enabled = False
        Me.lblPb4.Location = New System.Drawing.Point(11, 228)
        Me.lblPb4.Name = "lblPb4"
        Me.lblPb4.Size = New System.Drawing.Size(85, 20)
        Me.lblPb4.TabIndex = 216
        Me.lblPb4.Text = "Pb"
        Me.lblPb4.TextAlignment = System.Drawing.StringAlignment.Far
        Me.txtPb4.Enabled = False
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPb4, True)
        Me.txtPb4.Location = New System.Drawing.Point(101, 228)
        Me.txtPb4.Name = "txtPb4"
        Me.txtPb4.Size = New System.Drawing.Size(85, 20)
        Me.txtPb4.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.txtPb4, "Input Bubblepoint Pressure")
        Me.chkUndersaturated2.BackColor = System.Drawing.Color.Transparent
        Me.chkUndersaturated2.Location = New System.Drawing.Point(21, 203)
        Me.chkUndersaturated2.Name = "chkUndersaturated2"
        Me.chkUndersaturated2.Size = New System.Drawing.Size(120, 20)
        Me.chkUndersaturated2.TabIndex = 56
        Me.chkUndersaturated2.Text = "Undersaturated ?"
        Me.ToolTip1.SetToolTip(Me.chkUndersaturated2, "Tick if the Fluid is Undersaturated ")
        Me.chkUndersaturated2.UseVisualStyleBackColor = False
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepT4, True)
        Me.txtSepT4.Location = New System.Drawing.Point(101, 73)
        Me.txtSepT4.Name = "txtSepT4"
        Me.txtSepT4.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT4.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.txtSepT4, "Input Separator Temperature")
        Me.lblSepT4.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT4.Location = New System.Drawing.Point(11, 73)
        Me.lblSepT4.Name = "lblSepT4"
        Me.lblSepT4.Size = New System.Drawing.Size(85, 20)
        Me.lblSepT4.TabIndex = 251
        Me.lblSepT4.Text = "Separator T"
        Me.lblSepT4.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepP4, True)
        Me.txtSepP4.Location = New System.Drawing.Point(101, 53)
        Me.txtSepP4.Name = "txtSepP4"
        Me.txtSepP4.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP4.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.txtSepP4, "Input Separator Pressure")
        Me.lblSepP4.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP4.Location = New System.Drawing.Point(11, 53)
        Me.lblSepP4.Name = "lblSepP4"
        Me.lblSepP4.Size = New System.Drawing.Size(85, 20)
        Me.lblSepP4.TabIndex = 250
        Me.lblSepP4.Text = "Separator P"
        Me.lblSepP4.TextAlignment = System.Drawing.StringAlignment.Far
        Me.TabMuo.AttachedControl = Me.TabControlPanel4
        Me.TabMuo.Name = "TabMuo"
        Me.TabMuo.Text = "Viscosity"

        Me.TabControlPanel3.Controls.Add(Me.btnCalculateFVF)
        Me.TabControlPanel3.Controls.Add(Me.lstBoPb)
        Me.TabControlPanel3.Controls.Add(Me.lstBoResP)
        Me.TabControlPanel3.Controls.Add(Me.lstBoSepP)
        Me.TabControlPanel3.Controls.Add(Me.lstBoSepT)
        Me.TabControlPanel3.Controls.Add(Me.lstBoResT)
        Me.TabControlPanel3.Controls.Add(Me.lstBoGOR)
        Me.TabControlPanel3.Controls.Add(Me.gridBoCorrelation)
        Me.TabControlPanel3.Controls.Add(Me.lblAPIGravity3)
        Me.TabControlPanel3.Controls.Add(Me.txtAPIGravity3)
        Me.TabControlPanel3.Controls.Add(Me.lblGasGravity3)
        Me.TabControlPanel3.Controls.Add(Me.txtSepT3)
        Me.TabControlPanel3.Controls.Add(Me.txtGasGravity3)
        Me.TabControlPanel3.Controls.Add(Me.lblSepT3)
        Me.TabControlPanel3.Controls.Add(Me.lblAvgBo)
        Me.TabControlPanel3.Controls.Add(Me.txtSepP3)
        Me.TabControlPanel3.Controls.Add(Me.txtAvgBo)
        Me.TabControlPanel3.Controls.Add(Me.lblSepP3)
        Me.TabControlPanel3.Controls.Add(Me.lblStdBo)
        Me.TabControlPanel3.Controls.Add(Me.txtStdBo)
        Me.TabControlPanel3.Controls.Add(Me.lblResP3)
        Me.TabControlPanel3.Controls.Add(Me.txtResP3)
        Me.TabControlPanel3.Controls.Add(Me.lblResT3)
        Me.TabControlPanel3.Controls.Add(Me.txtResT3)
        Me.TabControlPanel3.Controls.Add(Me.chkUndersaturated)
        Me.TabControlPanel3.Controls.Add(Me.lblGOR3)
        Me.TabControlPanel3.Controls.Add(Me.txtPb3)
        Me.TabControlPanel3.Controls.Add(Me.txtGOR3)
        Me.TabControlPanel3.Controls.Add(Me.lblPb3)
        Me.TabControlPanel3.Controls.Add(Me.GroupBox12)
        Me.TabControlPanel3.Controls.Add(Me.GroupBox11)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(740, 408)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabBo
        Me.btnCalculateFVF.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculateFVF.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculateFVF.Location = New System.Drawing.Point(631, 357)
        Me.btnCalculateFVF.Name = "btnCalculateFVF"
        Me.btnCalculateFVF.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculateFVF.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculateFVF.TabIndex = 302
        Me.btnCalculateFVF.Text = "Calculate"
        Me.lstBoPb.DisplayMember = "Text"
        Me.lstBoPb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoPb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoPb.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoPb, True)
        Me.lstBoPb.ItemHeight = 14
        Me.lstBoPb.Location = New System.Drawing.Point(192, 228)
        Me.lstBoPb.Name = "lstBoPb"
        Me.lstBoPb.Size = New System.Drawing.Size(74, 20)
        Me.lstBoPb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoPb.TabIndex = 301
        Me.lstBoResP.DisplayMember = "Text"
        Me.lstBoResP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoResP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoResP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoResP, True)
        Me.lstBoResP.ItemHeight = 14
        Me.lstBoResP.Location = New System.Drawing.Point(192, 118)
        Me.lstBoResP.Name = "lstBoResP"
        Me.lstBoResP.Size = New System.Drawing.Size(74, 20)
        Me.lstBoResP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoResP.TabIndex = 300
        Me.lstBoSepP.DisplayMember = "Text"
        Me.lstBoSepP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoSepP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoSepP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoSepP, True)
        Me.lstBoSepP.ItemHeight = 14
        Me.lstBoSepP.Location = New System.Drawing.Point(192, 53)
        Me.lstBoSepP.Name = "lstBoSepP"
        Me.lstBoSepP.Size = New System.Drawing.Size(74, 20)
        Me.lstBoSepP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoSepP.TabIndex = 299
        Me.lstBoSepT.DisplayMember = "Text"
        Me.lstBoSepT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoSepT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoSepT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoSepT, True)
        Me.lstBoSepT.ItemHeight = 14
        Me.lstBoSepT.Location = New System.Drawing.Point(192, 73)
        Me.lstBoSepT.Name = "lstBoSepT"
        Me.lstBoSepT.Size = New System.Drawing.Size(74, 20)
        Me.lstBoSepT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoSepT.TabIndex = 298
        Me.lstBoResT.DisplayMember = "Text"
        Me.lstBoResT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoResT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoResT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoResT, True)
        Me.lstBoResT.ItemHeight = 14
        Me.lstBoResT.Location = New System.Drawing.Point(192, 138)
        Me.lstBoResT.Name = "lstBoResT"
        Me.lstBoResT.Size = New System.Drawing.Size(74, 20)
        Me.lstBoResT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoResT.TabIndex = 297
        Me.lstBoGOR.DisplayMember = "Text"
        Me.lstBoGOR.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstBoGOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstBoGOR.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstBoGOR, True)
        Me.lstBoGOR.ItemHeight = 14
        Me.lstBoGOR.Location = New System.Drawing.Point(192, 178)
        Me.lstBoGOR.Name = "lstBoGOR"
        Me.lstBoGOR.Size = New System.Drawing.Size(74, 20)
        Me.lstBoGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstBoGOR.TabIndex = 296
        Me.gridBoCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridBoCorrelation.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridBoCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridBoCorrelation.AutoClipboard = True
        Me.gridBoCorrelation.ColumnInfo = resources.GetString("gridBoCorrelation.ColumnInfo")
        Me.gridBoCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.gridBoCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridBoCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridBoCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridBoCorrelation.Location = New System.Drawing.Point(276, 8)
        Me.gridBoCorrelation.Name = "gridBoCorrelation"
        Me.gridBoCorrelation.Rows.Count = 15
        Me.gridBoCorrelation.Rows.DefaultSize = 17
        Me.gridBoCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridBoCorrelation.Size = New System.Drawing.Size(441, 284)
        Me.gridBoCorrelation.TabIndex = 289
        Me.gridBoCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.lblAPIGravity3.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity3.Location = New System.Drawing.Point(11, 8)
        Me.lblAPIGravity3.Name = "lblAPIGravity3"
        Me.lblAPIGravity3.Size = New System.Drawing.Size(85, 20)
        Me.lblAPIGravity3.TabIndex = 171
        Me.lblAPIGravity3.Text = "API Gravity"
        Me.lblAPIGravity3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPIGravity3, True)
        Me.txtAPIGravity3.Location = New System.Drawing.Point(101, 8)
        Me.txtAPIGravity3.Name = "txtAPIGravity3"
        Me.txtAPIGravity3.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity3, "Input API Gravity")
        Me.lblGasGravity3.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity3.Location = New System.Drawing.Point(11, 28)
        Me.lblGasGravity3.Name = "lblGasGravity3"
        Me.lblGasGravity3.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity3.TabIndex = 173
        Me.lblGasGravity3.Text = "Gas Gravity"
        Me.lblGasGravity3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepT3, True)
        Me.txtSepT3.Location = New System.Drawing.Point(101, 73)
        Me.txtSepT3.Name = "txtSepT3"
        Me.txtSepT3.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT3.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txtSepT3, "Input Separator Temperature")
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity3, True)
        Me.txtGasGravity3.Location = New System.Drawing.Point(101, 28)
        Me.txtGasGravity3.Name = "txtGasGravity3"
        Me.txtGasGravity3.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity3.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.txtGasGravity3, "Input Gas Gravity")
        Me.lblSepT3.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT3.Location = New System.Drawing.Point(11, 73)
        Me.lblSepT3.Name = "lblSepT3"
        Me.lblSepT3.Size = New System.Drawing.Size(85, 20)
        Me.lblSepT3.TabIndex = 251
        Me.lblSepT3.Text = "Separator T"
        Me.lblSepT3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblAvgBo.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgBo.Location = New System.Drawing.Point(521, 298)
        Me.lblAvgBo.Name = "lblAvgBo"
        Me.lblAvgBo.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgBo.TabIndex = 176
        Me.lblAvgBo.Text = "Average"
        Me.lblAvgBo.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepP3, True)
        Me.txtSepP3.Location = New System.Drawing.Point(101, 53)
        Me.txtSepP3.Name = "txtSepP3"
        Me.txtSepP3.Size = New System.Drawing.Size(85, 20)
        Me.txtSepP3.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.txtSepP3, "Input Separator Pressure")
        Me.txtAvgBo.Location = New System.Drawing.Point(631, 298)
        Me.txtAvgBo.Name = "txtAvgBo"
        Me.txtAvgBo.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgBo.TabIndex = 41
        Me.lblSepP3.BackColor = System.Drawing.Color.Transparent
        Me.lblSepP3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepP3.Location = New System.Drawing.Point(11, 53)
        Me.lblSepP3.Name = "lblSepP3"
        Me.lblSepP3.Size = New System.Drawing.Size(85, 20)
        Me.lblSepP3.TabIndex = 250
        Me.lblSepP3.Text = "Separator P"
        Me.lblSepP3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblStdBo.BackColor = System.Drawing.Color.Transparent
        Me.lblStdBo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdBo.Location = New System.Drawing.Point(521, 323)
        Me.lblStdBo.Name = "lblStdBo"
        Me.lblStdBo.Size = New System.Drawing.Size(105, 20)
        Me.lblStdBo.TabIndex = 178
        Me.lblStdBo.Text = "Standard Deviation"
        Me.lblStdBo.TextAlignment = System.Drawing.StringAlignment.Far
        Me.txtStdBo.Location = New System.Drawing.Point(631, 323)
        Me.txtStdBo.Name = "txtStdBo"
        Me.txtStdBo.Size = New System.Drawing.Size(85, 20)
        Me.txtStdBo.TabIndex = 42
        Me.lblResP3.BackColor = System.Drawing.Color.Transparent
        Me.lblResP3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResP3.Location = New System.Drawing.Point(11, 118)
        Me.lblResP3.Name = "lblResP3"
        Me.lblResP3.Size = New System.Drawing.Size(85, 20)
        Me.lblResP3.TabIndex = 180
        Me.lblResP3.Text = "Reservoir P"
        Me.lblResP3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResP3, True)
        Me.txtResP3.Location = New System.Drawing.Point(101, 118)
        Me.txtResP3.Name = "txtResP3"
        Me.txtResP3.Size = New System.Drawing.Size(85, 20)
        Me.txtResP3.TabIndex = 32
        Me.lblResT3.BackColor = System.Drawing.Color.Transparent
        Me.lblResT3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT3.Location = New System.Drawing.Point(11, 138)
        Me.lblResT3.Name = "lblResT3"
        Me.lblResT3.Size = New System.Drawing.Size(85, 20)
        Me.lblResT3.TabIndex = 182
        Me.lblResT3.Text = "Reservoir T"
        Me.lblResT3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResT3, True)
        Me.txtResT3.Location = New System.Drawing.Point(101, 138)
        Me.txtResT3.Name = "txtResT3"
        Me.txtResT3.Size = New System.Drawing.Size(85, 20)
        Me.txtResT3.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.txtResT3, "Input Reservoir Temperature")
        Me.chkUndersaturated.BackColor = System.Drawing.Color.Transparent
        Me.chkUndersaturated.Location = New System.Drawing.Point(21, 203)
        Me.chkUndersaturated.Name = "chkUndersaturated"
        Me.chkUndersaturated.Size = New System.Drawing.Size(120, 20)
        Me.chkUndersaturated.TabIndex = 38
        Me.chkUndersaturated.Text = "Undersaturated ?"
        Me.ToolTip1.SetToolTip(Me.chkUndersaturated, "Tick if the Fluid is Undersaturated ")
        Me.chkUndersaturated.UseVisualStyleBackColor = False
        Me.lblGOR3.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR3.Location = New System.Drawing.Point(11, 178)
        Me.lblGOR3.Name = "lblGOR3"
        Me.lblGOR3.Size = New System.Drawing.Size(85, 20)
        Me.lblGOR3.TabIndex = 188
        Me.lblGOR3.Text = "GOR at Pb"
        Me.lblGOR3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.txtPb3.Enabled = False
        Me.Highlighter1.SetHighlightOnFocus(Me.txtPb3, True)
        Me.txtPb3.Location = New System.Drawing.Point(101, 228)
        Me.txtPb3.Name = "txtPb3"
        Me.txtPb3.Size = New System.Drawing.Size(85, 20)
        Me.txtPb3.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.txtPb3, "Input Bubblepoint Pressure")
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOR3, True)
        Me.txtGOR3.Location = New System.Drawing.Point(101, 178)
        Me.txtGOR3.Name = "txtGOR3"
        Me.txtGOR3.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR3.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.txtGOR3, "Input Solution GOR at the Bubblepoint")
        Me.lblPb3.BackColor = System.Drawing.Color.Transparent
        Me.lblPb3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPb3.Enabled = False
        Me.lblPb3.Location = New System.Drawing.Point(11, 228)
        Me.lblPb3.Name = "lblPb3"
        Me.lblPb3.Size = New System.Drawing.Size(85, 20)
        Me.lblPb3.TabIndex = 193
        Me.lblPb3.Text = "Pb"
        Me.lblPb3.TextAlignment = System.Drawing.StringAlignment.Far
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Location = New System.Drawing.Point(11, 103)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox12.TabIndex = 189
        Me.GroupBox12.TabStop = False
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox11.TabIndex = 190
        Me.GroupBox11.TabStop = False
        Me.TabBo.AttachedControl = Me.TabControlPanel3
        Me.TabBo.Name = "TabBo"
        Me.TabBo.Text = "Formation Volume Factor"

        Me.TabControlPanel2.Controls.Add(Me.btnCalculatePb)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox5)
        Me.TabControlPanel2.Controls.Add(Me.lstPbSepP)
        Me.TabControlPanel2.Controls.Add(Me.lstPbSepT)
        Me.TabControlPanel2.Controls.Add(Me.gridPbCorrelation)
        Me.TabControlPanel2.Controls.Add(Me.lstPbResT)
        Me.TabControlPanel2.Controls.Add(Me.lblAPIGravity1)
        Me.TabControlPanel2.Controls.Add(Me.lstPbGOR)
        Me.TabControlPanel2.Controls.Add(Me.lblStdPb)
        Me.TabControlPanel2.Controls.Add(Me.txtStdPb)
        Me.TabControlPanel2.Controls.Add(Me.txtAvgPb)
        Me.TabControlPanel2.Controls.Add(Me.lblResT1)
        Me.TabControlPanel2.Controls.Add(Me.lblAvgPb)
        Me.TabControlPanel2.Controls.Add(Me.txtResT1)
        Me.TabControlPanel2.Controls.Add(Me.txtGasGravity1)
        Me.TabControlPanel2.Controls.Add(Me.lblGOR1)
        Me.TabControlPanel2.Controls.Add(Me.lblGasGravity1)
        Me.TabControlPanel2.Controls.Add(Me.txtGOR1)
        Me.TabControlPanel2.Controls.Add(Me.txtAPIGravity1)
        Me.TabControlPanel2.Controls.Add(Me.txtSepT1)
        Me.TabControlPanel2.Controls.Add(Me.lblSepT1)
        Me.TabControlPanel2.Controls.Add(Me.lblSepP1)
        Me.TabControlPanel2.Controls.Add(Me.txtSepP1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(740, 408)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabPb
        Me.btnCalculatePb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculatePb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculatePb.Location = New System.Drawing.Point(631, 357)
        Me.btnCalculatePb.Name = "btnCalculatePb"
        Me.btnCalculatePb.Size = New System.Drawing.Size(85, 23)
        Me.btnCalculatePb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculatePb.TabIndex = 293
        Me.btnCalculatePb.Text = "Calculate"
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox1.TabIndex = 297
        Me.GroupBox1.TabStop = False
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Location = New System.Drawing.Point(11, 103)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 8)
        Me.GroupBox5.TabIndex = 296
        Me.GroupBox5.TabStop = False
        Me.lstPbSepP.DisplayMember = "Text"
        Me.lstPbSepP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPbSepP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPbSepP.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPbSepP, True)
        Me.lstPbSepP.ItemHeight = 14
        Me.lstPbSepP.Location = New System.Drawing.Point(192, 53)
        Me.lstPbSepP.Name = "lstPbSepP"
        Me.lstPbSepP.Size = New System.Drawing.Size(74, 20)
        Me.lstPbSepP.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPbSepP.TabIndex = 295
        Me.lstPbSepT.DisplayMember = "Text"
        Me.lstPbSepT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPbSepT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPbSepT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPbSepT, True)
        Me.lstPbSepT.ItemHeight = 14
        Me.lstPbSepT.Location = New System.Drawing.Point(192, 73)
        Me.lstPbSepT.Name = "lstPbSepT"
        Me.lstPbSepT.Size = New System.Drawing.Size(74, 20)
        Me.lstPbSepT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPbSepT.TabIndex = 294
        Me.gridPbCorrelation.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridPbCorrelation.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridPbCorrelation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridPbCorrelation.AutoClipboard = True
        Me.gridPbCorrelation.ColumnInfo = resources.GetString("gridPbCorrelation.ColumnInfo")
        Me.gridPbCorrelation.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.gridPbCorrelation.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridPbCorrelation.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridPbCorrelation.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridPbCorrelation.Location = New System.Drawing.Point(276, 8)
        Me.gridPbCorrelation.Name = "gridPbCorrelation"
        Me.gridPbCorrelation.Rows.Count = 15
        Me.gridPbCorrelation.Rows.DefaultSize = 17
        Me.gridPbCorrelation.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridPbCorrelation.Size = New System.Drawing.Size(441, 284)
        Me.gridPbCorrelation.TabIndex = 288
        Me.gridPbCorrelation.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.lstPbResT.DisplayMember = "Text"
        Me.lstPbResT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPbResT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPbResT.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPbResT, True)
        Me.lstPbResT.ItemHeight = 14
        Me.lstPbResT.Location = New System.Drawing.Point(192, 138)
        Me.lstPbResT.Name = "lstPbResT"
        Me.lstPbResT.Size = New System.Drawing.Size(74, 20)
        Me.lstPbResT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPbResT.TabIndex = 293
        Me.lblAPIGravity1.BackColor = System.Drawing.Color.Transparent
        Me.lblAPIGravity1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAPIGravity1.Location = New System.Drawing.Point(11, 8)
        Me.lblAPIGravity1.Name = "lblAPIGravity1"
        Me.lblAPIGravity1.Size = New System.Drawing.Size(85, 20)
        Me.lblAPIGravity1.TabIndex = 127
        Me.lblAPIGravity1.Text = "API Gravity"
        Me.lblAPIGravity1.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lstPbGOR.DisplayMember = "Text"
        Me.lstPbGOR.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstPbGOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstPbGOR.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.lstPbGOR, True)
        Me.lstPbGOR.ItemHeight = 14
        Me.lstPbGOR.Location = New System.Drawing.Point(192, 178)
        Me.lstPbGOR.Name = "lstPbGOR"
        Me.lstPbGOR.Size = New System.Drawing.Size(74, 20)
        Me.lstPbGOR.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lstPbGOR.TabIndex = 292
        Me.lblStdPb.BackColor = System.Drawing.Color.Transparent
        Me.lblStdPb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStdPb.Location = New System.Drawing.Point(521, 323)
        Me.lblStdPb.Name = "lblStdPb"
        Me.lblStdPb.Size = New System.Drawing.Size(105, 20)
        Me.lblStdPb.TabIndex = 134
        Me.lblStdPb.Text = "Standard Deviation"
        Me.lblStdPb.TextAlignment = System.Drawing.StringAlignment.Far
        Me.txtStdPb.Location = New System.Drawing.Point(631, 323)
        Me.txtStdPb.Name = "txtStdPb"
        Me.txtStdPb.Size = New System.Drawing.Size(85, 20)
        Me.txtStdPb.TabIndex = 24
        Me.txtAvgPb.Location = New System.Drawing.Point(631, 298)
        Me.txtAvgPb.Name = "txtAvgPb"
        Me.txtAvgPb.Size = New System.Drawing.Size(85, 20)
        Me.txtAvgPb.TabIndex = 23
        Me.lblResT1.BackColor = System.Drawing.Color.Transparent
        Me.lblResT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResT1.Location = New System.Drawing.Point(11, 138)
        Me.lblResT1.Name = "lblResT1"
        Me.lblResT1.Size = New System.Drawing.Size(85, 20)
        Me.lblResT1.TabIndex = 138
        Me.lblResT1.Text = "Reservoir T"
        Me.lblResT1.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblAvgPb.BackColor = System.Drawing.Color.Transparent
        Me.lblAvgPb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAvgPb.Location = New System.Drawing.Point(521, 298)
        Me.lblAvgPb.Name = "lblAvgPb"
        Me.lblAvgPb.Size = New System.Drawing.Size(105, 20)
        Me.lblAvgPb.TabIndex = 132
        Me.lblAvgPb.Text = "Average"
        Me.lblAvgPb.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtResT1, True)
        Me.txtResT1.Location = New System.Drawing.Point(101, 138)
        Me.txtResT1.Name = "txtResT1"
        Me.txtResT1.Size = New System.Drawing.Size(85, 20)
        Me.txtResT1.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtResT1, "Input Reservoir Temperature")
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGasGravity1, True)
        Me.txtGasGravity1.Location = New System.Drawing.Point(101, 28)
        Me.txtGasGravity1.Name = "txtGasGravity1"
        Me.txtGasGravity1.Size = New System.Drawing.Size(85, 20)
        Me.txtGasGravity1.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtGasGravity1, "Input Gas Gravity")
        Me.lblGOR1.BackColor = System.Drawing.Color.Transparent
        Me.lblGOR1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGOR1.Location = New System.Drawing.Point(11, 178)
        Me.lblGOR1.Name = "lblGOR1"
        Me.lblGOR1.Size = New System.Drawing.Size(85, 20)
        Me.lblGOR1.TabIndex = 144
        Me.lblGOR1.Text = "GOR at Pb"
        Me.lblGOR1.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblGasGravity1.BackColor = System.Drawing.Color.Transparent
        Me.lblGasGravity1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasGravity1.Location = New System.Drawing.Point(11, 28)
        Me.lblGasGravity1.Name = "lblGasGravity1"
        Me.lblGasGravity1.Size = New System.Drawing.Size(85, 20)
        Me.lblGasGravity1.TabIndex = 129
        Me.lblGasGravity1.Text = "Gas Gravity"
        Me.lblGasGravity1.TextAlignment = System.Drawing.StringAlignment.Far
        Me.Highlighter1.SetHighlightOnFocus(Me.txtGOR1, True)
        Me.txtGOR1.Location = New System.Drawing.Point(101, 178)
        Me.txtGOR1.Name = "txtGOR1"
        Me.txtGOR1.Size = New System.Drawing.Size(85, 20)
        Me.txtGOR1.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtGOR1, "Input Solution GOR")
        Me.Highlighter1.SetHighlightOnFocus(Me.txtAPIGravity1, True)
        Me.txtAPIGravity1.Location = New System.Drawing.Point(101, 8)
        Me.txtAPIGravity1.Name = "txtAPIGravity1"
        Me.txtAPIGravity1.Size = New System.Drawing.Size(85, 20)
        Me.txtAPIGravity1.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtAPIGravity1, "Input API Gravity")
        Me.Highlighter1.SetHighlightOnFocus(Me.txtSepT1, True)
        Me.txtSepT1.Location = New System.Drawing.Point(101, 73)
        Me.txtSepT1.Name = "txtSepT1"
        Me.txtSepT1.Size = New System.Drawing.Size(85, 20)
        Me.txtSepT1.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txtSepT1, "Input Separator Temperature")
        Me.lblSepT1.BackColor = System.Drawing.Color.Transparent
        Me.lblSepT1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSepT1.Location = New System.Drawing.Point(11, 73)
        Me.lblSepT1.Name = "lblSepT1"
        Me.lblSepT1.Size = New System.Drawing.Size(85, 20)
        Me.lblSepT1.TabIndex = 245
    End Sub

End Class
