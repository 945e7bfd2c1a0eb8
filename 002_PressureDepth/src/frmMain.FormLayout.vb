Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf
Imports DevComponents.DotNetBar
Imports PressureDepth.GeneralModullModule
Imports System.IO

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'barExcessChart
        '
        Me.barExcessChart.Size = New System.Drawing.Size(956, 25)
        Me.barExcessChart.Stretch = True
        Me.barExcessChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.barExcessChart.TabIndex = 27
        Me.barExcessChart.TabStop = False
        Me.barExcessChart.Text = "Bar1"
        '
        'lblWellName2
        '
        Me.lblWellName2.Name = "lblWellName2"
        Me.lblWellName2.Text = "Well"
        Me.lblWellName2.Tooltip = "Select Well"
        '
        'lstWellName2
        '
        Me.lstWellName2.ComboWidth = 170
        Me.lstWellName2.DropDownHeight = 106
        Me.lstWellName2.ItemHeight = 13
        Me.lstWellName2.Name = "lstWellName2"
        Me.lstWellName2.Tooltip = "Select Well"
        '
        'lblPVTName2
        '
        Me.lblPVTName2.Name = "lblPVTName2"
        Me.lblPVTName2.Text = "Gradient"
        Me.lblPVTName2.Tooltip = "Select Gradient"
        '
        'lstPVTName2
        '
        Me.lstPVTName2.ComboWidth = 190
        Me.lstPVTName2.DropDownHeight = 106
        Me.lstPVTName2.ItemHeight = 13
        Me.lstPVTName2.Name = "lstPVTName2"
        Me.lstPVTName2.Tooltip = "Select Gradient"
        '
        'lblLogName2
        '
        Me.lblLogName2.Name = "lblLogName2"
        Me.lblLogName2.Text = "Log"
        Me.lblLogName2.Tooltip = "Select Log"
        '
        'lstLogName2
        '
        Me.lstLogName2.ComboWidth = 170
        Me.lstLogName2.DropDownHeight = 106
        Me.lstLogName2.ItemHeight = 13
        Me.lstLogName2.Name = "lstLogName2"
        Me.lstLogName2.Tooltip = "Select Log"
        '
        'mbtn2StretchPVT
        '
        Me.mbtn2StretchPVT.BeginGroup = True
        Me.mbtn2StretchPVT.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtn2StretchPVT.Icon = CType(resources.GetObject("mbtn2StretchPVT.Icon"), System.Drawing.Icon)
        Me.mbtn2StretchPVT.Name = "mbtn2StretchPVT"
        Me.mbtn2StretchPVT.Text = "Stretch Gradients"
        Me.mbtn2StretchPVT.Tooltip = "Stretch/Shrink PVT Gradients"
        '
        'mbtn2XYAxisValue
        '
        Me.mbtn2XYAxisValue.Name = "mbtn2XYAxisValue"
        Me.mbtn2XYAxisValue.Text = "Axis Values"
        Me.mbtn2XYAxisValue.Tooltip = "Change X and Y Axis Values"
        '
        'mbtn2Unzoom
        '
        Me.mbtn2Unzoom.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.mbtn2Unzoom.Icon = CType(resources.GetObject("mbtn2Unzoom.Icon"), System.Drawing.Icon)
        Me.mbtn2Unzoom.Name = "mbtn2Unzoom"
        Me.mbtn2Unzoom.Text = "Unzoom"
        '
        'btnCopyGraph2
        '
        Me.btnCopyGraph2.BeginGroup = True
        Me.btnCopyGraph2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCopyGraph2.Icon = CType(resources.GetObject("btnCopyGraph2.Icon"), System.Drawing.Icon)
        Me.btnCopyGraph2.Name = "btnCopyGraph2"
        Me.btnCopyGraph2.Text = "Copy"
        Me.btnCopyGraph2.Tooltip = "Copy Excess Chart to Clipboard"
        '
        'btnSaveGraph2
        '
        Me.btnSaveGraph2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSaveGraph2.Icon = CType(resources.GetObject("btnSaveGraph2.Icon"), System.Drawing.Icon)
        Me.btnSaveGraph2.Name = "btnSaveGraph2"
        Me.btnSaveGraph2.Text = "Save"
        Me.btnSaveGraph2.Tooltip = "Save Excess Chart to File"
        '
        'TabExcessChart
        '
        Me.TabExcessChart.AttachedControl = Me.TabControlPanel2
        Me.TabExcessChart.Name = "TabExcessChart"
        Me.TabExcessChart.Text = "Excess Pressure Chart"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cboPVTChart, Me.clrpckrPVTMarker, Me.cboPVTMarkerStyle, Me.cboPVTMarkerSize, Me.clrpckrPVTSeries, Me.btnCopyPVTChart, Me.btnSavePVTChart})
        Me.ButtonItem2.Text = "Select PVT Chart"
        '
        'cboPVTChart
        '
        Me.cboPVTChart.Caption = "Chart Type"
        Me.cboPVTChart.ComboWidth = 250
        Me.cboPVTChart.DropDownHeight = 106
        Me.cboPVTChart.ItemHeight = 14
        Me.cboPVTChart.Name = "cboPVTChart"
        Me.cboPVTChart.Tooltip = "Select Chart Type"
        '
        'clrpckrPVTMarker
        '
        Me.clrpckrPVTMarker.BeginGroup = True
        Me.clrpckrPVTMarker.Name = "clrpckrPVTMarker"
        Me.clrpckrPVTMarker.Text = "Select Marker Series Colour"
        '
        'cboPVTMarkerStyle
        '
        Me.cboPVTMarkerStyle.Caption = "Set Marker Style"
        Me.cboPVTMarkerStyle.DropDownHeight = 106
        Me.cboPVTMarkerStyle.ItemHeight = 14
        Me.cboPVTMarkerStyle.Name = "cboPVTMarkerStyle"
        '
        'cboPVTMarkerSize
        '
        Me.cboPVTMarkerSize.Caption = "Set Marker Size"
        Me.cboPVTMarkerSize.DropDownHeight = 106
        Me.cboPVTMarkerSize.ItemHeight = 14
        Me.cboPVTMarkerSize.Name = "cboPVTMarkerSize"
        '
        'clrpckrPVTSeries
        '
        Me.clrpckrPVTSeries.Name = "clrpckrPVTSeries"
        Me.clrpckrPVTSeries.Text = "Select Line Series Colour"
        '
        'btnCopyPVTChart
        '
        Me.btnCopyPVTChart.BeginGroup = True
        Me.btnCopyPVTChart.ImageIndex = 4
        Me.btnCopyPVTChart.Name = "btnCopyPVTChart"
        Me.btnCopyPVTChart.Text = "Copy Chart to Clipboard"
        '
        'btnSavePVTChart
        '
        Me.btnSavePVTChart.ImageIndex = 2
        Me.btnSavePVTChart.Name = "btnSavePVTChart"
        Me.btnSavePVTChart.Text = "Save Chart as...."
        '
        'odlgTextFile
        '
        Me.odlgTextFile.SupportMultiDottedExtensions = True
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "Stop.ico")
        Me.ImageList1.Images.SetKeyName(13, "")
        Me.ImageList1.Images.SetKeyName(14, "")
        Me.ImageList1.Images.SetKeyName(15, "")
        Me.ImageList1.Images.SetKeyName(16, "")
        Me.ImageList1.Images.SetKeyName(17, "")
        Me.ImageList1.Images.SetKeyName(18, "")
        Me.ImageList1.Images.SetKeyName(19, "")
        Me.ImageList1.Images.SetKeyName(20, "PDPlot.ico")
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "RFT_16.ico")
        Me.ImageList3.Images.SetKeyName(1, "")
        Me.ImageList3.Images.SetKeyName(2, "gears.ico")
        Me.ImageList3.Images.SetKeyName(3, "")
        '
        'ImageList4
        '
        Me.ImageList4.ImageStream = CType(resources.GetObject("ImageList4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList4.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList4.Images.SetKeyName(0, "")
        Me.ImageList4.Images.SetKeyName(1, "")
        Me.ImageList4.Images.SetKeyName(2, "")
        '
        '_c1pdf
        '
        Me._c1pdf.RotateAngle = 0!
        Me._c1pdf.UseFileCaching = False
        '
        'btnTitle
        '
        Me.btnTitle.BeginGroup = True
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Text = "Chart Title"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1172, 794)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.MainNavPane)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.c1Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = APP_NAME
        Me.VisualStyleHolder = C1.Win.C1Ribbon.VisualStyle.Office2010Blue
        CType(Me.c1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainNavPane.ResumeLayout(False)
        Me.NavigationPanePanel1.ResumeLayout(False)
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPanePanel5.ResumeLayout(False)
        Me.NavigationPanePanel7.ResumeLayout(False)
        Me.NavigationPanePanel9.ResumeLayout(False)
        Me.NavigationPanePanel8.ResumeLayout(False)
        Me.NavigationPanePanel6.ResumeLayout(False)
        Me.NavigationPanePanel3.ResumeLayout(False)
        CType(Me.chtPropertyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.TabInputData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInputData.ResumeLayout(False)
        Me.TabPanelPressure.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPressureDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPanelLayer.ResumeLayout(False)
        CType(Me.gridLayers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPanelLogs.ResumeLayout(False)
        CType(Me.ChartLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpboxClipLogs.ResumeLayout(False)
        CType(Me.gridLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPanelGradients.ResumeLayout(False)
        Me.grpPVTInput.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        CType(Me.TabPVTGradients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPVTGradients.ResumeLayout(False)
        Me.TabPanelGas.ResumeLayout(False)
        Me.TabPanelOil.ResumeLayout(False)
        Me.TabPanelWater.ResumeLayout(False)
        Me.TabPanelHydrostatic.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.dtWellDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.chartMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barMainChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.chartMobility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barMobilityChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.chartExcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barExcessChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
