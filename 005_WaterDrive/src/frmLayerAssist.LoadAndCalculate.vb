' Sets up the layer assistant form and runs its layering calculation. Loading applies the saved
' visual style to both grids, fills the unit, property and chart-log lists, and sets a tolerance
' of 1 and a variance lag of 10. The log checkboxes are wired only at the end of loading.
' Calculate reads units and lag from the controls, works out bed thickness and cumulative
' thickness from the imported depths, then passes the chosen log to CalculateSTDEV. That routine
' leaves AvgStdDev in shared state, and CalculateLAYERS splits layers with AvgStdDev times
' LayerTolerance before the grid and summary chart are refreshed.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.CompilerServices
Imports C1.C1Pdf

Partial Friend Class frmLayerAssist
  Inherits System.Windows.Forms.Form

  Private WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
  Private WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
  Public WithEvents lblVarLag As DevComponents.DotNetBar.LabelX
  Public WithEvents lblNoLayers As DevComponents.DotNetBar.LabelX
  Public WithEvents txtLayerTolerance As DevComponents.DotNetBar.Controls.TextBoxX
  Public WithEvents txtNoLayers As DevComponents.DotNetBar.Controls.TextBoxX
  Public WithEvents lblLayerTolerance As DevComponents.DotNetBar.LabelX
  Public WithEvents lblLayerProperty As DevComponents.DotNetBar.LabelX
  Private WithEvents TabItem2 As DevComponents.DotNetBar.TabItem

  Private WithEvents m_MruList As MruList

  Private Sub frmLayerAssist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' A style string that matches none of these leaves the DotNetBar and grid styles as the
    ' designer set them; the Windows7 choice gives the grids Office2010Blue.
    If (myVisualStyle = "Office2007Blue") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
    ElseIf (myVisualStyle = "Office2007Silver") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
    ElseIf (myVisualStyle = "Office2007Black") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
    ElseIf (myVisualStyle = "Office2010Blue") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
    ElseIf (myVisualStyle = "Office2010Silver") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
    ElseIf (myVisualStyle = "Office2010Black") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
    ElseIf (myVisualStyle = "Windows7") Then
      DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
      Me.gridImportData.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
      Me.gridLayers.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
    End If

    btnPermArithmetic.Checked = True
    btnSwPoroh.Checked = True

    ' Export stays off until a calculation with imported points has run; btnCalculate turns both
    ' buttons back on.
    btnPDF.Enabled = False
    btnExcel.Enabled = False

    ' Recent-file list under this title, attached to btnRecentFile and holding up to 10 entries.
    m_MruList = New MruList("WaterDrive Layer Assistant", btnRecentFile, 10)

    ' Dynamic Settings Units
    AppUnits = My.Settings.AppUnits
    ' A settings value other than Metric or Oilfield leaves the combo selection untouched, yet
    ' LayeredUnits still receives the raw value.
    If AppUnits = "Metric" Then
      cboAppUnits.SelectedIndex = 1
    ElseIf AppUnits = "Oilfield" Then
      cboAppUnits.SelectedIndex = 0
    End If
    LayeredUnits(AppUnits)

    ' Dynamic Layer Properties
    With cboLayerProperty
      .Items.Add("Gamma Ray")
      .Items.Add("Porosity")
      .Items.Add("Permeability")
      .Items.Add("Water Saturation")
      .SelectedIndex = 0
    End With

    ' All four logs start as available; btnCalculate checks the flag of the selected property
    ' before using that log.
    GRCheck = True : PoroCheck = True : PermCheck = True : SwCheck = True

    ' Chart Properties
    With cboChartLog
      .Items.Add("Gamma Ray")
      .Items.Add("Porosity")
      .Items.Add("Permeability")
      .Items.Add("Water Saturation")
      .SelectedIndex = 0
    End With

    txtNoLayers.BackColor = My.Settings.ResultBoxColor
    txtLayerTolerance.BackColor = My.Settings.ResultBoxColor
    ' A multiplier of 1 means layers are split at exactly the AvgStdDev that CalculateSTDEV
    ' produces.
    LayerTolerance = 1
    txtLayerTolerance.Text = Format(LayerTolerance, "N2")

    ' With a lag of 10, CalculateSTDEV builds windows of 2 to 9 points from each start point.
    VarianceLag = 10
    udVarLag.Value = VarianceLag
    Init_gridLayers()

    ' Initialise Charts
    InitChartSettings(chartSummaryLayers)
    InitChartSettings(chartLayers)
    LogColour = My.Settings.ColorLog : LayerColour = My.Settings.ColorLayer ' prevents message in chartLayers if not set
    '-------- SuperTip Info ------------------------------------
    With SuperTooltip1
      .SetSuperTooltip(lblVarLag, New SuperTooltipInfo(lblVarLag.Text, "", "Input number of points to be used in Variance calculation [generally high number = less layers and low number = more layers]", Nothing, Nothing, eTooltipColor.Lemon))
      .SetSuperTooltip(lblLayerTolerance, New SuperTooltipInfo(lblLayerTolerance.Text, "", "Select tolerance on Variance calculation [generally > 1 less layers and < 1.0 more layers]", Nothing, Nothing, eTooltipColor.Lemon))
      .SetSuperTooltip(lblNoLayers, New SuperTooltipInfo(lblNoLayers.Text, "", "Calculated number of layers", Nothing, Nothing, eTooltipColor.Lemon))
    End With

    ' The log checkboxes are joined once the form is built, so that setting them up in the
    ' designer does not redraw the input grid before its columns exist.
    AddHandler chkGR.CheckedChanged, AddressOf chkGR_CheckedChanged
    AddHandler chkPoro.CheckedChanged, AddressOf chkPoro_CheckedChanged
    AddHandler chkPerm.CheckedChanged, AddressOf chkPerm_CheckedChanged
    AddHandler chkSw.CheckedChanged, AddressOf chkSw_CheckedChanged

    'Default Mouse Pointer - Remove hourglass
    Me.Cursor = Cursors.Default

  End Sub

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()

  End Sub

  Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

    Me.Close()

  End Sub

  Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

    TabChange_Input()

    Dim MsgButton As MsgBoxStyle = MsgBoxStyle.Critical
    Dim sMsg As String = "Please input a value"

    ' Any index other than 1 counts as Oilfield, including no selection (-1).
    If cboAppUnits.SelectedIndex = 1 Then
      AppUnits = "Metric"
    Else
      AppUnits = "Oilfield"
    End If

    ' The lag is read from the up-down on every run, replacing the load default.
    VarianceLag = Convert.ToInt32(udVarLag.Value)

    If ImpPoints > 0 Then
      ' Depth and thickness grow to ImpPoints, and the log arrays get seven extra slots. Preserve
      ' keeps the imported values, and index 0 stays unused because every loop starts at 1.
      ReDim Preserve impDepth(ImpPoints), impThickness(ImpPoints), impGR(ImpPoints + 7), impPoro(ImpPoints + 7), _
                     impPerm(ImpPoints + 7), impSwat(ImpPoints + 7), impSQRTPoroPerm(ImpPoints + 7)

      ' Each bed thickness is the gap to the next depth, and the cumulative thickness adds it to
      ' the previous total. Depths 100, 100.5 and 101.5 give thicknesses 0.5 and 1.0 and running
      ' totals 0.5 and 1.5, taking impCumThickness(0) as 0.
      For i As Integer = 1 To ImpPoints - 1
        impThickness(i) = impDepth(i + 1) - impDepth(i) : impCumThickness(i) = impCumThickness(i - 1) + impThickness(i)
      Next
      ' The last point has no next depth, so it reuses the thickness above it; in the example it
      ' gets 1.0 and a total of 2.5.
      impThickness(ImpPoints) = impThickness(ImpPoints - 1) : impCumThickness(ImpPoints) = impCumThickness(ImpPoints - 1) + impThickness(ImpPoints)

      ' The selected property chooses which log drives the variance, and its flag must also be
      ' True. Otherwise no branch runs and the grid and chart are not refreshed.
      If cboLayerProperty.SelectedIndex = 0 And GRCheck = True Then
        CalculateSTDEV(ImpPoints, VarianceLag, impGR)
        ' CalculateSTDEV must run first because it sets AvgStdDev; the tolerance then scales it
        ' into the split threshold, so 0.8 with a tolerance of 1.5 gives 1.2.
        CalculateLAYERS(ImpPoints, AvgStdDev * LayerTolerance, CalcLayers, CalcDepth, CalcThick, CalcGR, CalcPoro, CalcPerm, CalcSwat, CalcSQRTPoroPerm)
        Fill_gridLayers()
        chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
      ElseIf cboLayerProperty.SelectedIndex = 1 And PoroCheck = True Then
        CalculateSTDEV(ImpPoints, VarianceLag, impPoro)
        CalculateLAYERS(ImpPoints, AvgStdDev * LayerTolerance, CalcLayers, CalcDepth, CalcThick, CalcGR, CalcPoro, CalcPerm, CalcSwat, CalcSQRTPoroPerm)
        Fill_gridLayers()
        chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
      ElseIf cboLayerProperty.SelectedIndex = 2 And PermCheck = True Then
        CalculateSTDEV(ImpPoints, VarianceLag, impPerm)
        CalculateLAYERS(ImpPoints, AvgStdDev * LayerTolerance, CalcLayers, CalcDepth, CalcThick, CalcGR, CalcPoro, CalcPerm, CalcSwat, CalcSQRTPoroPerm)
        Fill_gridLayers()
        chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
      ElseIf cboLayerProperty.SelectedIndex = 3 And SwCheck = True Then
        CalculateSTDEV(ImpPoints, VarianceLag, impSwat)
        CalculateLAYERS(ImpPoints, AvgStdDev * LayerTolerance, CalcLayers, CalcDepth, CalcThick, CalcGR, CalcPoro, CalcPerm, CalcSwat, CalcSQRTPoroPerm)
        Fill_gridLayers()
        chartSummaryLayers_AddXY(ImpPoints, CalcLayers)
      End If
      ' Export is enabled whenever imported points exist, whichever branch ran.
      btnPDF.Enabled = True : btnExcel.Enabled = True
    End If

  End Sub

  ''' <summary>
  ''' Fills Average and StdDeviation from AVESTD calls over windows starting at each point, then
  ''' reduces them to AvgStdDev and StdStdDev, which the caller reads afterwards.
  ''' </summary>
  Private Sub CalculateSTDEV(ByVal NumPoints As Integer, ByVal VarLag As Integer, ByVal InpRange() As Double)

    ' Columns 1 to VarLag-2 hold one entry per window size; column VarLag+1 holds each point's
    ' summary across those sizes.
    ReDim inpStdDeviation(VarLag + 1)
    ReDim StdDeviation(NumPoints, VarLag + 1), Average(NumPoints, VarLag + 1)

    Dim i, j, k As Integer
    Dim temporary(VarLag) As Double
    Dim tempStdDev(NumPoints - 1) As Double
    ' InpRange is passed ByVal, so the padding applies to the local copy only. It lets windows
    ' near the end read up to index NumPoints+VarLag-3, with the added slots at zero; for 50
    ' points and a lag of 10 that is index 57.
    ReDim Preserve InpRange(NumPoints + VarLag + 1)

    ' For each start point i, the window size j runs from 2 to VarLag-1, and the first j values
    ' from i go through AVESTD into column j-1. This post-tested loop stops only when j equals
    ' VarLag, so it relies on VarLag being at least 3.
    For i = 1 To NumPoints - 1
      j = 2
      Do
        For k = 1 To j
          inpStdDeviation(k) = InpRange(i + k - 1)
        Next
        AVESTD(inpStdDeviation, j, Average(i, j - 1), StdDeviation(i, j - 1))
        j += 1
      Loop Until j = VarLag
    Next

    ' The VarLag-2 per-window standard deviations of each point are gathered into
    ' temporary(1..VarLag-2) and passed to AVESTD, whose results land in column VarLag+1.
    For i = 1 To NumPoints - 1
      For j = 1 To VarLag - 2
        temporary(j) = StdDeviation(i, j)
      Next
      AVESTD(temporary, VarLag - 2, Average(i, VarLag + 1), StdDeviation(i, VarLag + 1))
    Next

    ' AVESTD runs over the whole tempStdDev array on every pass, so each call overwrites AvgStdDev
    ' and StdStdDev. Only the last call, made once every entry is filled, sets the values
    ' btnCalculate reads.
    For i = 1 To NumPoints - 1
      tempStdDev(i) = StdDeviation(i, VarLag + 1)
      AVESTD(tempStdDev, NumPoints - 1, AvgStdDev, StdStdDev)
    Next

  End Sub

End Class
