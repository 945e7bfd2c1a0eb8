' Moves data in both directions between three editable grids (well definitions, well schedule and
' facility constraints) and the form's parallel arrays. Each GridFill routine clears its grid,
' rebuilds headers through an Init routine, and writes rows 1 to the stored highest row from the
' arrays. Each TabChange routine does the reverse: it reads every data row back, clears the array
' slots of rows it treats as blank, and records the highest used row in NoWell, NoWellSched or
' NoFacPoints. The grids' Leave and LeaveCell events call the TabChange routines, so the arrays
' follow the user's edits. Header captions depend on Shared_Variables.ProfileUnits and FieldType,
' so those must be set before the grids are initialised.
#Region "Imports"
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
#End Region

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Variables Definitions"

    'Define Variables

#End Region

#Region "3.1 Sub-Tab - Define Wells"

#Region "Subroutine - TabChange_Wells1"

    ''' <summary>
    ''' Rebuilds the well arrays from gridDefineWells and recalculates every defined well. ReDim
    ''' without Preserve discards all earlier monthly production and cumulative values, sizing them
    ''' for wells 0 to 150 and months 0 to 2400.
    ''' </summary>
    Private Sub TabChange_Wells1()

        Me.Cursor = Cursors.WaitCursor

        'All Wells to be back - calculate decline and cumulative production for all wells
        ReDim monthly_WWellProd(150, 200 * 12), monthly_CumWWellProd(150, 200 * 12)
        'Determination of indexation points in regards to SOCM
        Shared_Variables.StartDate = Shared_Variables.FindSOCM(Me.dtStart.Value)

        ' Every choice spans the same 2400 months. Only the number of report points changes: 2400
        ' for monthly, 2400/6 = 400 for semi-annual and 2400/12 = 200 for annual. Any other index
        ' leaves ProfileFrequency, TotalMonths and ReportPoints at their earlier values.
        If Me.cboCalcFrequency.SelectedIndex = 0 Then
            Shared_Variables.ProfileFrequency = "Monthly"
            Shared_Variables.TotalMonths = 200 * 12
            ReportPoints = Shared_Variables.TotalMonths
        ElseIf Me.cboCalcFrequency.SelectedIndex = 1 Then
            Shared_Variables.ProfileFrequency = "Semi-Annual"
            Shared_Variables.TotalMonths = 200 * 12
            ReportPoints = Shared_Variables.TotalMonths / 6
        ElseIf Me.cboCalcFrequency.SelectedIndex = 2 Then
            Shared_Variables.ProfileFrequency = "Annual"
            Shared_Variables.TotalMonths = 200 * 12
            ReportPoints = Shared_Variables.TotalMonths / 12
        End If

        'Identification of wells in the table
        NoWell = 0
        ' Row 0 is the header. A row counts as a well if it has a name, a decline type, or a
        ' positive Qi, decline, n factor or Qa. Years at Qi on its own does not qualify a row.
        ' NoWell ends as the highest qualifying row index, not a count: if rows 1 and 4 are
        ' filled, NoWell is 4 and rows 2 to 3 are zeroed.
        For i As Integer = 1 To Me.gridDefineWells.Rows.Count - 1
            If Not CStr(Me.gridDefineWells(i, 0)) = "" Or Me.gridDefineWells(i, 1) > 0 Or Not CStr(Me.gridDefineWells(i, 3)) = "" Or _
                   Me.gridDefineWells(i, 4) > 0 Or Me.gridDefineWells(i, 5) > 0 Or Me.gridDefineWells(i, 6) > 0 Then

                'Finding the max well
                If NoWell < i Then
                    NoWell = i
                End If

                'Passing variables
                WellName(i) = Me.gridDefineWells(i, 0)
                ' Double.TryParse sets the output to 0 when the text does not parse, so blank or
                ' invalid cells become 0 rather than raising an error.
                Double.TryParse(Me.gridDefineWells(i, 1), AllNumberStyles, curC, monthly_WWellQi(i))
                Double.TryParse(Me.gridDefineWells(i, 2), AllNumberStyles, curC, monthly_WYears(i))
                monthly_WDecType(i) = Me.gridDefineWells(i, 3)
                Double.TryParse(Me.gridDefineWells(i, 4), AllNumberStyles, curC, monthly_WDecline(i))
                Double.TryParse(Me.gridDefineWells(i, 5), AllNumberStyles, curC, monthly_Wnfactor(i))
                Double.TryParse(Me.gridDefineWells(i, 6), AllNumberStyles, curC, monthly_WQa(i))
                ' The parameters must be stored in the arrays first, because the calculation reads
                ' them. Its results come back through monthly_wlCumProd and monthly_wlWelllife.
                Calculate_WellsOnFly(i)
                If Not monthly_wlCumProd(i) = 0 Then
                    ' Cumulative production is divided by 1000 for display: 2500 becomes "2.500".
                    ' A zero result leaves the cell blank.
                    Me.gridDefineWells(i, 7) = Format(monthly_wlCumProd(i) / 1000, "0.000")
                Else
                    Me.gridDefineWells(i, 7) = ""
                End If
                If Not monthly_wlWelllife(i) = 0 Then
                    ' Well life is held in months and shown in years: 30 months becomes "2.5000".
                    Me.gridDefineWells(i, 8) = Format(monthly_wlWelllife(i) / 12, "0.0000")
                Else
                    Me.gridDefineWells(i, 8) = ""
                End If
            Else
                ' Clearing a blank row's slots stops values from a deleted row from surviving in
                ' the arrays.
                WellName(i) = Nothing
                monthly_WWellQi(i) = 0
                monthly_WYears(i) = 0
                monthly_WDecType(i) = Nothing
                monthly_WDecline(i) = 0
                monthly_Wnfactor(i) = 0
                monthly_WQa(i) = 0
                monthly_wlCumProd(i) = 0
                monthly_wlWelllife(i) = 0
            End If
        Next

        ' Re-runs the well selector's change handler after the arrays are rebuilt, so anything it
        ' shows reflects the new values.
        Wells_WellInit()
        Me.cboSelectWell_SelectedIndexChanged(Me.cboSelectWell, New System.EventArgs)

        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "Subroutine - Gridfill_Wells1"

    ''' <summary>
    ''' Writes the stored well arrays back into gridDefineWells. Zero results are written here as
    ''' "0.000" and "0.00" rather than blanks, and well life uses two decimals instead of four.
    ''' </summary>
    Private Sub GridFill_Wells1()

        'Clear C1FlexGrid - including buttons and comboboxes
        Me.gridDefineWells.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        'Initialisation of Flexgrid
        Init_Wells1()

        ' Rows below NoWell that were cleared are written with Nothing or 0, so gaps between wells
        ' reappear as empty or zero rows.
        If Me.NoWell > 0 Then
            'Passing variables into the grid    
            For i As Integer = 1 To Me.NoWell
                Me.gridDefineWells(i, 0) = WellName(i)
                Me.gridDefineWells(i, 1) = monthly_WWellQi(i)
                Me.gridDefineWells(i, 2) = monthly_WYears(i)
                Me.gridDefineWells(i, 3) = monthly_WDecType(i)
                Me.gridDefineWells(i, 4) = monthly_WDecline(i)
                Me.gridDefineWells(i, 5) = monthly_Wnfactor(i)
                Me.gridDefineWells(i, 6) = monthly_WQa(i)
                Me.gridDefineWells(i, 7) = Format(monthly_wlCumProd(i) / 1000, "0.000")
                Me.gridDefineWells(i, 8) = Format(monthly_wlWelllife(i) / 12, "0.00")
            Next

        End If

        Wells_WellInit()

    End Sub

#End Region

#End Region

#Region "3.2 Sub-Tab - Schedule Wells"

#Region "Subroutine - TabChange_Wells2"

    ''' <summary>
    ''' Reads gridSchedWells into the schedule arrays. A row is kept only if its date parses, it has
    ''' a well name and its well count is positive. The Enabled column does not affect whether a row
    ''' is kept. NoWellSched is the highest kept row. Date.Parse runs only after IsDate has accepted
    ''' the cell.
    ''' </summary>
    Private Sub TabChange_Wells2()

        NoWellSched = 0
        For i As Integer = 1 To Me.gridSchedWells.Rows.Count - 1
            If IsDate(Me.gridSchedWells(i, 1)) And Not CStr(Me.gridSchedWells(i, 2)) = "" And Me.gridSchedWells(i, 3) > 0 Then

                'Finding the max well
                If NoWellSched < i Then
                    NoWellSched = i
                End If

                'Passing variables
                SchedEnable(i) = Me.gridSchedWells(i, 0)
                calcDate(i) = Date.Parse(Me.gridSchedWells(i, 1))
                calcWellName(i) = Me.gridSchedWells(i, 2)
                calcNoWells(i) = Me.gridSchedWells(i, 3)
            Else
                SchedEnable(i) = Nothing
                calcDate(i) = Nothing
                calcWellName(i) = Nothing
                calcNoWells(i) = Nothing
            End If
        Next

    End Sub

#End Region

#Region "Subroutine - Gridfill_Wells2"

    ''' <summary>
    ''' The order of calls matters: headers are set first, then the two helper routines run, and
    ''' only then are the stored schedule rows written over the grid.
    ''' </summary>
    Private Sub GridFill_Wells2()

        'Clear C1FlexGrid - including buttons and comboboxes
        Me.gridSchedWells.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        'Initialisation of Flexgrid
        Init_Wells2()

        'Fill out the dates
        Wells_DateFill()

        'Sort the wells out and finds their difference
        Wells_WellInit()

        'Passing variables into the grid   
        If NoWellSched > 0 Then
            For i As Integer = 1 To NoWellSched
                ' Rows whose stored well count is zero or Nothing are skipped and keep whatever
                ' the earlier calls put in them.
                If calcNoWells(i) > 0 Then
                    Me.gridSchedWells(i, 0) = SchedEnable(i)
                    ' Dates are shown as a three-letter month and a four-digit year, so any
                    ' day-of-month detail does not appear in the grid.
                    Me.gridSchedWells(i, 1) = Format(calcDate(i), "MMM-yyyy")
                    Me.gridSchedWells(i, 2) = calcWellName(i)
                    Me.gridSchedWells(i, 3) = calcNoWells(i)
                End If
            Next
        End If

    End Sub

#End Region

#End Region

#Region "3.3 Sub-Tab - Facility Constraints"

#Region "Subroutine - Init_FacConst"

    ''' <summary>
    ''' Unlike the other Init routines, this one clears everything, including styles, and then sets
    ''' three-line header captions.
    ''' </summary>
    Private Sub Init_FacConst()

        With Me.gridFacilityCon

            'Grid Clear
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)

            'Set row/coulumn height and width and caption 
            .Rows(0).Height = 3 * .Rows.DefaultSize

            ' Any ProfileUnits other than "Oilfield" gets the metric captions here, and any
            ' FieldType other than "Oil" gets the condensate caption for column 2.
            .Cols(0).Caption = "Year" & vbCrLf & "[yyyy]"
            .Cols(1).Caption = "System Uptime" & vbCrLf & "[%]"

            If Shared_Variables.ProfileUnits = "Oilfield" Then
                If Shared_Variables.FieldType = "Oil" Then
                    .Cols(2).Caption = "Oil Separation" & vbCrLf & "[mstb/d]"
                Else
                    .Cols(2).Caption = "Condensate" & vbCrLf & "Production" & vbCrLf & "[mstb/d]"
                End If
                .Cols(3).Caption = "Total Liquids" & vbCrLf & "[mstb/d]"
                .Cols(4).Caption = "Water" & vbCrLf & "Production" & vbCrLf & "[mstb/d]"
                .Cols(5).Caption = "Water Injection" & vbCrLf & "[mstb/d]"
                .Cols(6).Caption = "Gas Injection" & vbCrLf & "[mmscf/d]"
                .Cols(7).Caption = "Gas" & vbCrLf & "Compression" & vbCrLf & "[mmscf/d]"
            Else
                If Shared_Variables.FieldType = "Oil" Then
                    .Cols(2).Caption = "Oil Separation" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                Else
                    .Cols(2).Caption = "Condensate" & vbCrLf & "Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                End If
                .Cols(3).Caption = "Total Liquids" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols(4).Caption = "Water" & vbCrLf & "Production" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols(5).Caption = "Water Injection" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                .Cols(6).Caption = "Gas Injection" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                .Cols(7).Caption = "Gas" & vbCrLf & "Compression" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
            End If

            For i As Integer = 0 To .Cols.Count - 1
                ' A width of -1 returns each column to the grid's default width.
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With


    End Sub

#End Region

#Region "Subroutine - Init_WellsData1"

    ''' <summary>
    ''' Column 7 (cumulative production) and column 8 (well life) are read-only, because
    ''' TabChange_Wells1 computes them. Column 6's list begins with an empty entry, so the
    ''' abandonment ratio can be left blank.
    ''' </summary>
    Private Sub Init_Wells1()

        'Grid 2 Clear
        With Me.gridDefineWells
            .Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

            'Set height and width and caption 
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Well Name"
            .Cols(2).Caption = "Years at Qi" & vbCrLf & "for well"
            .Cols(3).Caption = "Decline Type"
            .Cols(3).ComboList = "Exponential|Hyperbolic"
            .Cols(4).Caption = "Decline" & vbCrLf & "[fraction]"
            .Cols(5).Caption = "'n' factor"
            .Cols(6).Caption = "Abandonment" & vbCrLf & "Qa/Qi"
            .Cols(6).ComboList = "|" & GlobalQaQi
            .Cols(8).Caption = "Well Life" & vbCrLf & "[Years]"
            .Cols(8).AllowEditing = False
            ' Unlike Init_FacConst, the units must be exactly "Oilfield" or "Metric", and the
            ' field type must be "Oil" or "Gas/Gas Condensate". Otherwise the column 1 and column
            ' 7 captions are not set.
            If Shared_Variables.ProfileUnits = "Oilfield" Then
                If Shared_Variables.FieldType = "Oil" Then
                    .Cols(1).Caption = "Well Qi" & vbCrLf & "[mstb/d]"
                    .Cols(7).Caption = "Cum.Prod." & vbCrLf & "[mmstb]"
                ElseIf Shared_Variables.FieldType = "Gas/Gas Condensate" Then
                    .Cols(1).Caption = "Well Qi" & vbCrLf & "[mmscf/d]"
                    .Cols(7).Caption = "Cum.Prod." & vbCrLf & "[bcf]"
                End If
            ElseIf Shared_Variables.ProfileUnits = "Metric" Then
                If Shared_Variables.FieldType = "Oil" Then
                    .Cols(1).Caption = "Well Qi" & vbCrLf & "[ksm" & ChrW(179) & "/d]"
                    .Cols(7).Caption = "Cum.Prod." & vbCrLf & "[Msm" & ChrW(179) & "]"
                ElseIf Shared_Variables.FieldType = "Gas/Gas Condensate" Then
                    .Cols(1).Caption = "Well Qi" & vbCrLf & "[Msm" & ChrW(179) & "/d]"
                    .Cols(7).Caption = "Cum.Prod." & vbCrLf & "[Gsm" & ChrW(179) & "]"
                End If
            End If
            .Cols(7).AllowEditing = False

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            .AutoSizeCols(15)
        End With

    End Sub

