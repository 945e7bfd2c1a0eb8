' Presents waterflood forecast results that are already held in form-level arrays, as C1FlexGrid
' tables and as charts. Two profile grids list each report point from the shared Report* arrays.
' Two small grids and two charts pair a recovery fraction with WOR, one set from RWOR/WOR and the
' other from mEr/mWORs. The Init_ subs only set up the axes, and the _AddXY subs rebuild the
' plotted series on top of that setup. All arrays are read from index 1, and ReportPoints,
' ReportFrequency, AppUnits, STOOIP and YAxisType must be set before these subs run.
Imports WaterDrive._FileSystem
Imports WaterDrive._General
Imports WaterDrive._Math
Imports WaterDrive._Financial
Imports WaterDrive._Statistics
Imports WaterDrive._Optimisation
Imports WaterDrive.Flowing_Material_Balance
Imports WaterDrive._Shared

Imports System.Math
Imports System.Array
Imports System.String
Imports System.Convert
Imports System.DateTime

Imports alglib

Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting


Partial Friend Class frmDPRecPreds
	Inherits System.Windows.Forms.Form

#Region "Declare Variables: General"

#End Region

#Region "Declare Variables: Support_WFM"

	' Simple WFM DPR Forecast

	' Extended WFM DPR Forecast

	' Fractional Flow curves

#End Region

