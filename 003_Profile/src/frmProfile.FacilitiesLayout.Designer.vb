Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfile))
        'TabControlPanel5
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabPageFacCon
        'GroupBox12
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox12.Controls.Add(Me.lblFWatInj2)
        Me.GroupBox12.Controls.Add(Me.lblFGasInj2)
        Me.GroupBox12.Controls.Add(Me.lblFGasComp2)
        Me.GroupBox12.Controls.Add(Me.lblFTotLiq2)
        Me.GroupBox12.Controls.Add(Me.lblFWatProd2)
        Me.GroupBox12.Controls.Add(Me.lblFOilSep2)
        Me.GroupBox12.Controls.Add(Me.lblFGasComp1)
        Me.GroupBox12.Controls.Add(Me.lblFGasInj1)
        Me.GroupBox12.Controls.Add(Me.lblFWatInj1)
        Me.GroupBox12.Controls.Add(Me.lblFWatProd1)
        Me.GroupBox12.Controls.Add(Me.lblFTotLiq1)
        Me.GroupBox12.Controls.Add(Me.lblFOilSep1)
        Me.GroupBox12.Controls.Add(Me.lblFDowntime1)
        Me.GroupBox12.Controls.Add(Me.txtQLFDowntime)
        Me.GroupBox12.Controls.Add(Me.btnQuickFacCalc)
        Me.GroupBox12.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox12.DrawTitleBox = False
        Me.GroupBox12.Location = New System.Drawing.Point(10, 341)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(907, 115)
        Me.GroupBox12.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox12.Style.BackColorGradientAngle = 90
        Me.GroupBox12.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox12.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox12.Style.BorderBottomWidth = 1
        Me.GroupBox12.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox12.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox12.Style.BorderLeftWidth = 1
        Me.GroupBox12.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox12.Style.BorderRightWidth = 1
        Me.GroupBox12.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox12.Style.BorderTopWidth = 1
        Me.GroupBox12.Style.CornerDiameter = 4
        Me.GroupBox12.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox12.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox12.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox12.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox12.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox12.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox12.TabIndex = 286
        Me.GroupBox12.Text = "Quick Calculate Facilities Constraints"
        'lblFWatInj2
        Me.lblFWatInj2.BackColor = System.Drawing.Color.Transparent
        Me.lblFWatInj2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatInj2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFWatInj2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFWatInj2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatInj2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFWatInj2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatInj2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFWatInj2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatInj2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFWatInj2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWatInj2.Location = New System.Drawing.Point(574, 65)
        Me.lblFWatInj2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWatInj2.Name = "lblFWatInj2"
        Me.lblFWatInj2.Size = New System.Drawing.Size(100, 20)
        Me.lblFWatInj2.TabIndex = 152
        Me.lblFWatInj2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFGasInj2
        Me.lblFGasInj2.BackColor = System.Drawing.Color.Transparent
        Me.lblFGasInj2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasInj2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFGasInj2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFGasInj2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasInj2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFGasInj2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasInj2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFGasInj2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasInj2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFGasInj2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFGasInj2.Location = New System.Drawing.Point(682, 65)
        Me.lblFGasInj2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFGasInj2.Name = "lblFGasInj2"
        Me.lblFGasInj2.Size = New System.Drawing.Size(100, 20)
        Me.lblFGasInj2.TabIndex = 151
        Me.lblFGasInj2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFGasComp2
        Me.lblFGasComp2.BackColor = System.Drawing.Color.Transparent
        Me.lblFGasComp2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasComp2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFGasComp2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFGasComp2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasComp2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFGasComp2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasComp2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFGasComp2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFGasComp2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFGasComp2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFGasComp2.Location = New System.Drawing.Point(790, 65)
        Me.lblFGasComp2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFGasComp2.Name = "lblFGasComp2"
        Me.lblFGasComp2.Size = New System.Drawing.Size(100, 20)
        Me.lblFGasComp2.TabIndex = 150
        Me.lblFGasComp2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFTotLiq2
        Me.lblFTotLiq2.BackColor = System.Drawing.Color.Transparent
        Me.lblFTotLiq2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFTotLiq2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFTotLiq2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFTotLiq2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFTotLiq2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFTotLiq2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFTotLiq2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFTotLiq2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFTotLiq2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFTotLiq2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFTotLiq2.Location = New System.Drawing.Point(358, 65)
        Me.lblFTotLiq2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFTotLiq2.Name = "lblFTotLiq2"
        Me.lblFTotLiq2.Size = New System.Drawing.Size(100, 20)
        Me.lblFTotLiq2.TabIndex = 149
        Me.lblFTotLiq2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFWatProd2
        Me.lblFWatProd2.BackColor = System.Drawing.Color.Transparent
        Me.lblFWatProd2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatProd2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFWatProd2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFWatProd2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatProd2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFWatProd2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatProd2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFWatProd2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFWatProd2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFWatProd2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWatProd2.Location = New System.Drawing.Point(466, 65)
        Me.lblFWatProd2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWatProd2.Name = "lblFWatProd2"
        Me.lblFWatProd2.Size = New System.Drawing.Size(100, 20)
        Me.lblFWatProd2.TabIndex = 148
        Me.lblFWatProd2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFOilSep2
        Me.lblFOilSep2.BackColor = System.Drawing.Color.Transparent
        Me.lblFOilSep2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFOilSep2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFOilSep2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFOilSep2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFOilSep2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFOilSep2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFOilSep2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFOilSep2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFOilSep2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFOilSep2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFOilSep2.Location = New System.Drawing.Point(250, 65)
        Me.lblFOilSep2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFOilSep2.Name = "lblFOilSep2"
        Me.lblFOilSep2.Size = New System.Drawing.Size(100, 20)
        Me.lblFOilSep2.TabIndex = 147
        Me.lblFOilSep2.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFGasComp1
        Me.lblFGasComp1.BackColor = System.Drawing.Color.Transparent
        Me.lblFGasComp1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFGasComp1.Location = New System.Drawing.Point(789, 0)
        Me.lblFGasComp1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFGasComp1.Name = "lblFGasComp1"
        Me.lblFGasComp1.Size = New System.Drawing.Size(100, 55)
        Me.lblFGasComp1.TabIndex = 38
        Me.lblFGasComp1.Text = "Gas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compression" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[MMscf/d]"
        Me.lblFGasComp1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFGasInj1
        Me.lblFGasInj1.BackColor = System.Drawing.Color.Transparent
        Me.lblFGasInj1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFGasInj1.Location = New System.Drawing.Point(681, 0)
        Me.lblFGasInj1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFGasInj1.Name = "lblFGasInj1"
        Me.lblFGasInj1.Size = New System.Drawing.Size(100, 55)
        Me.lblFGasInj1.TabIndex = 36
        Me.lblFGasInj1.Text = "Gas Injection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[MMscf/d]"
        Me.lblFGasInj1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFWatInj1
        Me.lblFWatInj1.BackColor = System.Drawing.Color.Transparent
        Me.lblFWatInj1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWatInj1.Location = New System.Drawing.Point(573, 0)
        Me.lblFWatInj1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWatInj1.Name = "lblFWatInj1"
        Me.lblFWatInj1.Size = New System.Drawing.Size(100, 55)
        Me.lblFWatInj1.TabIndex = 34
        Me.lblFWatInj1.Text = "Water" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mstb/d]"
        Me.lblFWatInj1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFWatProd1
        Me.lblFWatProd1.BackColor = System.Drawing.Color.Transparent
        Me.lblFWatProd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFWatProd1.Location = New System.Drawing.Point(465, 0)
        Me.lblFWatProd1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFWatProd1.Name = "lblFWatProd1"
        Me.lblFWatProd1.Size = New System.Drawing.Size(100, 55)
        Me.lblFWatProd1.TabIndex = 32
        Me.lblFWatProd1.Text = "Water" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Production" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mstb/d]"
        Me.lblFWatProd1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFTotLiq1
        Me.lblFTotLiq1.BackColor = System.Drawing.Color.Transparent
        Me.lblFTotLiq1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFTotLiq1.Location = New System.Drawing.Point(357, 0)
        Me.lblFTotLiq1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFTotLiq1.Name = "lblFTotLiq1"
        Me.lblFTotLiq1.Size = New System.Drawing.Size(100, 55)
        Me.lblFTotLiq1.TabIndex = 30
        Me.lblFTotLiq1.Text = "Total Liquids" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mstb/d]"
        Me.lblFTotLiq1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFOilSep1
        Me.lblFOilSep1.BackColor = System.Drawing.Color.Transparent
        Me.lblFOilSep1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFOilSep1.Location = New System.Drawing.Point(249, 0)
        Me.lblFOilSep1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFOilSep1.Name = "lblFOilSep1"
        Me.lblFOilSep1.Size = New System.Drawing.Size(100, 55)
        Me.lblFOilSep1.TabIndex = 28
        Me.lblFOilSep1.Text = "Oil Separation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mstb/d]"
        Me.lblFOilSep1.TextAlignment = System.Drawing.StringAlignment.Center
        'lblFDowntime1
        Me.lblFDowntime1.BackColor = System.Drawing.Color.Transparent
        Me.lblFDowntime1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFDowntime1.Location = New System.Drawing.Point(141, 0)
        Me.lblFDowntime1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFDowntime1.Name = "lblFDowntime1"
        Me.lblFDowntime1.Size = New System.Drawing.Size(100, 55)
        Me.lblFDowntime1.TabIndex = 26
        Me.lblFDowntime1.Text = "System Uptime" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[%]"
        Me.lblFDowntime1.TextAlignment = System.Drawing.StringAlignment.Center
        'btnQuickFacCalc
        Me.btnQuickFacCalc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnQuickFacCalc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnQuickFacCalc.Location = New System.Drawing.Point(10, 28)
        Me.btnQuickFacCalc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnQuickFacCalc.Name = "btnQuickFacCalc"
        Me.btnQuickFacCalc.Size = New System.Drawing.Size(111, 38)
        Me.btnQuickFacCalc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnQuickFacCalc.TabIndex = 0
        Me.btnQuickFacCalc.Text = "Calculate"
        'gridFacilityCon
        Me.gridFacilityCon.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridFacilityCon.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.gridFacilityCon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridFacilityCon.AutoClipboard = True
        Me.gridFacilityCon.ColumnInfo = resources.GetString("gridFacilityCon.ColumnInfo")
        Me.gridFacilityCon.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.gridFacilityCon.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.gridFacilityCon.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacilityCon.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.gridFacilityCon.Location = New System.Drawing.Point(10, 10)
        Me.gridFacilityCon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridFacilityCon.Name = "gridFacilityCon"
        Me.gridFacilityCon.Rows.Count = 151
        Me.gridFacilityCon.Rows.DefaultSize = 17
        Me.gridFacilityCon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gridFacilityCon.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.gridFacilityCon.Size = New System.Drawing.Size(907, 328)
        Me.gridFacilityCon.TabIndex = 285
        Me.gridFacilityCon.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        'TabPageFacCon
        Me.TabPageFacCon.AttachedControl = Me.TabControlPanel5
        Me.TabPageFacCon.Name = "TabPageFacCon"
        Me.TabPageFacCon.Text = "Facilities Constraints"
        'TabControlPanel4
        Me.TabControlPanel4.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel4.Controls.Add(Me.grpGaslift)
        Me.TabControlPanel4.Controls.Add(Me.GroupBox8)
        Me.TabControlPanel4.Controls.Add(Me.grpGasInj)
        Me.TabControlPanel4.Controls.Add(Me.grpWaterInj)
        Me.TabControlPanel4.Controls.Add(Me.chkGInj)
        Me.TabControlPanel4.Controls.Add(Me.chkWInj)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel4.Size = New System.Drawing.Size(928, 469)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabPageInject
        'GroupBox3
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox3.Controls.Add(Me.txtGasFuelFlare)
        Me.GroupBox3.Controls.Add(Me.lblGasFuelFlare)
        Me.GroupBox3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox3.DrawTitleBox = False
        Me.GroupBox3.Location = New System.Drawing.Point(436, 306)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 85)
        Me.GroupBox3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox3.Style.BackColorGradientAngle = 90
        Me.GroupBox3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderBottomWidth = 1
        Me.GroupBox3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderLeftWidth = 1
        Me.GroupBox3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderRightWidth = 1
        Me.GroupBox3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox3.Style.BorderTopWidth = 1
        Me.GroupBox3.Style.CornerDiameter = 4
        Me.GroupBox3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.Text = "Fuel Gas and Flare"
        'lblGasFuelFlare
        Me.lblGasFuelFlare.BackColor = System.Drawing.Color.Transparent
        Me.lblGasFuelFlare.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGasFuelFlare.Location = New System.Drawing.Point(27, 13)
        Me.lblGasFuelFlare.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGasFuelFlare.Name = "lblGasFuelFlare"
        Me.lblGasFuelFlare.Size = New System.Drawing.Size(156, 20)
        Me.lblGasFuelFlare.TabIndex = 7
        Me.lblGasFuelFlare.Text = "Fuel Gas and Flare [MMscf/d]"
        Me.lblGasFuelFlare.TextAlignment = System.Drawing.StringAlignment.Far
        'grpGaslift
        Me.grpGaslift.BackColor = System.Drawing.Color.Transparent
        Me.grpGaslift.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpGaslift.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpGaslift.Controls.Add(Me.txtWellGasLift)
        Me.grpGaslift.Controls.Add(Me.lblWellGasLift)
        Me.grpGaslift.Controls.Add(Me.txtFieldGasLift)
        Me.grpGaslift.Controls.Add(Me.lblFieldGasLift)
        Me.grpGaslift.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpGaslift.DrawTitleBox = False
        Me.grpGaslift.Location = New System.Drawing.Point(436, 201)
        Me.grpGaslift.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpGaslift.Name = "grpGaslift"
        Me.grpGaslift.Size = New System.Drawing.Size(348, 95)
        Me.grpGaslift.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpGaslift.Style.BackColorGradientAngle = 90
        Me.grpGaslift.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpGaslift.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGaslift.Style.BorderBottomWidth = 1
        Me.grpGaslift.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpGaslift.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGaslift.Style.BorderLeftWidth = 1
        Me.grpGaslift.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGaslift.Style.BorderRightWidth = 1
        Me.grpGaslift.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGaslift.Style.BorderTopWidth = 1
        Me.grpGaslift.Style.CornerDiameter = 4
        Me.grpGaslift.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpGaslift.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpGaslift.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpGaslift.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpGaslift.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpGaslift.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpGaslift.TabIndex = 5
        Me.grpGaslift.Text = "Gaslift Requirement [MMscf/d]"
        'lblWellGasLift
        Me.lblWellGasLift.BackColor = System.Drawing.Color.Transparent
        Me.lblWellGasLift.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWellGasLift.Location = New System.Drawing.Point(-1, 44)
        Me.lblWellGasLift.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWellGasLift.Name = "lblWellGasLift"
        Me.lblWellGasLift.Size = New System.Drawing.Size(184, 20)
        Me.lblWellGasLift.TabIndex = 16
        Me.lblWellGasLift.Text = "or, Individual Well Requirement"
        Me.lblWellGasLift.TextAlignment = System.Drawing.StringAlignment.Far
        'lblFieldGasLift
        Me.lblFieldGasLift.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldGasLift.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFieldGasLift.Location = New System.Drawing.Point(-1, 14)
        Me.lblFieldGasLift.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFieldGasLift.Name = "lblFieldGasLift"
        Me.lblFieldGasLift.Size = New System.Drawing.Size(184, 20)
        Me.lblFieldGasLift.TabIndex = 7
        Me.lblFieldGasLift.Text = "Total Field Gaslift Requirement"
        Me.lblFieldGasLift.TextAlignment = System.Drawing.StringAlignment.Far
        'GroupBox8
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox8.Controls.Add(Me.lblFrequency)
        Me.GroupBox8.Controls.Add(Me.txtGIWorkoverFreq)
        Me.GroupBox8.Controls.Add(Me.lblGIWorkoverFreq)
        Me.GroupBox8.Controls.Add(Me.txtWIWorkoverFreq)
        Me.GroupBox8.Controls.Add(Me.lblWIWorkoverFreq)
        Me.GroupBox8.Controls.Add(Me.txtPWorkoverFreq)
        Me.GroupBox8.Controls.Add(Me.lblPWorkoverFreq)
        Me.GroupBox8.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox8.DrawTitleBox = False
        Me.GroupBox8.Location = New System.Drawing.Point(436, 41)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(348, 150)
        Me.GroupBox8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox8.Style.BackColorGradientAngle = 90
        Me.GroupBox8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox8.Style.BorderBottomWidth = 1
        Me.GroupBox8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox8.Style.BorderLeftWidth = 1
        Me.GroupBox8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox8.Style.BorderRightWidth = 1
        Me.GroupBox8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox8.Style.BorderTopWidth = 1
        Me.GroupBox8.Style.CornerDiameter = 4
        Me.GroupBox8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupBox8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.Text = "Well Workovers"
        'lblFrequency
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        Me.lblFrequency.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFrequency.Location = New System.Drawing.Point(170, 1)
        Me.lblFrequency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(142, 37)
        Me.lblFrequency.TabIndex = 24
        Me.lblFrequency.Text = "Frequency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Years]"
        Me.lblFrequency.TextAlignment = System.Drawing.StringAlignment.Center
        'lblGIWorkoverFreq
        Me.lblGIWorkoverFreq.BackColor = System.Drawing.Color.Transparent
        Me.lblGIWorkoverFreq.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGIWorkoverFreq.Location = New System.Drawing.Point(5, 98)
        Me.lblGIWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGIWorkoverFreq.Name = "lblGIWorkoverFreq"
        Me.lblGIWorkoverFreq.Size = New System.Drawing.Size(157, 20)
        Me.lblGIWorkoverFreq.TabIndex = 22
        Me.lblGIWorkoverFreq.Text = "Gas Injection Wells"
        Me.lblGIWorkoverFreq.TextAlignment = System.Drawing.StringAlignment.Far
        'lblWIWorkoverFreq
        Me.lblWIWorkoverFreq.BackColor = System.Drawing.Color.Transparent
        Me.lblWIWorkoverFreq.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWIWorkoverFreq.Location = New System.Drawing.Point(5, 68)
        Me.lblWIWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWIWorkoverFreq.Name = "lblWIWorkoverFreq"
        Me.lblWIWorkoverFreq.Size = New System.Drawing.Size(157, 20)
        Me.lblWIWorkoverFreq.TabIndex = 16
        Me.lblWIWorkoverFreq.Text = "Water Injection Wells"
        Me.lblWIWorkoverFreq.TextAlignment = System.Drawing.StringAlignment.Far
        'lblPWorkoverFreq
        Me.lblPWorkoverFreq.BackColor = System.Drawing.Color.Transparent
        Me.lblPWorkoverFreq.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPWorkoverFreq.Location = New System.Drawing.Point(5, 38)
        Me.lblPWorkoverFreq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPWorkoverFreq.Name = "lblPWorkoverFreq"
        Me.lblPWorkoverFreq.Size = New System.Drawing.Size(157, 20)
        Me.lblPWorkoverFreq.TabIndex = 7
        Me.lblPWorkoverFreq.Text = "Production Wells"
        Me.lblPWorkoverFreq.TextAlignment = System.Drawing.StringAlignment.Far
        'grpGasInj
        Me.grpGasInj.BackColor = System.Drawing.Color.Transparent
        Me.grpGasInj.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpGasInj.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpGasInj.Controls.Add(Me.txtGInjRate)
        Me.grpGasInj.Controls.Add(Me.lblGInjRate)
        Me.grpGasInj.Controls.Add(Me.txtGInjPercent)
        Me.grpGasInj.Controls.Add(Me.lblGInjPercent)
        Me.grpGasInj.Controls.Add(Me.txtGInjWRate)
        Me.grpGasInj.Controls.Add(Me.lblGInjWRate)
        Me.grpGasInj.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpGasInj.DrawTitleBox = False
        Me.grpGasInj.Location = New System.Drawing.Point(10, 268)
        Me.grpGasInj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpGasInj.Name = "grpGasInj"
        Me.grpGasInj.Size = New System.Drawing.Size(405, 138)
        Me.grpGasInj.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpGasInj.Style.BackColorGradientAngle = 90
        Me.grpGasInj.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpGasInj.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInj.Style.BorderBottomWidth = 1
        Me.grpGasInj.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpGasInj.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInj.Style.BorderLeftWidth = 1
        Me.grpGasInj.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInj.Style.BorderRightWidth = 1
        Me.grpGasInj.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpGasInj.Style.BorderTopWidth = 1
        Me.grpGasInj.Style.CornerDiameter = 4
        Me.grpGasInj.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpGasInj.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpGasInj.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpGasInj.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpGasInj.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpGasInj.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpGasInj.TabIndex = 3
        Me.grpGasInj.Text = "Gas Injection"
        'lblGInjRate
        Me.lblGInjRate.BackColor = System.Drawing.Color.Transparent
        Me.lblGInjRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGInjRate.Location = New System.Drawing.Point(27, 83)
        Me.lblGInjRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGInjRate.Name = "lblGInjRate"
        Me.lblGInjRate.Size = New System.Drawing.Size(209, 20)
        Me.lblGInjRate.TabIndex = 22
        Me.lblGInjRate.Text = " or [MMscf/d]"
        Me.lblGInjRate.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGInjPercent
        Me.lblGInjPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblGInjPercent.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGInjPercent.Location = New System.Drawing.Point(27, 53)
        Me.lblGInjPercent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblGInjPercent.Name = "lblGInjPercent"
        Me.lblGInjPercent.Size = New System.Drawing.Size(209, 20)
        Me.lblGInjPercent.TabIndex = 16
        Me.lblGInjPercent.Text = "Field Gas Injection (as % of Prod'n)"
        Me.lblGInjPercent.TextAlignment = System.Drawing.StringAlignment.Far
        'lblGInjWRate
        Me.lblGInjWRate.BackColor = System.Drawing.Color.Transparent
        Me.lblGInjWRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGInjWRate.Location = New System.Drawing.Point(27, 23)
    End Sub

End Class
