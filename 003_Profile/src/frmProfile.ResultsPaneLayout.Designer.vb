Partial Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.NavigationPane1.TitlePanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NavigationPane1.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1.TitlePanel.Size = New System.Drawing.Size(319, 37)
        Me.NavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1.TitlePanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.NavigationPane1.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.NavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1.TitlePanel.TabIndex = 0
        Me.NavigationPane1.TitlePanel.Text = "Main Results"
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.NavigationPanePanel1.Controls.Add(Me.lblResPerWO)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoWorkovers)
        Me.NavigationPanePanel1.Controls.Add(Me.lblResPerWell)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoInjWells)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoProdWells)
        Me.NavigationPanePanel1.Controls.Add(Me.lblAcreWell)
        Me.NavigationPanePanel1.Controls.Add(Me.lblOfftakeRate)
        Me.NavigationPanePanel1.Controls.Add(Me.lblBUProduction)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEnd)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEndProd)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEndProdPercent)
        Me.NavigationPanePanel1.Controls.Add(Me.lblDeclineDuration)
        Me.NavigationPanePanel1.Controls.Add(Me.lblTotalDuration)
        Me.NavigationPanePanel1.Controls.Add(Me.lblTotalProduction)
        Me.NavigationPanePanel1.Controls.Add(Me.lblAbandonRate)
        Me.NavigationPanePanel1.Controls.Add(Me.GroupBox15)
        Me.NavigationPanePanel1.Controls.Add(Me.lblResPerWO1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoWorkovers1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblResPerWell1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoInjWells1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblNoProdWells1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblAcreWell1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblAbandonRate1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblTotalProduction1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblTotalDuration1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblDeclineDuration1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEndProdPercent1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEndProd1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblPlatEnd1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblOfftakeRate1)
        Me.NavigationPanePanel1.Controls.Add(Me.lblBUProduction1)
        Me.NavigationPanePanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 38)
        Me.NavigationPanePanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(319, 563)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 2
        '
        'lblResPerWO
        '
        Me.lblResPerWO.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResPerWO.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWO.BackgroundStyle.BorderBottomWidth = 1
        Me.lblResPerWO.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblResPerWO.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWO.BackgroundStyle.BorderLeftWidth = 1
        Me.lblResPerWO.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWO.BackgroundStyle.BorderRightWidth = 1
        Me.lblResPerWO.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWO.BackgroundStyle.BorderTopWidth = 1
        Me.lblResPerWO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResPerWO.Location = New System.Drawing.Point(191, 386)
        Me.lblResPerWO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblResPerWO.Name = "lblResPerWO"
        Me.lblResPerWO.Size = New System.Drawing.Size(120, 20)
        Me.lblResPerWO.TabIndex = 151
        Me.lblResPerWO.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNoWorkovers
        '
        Me.lblNoWorkovers.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNoWorkovers.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoWorkovers.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNoWorkovers.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblNoWorkovers.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoWorkovers.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNoWorkovers.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoWorkovers.BackgroundStyle.BorderRightWidth = 1
        Me.lblNoWorkovers.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoWorkovers.BackgroundStyle.BorderTopWidth = 1
        Me.lblNoWorkovers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoWorkovers.Location = New System.Drawing.Point(191, 359)
        Me.lblNoWorkovers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoWorkovers.Name = "lblNoWorkovers"
        Me.lblNoWorkovers.Size = New System.Drawing.Size(120, 20)
        Me.lblNoWorkovers.TabIndex = 150
        Me.lblNoWorkovers.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblResPerWell
        '
        Me.lblResPerWell.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResPerWell.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWell.BackgroundStyle.BorderBottomWidth = 1
        Me.lblResPerWell.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblResPerWell.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWell.BackgroundStyle.BorderLeftWidth = 1
        Me.lblResPerWell.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWell.BackgroundStyle.BorderRightWidth = 1
        Me.lblResPerWell.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblResPerWell.BackgroundStyle.BorderTopWidth = 1
        Me.lblResPerWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResPerWell.Location = New System.Drawing.Point(191, 332)
        Me.lblResPerWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblResPerWell.Name = "lblResPerWell"
        Me.lblResPerWell.Size = New System.Drawing.Size(120, 20)
        Me.lblResPerWell.TabIndex = 149
        Me.lblResPerWell.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNoInjWells
        '
        Me.lblNoInjWells.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNoInjWells.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoInjWells.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNoInjWells.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblNoInjWells.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoInjWells.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNoInjWells.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoInjWells.BackgroundStyle.BorderRightWidth = 1
        Me.lblNoInjWells.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoInjWells.BackgroundStyle.BorderTopWidth = 1
        Me.lblNoInjWells.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoInjWells.Location = New System.Drawing.Point(191, 305)
        Me.lblNoInjWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoInjWells.Name = "lblNoInjWells"
        Me.lblNoInjWells.Size = New System.Drawing.Size(120, 20)
        Me.lblNoInjWells.TabIndex = 148
        Me.lblNoInjWells.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNoProdWells
        '
        Me.lblNoProdWells.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNoProdWells.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoProdWells.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNoProdWells.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblNoProdWells.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoProdWells.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNoProdWells.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoProdWells.BackgroundStyle.BorderRightWidth = 1
        Me.lblNoProdWells.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNoProdWells.BackgroundStyle.BorderTopWidth = 1
        Me.lblNoProdWells.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoProdWells.Location = New System.Drawing.Point(191, 278)
        Me.lblNoProdWells.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblNoProdWells.Name = "lblNoProdWells"
        Me.lblNoProdWells.Size = New System.Drawing.Size(120, 20)
        Me.lblNoProdWells.TabIndex = 147
        Me.lblNoProdWells.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblAcreWell
        '
        Me.lblAcreWell.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAcreWell.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAcreWell.BackgroundStyle.BorderBottomWidth = 1
        Me.lblAcreWell.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblAcreWell.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAcreWell.BackgroundStyle.BorderLeftWidth = 1
        Me.lblAcreWell.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAcreWell.BackgroundStyle.BorderRightWidth = 1
        Me.lblAcreWell.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAcreWell.BackgroundStyle.BorderTopWidth = 1
        Me.lblAcreWell.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAcreWell.Location = New System.Drawing.Point(191, 251)
        Me.lblAcreWell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAcreWell.Name = "lblAcreWell"
        Me.lblAcreWell.Size = New System.Drawing.Size(120, 20)
        Me.lblAcreWell.TabIndex = 146
        Me.lblAcreWell.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblOfftakeRate
        '
        Me.lblOfftakeRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblOfftakeRate.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblOfftakeRate.BackgroundStyle.BorderBottomWidth = 1
        Me.lblOfftakeRate.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblOfftakeRate.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblOfftakeRate.BackgroundStyle.BorderLeftWidth = 1
        Me.lblOfftakeRate.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblOfftakeRate.BackgroundStyle.BorderRightWidth = 1
        Me.lblOfftakeRate.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblOfftakeRate.BackgroundStyle.BorderTopWidth = 1
        Me.lblOfftakeRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblOfftakeRate.Location = New System.Drawing.Point(191, 35)
        Me.lblOfftakeRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblOfftakeRate.Name = "lblOfftakeRate"
        Me.lblOfftakeRate.Size = New System.Drawing.Size(120, 20)
        Me.lblOfftakeRate.TabIndex = 138
        Me.lblOfftakeRate.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblBUProduction
        '
        Me.lblBUProduction.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblBUProduction.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBUProduction.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBUProduction.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblBUProduction.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBUProduction.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBUProduction.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBUProduction.BackgroundStyle.BorderRightWidth = 1
        Me.lblBUProduction.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBUProduction.BackgroundStyle.BorderTopWidth = 1
        Me.lblBUProduction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBUProduction.Location = New System.Drawing.Point(191, 8)
        Me.lblBUProduction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblBUProduction.Name = "lblBUProduction"
        Me.lblBUProduction.Size = New System.Drawing.Size(120, 20)
        Me.lblBUProduction.TabIndex = 137
        Me.lblBUProduction.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEnd
        '
        Me.lblPlatEnd.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPlatEnd.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEnd.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPlatEnd.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPlatEnd.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEnd.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPlatEnd.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEnd.BackgroundStyle.BorderRightWidth = 1
        Me.lblPlatEnd.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEnd.BackgroundStyle.BorderTopWidth = 1
        Me.lblPlatEnd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEnd.Location = New System.Drawing.Point(191, 62)
        Me.lblPlatEnd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEnd.Name = "lblPlatEnd"
        Me.lblPlatEnd.Size = New System.Drawing.Size(120, 20)
        Me.lblPlatEnd.TabIndex = 145
        Me.lblPlatEnd.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEndProd
        '
        Me.lblPlatEndProd.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPlatEndProd.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProd.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPlatEndProd.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPlatEndProd.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProd.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPlatEndProd.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProd.BackgroundStyle.BorderRightWidth = 1
        Me.lblPlatEndProd.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProd.BackgroundStyle.BorderTopWidth = 1
        Me.lblPlatEndProd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEndProd.Location = New System.Drawing.Point(191, 89)
        Me.lblPlatEndProd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEndProd.Name = "lblPlatEndProd"
        Me.lblPlatEndProd.Size = New System.Drawing.Size(120, 20)
        Me.lblPlatEndProd.TabIndex = 144
        Me.lblPlatEndProd.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblPlatEndProdPercent
        '
        Me.lblPlatEndProdPercent.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderBottomWidth = 1
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderLeftWidth = 1
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderRightWidth = 1
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblPlatEndProdPercent.BackgroundStyle.BorderTopWidth = 1
        Me.lblPlatEndProdPercent.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPlatEndProdPercent.Location = New System.Drawing.Point(191, 116)
        Me.lblPlatEndProdPercent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPlatEndProdPercent.Name = "lblPlatEndProdPercent"
        Me.lblPlatEndProdPercent.Size = New System.Drawing.Size(120, 20)
        Me.lblPlatEndProdPercent.TabIndex = 143
        Me.lblPlatEndProdPercent.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDeclineDuration
        '
        Me.lblDeclineDuration.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDeclineDuration.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDeclineDuration.BackgroundStyle.BorderBottomWidth = 1
        Me.lblDeclineDuration.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblDeclineDuration.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDeclineDuration.BackgroundStyle.BorderLeftWidth = 1
        Me.lblDeclineDuration.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDeclineDuration.BackgroundStyle.BorderRightWidth = 1
        Me.lblDeclineDuration.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDeclineDuration.BackgroundStyle.BorderTopWidth = 1
        Me.lblDeclineDuration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDeclineDuration.Location = New System.Drawing.Point(191, 143)
        Me.lblDeclineDuration.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblDeclineDuration.Name = "lblDeclineDuration"
        Me.lblDeclineDuration.Size = New System.Drawing.Size(120, 20)
        Me.lblDeclineDuration.TabIndex = 142
        Me.lblDeclineDuration.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTotalDuration
        '
        Me.lblTotalDuration.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotalDuration.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalDuration.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTotalDuration.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblTotalDuration.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalDuration.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTotalDuration.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalDuration.BackgroundStyle.BorderRightWidth = 1
        Me.lblTotalDuration.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalDuration.BackgroundStyle.BorderTopWidth = 1
        Me.lblTotalDuration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalDuration.Location = New System.Drawing.Point(191, 170)
        Me.lblTotalDuration.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblTotalDuration.Name = "lblTotalDuration"
        Me.lblTotalDuration.Size = New System.Drawing.Size(120, 20)
        Me.lblTotalDuration.TabIndex = 141
        Me.lblTotalDuration.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTotalProduction
        '
        Me.lblTotalProduction.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotalProduction.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalProduction.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTotalProduction.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblTotalProduction.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalProduction.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTotalProduction.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalProduction.BackgroundStyle.BorderRightWidth = 1
        Me.lblTotalProduction.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTotalProduction.BackgroundStyle.BorderTopWidth = 1
        Me.lblTotalProduction.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotalProduction.Location = New System.Drawing.Point(191, 197)
        Me.lblTotalProduction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblTotalProduction.Name = "lblTotalProduction"
        Me.lblTotalProduction.Size = New System.Drawing.Size(120, 20)
        Me.lblTotalProduction.TabIndex = 140
        Me.lblTotalProduction.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblAbandonRate
        '
        Me.lblAbandonRate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblAbandonRate.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAbandonRate.BackgroundStyle.BorderBottomWidth = 1
        Me.lblAbandonRate.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblAbandonRate.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAbandonRate.BackgroundStyle.BorderLeftWidth = 1
        Me.lblAbandonRate.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAbandonRate.BackgroundStyle.BorderRightWidth = 1
        Me.lblAbandonRate.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblAbandonRate.BackgroundStyle.BorderTopWidth = 1
        Me.lblAbandonRate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAbandonRate.Location = New System.Drawing.Point(191, 224)
        Me.lblAbandonRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAbandonRate.Name = "lblAbandonRate"
        Me.lblAbandonRate.Size = New System.Drawing.Size(120, 20)
        Me.lblAbandonRate.TabIndex = 139
        Me.lblAbandonRate.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'GroupBox15
        '
        Me.GroupBox15.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupBox15.Controls.Add(Me.lblFacConChk6)
        Me.GroupBox15.Controls.Add(Me.lblFacConChk3)
        Me.GroupBox15.Controls.Add(Me.lblFacConChk5)
        Me.GroupBox15.Controls.Add(Me.lblFacConChk2)
        Me.GroupBox15.Controls.Add(Me.lblFacConChk4)
        Me.GroupBox15.Controls.Add(Me.lblFacConChk1)
        Me.GroupBox15.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupBox15.Location = New System.Drawing.Point(35, 416)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(258, 100)
        '
        '
        '
        Me.GroupBox15.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupBox15.Style.BackColorGradientAngle = 90
        Me.GroupBox15.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupBox15.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderBottomWidth = 1
        Me.GroupBox15.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupBox15.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderLeftWidth = 1
        Me.GroupBox15.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderRightWidth = 1
        Me.GroupBox15.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupBox15.Style.BorderTopWidth = 1
        Me.GroupBox15.Style.CornerDiameter = 4
        Me.GroupBox15.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupBox15.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupBox15.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupBox15.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupBox15.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupBox15.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupBox15.TabIndex = 134
        Me.GroupBox15.Text = "Facilities Constraints Checks"
        '
        'lblFacConChk6
        '
        Me.lblFacConChk6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk6.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk6.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk6.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk6.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk6.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk6.Location = New System.Drawing.Point(131, 55)
        Me.lblFacConChk6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk6.Name = "lblFacConChk6"
        Me.lblFacConChk6.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk6.TabIndex = 141
        Me.lblFacConChk6.Text = "Gas Compression"
        Me.lblFacConChk6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFacConChk3
        '
        Me.lblFacConChk3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk3.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk3.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk3.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk3.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk3.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk3.Location = New System.Drawing.Point(13, 55)
        Me.lblFacConChk3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk3.Name = "lblFacConChk3"
        Me.lblFacConChk3.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk3.TabIndex = 140
        Me.lblFacConChk3.Text = "Water Production"
        Me.lblFacConChk3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFacConChk5
        '
        Me.lblFacConChk5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk5.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk5.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk5.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk5.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk5.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk5.Location = New System.Drawing.Point(131, 30)
        Me.lblFacConChk5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk5.Name = "lblFacConChk5"
        Me.lblFacConChk5.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk5.TabIndex = 139
        Me.lblFacConChk5.Text = "Gas Injection"
        Me.lblFacConChk5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFacConChk2
        '
        Me.lblFacConChk2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk2.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk2.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk2.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk2.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk2.Location = New System.Drawing.Point(13, 30)
        Me.lblFacConChk2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk2.Name = "lblFacConChk2"
        Me.lblFacConChk2.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk2.TabIndex = 138
        Me.lblFacConChk2.Text = "Total Liquids"
        Me.lblFacConChk2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFacConChk4
        '
        Me.lblFacConChk4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk4.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk4.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk4.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk4.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk4.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk4.Location = New System.Drawing.Point(131, 5)
        Me.lblFacConChk4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk4.Name = "lblFacConChk4"
        Me.lblFacConChk4.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk4.TabIndex = 137
        Me.lblFacConChk4.Text = "Water Injection"
        Me.lblFacConChk4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblFacConChk1
        '
        Me.lblFacConChk1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblFacConChk1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk1.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFacConChk1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.lblFacConChk1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk1.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFacConChk1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk1.BackgroundStyle.BorderRightWidth = 1
        Me.lblFacConChk1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFacConChk1.BackgroundStyle.BorderTopWidth = 1
        Me.lblFacConChk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFacConChk1.Location = New System.Drawing.Point(13, 5)
        Me.lblFacConChk1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFacConChk1.Name = "lblFacConChk1"
        Me.lblFacConChk1.Size = New System.Drawing.Size(110, 20)
        Me.lblFacConChk1.TabIndex = 136
        Me.lblFacConChk1.Text = "Oil Separation"
        Me.lblFacConChk1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblResPerWO1
        '
        Me.lblResPerWO1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblResPerWO1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblResPerWO1.Location = New System.Drawing.Point(8, 386)
        Me.lblResPerWO1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblResPerWO1.Name = "lblResPerWO1"
        Me.lblResPerWO1.Size = New System.Drawing.Size(175, 20)
        Me.lblResPerWO1.TabIndex = 132
        Me.lblResPerWO1.Text = "Reserves/(Prod's+WO's)"
        Me.lblResPerWO1.TextAlignment = System.Drawing.StringAlignment.Center
    End Sub
End Class