#End Region

#Region "Subroutine - Init_WellsData2"

    Private Sub Init_Wells2()

        'Grid Clear
        With Me.gridSchedWells
            .Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

            'Set height and width and caption 
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Enabled"
            ' Typing column 0 as Boolean makes it hold True/False values, which TabChange_Wells2
            ' copies into SchedEnable.
            .Cols(0).DataType = GetType(Boolean)
            .Cols(1).Caption = "Date"
            .Cols(2).Caption = "Well Name"
            .Cols(3).Caption = "Number of" & vbCrLf & "Wells"

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With

    End Sub

#End Region

#Region "Subroutine - GridFill_FacConst"

    ''' <summary>
    ''' Init_FacConst clears the grid again with ClearFlags.All, so the content-only clear before it
    ''' is followed by a full clear.
    ''' </summary>
    Private Sub GridFill_FacConst()

        'Clear C1FlexGrid - including buttons and comboboxes
        Me.gridFacilityCon.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)

        'Initialisation of Flexgrid
        Init_FacConst()

        If Me.NoFacPoints > 0 Then
            'Passing variables into the grid    
            For i As Integer = 1 To Me.NoFacPoints
                Me.gridFacilityCon(i, 0) = facYear(i)
                Me.gridFacilityCon(i, 1) = facDowntime(i)
                Me.gridFacilityCon(i, 2) = facOilSep(i)
                Me.gridFacilityCon(i, 3) = facTotLiq(i)
                Me.gridFacilityCon(i, 4) = facWatProd(i)
                Me.gridFacilityCon(i, 5) = facWatInj(i)
                Me.gridFacilityCon(i, 6) = facGasInj(i)
                Me.gridFacilityCon(i, 7) = facGasComp(i)
            Next
        End If

    End Sub

