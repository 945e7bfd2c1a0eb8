' Turns a forecast held in form-level arrays, sampled at the times in TimeYRS, into a report on
' calendar dates. Calculate_Report first builds one calculation period per month from the start
' date. It samples every rate and ratio array at each month's end time through SDINT, and adds the
' rates up into cumulative volumes. It then fills the Report arrays monthly (CalcFrequency 0),
' semi-annually (1) or annually (2); the coarser steps keep end-of-period values and turn
' cumulative differences back into average daily rates. TimeYRS, NoCalcPoints and the source
' arrays must be filled before the call, and the results stay in form-level arrays after it
' returns.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmCO2Flood
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface
	
	' Primary Calculation Variables
	
	' Secondary Calculation Variables
	
	' Calculation Frequency Variables
	
	' Report Output Variables
	
	Private Sub Calculate_Report(ByVal CalcFrequency As Integer)
		
		' Calculate Report Dates
		
		Dim S0 As Object
		Dim n As Integer ' Index for variable calculation dates
		Dim N2 As Integer
		
		Dim Message As String
		
		Dim N1 As Integer ' Index for calculation periods, report dates and years
		
		Dim Title As String
		
		' An empty start date stops the whole calculation before any array is resized, so results
		' from an earlier run stay as they were, and focus goes back to the date picker.
		If dtSStartDate.Text.Length > 0 Then
			
			' The first calculation period starts one day after the date FindEOPM returns for the
			' chosen date.
			StartDate = VB.DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
			
		Else
			
			' Print Error Message
			
			Message = "Please input a Start Date"
			Title = "Please input a value"
			MsgBox(Message, MsgBoxStyle.Critical, Title)
			ControlSetFocus(dtSStartDate)
			Exit Sub
		End If
		
		
		' There is one calculation period per whole month up to the time at index NoCalcPoints,
		' and the fraction is dropped. For example, 10.45 years gives Fix(125.4) = 125 periods.
		NumCalcPeriods = Fix(TimeYRS(NoCalcPoints) * 12)
		
		n = 1
		N2 = 1
		
		' Each ReDim gives indices 0 to NumCalcPeriods with every element zero. Index 0 is never
		' written, so it serves as the zero starting value for the cumulative sums below.
		ReDim CalcDates(NumCalcPeriods)
		ReDim CalcDays(NumCalcPeriods)
		ReDim cTimeYRS(NumCalcPeriods)
		ReDim cDimTime(NumCalcPeriods)
		ReDim cOilRate(NumCalcPeriods)
		ReDim cGasRate(NumCalcPeriods)
		ReDim cWaterRate(NumCalcPeriods)
		ReDim cCO2Rate(NumCalcPeriods)
		ReDim cCumOil(NumCalcPeriods)
		ReDim cCumGas(NumCalcPeriods)
		ReDim cCumWater(NumCalcPeriods)
		ReDim cCumCO2(NumCalcPeriods)
		
		ReDim cOilRec1(NumCalcPeriods)
		ReDim cOilRec2(NumCalcPeriods)
		
		ReDim cWOR(NumCalcPeriods)
		ReDim cGOR(NumCalcPeriods)
		
		ReDim cWIRate(NumCalcPeriods)
		ReDim cCO2IRate(NumCalcPeriods)
		ReDim cCumWI(NumCalcPeriods)
		ReDim cCumCO2I(NumCalcPeriods)
		ReDim cHCPVWater(NumCalcPeriods)
		ReDim cHCPVCO2(NumCalcPeriods)
		ReDim cHCPVTotal(NumCalcPeriods)
		ReDim cWAGRatio(NumCalcPeriods)
		
		CalcDates(1) = StartDate
		
		' Days run from the first date to the date FindEOCM returns, counted inclusively by the +
		' 1, so the first period can be a partial month.
		CalcDays(1) = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
		' Each period is stamped with the time at its end, so period n sits at n / 12 years;
		' period 6 is at 0.5 years.
		cTimeYRS(1) = 1 / 12
		
		Do 
			n = n + 1
			
			' Dates are always offset from StartDate rather than from the previous entry, so a
			' start on the 31st gives Feb 28 or 29 and then Mar 31 again instead of drifting to
			' the 28th.
			CalcDates(n) = VB.DateAdd(Microsoft.VisualBasic.DateInterval.Month, n - 1, StartDate)
			CalcDays(n) = VB.DateDiff(Microsoft.VisualBasic.DateInterval.Day, CalcDates(n), FindEOCM(CalcDates(n))) + 1
			
			cTimeYRS(n) = n / 12
		Loop While n < NumCalcPeriods
		
		
		For N1 = 1 To NumCalcPeriods
			
			' Every forecast array is sampled at the period's end time against the TimeYRS table.
			' N2 and S0 are passed to every call and are never reset between periods or arrays.
			cOilRate(N1) = SDINT(TimeYRS, OilRate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cGasRate(N1) = SDINT(TimeYRS, GasRate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cCO2Rate(N1) = SDINT(TimeYRS, CO2Rate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cWaterRate(N1) = SDINT(TimeYRS, WaterRate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			
			
			cWIRate(N1) = SDINT(TimeYRS, WIRate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cCO2IRate(N1) = SDINT(TimeYRS, CO2IRate, NoCalcPoints, cTimeYRS(N1), N2, S0)
			
			cDimTime(N1) = SDINT(TimeYRS, DimTime, NoCalcPoints, cTimeYRS(N1), N2, S0)
			
			cOilRec1(N1) = SDINT(TimeYRS, OilRec1, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cOilRec2(N1) = SDINT(TimeYRS, OilRec2, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cHCPVWater(N1) = SDINT(TimeYRS, HCPVWater, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cHCPVCO2(N1) = SDINT(TimeYRS, HCPVCO2, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cHCPVTotal(N1) = SDINT(TimeYRS, HCPVTotal, NoCalcPoints, cTimeYRS(N1), N2, S0)
			cWAGRatio(N1) = SDINT(TimeYRS, WAGRatio, NoCalcPoints, cTimeYRS(N1), N2, S0)
			
			' Each rate is added up month by month: rate times the period's days, divided by 1000,
			' plus the previous total. A rate of 500 per day over 31 days adds 15.5, and for N1 =
			' 1 the previous total is the zero at index 0.
			cCumOil(N1) = cCumOil(N1 - 1) + (cOilRate(N1) * CalcDays(N1) / 1000)
			cCumGas(N1) = cCumGas(N1 - 1) + (cGasRate(N1) * CalcDays(N1) / 1000)
			cCumWater(N1) = cCumWater(N1 - 1) + (cWaterRate(N1) * CalcDays(N1) / 1000)
			cCumCO2(N1) = cCumCO2(N1 - 1) + (cCO2Rate(N1) * CalcDays(N1) / 1000)
			
			cCumWI(N1) = cCumWI(N1 - 1) + (cWIRate(N1) * CalcDays(N1) / 1000)
			cCumCO2I(N1) = cCumCO2I(N1 - 1) + (cCO2IRate(N1) * CalcDays(N1) / 1000)
		Next N1
		
		' Only 0, 1 and 2 are handled; any other CalcFrequency leaves the Report arrays untouched.
		If CalcFrequency = 0 Then
			
			' Create Monthly Reporting Dates
			
			ReportPoints = NumCalcPeriods
			
			ReDim ReportDates(ReportPoints)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportWICum(ReportPoints)
			ReDim ReportCO2Cum(ReportPoints)
			ReDim ReportCO2ICum(ReportPoints)
			ReDim ReportOilRec1(ReportPoints)
			ReDim ReportOilRec2(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)
			ReDim ReportGOR(ReportPoints)
			ReDim ReportDimTime(ReportPoints)
			
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportWIRate(ReportPoints)
			ReDim ReportCO2Rate(ReportPoints)
			ReDim ReportCO2IRate(ReportPoints)
			ReDim ReportHCPVWater(ReportPoints)
			ReDim ReportHCPVCO2(ReportPoints)
			ReDim ReportHCPVTotal(ReportPoints)
			ReDim ReportWAGRatio(ReportPoints)
			
			' Monthly points map one to one onto calculation periods, so values are copied and the
			' rates need no recomputation.
			For N1 = 1 To ReportPoints
				ReportDates(N1) = CalcDates(N1)
				ReportDays(N1) = CalcDays(N1)
				ReportDimTime(N1) = cDimTime(N1)
				ReportOilCum(N1) = cCumOil(N1)
				ReportGasCum(N1) = cCumGas(N1)
				ReportCO2Cum(N1) = cCumCO2(N1)
				ReportWaterCum(N1) = cCumWater(N1)
				ReportWICum(N1) = cCumWI(N1)
				ReportCO2ICum(N1) = cCumCO2I(N1)
				ReportOilRec1(N1) = cOilRec1(N1)
				ReportOilRec2(N1) = cOilRec2(N1)
				ReportHCPVWater(N1) = cHCPVWater(N1)
				ReportHCPVCO2(N1) = cHCPVCO2(N1)
				ReportHCPVTotal(N1) = cHCPVTotal(N1)
				ReportWAGRatio(N1) = cWAGRatio(N1)
				
				ReportOilRate(N1) = cOilRate(N1)
				ReportGasRate(N1) = cGasRate(N1)
				ReportCO2Rate(N1) = cCO2Rate(N1)
				ReportWaterRate(N1) = cWaterRate(N1)
				ReportWIRate(N1) = cWIRate(N1)
				ReportCO2IRate(N1) = cCO2IRate(N1)
				
				' With no oil the ratio is set to 0 rather than dividing by zero.
				If ReportOilRate(N1) <> 0 Then
					ReportWOR(N1) = ReportWaterRate(N1) / ReportOilRate(N1)
				Else
					ReportWOR(N1) = 0
				End If
				' Water cut comes from the water-oil ratio as WOR / (1 + WOR), so a WOR of 3 gives
				' 0.75. A zero WOR, including the no-oil case above, gives a cut of 0 without
				' dividing.
				If ReportWOR(N1) <> 0 Then
					Reportfw(N1) = 1 / (1 + 1 / ReportWOR(N1))
				Else
					Reportfw(N1) = 0
				End If
				' The test reads each period's own oil rate, so GOR is filled only for periods
				' with oil.
				If ReportOilRate(N1) > 0 Then ReportGOR(N1) = ReportGasRate(N1) / ReportOilRate(N1)
			Next N1
		ElseIf CalcFrequency = 1 Then 
			' Create Semi-Annual Reporting Dates
			
			ReportPoints = NumCalcPeriods / 6
			
			' ReportDates gets one extra slot so that the end boundary ReportDates(N1 + 1) exists
			' for the last report period.
			ReDim ReportDates(ReportPoints + 1)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportWICum(ReportPoints)
			ReDim ReportCO2Cum(ReportPoints)
			ReDim ReportCO2ICum(ReportPoints)
			ReDim ReportOilRec1(ReportPoints)
			ReDim ReportOilRec2(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)
			ReDim ReportGOR(ReportPoints)
			ReDim ReportDimTime(ReportPoints)
			
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportWIRate(ReportPoints)
			ReDim ReportCO2Rate(ReportPoints)
			ReDim ReportCO2IRate(ReportPoints)
			ReDim ReportHCPVWater(ReportPoints)
			ReDim ReportHCPVCO2(ReportPoints)
			ReDim ReportHCPVTotal(ReportPoints)
			ReDim ReportWAGRatio(ReportPoints)
			
			' Report boundaries start at the date FindSOCSY returns for the first calculation date
			' and step by two quarters, filling ReportDates(2) through ReportDates(ReportPoints +
			' 1).
			ReportDates(1) = FindSOCSY(CalcDates(1))
			N1 = 1
			Do 
				N1 = N1 + 1
				ReportDates(N1) = VB.DateAdd(Microsoft.VisualBasic.DateInterval.Quarter, 2 * (N1 - 1), ReportDates(1))
			Loop While N1 <= ReportPoints
			
			For N1 = 1 To ReportPoints
				For n = 1 To NumCalcPeriods
					' A month belongs to a period when its date falls from this boundary up to,
					' but not including, the next one. Its days are added, while every other value
					' is overwritten, so the point ends up holding the values of the last month in
					' the range.
					If CalcDates(n) >= ReportDates(N1) And CalcDates(n) < ReportDates(N1 + 1) Then
						' This sum depends on the fresh ReDim above having set ReportDays to zero.
						ReportDays(N1) = ReportDays(N1) + CalcDays(n)
						ReportDimTime(N1) = cDimTime(n)
						ReportOilCum(N1) = cCumOil(n)
						ReportGasCum(N1) = cCumGas(n)
						ReportCO2Cum(N1) = cCumCO2(n)
						ReportWaterCum(N1) = cCumWater(n)
						ReportWICum(N1) = cCumWI(n)
						ReportCO2ICum(N1) = cCumCO2I(n)
						ReportOilRec1(N1) = cOilRec1(n)
						ReportOilRec2(N1) = cOilRec2(n)
						ReportHCPVWater(N1) = cHCPVWater(n)
						ReportHCPVCO2(N1) = cHCPVCO2(n)
						ReportHCPVTotal(N1) = cHCPVTotal(n)
						ReportWAGRatio(N1) = cWAGRatio(n)
					End If
				Next n
				' The last report point is forced to the final calculation period's values, which
				' covers months after the last boundary. Because this sits inside the loop it is
				' rewritten on every pass, and the pass for the last point repeats it after its
				' own scan.
				ReportDimTime(ReportPoints) = cDimTime(NumCalcPeriods)
				ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
				ReportGasCum(ReportPoints) = cCumGas(NumCalcPeriods)
				ReportCO2Cum(ReportPoints) = cCumCO2(NumCalcPeriods)
				
				ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)
				ReportWICum(ReportPoints) = cCumWI(NumCalcPeriods)
				ReportCO2ICum(ReportPoints) = cCumCO2I(NumCalcPeriods)
				ReportOilRec1(ReportPoints) = cOilRec1(NumCalcPeriods)
				ReportOilRec2(ReportPoints) = cOilRec2(NumCalcPeriods)
				
				ReportHCPVWater(ReportPoints) = cHCPVWater(NumCalcPeriods)
				ReportHCPVCO2(ReportPoints) = cHCPVCO2(NumCalcPeriods)
				ReportHCPVTotal(ReportPoints) = cHCPVTotal(NumCalcPeriods)
				ReportWAGRatio(ReportPoints) = cWAGRatio(NumCalcPeriods)
				
				' The average daily rate for the period is the cumulative change times 1000 over
				' the period's days, which undoes the / 1000 used when accumulating. A rise from
				' 100 to 145.5 over 181 days gives about 251.4 per day. ReportOilCum(0) is zero,
				' so the first period measures from zero, and an unchanged cumulative gives 0
				' without dividing.
				If ReportOilCum(N1) <> ReportOilCum(N1 - 1) Then
					ReportOilRate(N1) = (ReportOilCum(N1) - ReportOilCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportOilRate(N1) = 0
					
				End If
				If ReportGasCum(N1) <> ReportGasCum(N1 - 1) Then
					ReportGasRate(N1) = (ReportGasCum(N1) - ReportGasCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportGasRate(N1) = 0
				End If
				If ReportCO2Cum(N1) <> ReportCO2Cum(N1 - 1) Then
					ReportCO2Rate(N1) = (ReportCO2Cum(N1) - ReportCO2Cum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportCO2Rate(N1) = 0
				End If
				If ReportWaterCum(N1) <> ReportWaterCum(N1 - 1) Then
					ReportWaterRate(N1) = (ReportWaterCum(N1) - ReportWaterCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportWaterRate(N1) = 0
				End If
				If ReportWICum(N1) <> ReportWICum(N1 - 1) Then
					ReportWIRate(N1) = (ReportWICum(N1) - ReportWICum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportWIRate(N1) = 0
				End If
				If ReportCO2ICum(N1) <> ReportCO2ICum(N1 - 1) Then
					ReportCO2IRate(N1) = (ReportCO2ICum(N1) - ReportCO2ICum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportCO2IRate(N1) = 0
				End If
				' WOR, water cut and GOR follow the same rules as in the monthly branch, but they
				' use the period-average rates.
				If ReportOilRate(N1) <> 0 Then
					ReportWOR(N1) = ReportWaterRate(N1) / ReportOilRate(N1)
				Else
					ReportWOR(N1) = 0
				End If
				If ReportWOR(N1) <> 0 Then
					Reportfw(N1) = 1 / (1 + 1 / ReportWOR(N1))
				Else
					Reportfw(N1) = 0
				End If
				If ReportOilRate(N1) > 0 Then ReportGOR(N1) = ReportGasRate(N1) / ReportOilRate(N1)
			Next N1
		ElseIf CalcFrequency = 2 Then 
			' Annual reporting mirrors the semi-annual branch with year-long periods.
			ReportPoints = NumCalcPeriods / 12
			
			ReDim ReportDates(ReportPoints + 1)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportWICum(ReportPoints)
			ReDim ReportCO2Cum(ReportPoints)
			ReDim ReportCO2ICum(ReportPoints)
			ReDim ReportOilRec1(ReportPoints)
			ReDim ReportOilRec2(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)
			ReDim ReportGOR(ReportPoints)
			ReDim ReportDimTime(ReportPoints)
			
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportWIRate(ReportPoints)
			ReDim ReportCO2Rate(ReportPoints)
			ReDim ReportCO2IRate(ReportPoints)
			ReDim ReportHCPVWater(ReportPoints)
			ReDim ReportHCPVCO2(ReportPoints)
			ReDim ReportHCPVTotal(ReportPoints)
			ReDim ReportWAGRatio(ReportPoints)
			
			' Boundaries start at the date FindSOCY returns for the first calculation date and
			' step one year at a time up to ReportDates(ReportPoints + 1).
			ReportDates(1) = FindSOCY(CalcDates(1))
			N1 = 1
			Do 
				N1 = N1 + 1
				ReportDates(N1) = VB.DateAdd(Microsoft.VisualBasic.DateInterval.Year, N1 - 1, ReportDates(1))
			Loop While N1 <= ReportPoints
			
			For N1 = 1 To ReportPoints
				For n = 1 To NumCalcPeriods
					' Months on or after ReportDates(ReportPoints + 1) fall in the last period, so
					' the last point holds the final month.
					If CalcDates(n) >= ReportDates(N1) And (CalcDates(n) < ReportDates(N1 + 1) Or N1 = ReportPoints) Then
						' As in the semi-annual branch, the days are added and the other values
						' are left at those of the latest month in the period.
						ReportDays(N1) = ReportDays(N1) + CalcDays(n)
						ReportDimTime(N1) = cDimTime(n)
						ReportOilCum(N1) = cCumOil(n)
						ReportOilCum(N1) = cCumOil(n)
						ReportGasCum(N1) = cCumGas(n)
						ReportCO2Cum(N1) = cCumCO2(n)
						ReportWaterCum(N1) = cCumWater(n)
						ReportWICum(N1) = cCumWI(n)
						ReportCO2ICum(N1) = cCumCO2I(n)
						ReportOilRec1(N1) = cOilRec1(n)
						ReportOilRec2(N1) = cOilRec2(n)
						ReportHCPVWater(N1) = cHCPVWater(n)
						ReportHCPVCO2(N1) = cHCPVCO2(n)
						ReportHCPVTotal(N1) = cHCPVTotal(n)
						ReportWAGRatio(N1) = cWAGRatio(n)
					End If
				Next n
				
				' Rates are the cumulative change over the period converted back to a daily
				' average, or 0 when the cumulative did not move.
				If ReportOilCum(N1) <> ReportOilCum(N1 - 1) Then
					ReportOilRate(N1) = (ReportOilCum(N1) - ReportOilCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportOilRate(N1) = 0
				End If
				If ReportGasCum(N1) <> ReportGasCum(N1 - 1) Then
					ReportGasRate(N1) = (ReportGasCum(N1) - ReportGasCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportGasRate(N1) = 0
				End If
				If ReportCO2Cum(N1) <> ReportCO2Cum(N1 - 1) Then
					ReportCO2Rate(N1) = (ReportCO2Cum(N1) - ReportCO2Cum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportCO2Rate(N1) = 0
				End If
				If ReportWaterCum(N1) <> ReportWaterCum(N1 - 1) Then
					ReportWaterRate(N1) = (ReportWaterCum(N1) - ReportWaterCum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportWaterRate(N1) = 0
				End If
				If ReportWICum(N1) <> ReportWICum(N1 - 1) Then
					ReportWIRate(N1) = (ReportWICum(N1) - ReportWICum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportWIRate(N1) = 0
				End If
				If ReportCO2ICum(N1) <> ReportCO2ICum(N1 - 1) Then
					ReportCO2IRate(N1) = (ReportCO2ICum(N1) - ReportCO2ICum(N1 - 1)) / ReportDays(N1) * 1000
				Else
					ReportCO2IRate(N1) = 0
				End If
				If ReportOilRate(N1) <> 0 Then
					ReportWOR(N1) = ReportWaterRate(N1) / ReportOilRate(N1)
				Else
					ReportWOR(N1) = 0
				End If
				If ReportWOR(N1) <> 0 Then
					Reportfw(N1) = 1 / (1 + 1 / ReportWOR(N1))
				Else
					Reportfw(N1) = 0
				End If
				If ReportOilRate(N1) > 0 Then ReportGOR(N1) = ReportGasRate(N1) / ReportOilRate(N1)
			Next N1
		End If
	End Sub
End Class
