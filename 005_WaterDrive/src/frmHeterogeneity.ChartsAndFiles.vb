' Builds the form's three charts, reads saved heterogeneity data from XML, and resets the form to
' an empty state. A file is opened from the dialog or the recent-file list: FileNew clears the
' shared arrays and controls, then LoadData fills Depth, Thickness, Porosity and Permeability and
' hands NoPoints to Calculate. The chart routines read arrays that this form shares with the
' calculation code: chartInput draws the raw arrays, chartLorenz draws nPorohSum and nPermhSum,
' and chartDykstra draws nValue and sPermeability. All these arrays are 1-based, so every loop
' runs from 1 to NoPoints and every tooltip maps the chart's 0-based point index onto them.
imports System.Threading.Thread
imports C1.C1Excel
imports C1.Win.C1FlexGrid
imports System.IO
imports System.Xml
imports DevComponents.DotNetBar
imports System.Windows.Forms.DataVisualization.Charting
imports System.Drawing

Partial Friend Class frmHeterogeneity
  Inherits System.Windows.Forms.Form
  Implements DocumentInterface

#Region "Private Variables"

  ''' <summary>
  ''' Window caption that FileNew restores; LoadData replaces it with one that adds the file title
  ''' in brackets.
  ''' </summary>
  Private Const APP_NAME As String = "Heterogeneity Coefficients"

  ''' <summary>
  ''' Declared WithEvents so that m_MruList_OpenFile can handle its OpenFile event when the user
  ''' picks a recent file.
  ''' </summary>
  Private WithEvents m_MruList As MruList

#End Region