#End Region

#Region "Subroutine - TabChange_FacConst"

    ''' <summary>
    ''' A facility row counts as used if any of its eight cells is positive. NoFacPoints is the
    ''' highest such row, and rows in between that are empty are zeroed. The year is copied as is,
    ''' without parsing. The System Uptime column is stored in facDowntime.
    ''' </summary>
    Private Sub TabChange_FacConst()

        NoFacPoints = 0
        For i As Integer = 1 To Me.gridFacilityCon.Rows.Count - 1
            If Me.gridFacilityCon(i, 0) > 0 Or _
               Me.gridFacilityCon(i, 1) > 0 Or Me.gridFacilityCon(i, 2) > 0 Or _
               Me.gridFacilityCon(i, 3) > 0 Or Me.gridFacilityCon(i, 4) > 0 Or _
               Me.gridFacilityCon(i, 5) > 0 Or Me.gridFacilityCon(i, 6) > 0 Or _
               Me.gridFacilityCon(i, 7) > 0 Then

                'Finding the max point
                If NoFacPoints < i Then
                    NoFacPoints = i
                End If

                'Passing variables
                facYear(i) = Me.gridFacilityCon(i, 0)
                Double.TryParse(Me.gridFacilityCon(i, 1), AllNumberStyles, curC, facDowntime(i))
                Double.TryParse(Me.gridFacilityCon(i, 2), AllNumberStyles, curC, facOilSep(i))
                Double.TryParse(Me.gridFacilityCon(i, 3), AllNumberStyles, curC, facTotLiq(i))
                Double.TryParse(Me.gridFacilityCon(i, 4), AllNumberStyles, curC, facWatProd(i))
                Double.TryParse(Me.gridFacilityCon(i, 5), AllNumberStyles, curC, facWatInj(i))
                Double.TryParse(Me.gridFacilityCon(i, 6), AllNumberStyles, curC, facGasInj(i))
                Double.TryParse(Me.gridFacilityCon(i, 7), AllNumberStyles, curC, facGasComp(i))

            Else
                facYear(i) = Nothing
                facDowntime(i) = 0
                facOilSep(i) = 0
                facTotLiq(i) = 0
                facWatProd(i) = 0
                facWatInj(i) = 0
                facGasInj(i) = 0
                facGasComp(i) = 0
            End If
        Next

    End Sub

#End Region

#End Region

#Region "Tests - IfPresent...."

    ''' <summary>
    ''' Handling both LeaveCell and Leave refreshes the arrays after every cell move and again when
    ''' focus leaves the grid. For gridDefineWells, this means every well is recalculated on each
    ''' cell change.
    ''' </summary>
    Private Sub gridBuildUp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBuildUp.LeaveCell, gridBuildUp.Leave
        Call TabChange_BU()
    End Sub

    Private Sub C1FlexFacilityCon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridFacilityCon.LeaveCell, gridFacilityCon.Leave
        Call TabChange_FacConst()
    End Sub

    Private Sub C1FlexDefineWells_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDefineWells.LeaveCell, gridDefineWells.Leave
        Call TabChange_Wells1()
    End Sub

    Private Sub C1FlexSchedWells_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSchedWells.LeaveCell, gridSchedWells.Leave
        Call TabChange_Wells2()
    End Sub

#End Region

#Region "Value Changed..."

    'Buildup Parameters or Production Profile changes in regards to Start-Over-Construction-Mode changes in date
    Private Sub dtStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStart.ValueChanged
        ' With profile type index 1, a new start date refreshes the well schedule dates. Any other
        ' profile type rebuilds the build-up parameters instead.
        If Me.cboProfileType.SelectedIndex = 1 Then
            Wells_DateFill()
        Else
            Init_Buildup()
        End If
    End Sub

#End Region

End Class