#Region "Grid Fill Subs"

	''' <summary>
	''' Builds a table with one header row and one row per report point, reading indices 1 to
	''' ReportPoints, so every Report* array needs at least ReportPoints + 1 slots with index 0
	''' unused.
	''' </summary>
	Private Sub GridFill_SimpleProfile()

		' Purpose: Fill grid cell values

		Dim IndexUI As Integer

		With gridSimpleProfile

			' Clearing everything first keeps leftover cells from a longer earlier forecast from
			' showing below the new rows.
			.Clear(ClearFlags.All)
			.Cols.Count = 10
			' Row 0 is the fixed header, so for example ReportPoints = 24 gives 25 rows.
			.Rows.Count = ReportPoints + 1
			' The double height lets each two-line caption (name, vbCrLf, unit) show in full.
			.Rows(0).Height = 2 * .Rows.DefaultSize

			.Cols(0).Caption = "Date"
			' Any AppUnits value other than "Oilfield" gets metric captions; only the captions
			' change, and the numbers are shown as stored.
			If AppUnits = "Oilfield" Then
				.Cols(1).Caption = "WI Rate" & vbCrLf & "(bbl/d)"
				.Cols(2).Caption = "WI Cumulative" & vbCrLf & "(bbl)"
				.Cols(3).Caption = "Oil Rate" & vbCrLf & "(bbl/d)"
				.Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(bbl)"
				.Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
				.Cols(6).Caption = "Water Rate" & vbCrLf & "(bbl/d)"
				.Cols(7).Caption = "Water Cumulative" & vbCrLf & "(bbl)"
			Else
				.Cols(1).Caption = "WI Rate" & vbCrLf & "(m³/d)"
				.Cols(2).Caption = "WI Cumulative" & vbCrLf & "(m³)"
				.Cols(3).Caption = "Oil Rate" & vbCrLf & "(m³/d)"
				.Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(m³)"
				.Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
				.Cols(6).Caption = "Water Rate" & vbCrLf & "(m³/d)"
				.Cols(7).Caption = "Water Cumulative" & vbCrLf & "(m³)"
			End If
			.Cols(8).Caption = "WOR"
			.Cols(9).Caption = "Watercut"

			For IndexUI = 1 To ReportPoints

				' A ReportFrequency below 2 gives month-year labels and 2 gives the year alone;
				' any other value leaves the date cell empty.
				If ReportFrequency < 2 Then
					gridSimpleProfile(IndexUI, 0) = ReportDates(IndexUI).ToString("MMM-yyyy")
				ElseIf ReportFrequency = 2 Then
					gridSimpleProfile(IndexUI, 0) = ReportDates(IndexUI).ToString("yyyy")
				End If
				gridSimpleProfile(IndexUI, 1) = Format(ReportWIRate(IndexUI), "N1")
				gridSimpleProfile(IndexUI, 2) = Format(ReportWICum(IndexUI), "N1")
				gridSimpleProfile(IndexUI, 3) = Format(ReportOilRate(IndexUI), "N1")
				gridSimpleProfile(IndexUI, 4) = Format(ReportOilCum(IndexUI), "N1")
				' The recovery factor is worked out here rather than stored, for example 150000 /
				' 1000000 = 0.150000, so ReportOilCum and STOOIP must be in the same volume units.
				gridSimpleProfile(IndexUI, 5) = Format(ReportOilCum(IndexUI) / STOOIP, "N6")
				gridSimpleProfile(IndexUI, 6) = Format(ReportWaterRate(IndexUI), "N1")
				gridSimpleProfile(IndexUI, 7) = Format(ReportWaterCum(IndexUI), "N1")
				gridSimpleProfile(IndexUI, 8) = Format(ReportWOR(IndexUI), "N2")
				gridSimpleProfile(IndexUI, 9) = Format(Reportfw(IndexUI), "N6")
			Next IndexUI

			' TextAlignFixed affects only the fixed header cells; data cells keep their default
			' alignment.
			For IndexUI = 0 To .Cols.Count - 1
				.Cols(IndexUI).TextAlignFixed = TextAlignEnum.CenterCenter
			Next IndexUI

			.AutoSizeCols(15)
			.Visible = True

		End With

	End Sub
	''' <summary>
	''' Same columns and formatting as GridFill_SimpleProfile, and it reads the same Report* arrays,
	''' so it shows whichever forecast last filled them; change both subs together.
	''' </summary>
	Private Sub GridFill_ExtendedProfile()

		' Purpose: Fill grid cell values

		Dim IndexUI As Integer

		With gridExtendedProfile

			.Clear(ClearFlags.All)
			.Cols.Count = 10
			.Rows.Count = ReportPoints + 1
			.Rows(0).Height = 2 * .Rows.DefaultSize

			.Cols(0).Caption = "Date"
			If AppUnits = "Oilfield" Then
				.Cols(1).Caption = "WI Rate" & vbCrLf & "(bbl/d)"
				.Cols(2).Caption = "WI Cumulative" & vbCrLf & "(bbl)"
				.Cols(3).Caption = "Oil Rate" & vbCrLf & "(bbl/d)"
				.Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(bbl)"
				.Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
				.Cols(6).Caption = "Water Rate" & vbCrLf & "(bbl/d)"
				.Cols(7).Caption = "Water Cumulative" & vbCrLf & "(bbl)"
			Else
				.Cols(1).Caption = "WI Rate" & vbCrLf & "(m³/d)"
				.Cols(2).Caption = "WI Cumulative" & vbCrLf & "(m³)"
				.Cols(3).Caption = "Oil Rate" & vbCrLf & "(m³/d)"
				.Cols(4).Caption = "Oil Cumulative" & vbCrLf & "(m³)"
				.Cols(5).Caption = "Recovery Factor" & vbCrLf & "(fraction)"
				.Cols(6).Caption = "Water Rate" & vbCrLf & "(m³/d)"
				.Cols(7).Caption = "Water Cumulative" & vbCrLf & "(m³)"
			End If
			.Cols(8).Caption = "WOR"
			.Cols(9).Caption = "Watercut"

			For IndexUI = 1 To ReportPoints

				If ReportFrequency < 2 Then
					gridExtendedProfile(IndexUI, 0) = ReportDates(IndexUI).ToString("MMM-yyyy")
				ElseIf ReportFrequency = 2 Then
					gridExtendedProfile(IndexUI, 0) = ReportDates(IndexUI).ToString("yyyy")
				End If
				gridExtendedProfile(IndexUI, 1) = Format(ReportWIRate(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 2) = Format(ReportWICum(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 3) = Format(ReportOilRate(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 4) = Format(ReportOilCum(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 5) = Format(ReportOilCum(IndexUI) / STOOIP, "N6")
				gridExtendedProfile(IndexUI, 6) = Format(ReportWaterRate(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 7) = Format(ReportWaterCum(IndexUI), "N1")
				gridExtendedProfile(IndexUI, 8) = Format(ReportWOR(IndexUI), "N2")
				gridExtendedProfile(IndexUI, 9) = Format(Reportfw(IndexUI), "N6")
			Next IndexUI

			For IndexUI = 0 To .Cols.Count - 1
				.Cols(IndexUI).TextAlignFixed = TextAlignEnum.CenterCenter
			Next IndexUI

			.AutoSizeCols(15)
			.Visible = True

		End With

	End Sub
	''' <summary>
	''' Lists ten recovery-fraction and WOR pairs from mEr and mWORs; the column count is not set
	''' here, so it relies on the grid already having at least two columns.
	''' </summary>
	Private Sub GridFill_Extended()

		' Purpose: Fill grid cell values

		Dim IndexUI As Integer

		With gridEWORRecovery

			.Clear(ClearFlags.All)

			' Row 0 is the header, so setting its height before changing Rows.Count still applies.
			.Rows(0).Height = 2 * .Rows.DefaultSize

			.Cols(0).Caption = "Er" & vbCrLf & "(fraction)"
			.Cols(1).Caption = "WOR"

			' Header plus exactly ten rows, however many points were computed, so mEr and mWORs
			' must hold indices 1 to 10.
			.Rows.Count = 11
			For IndexUI = 1 To 10
				gridEWORRecovery(IndexUI, 0) = Format(mEr(IndexUI), "N6")
				gridEWORRecovery(IndexUI, 1) = Format(mWORs(IndexUI), "N1")
			Next IndexUI

			For IndexUI = 0 To .Cols.Count - 1
				.Cols(IndexUI).TextAlignFixed = TextAlignEnum.CenterCenter
			Next IndexUI

			.AutoSizeCols(15)
			.Visible = True

		End With

	End Sub
	''' <summary>
	''' Same layout as GridFill_Extended, but it shows five Ev and WOR pairs from RWOR and WOR,
	''' which must hold indices 1 to 5.
	''' </summary>
	Private Sub GridFill_Simple()

		' Purpose: Fill grid cell values

		Dim IndexUI As Integer

		With gridSWORRecovery

			.Clear(ClearFlags.All)

			.Rows(0).Height = 2 * .Rows.DefaultSize

			.Cols(0).Caption = "Ev" & vbCrLf & "(fraction)"
			.Cols(1).Caption = "WOR"

			.Rows.Count = 6
			For IndexUI = 1 To 5
				gridSWORRecovery(IndexUI, 0) = Format(RWOR(IndexUI), "N6")
				gridSWORRecovery(IndexUI, 1) = Format(WOR(IndexUI), "N1")
			Next IndexUI

			For IndexUI = 0 To .Cols.Count - 1
				.Cols(IndexUI).TextAlignFixed = TextAlignEnum.CenterCenter
			Next IndexUI

			.AutoSizeCols(15)
			.Visible = True

		End With

	End Sub

#End Region

#Region "Chart Init Subs"

	''' <summary>
	''' Only axis setup; the plotted series is created later by chartSWORRecovery_AddXY.
	''' </summary>
	Private Sub Init_chartSWORRecovery()

		' Purpose: Set axis scaling

		With chartSWORRecovery

			.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
			.ChartAreas("ChartArea1").AxisY.RoundAxisValues()

			' Pins the fraction axis to start at zero, so the curve is drawn from the origin
			' rather than from its smallest value.
			.ChartAreas("ChartArea1").AxisX.Minimum = 0

			' The cursor snaps in steps of 0.001 on the fraction axis and 0.1 on the WOR axis.
			.ChartAreas("ChartArea1").CursorX.Interval = 0.001
			.ChartAreas("ChartArea1").CursorY.Interval = 0.1

			.ChartAreas("ChartArea1").AxisY.Title = "WOR"

			.ChartAreas("ChartArea1").AxisX.Title = "Ev [fraction]"


		End With

	End Sub
	''' <summary>
	''' Same axis setup as Init_chartSWORRecovery, but the X title is Er.
	''' </summary>
	Private Sub Init_chartEWORRecovery()

		' Purpose: Set axis scaling

		With chartEWORRecovery

			.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
			.ChartAreas("ChartArea1").AxisY.RoundAxisValues()

			.ChartAreas("ChartArea1").AxisX.Minimum = 0

			.ChartAreas("ChartArea1").CursorX.Interval = 0.001
			.ChartAreas("ChartArea1").CursorY.Interval = 0.1

			.ChartAreas("ChartArea1").AxisY.Title = "WOR"

			.ChartAreas("ChartArea1").AxisX.Title = "Er [fraction]"


		End With

	End Sub
	''' <summary>
	''' Sets up a date-based X axis with monthly grid and ticks, rates on the primary Y axis and
	''' watercut on the secondary Y axis, with both Y axes starting at zero.
	''' </summary>
	Private Sub Init_chartSimpleProfile()

		' Purpose: Set axis scaling

		With chartSimpleProfile

			.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
			.ChartAreas("ChartArea1").AxisY.RoundAxisValues()

			' Dates are large numbers on the axis, so starting X at zero would squeeze the
			' forecast into a sliver.
			.ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
			.ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
			.ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True

			.ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
			.ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DateTimeIntervalType.Months
			.ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DateTimeIntervalType.Months

			' The table legend style lays out the entries of several series in rows and columns.
			.Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table

			.ChartAreas("ChartArea1").AxisY.Title = "Production Rates"
			.ChartAreas("ChartArea1").AxisY2.Title = "Watercut [fraction]"

		End With

	End Sub
	''' <summary>
	''' Same setup as Init_chartSimpleProfile, applied to chartExtendedProfile.
	''' </summary>
	Private Sub Init_chartExtendedProfile()

		' Purpose: Set axis scaling

		With chartExtendedProfile

			.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
			.ChartAreas("ChartArea1").AxisY.RoundAxisValues()

			.ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
			.ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
			.ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True

			.ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
			.ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DateTimeIntervalType.Months
			.ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DateTimeIntervalType.Months

			.Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table

			.ChartAreas("ChartArea1").AxisY.Title = "Production Rates"
			.ChartAreas("ChartArea1").AxisY2.Title = "Watercut [fraction]"

		End With

	End Sub