#Region "Chart Functions"

  ''' <summary>
  ''' Sets up chartInput as two depth logs side by side: porosity in ChartArea1 on the left and
  ''' permeability in ChartArea2 on the right. Both areas share one depth scale.
  ''' </summary>
  Private Sub InitChartInputXYScales()
    With chartInput
      .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F3"
      .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F1"
      ' The depth axis title follows AppUnits, and any value other than "Metric" is labeled in
      ' feet. LoadData sets the title again after a file changes AppUnits.
      If (AppUnits = "Metric") Then
        .ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
      Else
        .ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
      End If
      .ChartAreas("ChartArea1").AxisX.Title = "Porosity [fraction]"
      '
      .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.0001
      .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
      .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.0001
      .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
      '
      .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
      .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = False
      .ChartAreas("ChartArea1").AxisX.IsMarginVisible = False
      ' The depth axis is reversed, so greater depth plots lower, as on a well log.
      .ChartAreas("ChartArea1").AxisY.IsReversed = True
      '
      .ChartAreas("ChartArea1").Position.Auto = True
      .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
      .ChartAreas("ChartArea1").AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
      .ChartAreas("ChartArea1").AxisX.IsLabelAutoFit = True
      .ChartAreas("ChartArea1").AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels
      .ChartAreas("ChartArea1").AxisY.IsLabelAutoFit = True
      .ChartAreas("ChartArea1").AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels
      '
      .ChartAreas("ChartArea2").AxisX.LabelStyle.Format = "F0"
      .ChartAreas("ChartArea2").AxisY.LabelStyle.Format = "F0"
      If (AppUnits = "Metric") Then
        .ChartAreas("ChartArea2").AxisY.Title = "Depth [m]"
      Else
        .ChartAreas("ChartArea2").AxisY.Title = "Depth [ft]"
      End If
      .ChartAreas("ChartArea2").AxisX.Title = "Permeability [mD]"
      '
      .ChartAreas("ChartArea2").AxisX.ScaleView.SmallScrollSize = 0.01
      .ChartAreas("ChartArea2").AxisY.ScaleView.SmallScrollSize = 0.01
      .ChartAreas("ChartArea2").AxisX.ScaleView.SmallScrollMinSize = 0.01
      .ChartAreas("ChartArea2").AxisY.ScaleView.SmallScrollMinSize = 0.01
      '
      .ChartAreas("ChartArea2").AxisX.IsStartedFromZero = False
      .ChartAreas("ChartArea2").AxisY.IsStartedFromZero = False
      .ChartAreas("ChartArea2").AxisX.IsMarginVisible = False
      .ChartAreas("ChartArea2").AxisY.IsReversed = True
      '
      .ChartAreas("ChartArea2").Position.Auto = True
      .ChartAreas("ChartArea2").InnerPlotPosition.Auto = True
      .ChartAreas("ChartArea2").AxisX.IsLabelAutoFit = True
      .ChartAreas("ChartArea2").AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels
      .ChartAreas("ChartArea2").AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
      ' ChartArea2 aligns with ChartArea1 in every respect, so its rows line up with ChartArea1 at
      ' each depth. Its own Y axis is then hidden, leaving ChartArea1's depth labels to serve both
      ' plots.
      .ChartAreas("ChartArea2").AlignmentStyle = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentStyles.All
      .ChartAreas("ChartArea2").AlignWithChartArea = "ChartArea1"
      .ChartAreas("ChartArea2").AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.False
      '
      .ChartAreas("ChartArea1").AxisX.LabelStyle.Enabled = True
      .ChartAreas("ChartArea1").AxisX.LabelStyle.IsEndLabelVisible = True
      .ChartAreas("ChartArea1").AxisY.LabelStyle.IsEndLabelVisible = True
      .ChartAreas("ChartArea2").AxisY.LabelStyle.IsEndLabelVisible = False
      '
      .ChartAreas("ChartArea1").Position.X = 2
      .ChartAreas("ChartArea1").Position.Y = 2
      .ChartAreas("ChartArea1").Position.Width = 60
      .ChartAreas("ChartArea1").Position.Height = 90
      .ChartAreas("ChartArea2").Position.X = 62
      .ChartAreas("ChartArea2").Position.Y = 2
      .ChartAreas("ChartArea2").Position.Width = 35
      .ChartAreas("ChartArea2").Position.Height = 90
    End With
  End Sub

  ''' <summary>
  ''' Draws the Lorenz plot of cumulative normalized porosity-thickness (X) against cumulative
  ''' normalized permeability-thickness (Y), with a straight diagonal line for reference. It does
  ''' nothing when NoPoints is zero or less, so an empty data set leaves the previous chart in
  ''' place.
  ''' </summary>
  Private Sub ChartLorenz_AddXY(ByVal NoPoints As Integer)
    Dim I As Integer
    If (NoPoints > 0) Then
      With chartLorenz
        ' Old series are removed before they are added again because Series.Add throws if a series
        ' with the same name already exists. Without this step a second calculation would fail.
        If (.Series.IndexOf("Flow Capacity Distribution") > -1) Then .Series.RemoveAt(.Series.IndexOf("Flow Capacity Distribution"))
        If (.Series.IndexOf("Normal Line") > -1) Then .Series.RemoveAt(.Series.IndexOf("Normal Line"))
        .Series.Add("Flow Capacity Distribution")
        .Series("Flow Capacity Distribution").IsVisibleInLegend = False
        .Series("Flow Capacity Distribution").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        .Series("Flow Capacity Distribution").MarkerStyle = CType(_Shared.SelectMarkerLorenz, System.Windows.Forms.DataVisualization.Charting.MarkerStyle)
        .Series("Flow Capacity Distribution").BorderWidth = 2
        .Series("Flow Capacity Distribution").MarkerSize = CInt(_Shared.MarkerSize)
        .Series("Flow Capacity Distribution").Color = _Shared.SelectColorLorenz
        .Series.Add("Normal Line")
        .Series("Normal Line").IsVisibleInLegend = False
        .Series("Normal Line").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        .Series("Normal Line").MarkerStyle = CType(_Shared.SelectMarkerLorenzSL, System.Windows.Forms.DataVisualization.Charting.MarkerStyle)
        .Series("Normal Line").BorderWidth = 2
        .Series("Normal Line").Color = _Shared.SelectColorLorenzSL
        ' The curve starts at the origin, so point k of the series is the kth cumulative sum and
        ' the series holds NoPoints+1 points.
        .Series("Flow Capacity Distribution").Points.AddXY(0, 0)
        For I = 1 To NoPoints
          .Series("Flow Capacity Distribution").Points.AddXY(nPorohSum(I), nPermhSum(I))
        Next
        ' The reference line runs from (0,0) to (1,1), which is where the curve would lie if every
        ' layer's flow-capacity share matched its storage share.
        .Series("Normal Line").Points.AddXY(0, 0)
        .Series("Normal Line").Points.AddXY(1, 1)
        .Invalidate()
        ' ResetAutoValues makes the axes recompute their automatic ranges from the new points, so
        ' the ranges are not taken from a previous data set.
        .ResetAutoValues()
        .Refresh()
        .Visible = True
      End With
    End If
  End Sub

  Private Sub chartInput_AddXY(ByVal NoPoints As Integer)
    Dim I As Integer
    If (NoPoints > 0) Then
      With chartInput
        If (.Series.IndexOf("Porosity") > -1) Then .Series.RemoveAt(.Series.IndexOf("Porosity"))
        If (.Series.IndexOf("Permeability") > -1) Then .Series.RemoveAt(.Series.IndexOf("Permeability"))
        .Series.Add("Porosity")
        .Series.Add("Permeability")
        .Series("Porosity").ChartArea = "ChartArea1"
        .Series("Porosity").IsVisibleInLegend = False
        .Series("Porosity").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        .Series("Porosity").MarkerStyle = CType(_Shared.SelectMarkerPoro, System.Windows.Forms.DataVisualization.Charting.MarkerStyle)
        .Series("Porosity").BorderWidth = 1
        .Series("Porosity").MarkerSize = CInt(_Shared.MarkerSize)
        .Series("Porosity").Color = _Shared.SelectColorPoro
        .Series("Permeability").ChartArea = "ChartArea2"
        .Series("Permeability").IsVisibleInLegend = False
        .Series("Permeability").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        .Series("Permeability").MarkerStyle = CType(_Shared.SelectMarkerPerm, System.Windows.Forms.DataVisualization.Charting.MarkerStyle)
        .Series("Permeability").BorderWidth = 1
        .Series("Permeability").MarkerSize = CInt(_Shared.MarkerSize)
        .Series("Permeability").Color = _Shared.SelectColorPerm
        ' Both series are filled in the same loop, so point k of one series has the same depth as
        ' point k of the other.
        For I = 1 To NoPoints
          .Series("Porosity").Points.AddXY(Porosity(I), Depth(I))
          .Series("Permeability").Points.AddXY(Permeability(I), Depth(I))
        Next
        .Invalidate()
        .ResetAutoValues()
        .Refresh()
        .Visible = True
      End With
    End If
  End Sub

  ''' <summary>
  ''' Plots nValue against sPermeability for the Dykstra-Parsons chart. The series is rebuilt each
  ''' time, just as on the Lorenz chart.
  ''' </summary>
  Private Sub chartDykstra_AddXY(ByVal NoPoints As Integer)
    Dim I As Integer
    If (NoPoints > 0) Then
      With chartDykstra
        If (.Series.IndexOf("Permeability Distribution") > -1) Then .Series.RemoveAt(.Series.IndexOf("Permeability Distribution"))
        .Series.Add("Permeability Distribution")
        .Series("Permeability Distribution").IsVisibleInLegend = False
        .Series("Permeability Distribution").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        .Series("Permeability Distribution").MarkerStyle = CType(_Shared.SelectMarkerDykstra, System.Windows.Forms.DataVisualization.Charting.MarkerStyle)
        .Series("Permeability Distribution").BorderWidth = 2
        .Series("Permeability Distribution").MarkerSize = CInt(_Shared.MarkerSize)
        .Series("Permeability Distribution").Color = _Shared.SelectColorDykstra
        For I = 1 To NoPoints
          .Series("Permeability Distribution").Points.AddXY(nValue(I), sPermeability(I))
        Next
        .Invalidate()
        .ResetAutoValues()
        .Refresh()
        .Visible = True
      End With
    End If
  End Sub

  ''' <summary>
  ''' Counts the lines in the stream by reading until Peek returns -1. This leaves the reader at the
  ''' end, so the caller must reopen or reposition the stream before it reads any data. An empty
  ''' stream gives 0.
  ''' </summary>
  Private Function GetTotalRows(ByVal ts As StreamReader) As Long
    Dim totalRows As Long
    While ts.Peek <> -1
      ts.ReadLine()
      totalRows = totalRows + 1
    End While
    Return totalRows
  End Function


  ''' <summary>
  ''' Insertion sort in ascending order of AR over indices 1..n. BR, CR and DR are moved in step, so
  ''' each record's four values stay together. The comparison is strict, so equal keys keep their
  ''' input order. For example, AR=(3,1,2) with BR=(a,b,c) gives AR=(1,2,3) and BR=(b,c,a). With n
  ''' below 2 the arrays are left as they are.
  ''' </summary>
  Private Sub SortInput(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double, ByRef CR() As Double, ByRef DR() As Double)
    ' Sort Porosity Data
    For J As Integer = 2 To n
      Dim TempA As Double = AR(J)
      Dim TempB As Double = BR(J)
      Dim TempC As Double = CR(J)
      Dim TempD As Double = DR(J)

      ' The elements before J are already sorted. Larger keys are shifted up one slot until a key
      ' no larger than TempA is found or the scan passes index 1, and the held record is then
      ' placed in the gap.
      Dim I As Integer = J - 1
      While ((I >= 1) AndAlso (AR(I) > TempA))
        AR(I + 1) = AR(I)
        BR(I + 1) = BR(I)
        CR(I + 1) = CR(I)
        DR(I + 1) = DR(I)
        I = I - 1
      End While
      If (AR(I) > TempA) Then I = 0 ' If loop terminated b/c I < 1, set I = 0 b/c 0-based dimensioning
      AR(I + 1) = TempA
      BR(I + 1) = TempB
      CR(I + 1) = TempC
      DR(I + 1) = TempD
    Next
  End Sub

#End Region

#Region "Document Interface Code"

  Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
  Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

  Public Function FilePathAndOrName(ByVal pFilePathAndOrName As WaterDrive.DocumentInterface.FilePathAndOrNameEnum) As String Implements WaterDrive.DocumentInterface.FilePathAndOrName

  End Function

  Public ReadOnly Property IsDocumentSaved() As Boolean Implements WaterDrive.DocumentInterface.IsDocumentSaved
    Get

    End Get
  End Property

#End Region

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Handles the zoom-reset button on a scroll bar. Setting IsHandled stops the chart from running
  ''' its own handling, and both axes are then reset so X and Y return to full view together.
  ''' </summary>
  Private Sub chartLorenz_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartLorenz.AxisScrollBarClicked
    If ((e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset)) Then
      e.IsHandled = True
      chartLorenz.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
      chartLorenz.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
    End If
  End Sub

  Private Sub chartDykstra_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartDykstra.AxisScrollBarClicked
    If ((e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset)) Then
      e.IsHandled = True
      chartDykstra.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
      chartDykstra.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
    End If
  End Sub

  ''' <summary>
  ''' chartInput has two chart areas, so all four axes are reset. Otherwise the porosity and
  ''' permeability plots could be left at different zooms.
  ''' </summary>
  Private Sub chartInput_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartInput.AxisScrollBarClicked
    If ((e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset)) Then
      e.IsHandled = True
      chartInput.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
      chartInput.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
      chartInput.ChartAreas("ChartArea2").AxisX.ScaleView.ZoomReset()
      chartInput.ChartAreas("ChartArea2").AxisY.ScaleView.ZoomReset()
    End If
  End Sub

  ''' <summary>
  ''' Builds a tooltip for the point under the mouse, using the sorted s-arrays plotted on this
  ''' chart.
  ''' </summary>
  Private Sub chartDykstra_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartDykstra.GetToolTipText
    Dim iFoundIt As Integer
    Dim htr As HitTestResult
    Select Case e.HitTestResult.ChartElementType
      Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
        iFoundIt = 1
        ' The hit test is repeated at the mouse position to get the point index. The index is
        ' 0-based, while the arrays start at 1, hence the +1.
        htr = chartDykstra.HitTest(e.X, e.Y)
        If (htr.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint) Then
          Dim sResult = "Permeability : " + Format(sPermeability(htr.PointIndex + 1), "N6") + ControlChars.NewLine
          sResult = sResult + "Porosity : " + Format(sPorosity(htr.PointIndex + 1), "N6") + ControlChars.NewLine
          sResult = sResult + "Thickness : " + Format(sThickness(htr.PointIndex + 1), "N2") + ControlChars.NewLine
          sResult = sResult + "Depth : " + Format(sDepth(htr.PointIndex + 1), "N2")
          e.Text = sResult
        End If
    End Select
  End Sub

  Private Sub chartLorenz_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartLorenz.GetToolTipText
    Dim iFoundIt As Integer
    Dim htr As HitTestResult
    Select Case e.HitTestResult.ChartElementType
      Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
        iFoundIt = 1
        ' The Lorenz series begins with an origin point, so the hit point's index is used without
        ' an offset.
        htr = chartLorenz.HitTest(e.X, e.Y)
        If (htr.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint) Then
          Dim sResult = "Depth : " + Format(Depth(htr.PointIndex), "N2") + ControlChars.NewLine
          sResult = sResult + "Thickness : " + Format(Thickness(htr.PointIndex), "N2") + ControlChars.NewLine
          sResult = sResult + "Porosity : " + Format(Porosity(htr.PointIndex), "N6") + ControlChars.NewLine
          sResult = sResult + "Permeability : " + Format(Permeability(htr.PointIndex), "N6")
          e.Text = sResult
        End If
    End Select
  End Sub

  Private Sub chartInput_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartInput.GetToolTipText
    Dim iFoundIt As Integer
    Dim htr As HitTestResult
    Select Case e.HitTestResult.ChartElementType
      Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
        iFoundIt = 1
        ' Point k of each chartInput series came from array index k+1 in chartInput_AddXY, so +1
        ' maps the hit back to its record. The same index serves for both chart areas.
        htr = chartInput.HitTest(e.X, e.Y)
        If (htr.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint) Then
          Dim sResult = "Depth : " + Format(Depth(htr.PointIndex + 1), "N2") + ControlChars.NewLine
          sResult = sResult + "Thickness : " + Format(Thickness(htr.PointIndex + 1), "N2") + ControlChars.NewLine
          sResult = sResult + "Porosity : " + Format(Porosity(htr.PointIndex + 1), "N6") + ControlChars.NewLine
          sResult = sResult + "Permeability : " + Format(Permeability(htr.PointIndex + 1), "N6")
          e.Text = sResult
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Returns the form to a blank document. It sets NoPoints to 0, releases every working array,
  ''' resets the import grid, hides the charts and statistics grid, turns off the PDF and Excel
  ''' exports, and clears every TextBox on the Lorenz and Dykstra tabs. Both open paths call it
  ''' before LoadData, so values from an earlier file cannot mix with the new one.
  ''' </summary>
  Private Sub FileNew()
    NoPoints = 0
    sDepth = Nothing
    sThickness = Nothing
    sPorosity = Nothing
    sPermeability = Nothing
    sLogPerm = Nothing
    nValue = Nothing
    gPermeability = Nothing
    Permh = Nothing
    Poroh = Nothing
    PermhSum = Nothing
    PorohSum = Nothing
    nPermhSum = Nothing
    nPorohSum = Nothing
    LorenzN = Nothing
    LorenzD = Nothing
    Init_GridImport()
    chartInput.Visible = False
    chartLorenz.Visible = False
    chartDykstra.Visible = False
    btnPDF.Enabled = False
    btnExcel.Enabled = False
    gridStats.Visible = False
    Me.Text = APP_NAME
    ' Only the direct child controls of each tab are checked, so a TextBox inside a nested
    ' container keeps its text.
    For Each ctl In TabLorenz.Controls
      If (TypeOf ctl Is TextBox) Then
        Dim textControl = CType(ctl, TextBox)
        textControl.Text = ""
      End If
    Next
    For Each ctl In TabDykstra.Controls
      If (TypeOf ctl Is TextBox) Then
        Dim textControl = CType(ctl, TextBox)
        textControl.Text = ""
      End If
    Next
  End Sub

  Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
    FileNew()
  End Sub

  ''' <summary>
  ''' The dialog is shared, so its title is set for this save and then set back to "Save As ..."
  ''' afterwards. The chosen name is stored and added to the recent-file list before SaveData writes
  ''' the file.
  ''' </summary>
  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    With sdlgTextFile
      .Title = "Save Heterogeneity Coefficients File As ..."
      .AddExtension = True
      .CheckPathExists = True
      .CreatePrompt = False
      .OverwritePrompt = True
      .ValidateNames = True
      .DefaultExt = "HET"
      .Filter = "Heterogeneity Coefficients Data (*.het)|*.het"
      ' Nothing is saved or changed if the user cancels the dialog.
      If (sdlgTextFile.ShowDialog = Windows.Forms.DialogResult.OK) Then
        Cursor = Cursors.WaitCursor
        HeteroFileName = .FileName
        m_FileName = .FileName
        m_MruList.Add(m_FileName)
        SaveData(m_FileName)
        Cursor = Cursors.Default
      End If
      .Title = "Save As ..."
    End With
  End Sub

  Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
    With odlgTextFile
      .CheckFileExists = True
      .CheckPathExists = True
      .DefaultExt = "HET"
      .DereferenceLinks = True
      .Filter = "Heterogeneity Coefficients Data (*.het)|*.het"
      .Multiselect = False
      .RestoreDirectory = True
      .ShowHelp = True
      .ShowReadOnly = False
      .Title = "Select a Heterogeneity Coefficients File to open"
      .ValidateNames = True
      If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
        Cursor = Cursors.WaitCursor
        ' The form is cleared before the file is read, so a load that fails part way leaves an
        ' empty form and not a mix of old and new data. mnuBar is refreshed so the recent-file
        ' entry just added is shown.
        FileNew()
        HeteroFileName = .FileName
        m_FileName = .FileName
        m_MruList.Add(m_FileName)
        mnuBar.Refresh()
        LoadData(m_FileName)
        Cursor = Cursors.Default
      End If
    End With
  End Sub

  ''' <summary>
  ''' Opens a file picked from the recent-file list, taking the same reset-then-load path as
  ''' btnOpen_Click.
  ''' </summary>
  Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
    Cursor = Cursors.WaitCursor
    FileNew()
    HeteroFileName = file_name
    LoadData(file_name)
    mnuBar.Refresh()
    Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Reads a heterogeneity XML file and recalculates. Units, NoPoints and four comma-separated
  ''' value strings are collected in one pass. The strings are parsed only after the whole file has
  ''' been read, so the elements may come in any order, but NoPoints must be present for any values
  ''' to be loaded.
  ''' </summary>
  Private Sub LoadData(ByVal file_name As String)
    Dim I As Integer
    Me.Text = "Heterogeneity Coefficients [" & _Shared.FileTitle(file_name) & "]"
    Dim HeteroIN As XmlTextReader = Nothing
    HeteroIN = New XmlTextReader(file_name)
    HeteroIN.WhitespaceHandling = WhitespaceHandling.None
    ' With no XmlResolver set, the reader does not fetch external resources that the file refers
    ' to.
    HeteroIN.XmlResolver = Nothing
    Dim A1 As String = ""
    Dim A3 As String = ""
    Dim A4 As String = ""
    Dim B1(), B2(), B3(), B4() As String
    A4 = ""
    A3 = ""
    Dim A5 As String = ""
    Try
      With HeteroIN
        While .Read
          ' The name is checked on the start tag, and Read then moves to the element's text node,
          ' whose Value holds the content.
          If (.Name.Equals("Units") AndAlso .IsStartElement) Then
            .Read()
            AppUnits = .Value
            ' Only "Oilfield" and "Metric" change the units selector. Any other text is still
            ' stored in AppUnits, and the selector is left as it was.
            If (AppUnits = "Oilfield") Then
              cboAppUnits.SelectedIndex = 0
            Else
              If (AppUnits = "Metric") Then
                cboAppUnits.SelectedIndex = 1
              End If
            End If
          ElseIf (.Name.Equals("NoPoints") AndAlso .IsStartElement) Then
            .Read()
            NoPoints = CInt(.Value)
          ElseIf (.Name.Equals("DepthString") AndAlso .IsStartElement) Then
            .Read()
            A1 = .Value
          ElseIf (.Name.Equals("ThicknessString") AndAlso .IsStartElement) Then
            .Read()
            A5 = .Value
          ElseIf (.Name.Equals("PorosityString") AndAlso .IsStartElement) Then
            .Read()
            A4 = .Value
          ElseIf (.Name.Equals("PermeabilityString") AndAlso .IsStartElement) Then
            .Read()
            A3 = .Value
          End If
        End While
        ' Element I-1 of each split string goes to index I. For example, NoPoints=3 and
        ' DepthString "1000,1010,1020" give Depth(1)=1000 and Depth(3)=1020. Extra values beyond
        ' NoPoints are ignored. Too few values throw, which is handled by the Catch below.
        If (NoPoints > 0) Then
          B1 = A1.Split(","c)
          B4 = A5.Split(","c)
          B3 = A4.Split(","c)
          B2 = A3.Split(","c)
          For I = 1 To NoPoints
            ' Numbers are parsed with _Shared.styles and _Shared.invC, so reading a file does not
            ' depend on the user's regional settings.
            Depth(I) = Double.Parse(B1(I - 1), _Shared.styles, _Shared.invC)
            Thickness(I) = Double.Parse(B4(I - 1), _Shared.styles, _Shared.invC)
            Porosity(I) = Double.Parse(B3(I - 1), _Shared.styles, _Shared.invC)
            Permeability(I) = Double.Parse(B2(I - 1), _Shared.styles, _Shared.invC)
          Next
        End If
        ' Calculate runs even when NoPoints is 0, so it receives the empty state that FileNew
        ' left.
        Call Calculate(NoPoints)
        If (AppUnits = "Metric") Then
          chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
        Else
          chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
        End If
        btnPDF.Enabled = True
        btnExcel.Enabled = True
      End With


    Catch ex As Exception
      Cursor = Cursors.Default
      MsgBox(ex.Message)
      m_MruList.Remove(file_name)
    Finally
      Cursor = Cursors.Default
      ' Finally closes the reader whether or not the load succeeded, which releases the file.
      HeteroIN.Close()
    End Try
  End Sub

End Class
