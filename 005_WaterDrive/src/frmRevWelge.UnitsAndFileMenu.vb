' Switches the form between Oilfield and metric units and handles the file menu: new, open, save
' and reopening from the recent-files list. RWelgeUnits relabels the inputs, rescales the shared
' history, prediction and facility-constraint arrays in place, then redraws each grid from them.
' NewFile empties and reallocates those same arrays along with the calculation results. Both open
' paths call NewFile before LoadData, so loading starts from a blank form. The file name is held
' in both RWelgeFileName and m_FileName, and both are set after NewFile because NewFile clears the
' first.
Option Strict Off
Option Explicit On

Imports C1.C1Excel

Partial Friend Class frmRevWelge
	Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    'Reverse Welge.................................................................
	
    'Historical functions

    'Prediction functions

    'Calculation Parameters

    'Reverse Welge Historical Calculations

    'Reverse Welge Predictions

    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Raises OpenFile when a recent file is picked, which m_MruList_OpenFile at the end of the
    ''' class handles.
    ''' </summary>
    Private WithEvents m_MruList As MruList


	''' <summary>
	''' Each call rescales the stored values unconditionally, with no check of the current units, so
	''' callers must call it only when the unit system actually changes or the values are scaled
	''' twice.
	''' </summary>
	Private Sub RWelgeUnits(ByVal AppUnits As String)

		Dim f As Integer
		Dim i As Integer

		' Any value other than "Oilfield" falls through to the metric branch below.
		If AppUnits = "Oilfield" Then
			lblSTOOIP.Text = "STOOIP [mmstb]"
			' An empty box is left empty. Otherwise, for example, 100 becomes 100 ×
			' 6.2898104115282 = 628.98104…, shown as "628.98" by the N2 format.
			If txtSTOOIP.Text <> ""  Then
				txtSTOOIP.Text = Format(System.Double.Parse(txtSTOOIP.Text, styles, curC) * 6.2898104115282, "N2")
			End If
			lblBoi.Text = "Initial Oil FVF, Boi [rb/stb]"
			lblBo.Text = "Current Oil FVF, Bo [rb/stb]"
			lblBw.Text = "Water FVF, Bw [rb/stb]"

			' The grid is reset before rescaling and refilled by Grid_History only when there are
			' points, so with zero history points it stays empty.
			Init_GridHistory()
			If NoHistoryPoints > 0 Then
				For f = 1 To NoHistoryPoints
					HistCumOilVolume(f) = HistCumOilVolume(f) * 6.2898104115282
					HistCumWaterVolume(f) = HistCumWaterVolume(f) * 6.2898104115282
					HistCumWIVolume(f) = HistCumWIVolume(f) * 6.2898104115282

					HistOilVolume(f) = HistOilVolume(f) * 6.2898104115282
					HistWaterVolume(f) = HistWaterVolume(f) * 6.2898104115282
					HistWIVolume(f) = HistWIVolume(f) * 6.2898104115282
				Next f
				' Cumulatives are rebuilt as a running sum from a zero base at index 0, so they
				' match the rescaled period volumes; period volumes 10 and 20 give cumulatives 10
				' and 30.
				HistCumOilVolume(0) = 0
				HistCumWaterVolume(0) = 0
				HistCumWIVolume(0) = 0
				For f = 1 To NoHistoryPoints
					HistCumOilVolume(f) = HistCumOilVolume(f - 1) + HistOilVolume(f)
					HistCumWaterVolume(f) = HistCumWaterVolume(f - 1) + HistWaterVolume(f)
					HistCumWIVolume(f) = HistCumWIVolume(f - 1) + HistWIVolume(f)

					' Watercut is a ratio and so is the same in both unit systems; a period with
					' no oil or water gets 0 instead of a division by zero.
					If HistOilVolume(f) + HistWaterVolume(f) > 0 Then
						HistWatercut(f) = HistWaterVolume(f) / (HistOilVolume(f) + HistWaterVolume(f))
					Else
						HistWatercut(f) = 0
					End If
					' Rates are volume per day, so a period of 600 over 30 days gives 20. A period
					' whose day count is not positive gets a rate of 0.
					If HistDays(f) > 0 Then
						HistOilRate(f) = HistOilVolume(f) / HistDays(f)
					Else
						HistOilRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistWaterRate(f) = HistWaterVolume(f) / HistDays(f)
					Else
						HistWaterRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistLiquidRate(f) = (HistOilVolume(f) + HistWaterVolume(f)) / HistDays(f)
					Else
						HistLiquidRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistWIRate(f) = HistWIVolume(f) / HistDays(f)
					Else
						HistWIRate(f) = 0
					End If
				Next f
				Grid_History(NoHistoryPoints)
			End If

			Init_GridPrediction()
			If NoPredictionPoints > 0 Then
				' Prediction values are scaled directly rather than recomputed, and PredWatercut
				' is left alone because it is a ratio.
				For f = 1 To NoPredictionPoints
                    PredOilRate(f) = PredOilRate(f) * 6.2898104115282
                    PredWaterRate(f) = PredWaterRate(f) * 6.2898104115282
                    PredWIRate(f) = PredWIRate(f) * 6.2898104115282

                    PredCumOilVolume(f) = PredCumOilVolume(f) * 6.2898104115282
					PredCumWaterVolume(f) = PredCumWaterVolume(f) * 6.2898104115282
					PredCumWIVolume(f) = PredCumWIVolume(f) * 6.2898104115282

                    PredLiquidRate(f) = PredLiquidRate(f) * 6.2898104115282
                Next f
				Grid_Prediction(NoPredictionPoints)
			End If

			Init_GridFacCon()
			If FacConPoints > 0 Then
				' Facility-constraint arrays are 1-based up to FacConPoints, and MoveGrid_FacCon
				' then redraws them.
				For i = 1 To FacConPoints
					FacOil(i) = FacOil(i) * 6.2898104115282
					FacWater(i) = FacWater(i) * 6.2898104115282
					FacLiquid(i) = FacLiquid(i) * 6.2898104115282
					FacWaterInj(i) = FacWaterInj(i) * 6.2898104115282

				Next i
				MoveGrid_FacCon(FacConPoints)
			End If

		Else
			lblSTOOIP.Text = "STOOIP [MMm³]"
			If txtSTOOIP.Text <> ""  Then
				txtSTOOIP.Text = Format(System.Double.Parse(txtSTOOIP.Text, styles, curC) / 6.2898104115282, "N2")
			End If
			lblBoi.Text = "Initial Oil FVF, Boi [rm³/sm³]"
			lblBo.Text = "Current Oil FVF, Bo [rm³/sm³]"
			lblBw.Text = "Water FVF, Bw [rm³/sm³]"

			Init_GridHistory()
			If NoHistoryPoints > 0 Then
				For f = 1 To NoHistoryPoints
					HistCumOilVolume(f) = HistCumOilVolume(f) / 6.2898104115282
					HistCumWaterVolume(f) = HistCumWaterVolume(f) / 6.2898104115282
					HistCumWIVolume(f) = HistCumWIVolume(f) / 6.2898104115282

					HistOilVolume(f) = HistOilVolume(f) / 6.2898104115282
					HistWaterVolume(f) = HistWaterVolume(f) / 6.2898104115282
					HistWIVolume(f) = HistWIVolume(f) / 6.2898104115282
				Next f
				HistCumOilVolume(0) = 0
				HistCumWaterVolume(0) = 0
				HistCumWIVolume(0) = 0
				For f = 1 To NoHistoryPoints
					HistCumOilVolume(f) = HistCumOilVolume(f - 1) + HistOilVolume(f)
					HistCumWaterVolume(f) = HistCumWaterVolume(f - 1) + HistWaterVolume(f)
					HistCumWIVolume(f) = HistCumWIVolume(f - 1) + HistWIVolume(f)

					If HistOilVolume(f) + HistWaterVolume(f) > 0 Then
						HistWatercut(f) = HistWaterVolume(f) / (HistOilVolume(f) + HistWaterVolume(f))
					Else
						HistWatercut(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistOilRate(f) = HistOilVolume(f) / HistDays(f)
					Else
						HistOilRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistWaterRate(f) = HistWaterVolume(f) / HistDays(f)
					Else
						HistWaterRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistLiquidRate(f) = (HistOilVolume(f) + HistWaterVolume(f)) / HistDays(f)
					Else
						HistLiquidRate(f) = 0
					End If
					If HistDays(f) > 0 Then
						HistWIRate(f) = HistWIVolume(f) / HistDays(f)
					Else
						HistWIRate(f) = 0
					End If
				Next f
				Grid_History(NoHistoryPoints)
			End If

			Init_GridPrediction()
			If NoPredictionPoints > 0 Then
				For f = 1 To NoPredictionPoints
					PredOilRate(f) = PredOilRate(f) / 6.2898104115282
                    PredWaterRate(f) = PredWaterRate(f) / 6.2898104115282
                    PredWIRate(f) = PredWIRate(f) / 6.2898104115282

                    PredCumOilVolume(f) = PredCumOilVolume(f) / 6.2898104115282
                    PredCumWaterVolume(f) = PredCumWaterVolume(f) / 6.2898104115282
                    PredCumWIVolume(f) = PredCumWIVolume(f) / 6.2898104115282

					PredLiquidRate(f) = PredLiquidRate(f) / 6.2898104115282

                Next f
				Grid_Prediction(NoPredictionPoints)
			End If

			Init_GridFacCon()
			If FacConPoints > 0 Then
				For i = 1 To FacConPoints
					FacOil(i) = FacOil(i) / 6.2898104115282
					FacWater(i) = FacWater(i) / 6.2898104115282
					FacLiquid(i) = FacLiquid(i) / 6.2898104115282
					FacWaterInj(i) = FacWaterInj(i) / 6.2898104115282
				Next i
				MoveGrid_FacCon(FacConPoints)
			End If

		End If

	End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    
    ''' <summary>
    ''' Returns the form to an unsaved, empty document: the file name, reservoir parameters, point
    ''' counts, input and result arrays, text boxes and dates are cleared, and charts, result grids
    ''' and export buttons are hidden or disabled.
    ''' </summary>
    Private Sub NewFile()

        RWelgeFileName = ""

        STOOIP = 0
        Boi = 0
        Bo = 0
        Bw = 0
        Swc = 0
        Sor = 0

        NoHistoryPoints = 0
        NoPredictionPoints = 0

        ' These history and prediction arrays are released here and reallocated further down with
        ' upper bound 5000, giving indices 0 to 5000, where index 0 serves as the cumulative base.
        HistMonth = Nothing
        HistOilVolume = Nothing
        HistWaterVolume = Nothing
        HistWIVolume = Nothing
        HistCumOilVolume = Nothing
        HistCumWaterVolume = Nothing
        HistCumWIVolume = Nothing
        HistOilRate = Nothing
        HistWaterRate = Nothing
        HistLiquidRate = Nothing
        HistWIRate = Nothing
        HistWatercut = Nothing
        HistNpd = Nothing
        HistWid = Nothing
        Histfwe = Nothing
        HistSwe = Nothing

        PredMonth = Nothing
        PredCumOilVolume = Nothing
        PredCumWaterVolume = Nothing
        PredCumWIVolume = Nothing
        PredOilRate = Nothing
        PredWaterRate = Nothing
        PredLiquidRate = Nothing
        PredWIRate = Nothing
        PredWatercut = Nothing
        PredNpd = Nothing
        PredWid = Nothing
        Predfwe = Nothing
        PredSwe = Nothing

        ' The editable input grids are shown and the calculated grids hidden, so the form returns
        ' to data-entry view.
        GridHistory.Visible = True
        gridHistoryCalc.Visible = False
        GridPrediction.Visible = True
        gridPredictionCalc.Visible = False


        Init_GridHistory()
        Init_GridPrediction()


        chartMain.Visible = False
        chartRates.Visible = False

        SelectNumberPoints = 0
        FacConPoints = 0

        ScrollVal_Sw = 0
        ScrollVal_FacCon = 0

        ReDim HistMonth(5000)
        ReDim HistDays(5000)
        ReDim HistCumOilVolume(5000)
        ReDim HistCumWaterVolume(5000)
        ReDim HistCumWIVolume(5000)
        ReDim HistOilVolume(5000)
        ReDim HistWaterVolume(5000)
        ReDim HistWIVolume(5000)
        ReDim HistOilRate(5000)
        ReDim HistWaterRate(5000)
        ReDim HistLiquidRate(5000)
        ReDim HistWIRate(5000)
        ReDim HistWatercut(5000)
        ReDim HistNpd(5000)
        ReDim HistWid(5000)
        ReDim Histfwe(5000)
        ReDim HistSwe(5000)

        ReDim PredMonth(5000)
        ReDim PredCumOilVolume(5000)
        ReDim PredCumWaterVolume(5000)
        ReDim PredCumWIVolume(5000)
        ReDim PredWatercut(5000)
        ReDim PredNpd(5000)
        ReDim PredWid(5000)
        ReDim Predfwe(5000)
        ReDim PredSwe(5000)
        ReDim PredOilRate(5000)
        ReDim PredWaterRate(5000)
        ReDim PredLiquidRate(5000)
        ReDim PredWIRate(5000)

        Dim f As Integer

        ' The Select and Fac arrays are zeroed in place rather than reallocated, so they must
        ' already exist with an upper bound of at least 1000. Index 0 is not touched.
        For f = 1 To 1000
            SelectSw(f) = 0
            Selectfw(f) = 0

            FacDate(f) = Nothing
            FacOil(f) = 0
            FacWater(f) = 0
            FacLiquid(f) = 0
            FacWaterInj(f) = 0
        Next f

        Me.Text = APP_NAME
        Dim ctl As Object
        ' Only text boxes that sit directly in these two containers are cleared; text boxes nested
        ' in inner containers keep their text.
        For Each ctl In TabControlPanel1.Controls
            If TypeOf ctl Is TextBox Then
                Dim txtbox As TextBox = ctl
                txtbox.Text = ""
            End If
        Next ctl
        For Each ctl In grpPolyFit.Controls
            If TypeOf ctl Is TextBox Then
                Dim txtbox As TextBox = ctl
                txtbox.Text = ""
            End If
        Next ctl


        dtSStartDate.IsEmpty = True
        dtSEndDate.IsEmpty = True


        ' The constraints group is disabled and its grid reset only after FacConPoints has been
        ' set to 0 above.
        grpConstraints.Enabled = False
        Init_GridFacCon()

        NumCalcPeriods = 0

        ' The calculation result arrays are set to Nothing, so any code reading them before a new
        ' calculation sees Nothing rather than stale results.
        WelgeSw = Nothing
        Welgefw = Nothing
        DeltaSw = Nothing
        Deltafw = Nothing
        WelgeWid = Nothing
        AvgSw = Nothing
        Avgfw = Nothing
        WelgeNpd = Nothing
        Welgefws = Nothing
        FracOil = Nothing
        fwcut = Nothing

        TopRate = Nothing
        BottomRate = Nothing
        OilRate = Nothing
        OilCum = Nothing
        LiquidRate = Nothing
        WaterRate = Nothing
        WaterInj = Nothing
        WaterCum = Nothing
        LiquidCum = Nothing
        WaterInjCum = Nothing

        OilCap = Nothing
        LiquidCap = Nothing
        WaterCap = Nothing
        WaterInjCap = Nothing
        OilCapCum = Nothing
        LiquidCapCum = Nothing
        WaterCapCum = Nothing
        WaterInjCapCum = Nothing


        pWelgeNpd = Nothing
        pWelgeWid = Nothing
        pWelgefwe = Nothing
        pWelgeSwe = Nothing
        pWelgeEd = Nothing
        pWelgeWatercut = Nothing

        gridWelgePrediction.Visible = False
        ChartPrediction.Visible = False

        btnPDF.Enabled = False
        btnExcel.Enabled = False

    End Sub

    ''' <summary>
    ''' Prompts for a .wlg target and writes the current data with SaveData. Unlike opening, saving
    ''' does not add the file to m_MruList.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save Reverse Welge File As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            .OverwritePrompt = True
            .ValidateNames = True
            .DefaultExt = "WLG"
            .Filter = "Reverse Welge Data (*.wlg)|*.wlg"

            ' If the dialog is cancelled, the stored file names and the cursor are left unchanged.
            If sdlgTextFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                RWelgeFileName = .FileName
                m_FileName = .FileName
                SaveData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
            ' The shared dialog's title is reset whether or not a file was saved.
            .Title = "Save As ..."

        End With

    End Sub


    ''' <summary>
    ''' Lets the user pick one existing .wlg file, clears the form and loads that file into the
    ''' cleared state.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "WLG"
            .DereferenceLinks = True
            .Filter = "Reverse Welge Data (*.wlg)|*.wlg"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = True
            .ShowReadOnly = False
            .Title = "Select a Reverse Welge File to open"
            .ValidateNames = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                ' NewFile must run before the names are stored, because it blanks RWelgeFileName.
                NewFile()
                RWelgeFileName = .FileName
                m_FileName = .FileName
                ' The file is added to the recent list and the menu refreshed before LoadData
                ' runs.
                m_MruList.Add(m_FileName)
                mnuBar.Refresh()
                LoadData(m_FileName)
                Me.Cursor = Cursors.Default
            End If
        End With

    End Sub

    ''' <summary>
    ''' Follows the same clear-then-load order as btnOpen_Click. It does not add the file to the
    ''' list again, and it refreshes the menu after loading rather than before.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        ' Open the selected file.
        Me.Cursor = Cursors.WaitCursor
        NewFile()
        RWelgeFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
        mnuBar.Refresh()
        Me.Cursor = Cursors.Default
    End Sub
End Class