#End Region

#Region "Chart AddXY Subs - Scalar data vs. Scalar data"

	''' <summary>
	''' Rebuilds the single "WOR" series from RWOR and WOR indices 1 to NoPoints; if NoPoints is
	''' zero or negative, the chart is left as it was.
	''' </summary>
	Private Sub chartSWORRecovery_AddXY(ByVal NoPoints As Integer)

		Dim i As Integer

		If NoPoints > 0 Then

			With chartSWORRecovery
				' Removing the old series first means a repeated call replaces the points instead
				' of adding a duplicate series name.
				If .Series.IndexOf("WOR") > -1 Then
					.Series.RemoveAt(.Series.IndexOf("WOR"))
				End If
				.Series.Add("WOR")
				.Series("WOR").IsVisibleInLegend = False
				.Series("WOR").ChartType = DataVisualization.Charting.SeriesChartType.Spline
				.Series("WOR").MarkerStyle = SelectMarkerWOR
				.Series("WOR").BorderWidth = 2
				.Series("WOR").MarkerSize = MarkerSize ' MarkerStyle MarkerSize must be < 50
				.Series("WOR").Color = SelectColorWOR
				.Series("WOR").ShadowOffset = SeriesShadowOffset
				' YAxisType picks the scale; any string other than "Linear" or "Log" leaves the
				' new series with no points.
				If YAxisType = "Linear" Then
					.ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
					For i = 1 To NoPoints
						.Series("WOR").Points.AddXY(RWOR(i), WOR(i))
					Next i
				ElseIf YAxisType = "Log" Then
					.ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
					For i = 1 To NoPoints
						' A logarithmic axis cannot show zero or negative values, so those points
						' are dropped, for example a WOR of 0 before water breakthrough.
						If WOR(i) > 0 Then
							.Series("WOR").Points.AddXY(RWOR(i), WOR(i))
						End If
					Next i
				End If
				' ResetAutoValues makes the automatic axis limits recompute for the new points,
				' and Refresh redraws at once instead of waiting for the next paint.
				.Invalidate()
				.ResetAutoValues()
				.Refresh()
				.Visible = True
			End With

		End If

	End Sub
	''' <summary>
	''' Same steps as chartSWORRecovery_AddXY, using mEr and mWORs; pass 10 for NoPoints to match
	''' the ten rows shown by GridFill_Extended.
	''' </summary>
	Private Sub chartEWORRecovery_AddXY(ByVal NoPoints As Integer)

		Dim i As Integer

		If NoPoints > 0 Then

			With chartEWORRecovery
				If .Series.IndexOf("WOR") > -1 Then
					.Series.RemoveAt(.Series.IndexOf("WOR"))
				End If
				.Series.Add("WOR")
				.Series("WOR").IsVisibleInLegend = False
				.Series("WOR").ChartType = DataVisualization.Charting.SeriesChartType.Spline
				.Series("WOR").MarkerStyle = SelectMarkerWOR
				.Series("WOR").BorderWidth = 2
				.Series("WOR").MarkerSize = MarkerSize ' MarkerStyle MarkerSize must be < 50
				.Series("WOR").Color = SelectColorWOR
				.Series("WOR").ShadowOffset = SeriesShadowOffset
				If YAxisType = "Linear" Then
					.ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
					For i = 1 To NoPoints
						.Series("WOR").Points.AddXY(mEr(i), mWORs(i))
					Next i
				ElseIf YAxisType = "Log" Then
					.ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
					For i = 1 To NoPoints
						If mWORs(i) > 0 Then
							.Series("WOR").Points.AddXY(mEr(i), mWORs(i))
						End If
					Next i
				End If
				.Invalidate()
				.ResetAutoValues()
				.Refresh()
				.Visible = True
			End With

		End If

	End Sub

#End Region

End Class
