Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports C1.C1Pdf

Imports WaterDrive.DISTRIB

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Prediction Chart"
    ''' <summary>
    ''' Copies the prediction grid to the clipboard as tab-separated text, one line per grid row.
    ''' Header captions have their line breaks turned into spaces so each caption stays in one cell
    ''' when pasted.
    ''' </summary>
    Private Sub btnCopyPredCalc_Click(sender As Object, e As EventArgs) Handles btnCopyPredCalc.Click

        Dim i As Integer
        Dim j As Integer
        Dim sCopy As String = ""
        Try
			For j = 0 To gridWelgePrediction.Cols.Count - 1
				If j < gridWelgePrediction.Cols.Count - 1 Then
					sCopy &= gridWelgePrediction(0, j).Replace(ControlChars.NewLine, " ") & vbTab
				ElseIf j = gridWelgePrediction.Cols.Count - 1 Then
					sCopy &= gridWelgePrediction(0, j).Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
				End If
			Next
			' The header's closing line break is turned into a space before one line break is
			' appended, so the header line ends with a trailing space.
			sCopy = sCopy.Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
			' Row 0 was written above as the header, so data starts at row 1.
			For i = 1 To gridWelgePrediction.Rows.Count - 1
				For j = 0 To gridWelgePrediction.Cols.Count - 1
					If j < gridWelgePrediction.Cols.Count - 1 Then
						sCopy &= gridWelgePrediction(i, j) & vbTab
					ElseIf j = gridWelgePrediction.Cols.Count - 1 Then
						sCopy &= gridWelgePrediction(i, j) & ControlChars.NewLine
					End If
				Next
			Next
			' Passing True keeps the text on the clipboard after the application exits.
			Clipboard.SetDataObject(sCopy, True)
            MsgBox("Table data copied to clipboard successfully", vbInformation, APP_NAME)
        Catch ex As Exception
            ' The clipboard is set only after the whole string is built, so a failure before that
            ' leaves the clipboard unchanged.
            MsgBox(ex.Message, vbCritical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the six marker size buttons. Whichever is pressed, every chart on the form gets
    ''' the same marker size.
    ''' </summary>
    Private Sub btnMarkerSizeFFlow_Click(sender As Object, e As EventArgs) _
            Handles btnMarkerSizeFFlow.Click,
                    btnMarkerSizePLT.Click, btnMarkerSizeWelge.Click, btnMarkerSizeHistFw.Click, btnMarkerSizeRates.Click, btnMarkerSizePWelge.Click

        ' Reload the saved size so the prompt defaults to the last stored value.
        _Shared.MarkerSize = My.Settings.MarkerSize
        Dim strInput As String = InputBox("Please input Marker Size", "Change Series Marker Size", _Shared.MarkerSize)
        ' An empty reply, which is also what a cancelled prompt returns, leaves everything
        ' unchanged.
        If strInput = "" Then Return
        ' Zero or negative input keeps the previous size, but the charts below are still updated
        ' with it.
        Dim dblInput As Double
        If Double.TryParse(strInput, dblInput) AndAlso dblInput > 0 Then
            _Shared.MarkerSize = dblInput
            ' The setting stores a whole number. CInt rounds half to even, so 2.5 is stored as 2
            ' and 3.7 as 4.
            My.Settings.MarkerSize = CInt(_Shared.MarkerSize)
        End If
        ' Each series is looked up by name first, so a chart that lacks a series is skipped
        ' instead of failing.
        With chartRelPerm
            If .Series.IndexOf("kro") > -1 Then .Series("kro").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("krw") > -1 Then .Series("krw").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("fw") > -1 Then .Series("fw").MarkerSize = CInt(_Shared.MarkerSize)
        End With

        With chartPLT
            If .Series.IndexOf("Oil Rate") > -1 Then .Series("Oil Rate").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Water Rate") > -1 Then .Series("Water Rate").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Liquid Rate") > -1 Then .Series("Liquid Rate").MarkerSize = CInt(_Shared.MarkerSize)
        End With

        With chartWelge
            If .Series.IndexOf("Layer Calculation") > -1 Then _
                .Series("Layer Calculation").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Bestfit Prediction Function") > -1 Then _
                .Series("Bestfit Prediction Function").MarkerSize = CInt(_Shared.MarkerSize)
        End With

        With chartHistFw
            If .Series.IndexOf("History") > -1 Then .Series("History").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Prediction") > -1 Then .Series("Prediction").MarkerSize = CInt(_Shared.MarkerSize)
        End With

        With ChartPrediction
            If .Series.IndexOf("History") > -1 Then .Series("History").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Cumulative History") > -1 Then _
                .Series("Cumulative History").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Capacity") > -1 Then .Series("Capacity").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Rate") > -1 Then .Series("Rate").MarkerSize = CInt(_Shared.MarkerSize)
            If .Series.IndexOf("Cumulative") > -1 Then .Series("Cumulative").MarkerSize = CInt(_Shared.MarkerSize)
        End With
        ' The prediction Welge chart, whose bar's button shares this handler.
        For Each sr As System.Windows.Forms.DataVisualization.Charting.Series In chartPredNpN.Series
            sr.MarkerSize = CInt(_Shared.MarkerSize)
        Next
    End Sub


    Private Sub btnCopyChartFFlow_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnCopyChartFFlow.Click
        CopyChart(chartRelPerm)
    End Sub

    Private Sub btnSaveChartFFlow_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSaveChartFFlow.Click
        SaveChart(chartRelPerm)

    End Sub

    ''' <summary>
    ''' Event handler to copy PLT chart to the clipboard
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnCopyChartPLT_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnCopyChartPLT.Click
        CopyChart(chartPLT)
    End Sub

    ''' <summary>
    ''' Event handler to save the PLT chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnSaveChartPLT_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSaveChartPLT.Click
        SaveChart(chartPLT)

    End Sub

    Private Sub btnCopyChartWelge_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnCopyChartWelge.Click
        CopyChart(chartWelge)
    End Sub

    Private Sub btnSaveChartWelge_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSaveChartWelge.Click
        SaveChart(chartWelge)
    End Sub

    ''' <summary>
    ''' Event handler to copy production history chart to clipboard
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnCopyChartHistFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartHistFw.Click
        CopyChart(chartHistFw)
    End Sub

    ''' <summary>
    ''' Event handler to save production history chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnSaveChartHistFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartHistFw.Click
        SaveChart(chartHistFw)
    End Sub

    ''' <summary>
    ''' Toggles the history display. DispHRate always mirrors the button's checked state.
    ''' </summary>
    Private Sub btnDispHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDispHistory.Click
        If btnDispHistory.Checked Then
            btnDispHistory.Checked = False
            DispHRate = False
        ElseIf Not btnDispHistory.Checked Then
            btnDispHistory.Checked = True
            DispHRate = True

        End If
        ' Calls the combo box handler directly so the prediction chart is redrawn with the new
        ' history setting.
        cboPredictionChart_SelectedIndexChanged(cboPredictionChart, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Event handler to copy production rates chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnCopyChartRates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartRates.Click
        CopyChart(ChartPrediction)
    End Sub

    ''' <summary>
    ''' Event handler to save prediction chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnSaveChartRates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartRates.Click
        SaveChart(ChartPrediction)

    End Sub

    ''' <summary>
    ''' Event handler to copy the N/N*-P/P* chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnCopyChartPWelge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartPWelge.Click
        CopyChart(chartPredNpN)
    End Sub

    ''' <summary>
    ''' Event handler to save the N/N*-P/P* chart
    ''' </summary>
    ''' <param name="sender">Object sending event</param>
    ''' <param name="e">Event arguments</param>
    Private Sub btnSaveChartPWelge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartPWelge.Click
        SaveChart(chartPredNpN)
    End Sub

#End Region

End Class
